Imports System.Reflection

''' <summary>The Writer: the on-screen keyboard, the Tool menu's keyboards, the hint line and status bar.</summary>
Public Class WriterTests
    ''' <summary>
    ''' The keys carry Devanagari captions. With "ab" and the caret at 1, each key inserts at the
    ''' caret: र, a space, a backslash and CRLF. The caret ends at 1 + 1 + 1 + 1 + 2 = 6.
    ''' </summary>
    <Fact>
    Public Sub KeysInsertTheirPhoeneticCaptionsAtTheCaret()
        Dim frm As Form1 = Opened()
        Assert.Equal("१", frm.btnNum1.Text)
        Assert.Equal("र", frm.btnAlphaRone3.Text)
        frm.txtUni.Text = "ab"
        frm.txtUni.SelectionStart = 1
        frm.btnAlphaRone3.PerformClick()
        frm.btnSpaceBar.PerformClick()
        frm.btnBslash.PerformClick()
        frm.btnEnter.PerformClick()
        Assert.Equal("aर \" & vbCrLf & "b", frm.txtUni.Text)
        Assert.Equal(6, frm.txtUni.SelectionStart)
        frm.Hide()
    End Sub

    <Fact>
    Public Sub CapsSwapsInTheShiftedCaptionsAndBack()
        Dim frm As Form1 = Opened()
        ' Caps swaps every caption to its shifted form. A key pressed meanwhile inserts the
        ' shifted caption ृ, and a second Caps restores the unshifted captions.
        frm.btnCaps.PerformClick()
        Assert.Equal({"हृ", "ृ", "श्", "ढ"}, {frm.btnNum0.Text, frm.btnAlphaRone3.Text, frm.btnAlphaRtwo1.Text, frm.btnAlphaRthree0.Text})
        frm.txtUni.Text = ""
        frm.btnAlphaRone3.PerformClick()
        frm.btnCaps.PerformClick()
        Assert.Equal({"०", "र", "स्", "ठ"}, {frm.btnNum0.Text, frm.btnAlphaRone3.Text, frm.btnAlphaRtwo1.Text, frm.btnAlphaRthree0.Text})
        Assert.Equal("ृ", frm.txtUni.Text)
        frm.Hide()
    End Sub

    ''' <summary>
    ''' With the caret at 2 in "abc", Back removes b and the caret moves to 1. At position 0 there
    ''' is nothing to its left, and the text stays unchanged.
    ''' </summary>
    <Fact>
    Public Sub BackDeletesLeftOfTheCaretAndNothingAtTheStart()
        Dim frm As Form1 = Opened()
        frm.txtUni.Text = "abc"
        frm.txtUni.SelectionStart = 2
        frm.btnBack.PerformClick()
        Assert.Equal("ac", frm.txtUni.Text)
        Assert.Equal(1, frm.txtUni.SelectionStart)
        frm.txtUni.SelectionStart = 0
        frm.btnBack.PerformClick()
        Assert.Equal("ac", frm.txtUni.Text)
        frm.Hide()
    End Sub

    ''' <summary>
    ''' "क्ख" is three characters: क, the virama ्, and ख. With the caret at 2 the virama is left of
    ''' it, so the key removes it and the caret moves to 1. Pressed again after क, with no virama
    ''' there, the key types its caption ा.
    ''' </summary>
    <Fact>
    Public Sub ViramaKeyRemovesAViramaLeftOfTheCaretElseTypesItsCaption()
        Dim frm As Form1 = Opened()
        frm.txtUni.Text = "क्ख"
        frm.txtUni.SelectionStart = 2
        frm.btnAlphaRtwo0.PerformClick()
        Assert.Equal("कख", frm.txtUni.Text)
        Assert.Equal(1, frm.txtUni.SelectionStart)
        frm.btnAlphaRtwo0.PerformClick()
        Assert.Equal("काख", frm.txtUni.Text)
        frm.Hide()
    End Sub

    <Fact>
    Public Sub KeyBoardMenuHidesAndShowsTheKeyboard()
        Dim frm As Form1 = Opened()
        Activated(frm)
        frm.mnuUniConKeyB.PerformClick()
        ' The keyboard toggle changes the height from 672 to 502 and back, and flips Checked.
        ' Showing the keyboard again resets lblNote to the keyboard hint.
        Assert.Equal(502, frm.Height)
        Assert.False(frm.mnuUniConKeyB.Checked)
        frm.mnuUniConKeyB.PerformClick()
        Assert.Equal(672, frm.Height)
        Assert.Equal("Click on Keys of Keyboard to enter text into textbox.", frm.lblNote.Text)
        frm.Hide()
    End Sub

    <Fact>
    Public Sub WriterKeyboardsSetFromToAndTheFont()
        Dim frm As Form1 = Opened()
        frm.mnuUniConWPK.PerformClick()
        Assert.Equal({"Phoenetic(Shusha)", "Unicode(Arial)"}, {frm.cmbSource.Text, frm.cmbDestination.Text})
        ' The Phoenetic writer keyboard sets the text box font to 20 points.
        Assert.Equal(20, frm.txtUni.Font.SizeInPoints)
        frm.mnuUniConWIK.PerformClick()
        Assert.Equal("Inscript(Yogesh)", frm.cmbSource.Text)
        frm.mnuUniConWRK.PerformClick()
        Assert.Equal("Remington(Kruti)", frm.cmbSource.Text)
        frm.Hide()
    End Sub

    <Fact>
    Public Sub HintLineMovesOnEachTickAndWrapsAndTheStatusBarShowsTheDate()
        Dim frm As Form1 = Opened()
        Assert.Equal(Date.Today.ToShortDateString, frm.sbStatusDate.Text)
        ' OnTick is invoked by reflection, which raises Timer1.Tick at once instead of waiting for
        ' the timer's interval.
        Dim tick As MethodInfo = GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance)
        tick.Invoke(frm.Timer1, {EventArgs.Empty})
        Assert.Equal(frm.strNote(1), frm.lblNote.Text)
        ' After the first tick, Length − 1 more ticks make Length ticks in all, which wraps the
        ' hint back to strNote(0). With 5 notes, the ticks show indexes 1, 2, 3, 4, then 0.
        For n As Integer = 2 To frm.strNote.Length
            tick.Invoke(frm.Timer1, {EventArgs.Empty})
        Next
        Assert.Equal(frm.strNote(0), frm.lblNote.Text)
        frm.Hide()
    End Sub
End Class
