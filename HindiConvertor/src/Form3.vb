' Runs the trial and activation screen, keeping its state in a key under the local-machine
' Software registry hive. Form3_Load creates that key on first run, using register() to build a
' machine identifier, and on later runs counts down a fifteen-day evaluation and updates the
' status. Button2_Click checks an entered activation code against one generated from the machine
' identifier and marks the status Registered. The shared flag records whether the main form may
' open; when it is True, activating this form hides it and shows Form1.
Imports Microsoft.win32
Imports System.io
Imports System.management
Public Class Form3

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' End terminates the whole process at once, not just this form.
        If MessageBox.Show("Do you want to exit now", "Exit", MessageBoxButtons.YesNo, MessageBoxIcon.Stop) = DialogResult.Yes Then
            End
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' The machine identifier shown in Label6 is passed as a query value so the payment can be
        ' matched to this machine.
        System.Diagnostics.Process.Start("http://www.vendor-site.example/payment.php?machineID=" & Label6.Text)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        System.Diagnostics.Process.Start("https://www.paypal.com/xclick/business=sales@vendor-site.example&undefined_quantity=1&item_name=Parivartak_2.2&item_number=124&amount=14.95&no_shipping=1&return=http://www.vendor-site.example/thanks.htm&cancel_return=http://www.vendor-site.example/cancel.htm&currency_code=USD")
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://www.vendor-site.example/")
    End Sub

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim reg As RegistryKey = Registry.LocalMachine
        reg = reg.OpenSubKey("Software", True)

        ' hi is used only to test whether the trial key already exists; reg is reopened or created
        ' below.
        Dim hi As RegistryKey = reg.OpenSubKey("uniconwri", True)
        Dim ins As Int32
        Dim [rem] As Int32
        Dim strDate As String
        Dim instDate As String
        Try
            If hi Is Nothing Then
                ' register() runs first because it fills Label6 with the machine identifier, which
                ' is then saved as regid.
                Call register()

                reg = reg.CreateSubKey("uniconwri")
                instDate = DateTime.Today.ToShortDateString
                strDate = DateTime.Today.ToShortDateString
                reg.SetValue("regite", instDate)
                reg.SetValue("regicte", strDate)
                ' Both dates are today, so the difference is 0 and the stored remaining count
                ' starts at 15.
                reg.SetValue("regirem", DateDiff(DateInterval.Day, CDate(strDate), CDate(instDate)) + 15)

                reg.SetValue("regpe", "Unregistered")
                reg.SetValue("regid", Label6.Text)
                Me.Label3.Text = "15 Days Remaining in Evaluation Version"

            Else
                reg = reg.OpenSubKey("uniconwri", True)

                ' The status values handled are Unregistered, Expired and Registered; any other
                ' value leaves the labels and flag unchanged.
                If reg.GetValue("regpe").Equals("Unregistered") Then

                    [rem] = reg.GetValue("regirem")
                    strDate = DateTime.Today.ToShortDateString
                    ' Remaining days come from the install date: installed three days ago gives a
                    ' DateDiff of -3, plus 15 makes 12.
                    ins = DateDiff(DateInterval.Day, CDate(strDate), reg.GetValue("regite")) + 15
                    ' This is the normal countdown: the computed count is positive and not above
                    ' the stored one, so it replaces it, e.g. stored 12 and computed 11 gives 11.
                    If ins > 0 And (ins < [rem] Or ins = [rem]) And ([rem] > 0 Or [rem] = 0) Then
                        reg.SetValue("regicte", strDate)
                        reg.SetValue("regirem", DateDiff(DateInterval.Day, CDate(strDate), reg.GetValue("regite")) + 15)
                        Me.Label3.Text = reg.GetValue("regirem") + "  Days Remaining in Evaluation Version"
                        Me.Label6.Text = reg.GetValue("regid")
                        flag = False

                    ElseIf ins > 0 And ins > [rem] And ([rem] > 0 Or [rem] = 0) Then

                        ' This branch is reached when the computed count exceeds the stored one,
                        ' as when today is earlier than the date of the last run. The stored count
                        ' is lowered by one instead, so stored 12 and computed 14 gives 11.
                        reg.SetValue("regicte", strDate)
                        reg.SetValue("regirem", [rem] - 1)
                        [rem] = reg.GetValue("regirem")
                        Me.Label3.Text = Convert.ToString(reg.GetValue("regirem")) + "  Days Remaining in Evaluation Version"
                        Me.Label6.Text = reg.GetValue("regid")
                        flag = False
                    Else

                        ' The computed count is zero or below, or the stored count is negative.
                        ' Switching the status to Expired makes later loads take the Expired
                        ' branch without recalculating.
                        reg.SetValue("regicte", strDate)
                        reg.SetValue("regirem", ins)
                        reg.SetValue("regpe", "Expired")

                        Me.Label3.Text = " Evaluation Version of Parivartak v2.2 has been expired!"
                        Me.Label6.Text = reg.GetValue("regid")
                        flag = False
                        ' With Button1 disabled, Form1 cannot be opened from this screen.
                        Me.Button1.Enabled = False
                    End If

                    ins = 0

                ElseIf reg.GetValue("regpe").Equals("Expired") Then
                    flag = False
                    Me.Label3.Text = " Evaluation Version Of Techno Trans Has Been Expired"
                    Me.Label6.Text = reg.GetValue("regid")
                    Me.Button1.Enabled = False
                ElseIf reg.GetValue("regpe").Equals("Registered") Then
                    ' Registered only sets flag; Form3_Activated then moves straight on to Form1.
                    flag = True

                End If

            End If
        Catch exp As Exception
            ' Any registry or date-conversion failure, such as lacking write access to the hive,
            ' shows its message and exits the application.
            MessageBox.Show(exp.Message)
            Application.Exit()
        Finally
            hi = Nothing
            strDate = Nothing
            instDate = Nothing

            reg = Nothing

        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim op As New CodeGenerator.Converter
        Dim regispass As String
        ' The expected code is derived from the first 16 characters of the machine identifier,
        ' which excludes the suffix added by register().
        regispass = op.GeneratedCode(Mid(Label6.Text, 1, 16))

        If TextBox1.Text = "" Then
            MessageBox.Show("Please Enter Activation Code", "Stop", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            TextBox1.Focus()
            Exit Sub
        ElseIf TextBox1.Text <> regispass Then
            MessageBox.Show("Please Enter Correct Activation Code", "Stop", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            TextBox1.Text = ""
            TextBox1.Focus()
            Exit Sub
        End If

        Dim reg As RegistryKey = Registry.LocalMachine
        reg = reg.OpenSubKey("Software", True)

        Dim hi As RegistryKey = reg.OpenSubKey("uniconwri", True)
        Dim strDate As String
        Try
            If hi Is Nothing Then
                ' When the trial key does not exist, it is created directly with a Registered
                ' status, using a freshly built machine identifier.
                Call register()

                reg = reg.CreateSubKey("uniconwri")

                strDate = DateTime.Today.ToShortDateString
                reg.SetValue("regite", strDate)
                reg.SetValue("regicte", strDate)
                ' The remaining count is stored as 0 because registered copies skip the countdown.
                reg.SetValue("regirem", 0)
                reg.SetValue("regpe", "Registered")
                reg.SetValue("regid", Me.Label6.Text)
                Me.Label3.Text = "15 Days Remaining For Evaluation Version Of Techno Trans"
                strDate = Nothing

            Else
                reg = reg.OpenSubKey("uniconwri", True)
                reg.SetValue("regpe", "Registered")
            End If
        Catch exp As Exception
            MessageBox.Show(exp.Message)
        Finally
            reg = Nothing
            hi = Nothing
            ' Because this runs in Finally, flag becomes True even if the registry write failed,
            ' so the next activation of this form opens Form1.
            flag = True


        End Try
    End Sub

    ''' <summary>
    ''' The identifier placed in Label6 is built from the first eight characters of the processor
    ''' ID, then one character from MergeChars.GetMergedChar per volume-serial character, then a
    ''' fixed suffix. Each merged character pairs processor ID character 8+i with serial character
    ''' i.
    ''' </summary>
    Public Sub register()
        Dim objPC As ManagementObject
        Dim MOC As ManagementObjectCollection
        Dim Prossser As String
        Dim strResult As String
        Dim Mainreg As String
        Dim find As Integer
        find = 0
        Dim query As ManagementObjectSearcher
        query = New ManagementObjectSearcher("Select * From Win32_Processor")
        MOC = query.Get()
        ' When several processors are returned, the ID of the last one is kept.
        For Each objPC In MOC
            Prossser = Convert.ToString(objPC("ProcessorID"))
        Next
        query = Nothing
        MOC = Nothing
        Mainreg = ""
        ' Only the first existing logical drive is used, because Exit For leaves the loop after
        ' it.
        For Each drive As String In Directory.GetLogicalDrives()
            If Directory.Exists(drive) Then
                Dim Vendervar() As Char
                Dim strlen As Byte = 2
                ' Mid(drive, 1, 2) turns a root such as "C:\" into "C:", the form the WMI object
                ' path key takes.
                objPC = New ManagementObject("Win32_logicaldisk='" & Mid(drive, 1, 2) & "'")
                objPC.Get()
                Vendervar = objPC.Properties.Item("volumeserialnumber").Value
                strResult = Prossser.Substring(0, 8)
                Dim var3 As New MergeChars
                While find < Vendervar.Length
                    ' The processor ID must have at least eight more characters than the serial
                    ' number has, or Chars throws.
                    strResult = strResult & var3.GetMergedChar(Prossser.Chars(find + 8), Vendervar(find))

                    find = find + 1
                End While
                Prossser = Nothing
                strlen = Nothing
                Vendervar = Nothing
                var3 = Nothing
                Exit For

            End If
        Next

        objPC.Dispose()
        Label6.Text = strResult & "-UHCW22"
        TextBox1.Focus()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' flag is cleared before opening Form1 by hand, so reactivating this form does not open a
        ' second Form1.
        flag = False
        Dim frmc As New Form1
        frmc.Show()
        Me.Hide()
    End Sub

    Private Sub Form3_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Activated fires each time this form gains focus, so a Registered status set by load or
        ' by Button2 redirects to Form1.
        If flag = True Then
            Me.Hide()
            Dim frmc As New Form1
            frmc.Show()
        End If
    End Sub
End Class
