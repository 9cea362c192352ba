<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The Convertor: fnConvert turns the source box txtUni1 into txtUni.</summary>
Public Class ConverterTests
    ''' <summary>
    ''' Every test in this class starts here, so each one begins in Convertor mode. The combo box is
    ''' set by its text, so the item must match "Convertor" exactly.
    ''' </summary>
    Private Shared Function InConvertorMode() As Form1
        Dim frm As Form1 = Opened()
        frm.cmbMode.SelectedItem = "Convertor"
        Return frm
    End Function

    ''' <summary>
    ''' The result depends on the direction already chosen on the form, whether by a preset or by
    ''' the From and To boxes, so callers set the direction before calling this.
    ''' </summary>
    Private Shared Function Converted(ByVal frm As Form1, ByVal source As String) As String
        frm.txtUni1.Text = source
        frm.mnuUniConvert.PerformClick()
        Return frm.txtUni.Text
    End Function

    <Fact>
    Public Sub KrutiToUnicodeThroughToolConvert()
        Dim frm As Form1 = InConvertorMode()
        ' "dey fdl" becomes "कमल किस", which shows that the space passes through and each word is
        ' converted on its own.
        frm.mnuUniCunKA.PerformClick()
        Assert.Equal("कमल किस", Converted(frm, "dey fdl"))
        frm.Hide()
    End Sub

    <Fact>
    Public Sub EachOtherDirectionConvertsFromItsPresetOrItsFromAndTo()
        Dim frm As Form1 = InConvertorMode()
        ' These presets run one after another on the same form. The Kruti-to-Shusha result "kmala"
        ' converts back to "dey", so those two directions are a round trip.
        frm.mnuUniCnuKS.PerformClick()
        Assert.Equal("kmala", Converted(frm, "dey"))
        frm.mnuUniCnuSK.PerformClick()
        Assert.Equal("dey", Converted(frm, "kmala"))
        frm.mnuUniCunSA.PerformClick()
        Assert.Equal("कमल", Converted(frm, "kmala"))
        ' No preset is used here. The source and target boxes are set directly and the toolbar
        ' button runs the conversion, after which the status panel must be back to "Status: Idle".
        frm.cmbSource.SelectedItem = "Unicode(Arial)"
        frm.cmbDestination.SelectedItem = "Remington(Kruti)"
        frm.txtUni1.Text = "कमल"
        ClickTool(frm, frm.tlbConvert)
        Assert.Equal("dey", frm.txtUni.Text)
        Assert.Equal("Status: Idle", frm.sbStatusBar.Panels(0).Text)
        frm.Hide()
    End Sub

    <Fact>
    Public Sub ConvertorModeReshapesTheWindowAndMenusAndWriterBringsThemBack()
        Dim frm As Form1 = InConvertorMode()
        Activated(frm)
        Assert.Equal({517, 150}, {frm.Height, frm.txtUni.Height})
        ' Or over the three flags passes only if every one is False, and the And on the next line
        ' needs both flags True.
        Assert.False(frm.mnuFormat.Visible Or frm.mnuUniConW.Enabled Or frm.mnuUniConKeyB.Enabled)
        Assert.True(frm.mnuUniConC.Enabled And frm.mnuUniConvert.Enabled)
        Assert.Equal("Open Source", frm.mnuFileOpen.Text)
        frm.cmbMode.SelectedItem = "Writer"
        Assert.Equal({679, 328}, {frm.Height, frm.txtUni.Height})
        Assert.True(frm.mnuFormat.Visible And frm.mnuUniConW.Enabled And frm.mnuUniConKeyB.Enabled)
        Assert.False(frm.mnuUniConC.Enabled Or frm.mnuUniConvert.Enabled)
        ' Caps is toggled before switching back, and the height must still return to 517.
        frm.btnCaps.PerformClick()
        frm.cmbMode.SelectedItem = "Convertor"
        Assert.Equal(517, frm.Height)
        frm.Hide()
    End Sub

    <Fact>
    Public Sub StatusBarCountsTheSourceWordsAndLines()
        Dim frm As Form1 = InConvertorMode()
        ' Leading, doubled and trailing spaces add no words, so "ab", "cd" and "ef" count as three
        ' words. The two CrLf pairs make three lines, one of them empty.
        frm.txtUni1.Text = " ab  cd" & vbCrLf & vbCrLf & "ef "
        Assert.Equal({"W:3", "L:3"}, {frm.sbStatusWord.Text, frm.sbStatusLine.Text})
        ' An empty box still reports one line but zero words.
        frm.txtUni1.Text = ""
        Assert.Equal({"W:0", "L:1"}, {frm.sbStatusWord.Text, frm.sbStatusLine.Text})
        frm.Hide()
    End Sub
End Class
