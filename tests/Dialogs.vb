Imports System.Reflection

''' <summary>
''' Answers the modal dialogs a screen opens while a test drives it: message boxes get the queued
''' answers (OK when none is left) and their texts are kept; any other modal form is handed to
''' OnForm.
''' </summary>
Public Class Dialogs
    Implements IDisposable

    Private WithEvents _timer As New Timer With {.Interval = 50}
    Private ReadOnly _answers As Queue(Of DialogResult)
    Private ReadOnly _seen As New HashSet(Of Form)
    Public ReadOnly Messages As New List(Of String)
    Public Property OnForm As Action(Of Form)

    Public Sub New(ByVal ParamArray answers() As DialogResult)
        _answers = New Queue(Of DialogResult)(answers)
        _seen.UnionWith(Application.OpenForms.Cast(Of Form))
        _timer.Start()
    End Sub

    Private Sub _timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles _timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                Messages.Add(CStr(text.GetValue(f)))
                f.DialogResult = If(_answers.Count > 0, _answers.Dequeue(), DialogResult.OK)
            ElseIf f.Modal AndAlso f.Visible AndAlso _seen.Add(f) AndAlso OnForm IsNot Nothing Then
                _timer.Stop()
                OnForm.Invoke(f)
                _timer.Start()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Stop()
        _timer.Dispose()
    End Sub

End Class
