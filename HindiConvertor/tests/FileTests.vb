Imports System.IO
Imports System.Text

''' <summary>The File menu: New, Open, Save and Save As, with files in a temporary folder.</summary>
Public Class FileTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own random folder under the temp path. The constructor creates
    ''' it and Dispose deletes it with everything inside.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        Directory.CreateDirectory(folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Module1.flag is shared and one test sets it True. Resetting it here, with parallel runs
        ' turned off for the assembly, keeps that value from reaching the next test.
        Module1.flag = False
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub NewAsksToSaveThenClearsToOneSpace()
        Dim frm As Form1 = Opened()
        frm.txtUni.Text = "कमल"
        ' Answering No declines to save, and the prompt is the only message returned. Afterwards
        ' the box holds a single space, not an empty string.
        Assert.Equal({"Do you want save this file"}, Answering(AddressOf frm.mnuFileNew.PerformClick, "No"))
        Assert.Equal(" ", frm.txtUni.Text)
        Assert.Equal("Unicon : New", frm.Text)
        frm.Hide()
    End Sub

    <Fact>
    Public Sub OpenFillsTheWriterBoxOrInConvertorModeTheSourceBox()
        Dim file As String = Path.Combine(folder, "a.txt")
        IO.File.WriteAllText(file, "कमल" & vbCrLf & "dey")
        Dim frm As Form1 = Opened()
        frm.OpenFileDialog1.InitialDirectory = folder
        ' The full path is typed and Open is pressed to pick the file, and a later prompt is
        ' answered No. The title then shows that path.
        Answering(AddressOf frm.mnuFileOpen.PerformClick, Typing(file, "Open"), "No")
        Assert.Equal("कमल" & vbCrLf & "dey", frm.txtUni.Text)
        Assert.Equal("Parivartak: " & file, frm.Text)
        ' In Convertor mode the same file loads into the source box txtUni1, and the writer box is
        ' left empty.
        frm.cmbMode.SelectedItem = "Convertor"
        frm.txtUni.Text = ""
        Answering(Sub() ClickTool(frm, frm.tlbOpen), Typing(file, "Open"), "No")
        Assert.Equal("कमल" & vbCrLf & "dey", frm.txtUni1.Text)
        Assert.Equal("", frm.txtUni.Text)
        frm.txtUni1.Text = "edited"
        ' Cancelling the dialog leaves the edited source text untouched.
        Answering(AddressOf frm.mnuFileOpen.PerformClick, "Cancel", "No")
        Assert.Equal("edited", frm.txtUni1.Text)
        frm.Hide()
    End Sub

    <Fact>
    Public Sub SaveAsThenSaveWriteTheTextAsUtf8OnceRegistered()
        ' The flag is set before the form opens, and Dispose sets it back to False.
        Module1.flag = True
        Dim frm As Form1 = Opened()
        Dim file As String = Path.Combine(folder, "b.txt")
        frm.SaveFileDialog1.InitialDirectory = folder
        frm.txtUni.Text = "कमल"
        ' Index 1 is the second message returned, the one shown after the file dialog. The file is
        ' read back as UTF-8 to check that the Devanagari text was written unchanged.
        Assert.Equal("File has been save", Answering(AddressOf frm.mnuFileSaveAs.PerformClick, Typing(file, "Save"), "OK")(1))
        Assert.Equal("कमल", IO.File.ReadAllText(file, Encoding.UTF8))
        frm.txtUni.Text = "किस"
        ' Once a file name is known, Save needs only the Yes and OK answers and no typed path, and
        ' it overwrites the same file.
        Answering(AddressOf frm.mnuFileSave.PerformClick, "Yes", "OK")
        Assert.Equal("किस", IO.File.ReadAllText(file, Encoding.UTF8))
        frm.txtUni.Text = "नमक"
        Answering(Sub() ClickTool(frm, frm.tlbSave), "Yes", "OK")
        Assert.Equal("नमक", IO.File.ReadAllText(file, Encoding.UTF8))
        frm.txtUni.Text = "कलम"
        ' Cancelling Save As leaves the last saved text, "नमक", in the file.
        Answering(AddressOf frm.mnuFileSaveAs.PerformClick, "Cancel", "OK")
        Assert.Equal("नमक", IO.File.ReadAllText(file, Encoding.UTF8))
        frm.Hide()
    End Sub
End Class
