Imports System.Collections.Generic
Imports System.Linq
Imports System.Reflection

''' <summary>Answers the modal boxes that a step of a test opens, as a user would.</summary>
Friend Module Modal
    ''' <summary>
    ''' Runs action; each modal box it opens is answered in turn by clicking the button captioned
    ''' buttons(n). Returns the texts the boxes showed.
    ''' </summary>
    Friend Function Answering(ByVal action As Action, ByVal ParamArray buttons As String()) As List(Of String)
        Dim texts As New List(Of String)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim box As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
                If box Is Nothing Then Return
                Dim message As FieldInfo = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                texts.Add(If(message Is Nothing, box.Text, CStr(message.GetValue(box))))
                Dim caption As String = If(texts.Count <= buttons.Length, buttons(texts.Count - 1), "")
                Dim button As Button = Descendants(box).OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = caption)
                If button Is Nothing Then box.Close() Else button.PerformClick()
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return texts
    End Function

    Friend Function Descendants(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Descendants(c)))
    End Function
End Module
