Imports System.Drawing

''' <summary>The Edit and Format menus, on the writer box txtUni.</summary>
Public Class EditFormatTests
    <Fact>
    Public Sub EditMenuAndToolbarCutCopyPasteSelectAllAndUndo()
        Dim frm As Form1 = Opened()
        frm.txtUni.Text = "कमल"
        frm.mnuEditSelectAll.PerformClick()
        Assert.Equal("कमल", frm.txtUni.SelectedText)
        frm.mnuEditCopy.PerformClick()
        ' Each of the three Devanagari letters is one character, so this selects the middle letter
        ' "म".
        frm.txtUni.Select(1, 1)
        ' The cut replaces the clipboard copy of the whole word, so the paste below inserts only
        ' "म" at the end, giving "कलम".
        frm.mnuEditCut.PerformClick()
        Assert.Equal("कल", frm.txtUni.Text)
        frm.txtUni.Select(2, 0)
        frm.mnuEditPaste.PerformClick()
        Assert.Equal("कलम", frm.txtUni.Text)
        ' Undo takes back only the last paste, which returns the text to "कल".
        frm.mnuEditUndo.PerformClick()
        Assert.Equal("कल", frm.txtUni.Text)
        ' Cutting "क" leaves "ल", and pasting at index 1 appends the cut letter, giving "लक".
        frm.txtUni.Select(0, 1)
        ClickTool(frm, frm.tlbCut)
        frm.txtUni.Select(1, 0)
        ClickTool(frm, frm.tlbPaste)
        Assert.Equal("लक", frm.txtUni.Text)
        frm.txtUni.SelectAll()
        ClickTool(frm, frm.tlbCopy)
        ' The box is cleared first, so the result can only come from the clipboard that tlbCopy
        ' filled.
        frm.txtUni.Text = ""
        frm.mnuEditPaste.PerformClick()
        Assert.Equal("लक", frm.txtUni.Text)
        frm.Hide()
    End Sub

    <Fact>
    Public Sub FormatMenuAlignsSizesAndSetsTheChosenFont()
        Dim frm As Form1 = Opened()
        frm.mnuFormatAlignC.PerformClick()
        Assert.Equal(HorizontalAlignment.Center, frm.txtUni.TextAlign)
        frm.mnuFormatAlignR.PerformClick()
        Assert.Equal(HorizontalAlignment.Right, frm.txtUni.TextAlign)
        ' The dialog's font is set beforehand, so answering OK returns it, and that font must then
        ' appear on txtUni.
        frm.FontDialog1.Font = New Font("Lohit Devanagari", 16)
        Answering(AddressOf frm.mnuFormatFonts.PerformClick, "OK")
        Assert.Equal("Lohit Devanagari", frm.txtUni.Font.Name)
        Assert.Equal(16, frm.txtUni.Font.SizeInPoints)
        ' The size item changes only the size, from 16 to 54 points, and keeps the family picked
        ' in the dialog.
        frm.mnuFormatSize54.PerformClick()
        Assert.Equal(54, frm.txtUni.Font.SizeInPoints)
        Assert.Equal("Lohit Devanagari", frm.txtUni.Font.Name)
        frm.Hide()
    End Sub
End Class
