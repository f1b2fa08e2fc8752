Imports System.Reflection

''' <summary>
''' Answers the modal dialogs a screen opens while a test drives it: message boxes get the queued
''' answers (OK when none is left) and their texts are kept; any other modal form is handed to
''' OnForm once it is the active form (its Activated set-up may still be queued). OnForm runs the test's steps on
''' it; the dialogs those steps open are answered meanwhile.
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
            ElseIf f.Modal AndAlso Form.ActiveForm Is f AndAlso OnForm IsNot Nothing AndAlso _seen.Add(f) Then
                f.BeginInvoke(OnForm, f)
            End If
        Next
    End Sub

    ''' <summary>Clicks a button of a screen's ToolBar as the user does.</summary>
    Public Shared Sub ClickToolButton(ByVal bar As ToolBar, ByVal index As Integer)
        Dim onClick As MethodInfo = GetType(ToolBar).GetMethod("OnButtonClick", BindingFlags.Instance Or BindingFlags.NonPublic)
        onClick.Invoke(bar, {New ToolBarButtonClickEventArgs(bar.Buttons(index))})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Stop()
        _timer.Dispose()
    End Sub

End Class
