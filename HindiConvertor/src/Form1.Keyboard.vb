' Drives the form's on-screen keyboard, printing and menu commands. Most key buttons write their
' own caption into txtUni through SelectedText, so a button's Text is the character it types. The
' first key of row two and the back key edit txtUni.Text directly around the caret instead. They
' save the caret in the form-level i first, because assigning Text moves the caret. Printing runs
' in two steps: mnuFilePrint_Click shows PrintDialog1 and calls Print, then PrintDocument1 raises
' PrintPage once per page, and a static counter carries the position in txtUni's text from page to
' page.
Imports System.Runtime.InteropServices

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Typing keys share one pattern: assigning SelectedText replaces any selected text with the
    ''' caption (or inserts it at the caret when nothing is selected) and leaves the caret just
    ''' after it. To change what a key types, change the button's Text, not this code.
    ''' </summary>
    Private Sub btnTild_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnTild.Click

        txtUni.SelectedText = btnTild.Text

    End Sub

    ''' <summary>
    ''' Digit keys insert their caption the same way; each handler is bound by its Handles clause,
    ''' so renaming a button means renaming the control in that clause too.
    ''' </summary>
    Private Sub btnNum1_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnNum1.Click

        txtUni.SelectedText = btnNum1.Text
    End Sub

    Private Sub btnNum2_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnNum2.Click

        txtUni.SelectedText = btnNum2.Text
    End Sub

    Private Sub btnNum3_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnNum3.Click

        txtUni.SelectedText = btnNum3.Text
    End Sub

    Private Sub btnNum4_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnNum4.Click

        txtUni.SelectedText = btnNum4.Text
    End Sub

    Private Sub btnNum5_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnNum5.Click

        txtUni.SelectedText = btnNum5.Text
    End Sub

    Private Sub btnNum6_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnNum6.Click

        txtUni.SelectedText = btnNum6.Text
    End Sub

    Private Sub btnNum7_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnNum7.Click

        txtUni.SelectedText = btnNum7.Text
    End Sub

    Private Sub btnNum8_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnNum8.Click

        txtUni.SelectedText = btnNum8.Text
    End Sub

    Private Sub btnNum9_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnNum9.Click

        txtUni.SelectedText = btnNum9.Text
    End Sub

    Private Sub btnNum0_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnNum0.Click

        txtUni.SelectedText = btnNum0.Text
    End Sub


#Region "Row Two"

    ''' <summary>
    ''' Works as a toggle against the virama sign. If the character just left of the caret is the
    ''' virama, that one character is removed and this key's caption is not inserted; otherwise the
    ''' caption is inserted like any plain key.
    ''' </summary>
    Private Sub btnAlphaRtwo0_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnAlphaRtwo0.Click

        ' The caret is saved before Text is replaced, because assigning Text resets
        ' SelectionStart; i is form-level state that btnBack_Click also writes.
        i = txtUni.SelectionStart

        ' Mid is 1-based, so Mid(Text, SelectionStart, 1) is the character directly left of the
        ' 0-based caret. The > 0 test is checked first so Mid is never called with start 0 at the
        ' beginning of the text, which it rejects.
        If txtUni.SelectionStart > 0 AndAlso Mid(txtUni.Text, txtUni.SelectionStart, 1) = "्" Then
            ' Example: with text a, b, virama, c and the caret at 3, Mid(Text, 1, 2) gives "ab"
            ' and Mid(Text, 4, 1) gives "c", so Text becomes "abc". Any selection length plays no
            ' part here; only the one character is dropped.
            txtUni.Text = Mid(txtUni.Text, 1, txtUni.SelectionStart - 1) & _
                            Mid(txtUni.Text, txtUni.SelectionStart + 1, Len(txtUni.Text) - txtUni.SelectionStart)
            ' Puts the caret where the removed character was, one place left of the saved
            ' position.
            txtUni.SelectionStart = i - 1

        Else
            ' With the caret at 0 or no virama before it, the key types its caption like the
            ' others.
            txtUni.SelectedText = btnAlphaRtwo0.Text
        End If

    End Sub

    Private Sub btnAlphaRtwo1_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnAlphaRtwo1.Click

        txtUni.SelectedText = btnAlphaRtwo1.Text
    End Sub

    Private Sub btnAlphaRtwo2_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnAlphaRtwo2.Click

        txtUni.SelectedText = btnAlphaRtwo2.Text
    End Sub

    Private Sub btnAlphaRtwo3_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnAlphaRtwo3.Click

        txtUni.SelectedText = btnAlphaRtwo3.Text

    End Sub

    Private Sub btnAlphaRtwo4_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnAlphaRtwo4.Click

        txtUni.SelectedText = btnAlphaRtwo4.Text

    End Sub

    Private Sub btnAlphaRtwo5_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnAlphaRtwo5.Click
        txtUni.SelectedText = btnAlphaRtwo5.Text

    End Sub

    Private Sub btnAlphaRtwo6_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnAlphaRtwo6.Click

        txtUni.SelectedText = btnAlphaRtwo6.Text

    End Sub

    Private Sub btnAlphaRtwo7_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnAlphaRtwo7.Click

        txtUni.SelectedText = btnAlphaRtwo7.Text

    End Sub

    Private Sub btnAlphaRtwo8_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnAlphaRtwo8.Click

        txtUni.SelectedText = btnAlphaRtwo8.Text

    End Sub

    Private Sub btnAlphaRtwo9_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnAlphaRtwo9.Click

        txtUni.SelectedText = btnAlphaRtwo9.Text

    End Sub

    Private Sub btnAlphaRtwo10_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnAlphaRtwo10.Click

        txtUni.SelectedText = btnAlphaRtwo10.Text

    End Sub

#End Region

    Private Sub btnEnter_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnEnter.Click

        ' vbNewLine is a carriage return plus a line feed, two characters, so btnBack_Click, which
        ' removes one character per click, needs two clicks to undo one Enter.
        txtUni.SelectedText = vbNewLine

    End Sub

#Region "Row Three"


    ''' <summary>
    ''' Row-three keys use the same caption-insert pattern as the number row.
    ''' </summary>
    Private Sub btnAlphaRthree0_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnAlphaRthree0.Click

        txtUni.SelectedText = btnAlphaRthree0.Text

    End Sub

    Private Sub btnAlphaRthree1_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnAlphaRthree1.Click

        txtUni.SelectedText = btnAlphaRthree1.Text

    End Sub

    Private Sub btnAlphaRthree2_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnAlphaRthree2.Click

        txtUni.SelectedText = btnAlphaRthree2.Text

    End Sub

    Private Sub btnAlphaRthree3_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnAlphaRthree3.Click

        txtUni.SelectedText = btnAlphaRthree3.Text

    End Sub

    Private Sub btnAlphaRthree4_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnAlphaRthree4.Click

        txtUni.SelectedText = btnAlphaRthree4.Text

    End Sub

    Private Sub btnAlphaRthree5_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnAlphaRthree5.Click

        txtUni.SelectedText = btnAlphaRthree5.Text

    End Sub

    Private Sub btnAlphaRthree6_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnAlphaRthree6.Click

        txtUni.SelectedText = btnAlphaRthree6.Text

    End Sub

    Private Sub btnAlphaRthree7_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnAlphaRthree7.Click

        txtUni.SelectedText = btnAlphaRthree7.Text

    End Sub

    Private Sub btnAlphaRthree8_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnAlphaRthree8.Click

        txtUni.SelectedText = btnAlphaRthree8.Text

    End Sub

    Private Sub btnAlphaRthree9_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnAlphaRthree9.Click

        txtUni.SelectedText = btnAlphaRthree9.Text

    End Sub


#End Region


    ''' <summary>
    ''' These row-one keys and the punctuation keys after them sit outside the Row regions but work
    ''' exactly like the other plain keys.
    ''' </summary>
    Private Sub btnAlphaRone10_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnAlphaRone10.Click

        txtUni.SelectedText = btnAlphaRone10.Text

    End Sub

    Private Sub btnAlphaRone11_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnAlphaRone11.Click

        txtUni.SelectedText = btnAlphaRone11.Text

    End Sub

    Private Sub btnBslash_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnBslash.Click

        txtUni.SelectedText = btnBslash.Text
    End Sub

    Private Sub btnEqual_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnEqual.Click

        txtUni.SelectedText = btnEqual.Text

    End Sub

    Private Sub btnHyphen_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnHyphen.Click

        txtUni.SelectedText = btnHyphen.Text

    End Sub

    Private Sub btnAlphaRone3_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnAlphaRone3.Click

        txtUni.SelectedText = btnAlphaRone3.Text

    End Sub

    Private Sub btnAlphaRone4_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnAlphaRone4.Click

        txtUni.SelectedText = btnAlphaRone4.Text

    End Sub

    Private Sub btnAlphaRone5_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnAlphaRone5.Click

        txtUni.SelectedText = btnAlphaRone5.Text

    End Sub

    Private Sub btnAlphaRone6_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnAlphaRone6.Click

        txtUni.SelectedText = btnAlphaRone6.Text

    End Sub

    Private Sub btnAlphaRone7_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnAlphaRone7.Click

        txtUni.SelectedText = btnAlphaRone7.Text

    End Sub

    Private Sub btnAlphaRone8_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnAlphaRone8.Click

        txtUni.SelectedText = btnAlphaRone8.Text

    End Sub

    Private Sub btnAlphaRone9_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnAlphaRone9.Click

        txtUni.SelectedText = btnAlphaRone9.Text

    End Sub


    Private Sub cmbKeyboard_SelectedIndexChanged( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles cmbKeyboard.SelectedIndexChanged


    End Sub

    ''' <summary>
    ''' Prints txtUni's text in Arial 12 and is called once per page. Each call measures how many
    ''' characters fit in the printable area, draws from the first unprinted character, and asks for
    ''' another page while text remains.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, _
        ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' Static keeps the count of characters already printed between PrintPage calls, so each
        ' page starts where the previous one stopped; it belongs to this form instance and is set
        ' back to 0 only on the last page.
        Static charsPrinted As Integer
        ' A new Font is made for every page and disposed at the end of the call.
        Dim font As New Font("Arial", 12)
        Dim charFitted As Integer
        Dim linesFilled As Integer
        'lines that can fit on the page:
        Dim linesOnPage As Integer
        Dim tmp As Integer
        Dim boundingRectangle As RectangleF
        Dim format As StringFormat
        'Get some information about the printer.
        With PrintDocument1.DefaultPageSettings
            'height and width of the page (minus the "print margins"):
            Dim pageHeight As Integer = .PaperSize.Height - .Margins.Top - _
            .Margins.Bottom
            ' PaperSize and Margins are in hundredths of an inch; 850 by 1100 paper with 100 on
            ' every side leaves an area 650 wide and 900 high.
            Dim pageWidth As Integer = .PaperSize.Width - .Margins.Left - _
            .Margins.Right
            Dim x As Integer = .Margins.Left
            Dim y As Integer = .Margins.Top
            'Was the "landscape" button checked in the Print Setup dialog box?
            'If so, switch the width and height of the printed area.
            If PrintDocument1.DefaultPageSettings.Landscape Then
                ' In landscape the two values swap, giving 900 wide by 650 high in that example; x
                ' and y stay at the left and top margins.
                tmp = pageHeight
                pageHeight = pageWidth
                pageWidth = tmp
            End If
            'How many lines of Arial 12-point can fit in the page's height?
            linesOnPage = CInt(pageHeight / font.Height)
            'Create a bounding rectangle for the drawing area:
            boundingRectangle = New RectangleF(x, y, pageWidth, pageHeight)
            'Create a string format object.
            'Specify "LineLimit" to lay out only whole lines:
            format = New StringFormat( _
            StringFormatFlags.LineLimit)
            'Use "MeasureString" to return the characters that can fit in the
            'printing area and the number of lines that will be printed.
            e.Graphics.MeasureString(Mid(txtUni.Text, charsPrinted + 1), _
            font, New SizeF(pageWidth, pageHeight), format, _
            charFitted, linesFilled)
        End With
        'Draw the string of characters, format, and print area on the
        'page.
        e.Graphics.DrawString(Mid(txtUni.Text, charsPrinted + 1), font, _
        Brushes.Black, boundingRectangle, format)
        'Increment the count by the number of characters on the page.
        charsPrinted = charsPrinted + charFitted
        'If there are remaining characters that are too many to fit on the
        'page, request that another page be printed.
        If charsPrinted < txtUni.Text.Length Then
            ' Example: for 5000 characters where page one fits 3200, charsPrinted becomes 3200, so
            ' another page is requested and the next call prints from Mid(Text, 3201). If page two
            ' fits the remaining 1800, the count reaches 5000 and printing stops.
            e.HasMorePages = True
        Else
            'Reset the number of printed characters to 0.
            e.HasMorePages = False
            ' Resetting here lets the next print job start again from the first character.
            charsPrinted = 0
        End If
        ' Both the per-page font and the StringFormat are released before the next page builds new
        ' ones.
        font.Dispose() : format.Dispose()

    End Sub

    Private Sub mnuHelp_Click( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles mnuHelp.Click

        ' Opens the help source stored in HelpProvider1.HelpNamespace, with this form as its
        ' parent window.
        Help.ShowHelp(Me, HelpProvider1.HelpNamespace)

    End Sub

    Private Sub mnuFilePrint_Click( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles mnuFilePrint.Click
        Try

            ' AllowSomePages lets the user pick a page range and ShowHelp adds a Help button.
            ' Setting Document links the dialog's printer choices to PrintDocument1 before it is
            ' shown.
            PrintDialog1.AllowSomePages = True
            PrintDialog1.ShowHelp = True
            PrintDialog1.Document = PrintDocument1

            Dim result As DialogResult = PrintDialog1.ShowDialog

            If (result = DialogResult.OK) Then
                ' Print raises PrintPage repeatedly until that handler sets HasMorePages to False.
                PrintDocument1.Print()

            End If

        Catch ex As Exception
            ' An exception from the dialog or from Print is shown as a message instead of ending
            ' the program.
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub mnuViewOption_Click( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles mnuViewOption.Click

        ' The settings form is modal, so the three steps run in order: the user closes it, it is
        ' disposed, and only then is Get_Settings called. A form shown with ShowDialog is not
        ' disposed when it closes, which is why Dispose is called here.
        Dim frmSettings As New Form2()
        frmSettings.ShowDialog()
        frmSettings.Dispose()
        Get_Settings()

    End Sub

    ''' <summary>
    ''' End stops the program at once, without running further Visual Basic code such as Dispose.
    ''' </summary>
    Private Sub MenuItem2_Click( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles MenuItem2.Click
        End
    End Sub

    Private Sub mnuFormatFonts_Click( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles mnuFormatFonts.Click


        ' The chosen Font is applied on OK only; Cancel leaves the text box's font as it is.
        Dim result As DialogResult = FontDialog1.ShowDialog()
        If result = DialogResult.OK Then txtUni.Font = FontDialog1.Font

        ' ShowApply is set after the dialog has returned, so it takes effect only from the next
        ' time the font dialog opens.
        FontDialog1.ShowApply = True
    End Sub

    ''' <summary>
    ''' Deletes the single character left of the caret, even when text is selected, and moves the
    ''' caret back one place.
    ''' </summary>
    Private Sub btnBack_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnBack.Click

        ' The caret is saved first, because replacing Text resets it.
        i = txtUni.SelectionStart
        ' With the caret at 0 there is nothing to the left, and nothing is changed.
        If i > 0 Then
            ' Example: Text "abc" with the caret at 3 gives Mid(Text, 1, 2) = "ab" and Mid(Text,
            ' 4, 0) = "", so Text becomes "ab" and the caret is set to 2.
            txtUni.Text = Mid(txtUni.Text, 1, txtUni.SelectionStart - 1) & _
                            Mid(txtUni.Text, txtUni.SelectionStart + 1, Len(txtUni.Text) - txtUni.SelectionStart)
            txtUni.SelectionStart = i - 1
        End If

    End Sub

    Private Sub btnSpaceBar_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles btnSpaceBar.Click

        ' The space key inserts a plain space with the same SelectedText replacement as the
        ' caption keys.
        txtUni.SelectedText = " "
    End Sub

    ''' <summary>
    ''' Closing this form ends the whole program with End, so no other open form keeps it running.
    ''' </summary>
    Private Sub Form1_Closed( _
    ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles MyBase.Closed

        End

    End Sub

End Class
