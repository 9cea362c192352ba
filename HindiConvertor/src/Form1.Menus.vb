' Handles the form's toolbar, menus, on-screen keyboard and status bar for a Hindi text tool with
' two modes. In Convertor mode, source text in txtUni1 is converted into txtUni by fnConvert; in
' the other mode the user edits txtUni directly. The shared field filepath links the file
' commands: it holds either the open file's path or the marker "New". newopen, openfile and the
' two save overloads read and reset filepath to decide between writing in place and asking for a
' name. cmbMode_SelectedIndexChanged and Get_Settings set the layout, and ModeValue records which
' form height was last applied.
Imports Microsoft.VisualBasic
Imports System
Imports System.IO
Imports System.Drawing.Printing
Imports Microsoft.Win32
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "ToolBar"
    ''' <summary>
    ''' Dispatches on the clicked button's ImageIndex rather than its name or text, so changing a
    ''' button's image index in the designer changes which action it triggers.
    ''' </summary>
    Private Sub ToolBar1_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        'Evaluates which button was clicked in the toolbar, convert Button
        Select Case e.Button.ImageIndex
            Case 19
                fnConvert()
            Case 32 'New tool bar 
                newopen()
            Case 29 ' Cut tool bar 
                txtUni.Cut()
            Case 30
                ' The print job runs only when the dialog returns OK; any exception from the
                ' dialog or from printing is reported in a message box instead of escaping the
                ' event handler.
                Try
                    PrintDialog1.AllowSomePages = True
                    PrintDialog1.ShowHelp = True
                    PrintDialog1.Document = PrintDocument1
                    If PrintDialog1.ShowDialog = DialogResult.OK Then PrintDocument1.Print()
                Catch exc As Exception
                    MessageBox.Show(exc.Message)
                End Try
            Case 33
                txtUni.Copy()
            Case 34
                txtUni.Paste()
            Case 28
                openfile()
            ' Same flow as the Save menu item: the "New" marker means there is no file yet, so the
            ' Save As dialog opens; any other filepath is overwritten in place without a dialog.
            Case 23 ' save 
                Dim msg As MsgBoxResult = _
                    MsgBox("Do you want save this file", MsgBoxStyle.YesNo, "Save changes")
                If msg = MsgBoxResult.Yes Then
                    If filepath.Length > 0 And filepath = "New" Then
                        save(False)
                    Else
                        save(filepath, False)
                    End If
                End If
            Case 22 'Configure
                ' The settings form is modal, so Get_Settings runs only after it closes and is
                ' disposed, and re-reads the stored settings into the combo boxes.
                Dim frmSettings As Form2 = New Form2
                frmSettings.ShowDialog()
                frmSettings.Dispose()
                Call Get_Settings()

        End Select
    End Sub
    ''' <summary>
    ''' Only the "Phoenetic" keyboard changes captions; for any other keyboard the method does
    ''' nothing. Each button array must have at least as many elements as the matching shifted
    ''' caption array, or the indexing throws.
    ''' </summary>
    Private Sub fnCapsOn()
        If cmbKeyboard.Text = "Phoenetic" Then
            For n = 0 To UBound(strNumS)
                btnNum(n).Text = strNumS(n)
                btnNum(n).ForeColor = Color.DarkRed
                ' Each key gets a new 11-point font in the form's own font family, so earlier font
                ' changes on individual keys are replaced.
                btnNum(n).Font = New Font(Font.FontFamily, 11)
            Next n
            For r1 = 0 To UBound(strAlphaSR1)
                btnAlphaR1(r1).Text = strAlphaSR1(r1)
                btnAlphaR1(r1).ForeColor = Color.DarkRed
                btnAlphaR1(r1).Font = New Font(Font.FontFamily, 11)
            Next r1
            For r2 = 0 To UBound(strAlphaSR2)
                btnAlphaR2(r2).Text = strAlphaSR2(r2)
                btnAlphaR2(r2).ForeColor = Color.DarkRed
                btnAlphaR2(r2).Font = New Font(Font.FontFamily, 11)
            Next r2
            For r3 = 0 To UBound(strAlphaR3)
                btnAlphaR3(r3).Text = strAlphaSR3(r3)
                btnAlphaR3(r3).ForeColor = Color.DarkRed
                btnAlphaR3(r3).Font = New Font(Font.FontFamily, 11)
            Next r3
        End If
    End Sub
    ''' <summary>
    ''' Toggles between shifted and unshifted captions; DarkRed marks shifted keys and DarkBlue
    ''' marks unshifted ones, on both the keys and the caps button. With a keyboard other than
    ''' "Phoenetic", only the caps button colours and capsState change.
    ''' </summary>
    Private Sub btnCaps_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCaps.Click
        ' capsState 0 means unshifted and 1 means shifted.
        If capsState = 0 Then
            fnCapsOn()
            btnCaps.BackColor = Color.DarkRed : btnCaps.ForeColor = Color.White : capsState = 1
        Else
            If cmbKeyboard.Text = "Phoenetic" Then
                For n = 0 To UBound(strNum)
                    btnNum(n).Text = strNum(n)
                    btnNum(n).ForeColor = Color.DarkBlue
                    btnNum(n).Font = New Font(Font.FontFamily, 11)
                Next n
                For r1 = 0 To UBound(strAlphaR1)
                    btnAlphaR1(r1).Text = strAlphaR1(r1)
                    btnAlphaR1(r1).ForeColor = Color.DarkBlue
                    btnAlphaR1(r1).Font = New Font(Font.FontFamily, 11)
                Next r1
                For r2 = 0 To UBound(strAlphaR2)
                    btnAlphaR2(r2).Text = strAlphaR2(r2)
                    btnAlphaR2(r2).ForeColor = Color.DarkBlue
                    btnAlphaR2(r2).Font = New Font(Font.FontFamily, 11)
                Next r2
                For r3 = 0 To UBound(strAlphaR3)
                    btnAlphaR3(r3).Text = strAlphaR3(r3)
                    btnAlphaR3(r3).ForeColor = Color.DarkBlue
                    btnAlphaR3(r3).Font = New Font(Font.FontFamily, 11)
                Next r3
            End If
            btnCaps.BackColor = Color.DarkBlue : btnCaps.ForeColor = Color.White : capsState = 0
        End If
    End Sub
#End Region
#Region "File Save & Save As"
    ''' <summary>
    ''' Save As always opens the dialog, whatever filepath currently holds.
    ''' </summary>
    Private Sub mnuFileSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileSaveAs.Click
        save(False)
    End Sub
    Private Sub mnuFileSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileSave.Click
        Dim msg As MsgBoxResult = _
            MsgBox("Do you want save this file", MsgBoxStyle.YesNo, "Save changes")
        If msg = MsgBoxResult.Yes Then
            If filepath.Length > 0 And filepath = "New" Then
                save(False)
            Else
                save(filepath, False)
            End If
        End If
    End Sub
    ''' <summary>
    ''' This overload writes UTF-8 and updates the window title to the chosen name. The other
    ''' overload writes with StreamWriter's default encoding and leaves the title alone.
    ''' </summary>
    Public Sub save(ByVal append As Boolean)
        SaveFileDialog1.Filter = "RichText|*.rtf|TextFile|*.txt"
        ' A cancelled dialog keeps the last FileName, so nothing is written and filepath stays.
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        filepath = SaveFileDialog1.FileName
        ' An empty FileName sends the path back to the "New" marker and nothing is written.
        If filepath.Length = 0 Then filepath = "New" : Exit Sub
        If SaveFileDialog1.FileName <> "" Then
            ' append is the StreamWriter argument of that name. Every caller passes False, which
            ' overwrites the file.
            Dim w As StreamWriter = New StreamWriter(SaveFileDialog1.FileName, append, System.Text.Encoding.UTF8)
            w.Write(Me.txtUni.Text)
            Me.Text = "UniCon : " & SaveFileDialog1.FileName
            w.Close()
            MessageBox.Show("File has been save", "Save File", MessageBoxButtons.OK)
        Else
            MessageBox.Show("file couldn't saved", "Save File", MessageBoxButtons.OK)
        End If
    End Sub
    ''' <summary>
    ''' The filepath parameter hides the field of the same name, so this overload writes to whatever
    ''' path it is given and never changes the stored filepath.
    ''' </summary>
    Public Sub save(ByVal filepath As String, ByVal append As Boolean)
        Dim w As StreamWriter = New StreamWriter(filepath, append)
        w.Write(Me.txtUni.Text)
        MessageBox.Show("File has been save", "Save File", MessageBoxButtons.OK)
        w.Close()
    End Sub
#End Region
#Region "File Open"
    Private Sub mnuFileOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileOpen.Click
        openfile()
    End Sub
    ''' <summary>
    ''' Before loading, the user is offered a save of the current text. The save happens only on
    ''' Yes, with non-empty text and a real path; in every other case the current text is replaced
    ''' without being saved.
    ''' </summary>
    Public Sub openfile()
        OpenFileDialog1.Filter = "RichText|*.rtf|Text File|*.txt"
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        If OpenFileDialog1.FileName <> "" Then
            Dim msg As MsgBoxResult = _
                                            MsgBox("Do you want save this file", MsgBoxStyle.YesNo, "Save changes")
            ' And evaluates every operand, so all four conditions are checked even when the answer
            ' was No.
            If msg = MsgBoxResult.Yes And txtUni.Text.Length > 0 And Len(filepath) > 0 And filepath <> "New" Then
                save(filepath, False)
            End If
            ' filepath is switched to the opened file before reading, so later saves overwrite
            ' this file.
            filepath = OpenFileDialog1.FileName

            Me.Text = "Parivartak: " & filepath
            ' The second argument turns off byte-order-mark detection. The whole file is read as
            ' plain text, so an .rtf file arrives with its markup and is not parsed.
            Dim rdr As StreamReader = New StreamReader(OpenFileDialog1.FileName, False)
            Dim strTmp As String = rdr.ReadToEnd()
            ' In Convertor mode the file goes into the source box txtUni1; in the other mode it
            ' goes into the editing box txtUni.
            If cmbMode.Text = "Convertor" Then
                Me.txtUni1.Text = strTmp
            Else
                Me.txtUni.Text = strTmp
            End If
            rdr.Close()
        End If
    End Sub

    Private Sub mnuFileExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Application.Exit()
    End Sub

    Private Sub mnuFileNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileNew.Click
        newopen()
    End Sub

    ''' <summary>
    ''' Offers to save only when txtUni holds text. A real path is overwritten in place, and the
    ''' "New" marker opens the Save As dialog.
    ''' </summary>
    Public Sub newopen()
        If txtUni.Text.Length > 0 Then
            Dim msg As MsgBoxResult = _
            MsgBox("Do you want save this file", MsgBoxStyle.YesNo, "Save changes")
            If msg = MsgBoxResult.Yes Then
                If filepath.Length > 0 And filepath <> "New" Then
                    save(filepath, False)
                ElseIf filepath.Length > 0 And filepath = "New" Then
                    save(False)
                End If
            End If
        End If
        ' Clearing Text and then assigning SelectedText leaves the box holding a single space, not
        ' an empty string. filepath goes back to the "New" marker, so the next save asks for a
        ' name.
        txtUni.Text = "" : Me.txtUni.SelectedText = " " : filepath = "New"
        Me.Text = "Unicon : " & filepath
    End Sub
#End Region
#Region "Mode"
    ''' <summary>
    ''' Convertor mode shrinks txtUni to 150 and disables the keyboard toggle and the writer menu.
    ''' The other mode restores height 328 and the typing menus. Get_Settings also calls this
    ''' handler directly with Nothing arguments, which it never reads.
    ''' </summary>
    Private Sub cmbMode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbMode.SelectedIndexChanged
        If cmbMode.Text = "Convertor" Then
            txtUni.Height = 150 : txtUni1.Focus()
            mnuUniConKeyB.Enabled = False
            mnuFileOpen.Text = "Open Source"
            mnuUniConC.Enabled = True
            mnuUniConW.Enabled = False
            mnuUniConvert.Enabled = True
            ' ModeValue guards the resize so that switching to the same mode twice does not shrink
            ' the form again.
            If Not ModeValue Then

                mnuUniConKeyB.Checked = False
                Me.Height = 517
                ProgressBar1.Location = New Point(130, 445)
                lblNote.Text = "Press Ctrl+k for Keyboard Layout"
                ModeValue = True
            End If
            mnuFormat.Visible = False
            txtUni1.Focus()
        Else
            txtUni.Height = 328
            mnuUniConKeyB.Enabled = True
            mnuUniConC.Enabled = False
            mnuUniConW.Enabled = True
            mnuFileOpen.Text = "Open"
            mnuUniConvert.Enabled = False
            ' Resizes the active form back to 679 and moves the progress bar to y 607, but only
            ' when the Convertor layout was applied before.
            If ModeValue Then
                mnuUniConKeyB.Checked = True
                Form.ActiveForm.Height = 679
                ProgressBar1.Location = New Point(130, 607)
                txtUni.Focus()
                ModeValue = False
            End If
            mnuFormat.Visible = True
        End If
    End Sub
#End Region
#Region "Convertor Menu"
    ''' <summary>
    ''' In each of the four convertor presets, txtUni1 takes the source font and txtUni the
    ''' destination font, matching the text each box holds.
    ''' </summary>
    Private Sub mnuUniCnuSK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUniCnuSK.Click
        cmbSource.Text = "Phoenetic(Shusha)" : cmbDestination.Text = "Remington(Kruti)"
        txtUni.Font = New Font("Kruti Dev 016", 20, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtUni1.Font = New Font("Shusha", 20, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    End Sub
    Private Sub mnuUniCnuKS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUniCnuKS.Click
        cmbDestination.Text = "Phoenetic(Shusha)" : cmbSource.Text = "Remington(Kruti)"
        txtUni1.Font = New Font("Kruti Dev 016", 20, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtUni.Font = New Font("Shusha", 20, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    End Sub
    Private Sub mnuUniCunSA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUniCunSA.Click
        cmbDestination.Text = "Unicode(Arial)" : cmbSource.Text = "Phoenetic(Shusha)"
        txtUni1.Font = New Font("Shusha", 20, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtUni.Font = New Font("Arial Unicode MS", 20, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    End Sub
    Private Sub mnuUniCunKA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUniCunKA.Click
        cmbDestination.Text = "Unicode(Arial)" : cmbSource.Text = "Remington(Kruti)"
        txtUni1.Font = New Font("Kruti Dev 016", 20, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtUni.Font = New Font("Arial Unicode MS", 20, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    End Sub
    ''' <summary>
    ''' Toggles the keyboard panel by changing the active form's height (672 shown, 502 hidden) and
    ''' updates the hint text to match.
    ''' </summary>
    Private Sub mnuUniConKeyB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuUniConKeyB.Click
        If mnuUniConKeyB.Checked = True Then
            mnuUniConKeyB.Checked = False
            Form.ActiveForm.Height = 502
            lblNote.Text = "Press Ctrl+k for Keyboard Layout"
        Else
            mnuUniConKeyB.Checked = True
            Form.ActiveForm.Height = 672
            lblNote.Text = "Click on Keys of Keyboard to enter text into textbox."
        End If
    End Sub
    ''' <summary>
    ''' The writer presets change only txtUni's font, because in typing mode the text is entered and
    ''' shown there.
    ''' </summary>
    Private Sub mnuUniConWRK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUniConWRK.Click
        cmbDestination.Text = "Unicode(Arial)"
        cmbSource.Text = "Remington(Kruti)"
        txtUni.Font = New Font("Arial Unicode MS", 20, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    End Sub
    Private Sub mnuUniConWPK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUniConWPK.Click
        cmbDestination.Text = "Unicode(Arial)"
        cmbSource.Text = "Phoenetic(Shusha)"
        txtUni.Font = New Font("Arial Unicode MS", 20, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    End Sub
    Private Sub mnuUniConWIK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUniConWIK.Click
        cmbDestination.Text = "Unicode(Arial)"
        cmbSource.Text = "Inscript(Yogesh)"
        txtUni.Font = New Font("Arial Unicode MS", 20, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    End Sub
    ''' <summary>
    ''' Rotates the hint label through strNote, wrapping to index 0 after the last entry. Each tick
    ''' shows the entry one past the previous index, so with three notes the sequence runs 1, 2, 0,
    ''' 1.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        noteIndex = noteIndex + 1
        If noteIndex > UBound(strNote) Then noteIndex = 0
        lblNote.Text = strNote(noteIndex)
    End Sub
    ''' <summary>
    ''' Recomputes line and word counts on every edit of the source box and writes them to status
    ''' bar panels 2 and 3.
    ''' </summary>
    Private Sub txtUni1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUni1.TextChanged
        Dim lines As Object = 1
        Dim strText As Object
        ' line count
        strText = Me.txtUni1.Text
        ' Starts at one line and adds one per carriage return. Each pass drops the text up to and
        ' including the CR found, so "a" + CRLF + "b" gives 2.
        Do While InStr(strText, vbCr) <> 0
            lines = lines + 1
            strText = Mid(strText, InStr(strText, vbCr) + 1)
        Loop
        Dim charIndex, Words, separatorRun As Integer
        ' word count
        Dim strWords As String = Trim(Me.txtUni1.Text)
        ' An empty trimmed text starts at -1, so the final +1 reports 0 words instead of 1.
        If strWords = "" Then Words = -1
        For charIndex = 1 To Len(strWords)
            If Asc(Mid(strWords, charIndex, 1)) = 13 Then
                ' separatorRun counts a run of separators. A word is added only on the first separator of
                ' the run, so "ab  cd" adds 1 at the first space, nothing at the second, and the
                ' final +1 gives 2.
                If Mid(strWords, charIndex, 1) = vbCr Then separatorRun = separatorRun + 1
                If separatorRun = 1 Then Words = Words + 1
                ' Changing the loop variable skips the character after the CR, normally the LF of
                ' a CRLF pair. For "ab" + CRLF + "cd", the CR adds 1, the LF is skipped, "c"
                ' resets the run, and the final +1 gives 2.
                charIndex = charIndex + 1
            Else
                'word count  generator
                If Mid(strWords, charIndex, 1) <> " " Then separatorRun = 0
                If Mid(strWords, charIndex, 1) = " " Then separatorRun = separatorRun + 1
                If separatorRun = 1 Then Words = Words + 1
            End If

        Next charIndex
        Words = Words + 1 : sbStatusBar.Panels(2).Text = "W:" & Words
        sbStatusBar.Panels(3).Text = "L:" & lines
    End Sub

    ''' <summary>
    ''' Shows the current time and date in panels 6 and 7, using the current culture's long time and
    ''' short date formats.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        sbStatusBar.Panels(6).Text = Now.ToLongTimeString
        sbStatusBar.Panels(7).Text = Now.ToShortDateString
    End Sub
    Private Sub mnuUniConvert_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuUniConvert.Click
        fnConvert()

    End Sub
#End Region
#Region "Edit"
    Private Sub mnuEditCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditCut.Click
        txtUni.Cut()
    End Sub
    Private Sub mnuEditCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditCopy.Click
        txtUni.Copy()
    End Sub
    Private Sub mnuEditPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditPaste.Click
        txtUni.Paste()
    End Sub
    Private Sub mnuEditSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditSelectAll.Click
        txtUni.SelectAll()
    End Sub
#End Region
#Region "Format"
    Private Sub mnuFormatAlignC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFormatAlignC.Click
        txtUni.TextAlign = HorizontalAlignment.Center
    End Sub
    Private Sub mnuFormatAlignL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFormatAlignL.Click
        txtUni.TextAlign = HorizontalAlignment.Left
    End Sub
    Private Sub mnuFormatAlignR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFormatAlignR.Click
        txtUni.TextAlign = HorizontalAlignment.Right
    End Sub
    Private Sub mnuFormatSize12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFormatSize12.Click
        ' Font(FontFamily, size) keeps the family but creates a Regular style in points, so any
        ' bold or italic on txtUni is lost with the size change.
        Me.txtUni.Font = New Font(Me.txtUni.Font.FontFamily, 12)
    End Sub
    Private Sub mnuFormatSize14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFormatSize14.Click
        Me.txtUni.Font = New Font(Me.txtUni.Font.FontFamily, 14)
    End Sub
    Private Sub mnuFormatSize18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFormatSize18.Click
        Me.txtUni.Font = New Font(Me.txtUni.Font.FontFamily, 18)
    End Sub
    Private Sub mnuFormatSize20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFormatSize20.Click
        Me.txtUni.Font = New Font(Me.txtUni.Font.FontFamily, 20)
    End Sub
    Private Sub mnuFormatSize26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFormatSize26.Click
        Me.txtUni.Font = New Font(Me.txtUni.Font.FontFamily, 26)
    End Sub
    Private Sub mnuFormatSize30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFormatSize30.Click
        Me.txtUni.Font = New Font(Me.txtUni.Font.FontFamily, 30)
    End Sub
    Private Sub mnuFormatSize54_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFormatSize54.Click
        Me.txtUni.Font = New Font(Me.txtUni.Font.FontFamily, 54)
    End Sub
    Private Sub mnuFormatSize100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFormatSize100.Click
        Me.txtUni.Font = New Font(Me.txtUni.Font.FontFamily, 100)
    End Sub
#End Region
#Region " OnScreen Keyboard Event Section "
    Private Sub btnAlphaRone0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlphaRone0.Click
        ' Assigning SelectedText replaces the current selection with the key's caption, or inserts
        ' it at the caret when nothing is selected.
        Me.txtUni.SelectedText = Me.btnAlphaRone0.Text
    End Sub
    Private Sub btnAlphaRone1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlphaRone1.Click
        Me.txtUni.SelectedText = Me.btnAlphaRone1.Text
    End Sub
    Private Sub btnAlphaRone2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlphaRone2.Click
        Me.txtUni.SelectedText = Me.btnAlphaRone2.Text
    End Sub

#End Region

    ''' <summary>
    ''' Reverse preset: source Unicode text in txtUni1, Remington output in txtUni, with fonts set
    ''' to match.
    ''' </summary>
    Private Sub mnuUniCunDM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        cmbDestination.Text = "Remington(Kruti)"
        cmbSource.Text = "Unicode(Arial)"
        txtUni1.Font = New Font("Arial Unicode MS", 20, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtUni.Font = New Font("Kruti Dev 016", 20, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    End Sub

    Private Sub mnuEditUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditUndo.Click
        txtUni.Undo()
    End Sub

    ''' <summary>
    ''' Runs when an owner-drawn status bar panel is painted, and sizes ProgressBar1 only for
    ''' sbStatusBar2. It insets the bar 1 pixel on every side, so panel bounds (100, 2, 200, 20)
    ''' give (101, 3, 198, 18).
    ''' </summary>
    Private Sub sbStatusBar_DrawItem(ByVal sender As Object, ByVal sbdevent As System.Windows.Forms.StatusBarDrawItemEventArgs) Handles sbStatusBar.DrawItem

        Dim rec As Rectangle
        If sbdevent.Panel Is sbStatusBar2 Then
            rec = New Rectangle(sbdevent.Bounds.X + 1, _
            sbdevent.Bounds.Y + 1, _
            sbdevent.Bounds.Width - 2, _
            sbdevent.Bounds.Height - 2)
            Me.ProgressBar1.Bounds = rec
        End If
    End Sub
    ''' <summary>
    ''' Reads the stored Mode, Keyboard, From and To values as item indexes and selects them in the
    ''' four combo boxes.
    ''' </summary>
    Private Sub Get_Settings()
        Dim HLM As RegistryKey = Registry.LocalMachine

        HLM = HLM.OpenSubKey("Software")
        HLM = HLM.OpenSubKey("CurrentConfig")
        Try
            If HLM Is Nothing Then
            Else
                ' Convert.ToInt32 turns a missing value (Nothing) into 0, which selects the first
                ' item. An index past the end of the list throws; the empty Catch ignores it, and
                ' combos not yet set keep their old selection.
                cmbMode.SelectedItem = cmbMode.Items(Convert.ToInt32(HLM.GetValue("Mode")))
                cmbKeyboard.SelectedItem = cmbKeyboard.Items(Convert.ToInt32(HLM.GetValue("Keyboard")))
                cmbSource.SelectedItem = cmbSource.Items(Convert.ToInt32(HLM.GetValue("From")))
                cmbDestination.SelectedItem = cmbDestination.Items(Convert.ToInt32(HLM.GetValue("To")))
            End If
        Catch Ex As Exception

        Finally
            ' Finally closes the registry key whether or not reading succeeded.
            If HLM IsNot Nothing Then HLM.Close()
            HLM = Nothing
        End Try
        ' The Convertor layout is applied explicitly here, because setting SelectedItem to the
        ' item already selected may not raise SelectedIndexChanged.
        If cmbMode.Items(cmbMode.SelectedIndex) = "Convertor" Then
            mnuUniConKeyB.Checked = True
            cmbMode_SelectedIndexChanged(Nothing, Nothing)
            mnuUniConKeyB.Enabled = False
        ElseIf cmbMode.Items(cmbMode.SelectedIndex) = "Convertor" Then
            mnuUniConKeyB.Checked = False
            cmbMode_SelectedIndexChanged(Nothing, Nothing)
            mnuUniConKeyB.Enabled = False
        End If
    End Sub
End Class
