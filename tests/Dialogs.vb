Imports System.Reflection

''' <summary>
''' Answers the modal dialogs that a step of the program opens, as a user would: the newest open
''' dialog takes the next answer (a text typed into its box and accepted, Nothing to cancel it, or
''' an action on the form), except a message box, which is read into Messages and answered with
''' its default button, as Enter does: OK, or Yes to a question.
''' </summary>
Friend Class Dialogs
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly answers As Queue(Of Object)
    Private ReadOnly timer As New Timer With {.Interval = 20}
    Private ReadOnly answered As New HashSet(Of Form)

    Public Sub New(ParamArray answers() As Object)
        Me.answers = New Queue(Of Object)(answers)
        AddHandler timer.Tick, AddressOf Answer
        timer.Start()
    End Sub

    Private Sub Answer(sender As Object, e As EventArgs)
        Dim f As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
        If f Is Nothing OrElse answered.Contains(f) Then Return
        answered.Add(f)
        ' A dialog of the program's is shown again after it closes.
        AddHandler f.VisibleChanged, Sub() If Not f.Visible Then answered.Remove(f)
        If f.GetType().Name = "MessageBoxForm" Then
            Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
            ' The dialog beneath the message box is still open and takes the next answer.
            answered.RemoveWhere(Function(x) x IsNot f)
            CType(f.AcceptButton, Button).PerformClick()
            Return
        End If
        Dim a As Object = If(answers.Count > 0, answers.Dequeue(), Nothing)
        ' The answer runs from the dialog's own message loop, so a dialog it opens is answered too.
        f.BeginInvoke(New Action(Sub()
                                     If TypeOf a Is Action(Of Form) Then
                                         CType(a, Action(Of Form))(f)
                                     ElseIf a Is Nothing Then
                                         f.DialogResult = DialogResult.Cancel
                                     Else
                                         AllControls(f).First(Function(c) TypeOf c Is TextBox OrElse (TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown)).Text = CStr(a)
                                         CType(f.AcceptButton, Button).PerformClick()
                                     End If
                                 End Sub))
    End Sub

    Private Shared Function AllControls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class
