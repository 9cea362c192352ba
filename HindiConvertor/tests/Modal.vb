Imports System.Collections.Generic
Imports System.Linq
Imports System.Reflection

''' <summary>Answers the modal boxes and dialogs that a step of a test opens, as a user would.</summary>
Friend Module Modal
    ''' <summary>
    ''' Runs action; the n-th modal box it opens is answered by answers(n): a button caption to
    ''' click, or an Action(Of Form) that fills the box in. Returns the texts the boxes showed.
    ''' </summary>
    Friend Function Answering(ByVal action As Action, ByVal ParamArray answers As Object()) As List(Of String)
        Dim texts As New List(Of String)
        Dim answered As New HashSet(Of Form)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim box As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not answered.Contains(f))
                If box Is Nothing Then Return
                answered.Add(box)
                Dim message As FieldInfo = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                texts.Add(If(message Is Nothing, box.Text, CStr(message.GetValue(box))))
                Dim answer As Object = If(texts.Count <= answers.Length, answers(texts.Count - 1), "")
                ' Answered after this tick returns, so that boxes the answer opens are answered too.
                box.BeginInvoke(New MethodInvoker(
                    Sub()
                        If TypeOf answer Is Action(Of Form) Then
                            DirectCast(answer, Action(Of Form))(box)
                        Else
                            Click(box, CStr(answer))
                        End If
                    End Sub))
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return texts
    End Function

    ''' <summary>An answer for a file dialog: types the path as the file name, then clicks the button.</summary>
    Friend Function Typing(ByVal path As String, ByVal button As String) As Action(Of Form)
        Return Sub(box)
                   Descendants(box).OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                   Click(box, button)
               End Sub
    End Function

    Friend Sub Click(ByVal box As Form, ByVal caption As String)
        Dim button As Button = Descendants(box).OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = caption)
        If button Is Nothing Then box.Close() Else button.PerformClick()
    End Sub

    Friend Function Descendants(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Descendants(c)))
    End Function

    ''' <summary>Opens the main window as REGISTER LATER does.</summary>
    Friend Function Opened() As Form1
        Dim frm As New Form1
        frm.Show()
        Return frm
    End Function

    ''' <summary>Activates the form as a click on it would, and waits until the window manager has.</summary>
    Friend Sub Activated(ByVal frm As Form)
        frm.Activate()
        Dim waited As Integer = 0
        While Form.ActiveForm IsNot frm AndAlso waited < 100
            Application.DoEvents()
            Threading.Thread.Sleep(50) : waited += 1
        End While
    End Sub

    ''' <summary>Clicks a toolbar button, as the mouse would, through the toolbar's own event.</summary>
    Friend Sub ClickTool(ByVal frm As Form1, ByVal button As ToolBarButton)
        GetType(ToolBar).GetMethod("OnButtonClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.ToolBar1, {New ToolBarButtonClickEventArgs(button)})
    End Sub
End Module
