Imports System.Collections.Generic
Imports Microsoft.Win32

''' <summary>The settings dialog Form2 and Form1's Get_Settings, on HKLM\Software\CurrentConfig.</summary>
Public Class SettingsTests
    Implements IDisposable

    ''' <summary>
    ''' Holds the values of HKLM\Software\CurrentConfig as found before the test, or Nothing when
    ''' the key did not exist.
    ''' </summary>
    Private ReadOnly found As Dictionary(Of String, Object)

    ''' <summary>
    ''' The existing values are saved, then the key is deleted. Each test therefore starts as on a
    ''' machine that never saved settings.
    ''' </summary>
    Public Sub New()
        Dim key As RegistryKey = Registry.LocalMachine.OpenSubKey("Software\CurrentConfig")
        If key IsNot Nothing Then
            found = New Dictionary(Of String, Object)
            For Each name As String In key.GetValueNames()
                found(name) = key.GetValue(name)
            Next
        End If
        ' The False argument makes DeleteSubKeyTree do nothing, rather than throw, when the key is
        ' absent.
        Registry.LocalMachine.OpenSubKey("Software", True).DeleteSubKeyTree("CurrentConfig", False)
    End Sub

    ''' <summary>
    ''' Whatever the test wrote is removed first. The saved values are written back only if a key
    ''' existed before, so an absent key stays absent.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Registry.LocalMachine.OpenSubKey("Software", True).DeleteSubKeyTree("CurrentConfig", False)
        If found IsNot Nothing Then
            Dim key As RegistryKey = Registry.LocalMachine.CreateSubKey("Software\CurrentConfig")
            For Each value As KeyValuePair(Of String, Object) In found
                key.SetValue(value.Key, value.Value)
            Next
        End If
    End Sub

    <Fact>
    Public Sub SaveChangesWritesTheChoicesAndForm1AppliesThemNowAndAtTheNextLoad()
        Dim frm As Form1 = Opened()
        ' Activated polls up to 100 times, 50 ms apart, until frm is the active form, before the
        ' menu is clicked.
        Activated(frm)
        Dim choose As Action(Of Form) =
            Sub(box)
                Dim settings As Form2 = DirectCast(box, Form2)
                settings.cmbMode.SelectedItem = "Convertor"
                settings.cmbSource.SelectedItem = "Phoenetic(Shusha)"
                settings.cmbDestination.SelectedItem = "Remington(Kruti)"
                settings.Button1.PerformClick()
            End Sub
        ' The answer is an Action(Of Form), not a caption, so Answering passes it the dialog to
        ' fill in. Button1 then saves and closes it.
        Answering(AddressOf frm.mnuViewOption.PerformClick, choose)
        Dim key As RegistryKey = Registry.LocalMachine.OpenSubKey("Software\CurrentConfig")
        ' The registry holds numbers, not the captions. Here Convertor is stored as Mode 0,
        ' Phoenetic(Shusha) as From 2 and Remington(Kruti) as To 3, with Keyboard 0.
        Assert.Equal({0, 0, 2, 3}, {key.GetValue("Mode"), key.GetValue("Keyboard"), key.GetValue("From"), key.GetValue("To")})
        Assert.Equal({"Convertor", "Phoenetic(Shusha)", "Remington(Kruti)"}, {frm.cmbMode.Text, frm.cmbSource.Text, frm.cmbDestination.Text})
        ' In Convertor mode the window is 517 high. WriterTests shows the Writer layout at 672
        ' with the keyboard and 502 without.
        Assert.Equal(517, frm.Height)
        frm.Hide()
        ' A second Form1 reads the saved key while loading, so the choices hold at the next load
        ' as well.
        Dim again As Form1 = Opened()
        Assert.Equal("Convertor", again.cmbMode.Text)
        Assert.True(again.mnuUniConvert.Enabled)
        Assert.Equal("Phoenetic(Shusha)", again.cmbSource.Text)
        again.Hide()
    End Sub

    <Fact>
    Public Sub CancelWritesNothing()
        Dim frm As Form1 = Opened()
        ' ClickTool raises the toolbar's own ButtonClick through OnButtonClick, so the handler
        ' runs as it would for a mouse click on tlbConfigure.
        Answering(Sub() ClickTool(frm, frm.tlbConfigure), "Cancel")
        ' Cancel leaves the deleted key absent, and the mode stays at its default, Writer.
        Assert.Null(Registry.LocalMachine.OpenSubKey("Software\CurrentConfig"))
        Assert.Equal("Writer", frm.cmbMode.Text)
        frm.Hide()
    End Sub
End Class
