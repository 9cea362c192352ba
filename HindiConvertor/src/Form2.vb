' Settings dialog that stores four drop-down selections under LocalMachine\Software\CurrentConfig
' in the registry. Button1 saves and then closes the form, and Button2 closes it without saving.
' Save_Settings writes the SelectedIndex of the Mode, Keyboard, From and To combo boxes as
' integers, which is -1 when nothing is selected. It reuses the CurrentConfig subkey if it exists
' or creates it. The form closes after any save attempt, whether or not the write succeeded.
Partial Public Class Form2

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Save_Settings()

    End Sub
    Private Sub Save_Settings()
        Dim RegistryKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine
        ' Opening with True asks for write access, which SetValue needs; writing under
        ' LocalMachine normally requires administrator rights.
        RegistryKey = RegistryKey.OpenSubKey("Software", True)
        Dim CurrentConfig As Microsoft.Win32.RegistryKey = RegistryKey.OpenSubKey("CurrentConfig", True)
        Try
            If CurrentConfig Is Nothing Then
                ' From here on RegistryKey refers to the new CurrentConfig key, so the Finally
                ' block closes that key.
                RegistryKey = RegistryKey.CreateSubKey("CurrentConfig")
                RegistryKey.SetValue("Mode", cmbMode.SelectedIndex)
                RegistryKey.SetValue("Keyboard", cmbKeyboard.SelectedIndex)
                RegistryKey.SetValue("From", cmbSource.SelectedIndex)
                RegistryKey.SetValue("To", cmbDestination.SelectedIndex)
            Else
                CurrentConfig.SetValue("Mode", cmbMode.SelectedIndex)
                CurrentConfig.SetValue("Keyboard", cmbKeyboard.SelectedIndex)
                CurrentConfig.SetValue("From", cmbSource.SelectedIndex)
                CurrentConfig.SetValue("To", cmbDestination.SelectedIndex)
            End If
        Catch ex As Exception
            MessageBox.Show("Some Exception Occure", "Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            RegistryKey.Close()
            If CurrentConfig IsNot Nothing Then CurrentConfig.Close()
            RegistryKey = Nothing
            CurrentConfig = Nothing
            ' This sits in Finally, so the dialog also closes after a failed save once the error
            ' message is dismissed.
            Close()
        End Try
    End Sub
End Class
