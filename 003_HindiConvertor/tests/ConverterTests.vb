<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class ConverterTests
    <Fact>
    Public Sub KrutiToUnicodeThroughToolConvert()
        Dim frm As New Form1
        frm.Show()
        frm.cmbMode.SelectedItem = "Convertor"
        frm.cmbSource.Text = "Remington(Kruti)"
        frm.cmbDestination.Text = "Unicode(Arial)"
        frm.txtUni1.Text = "dey fdl"
        frm.mnuUniConvert.PerformClick()
        Assert.Equal("कमल किस", frm.txtUni.Text)
        frm.Hide()
    End Sub
End Class
