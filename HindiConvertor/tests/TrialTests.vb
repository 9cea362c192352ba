Imports System.Linq
Imports Microsoft.Win32

''' <summary>The trial screen Form3, as the program starts it, on this machine's registry.</summary>
Public Class TrialTests
    Implements IDisposable

    ''' <summary>
    ''' Dispose runs first as well, so every test starts with no uniconwri key and flag False,
    ''' whatever an earlier run left.
    ''' </summary>
    Public Sub New()
        Dispose()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Registry.LocalMachine.OpenSubKey("Software", True).DeleteSubKeyTree("uniconwri", False)
        Module1.flag = False
    End Sub

    ''' <summary>
    ''' Constructing and showing Form3 runs its load logic. On a first run, as the next test shows,
    ''' that logic writes the trial values.
    ''' </summary>
    Private Shared Function Shown() As Form3
        Dim frm As New Form3
        frm.Show()
        Return frm
    End Function

    Private Shared Function TrialKey() As RegistryKey
        Return Registry.LocalMachine.OpenSubKey("Software\uniconwri", True)
    End Function

    ''' <summary>
    ''' One showing writes the first-run values. The install date regite is then moved back daysAgo
    ''' days, as a short date string in the current culture.
    ''' </summary>
    Private Shared Sub Installed(ByVal daysAgo As Integer)
        Shown().Hide()
        TrialKey().SetValue("regite", Date.Today.AddDays(-daysAgo).ToShortDateString)
    End Sub

    <Fact>
    Public Sub FirstRunWritesTheTrialAndShowsTheMachineId()
        Dim frm As Form3 = Shown()
        Assert.Equal("15 Days Remaining in Evaluation Version", frm.Label3.Text)
        Assert.Matches("^[0-9A-F]{16}-UHCW22$", frm.Label6.Text)
        Dim key As RegistryKey = TrialKey()
        Assert.Equal("Unregistered", key.GetValue("regpe"))
        ' CStr accepts the remaining-days value whether it was stored as a string or a number.
        Assert.Equal("15", CStr(key.GetValue("regirem")))
        Assert.Equal(frm.Label6.Text, key.GetValue("regid"))
        Assert.Equal(Date.Today, CDate(key.GetValue("regite")))
        frm.Hide()
    End Sub

    <Fact>
    Public Sub LaterLoadCountsDaysFromTheInstallDate()
        Installed(3)
        Dim frm As Form3 = Shown()
        ' 15 − 3 = 12 days remain. This label text has two spaces after the number, unlike the
        ' first-run text.
        Assert.Equal("12  Days Remaining in Evaluation Version", frm.Label3.Text)
        Assert.True(frm.Button1.Enabled)
        frm.Hide()
    End Sub

    <Fact>
    Public Sub PastFifteenDaysTheTrialExpires()
        ' Sixteen days exceeds the 15-day trial. The second Shown checks that the expired state
        ' persists through the registry into the next load.
        Installed(16)
        Dim frm As Form3 = Shown()
        Assert.Equal("Expired", TrialKey().GetValue("regpe"))
        Assert.Contains("has been expired", frm.Label3.Text)
        Assert.False(frm.Button1.Enabled)
        frm.Hide()
        Assert.False(Shown().Button1.Enabled)
    End Sub

    <Fact>
    Public Sub ActivateRefusesAnEmptyAndAWrongCode()
        Dim frm As Form3 = Shown()
        ' Answering returns the text of each box answered. The empty code and the wrong code give
        ' different messages.
        Assert.Equal({"Please Enter Activation Code"}, Answering(AddressOf frm.Button2.PerformClick, "OK"))
        frm.TextBox1.Text = "ABCD-1234"
        Assert.Equal({"Please Enter Correct Activation Code"}, Answering(AddressOf frm.Button2.PerformClick, "OK"))
        ' A refused code empties the text box and changes neither the registry status nor
        ' Module1.flag.
        Assert.Equal("", frm.TextBox1.Text)
        Assert.Equal("Unregistered", TrialKey().GetValue("regpe"))
        Assert.False(Module1.flag)
        frm.Hide()
    End Sub

    <Fact>
    Public Sub RegisterLaterOpensTheMainWindowInTrialMode()
        Dim frm As Form3 = Shown()
        frm.Button1.PerformClick()
        ' Earlier tests can leave hidden Form1 windows open, so the newest one in OpenForms is
        ' taken.
        Dim main As Form1 = Application.OpenForms.OfType(Of Form1)().Last()
        Assert.True(main.Visible)
        Assert.False(frm.Visible)
        ' In trial mode, Save, Save As and Print are all disabled in both the menu and the
        ' toolbar.
        Assert.False(main.mnuFileSave.Enabled Or main.mnuFileSaveAs.Enabled Or main.mnuFilePrint.Enabled)
        Assert.False(main.tlbSave.Enabled Or main.tlbPrint.Enabled)
        main.Hide()
    End Sub

    <Fact>
    Public Sub QuitAnsweredNoKeepsTheProgram()
        Dim frm As Form3 = Shown()
        ' Answering No must leave Form3 showing.
        Assert.Equal({"Do you want to exit now"}, Answering(AddressOf frm.Button3.PerformClick, "No"))
        Assert.True(frm.Visible)
        frm.Hide()
    End Sub
End Class
