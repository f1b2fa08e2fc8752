' Answer form for a UserControl whose questions are groups of radio buttons, held in the
' Question010–040 tables, the QuestionPanel050–110 panels and the Q120–Q150 layouts. Keys pressed
' on Q150 are either raised to the host through puEvtKeyDown or turn focus back to the Q140 group,
' depending on what the shared _comInputHandler returns. Clearing unchecks every radio button that
' is a direct child of those fifteen containers, and the read-only routine switches AutoCheck on
' or off for the same set. Tab-stop setup is also handed to _comInputHandler with this control as
' the argument.
Option Explicit On

Partial Public Class HyokaInputf021
    Inherits System.Windows.Forms.UserControl

#Region "プロパティ(Private変数)"
#End Region

#Region "デリゲート"
    ''' <summary>
    ''' Signature taking a single string, psQnm.
    ''' </summary>
    Public Delegate Sub puEvtGetFocusEventHandler(ByVal psQnm As String)
    ''' <summary>
    ''' Parameters match pvs_q150_KeyDown's own, so that method passes the key code and Shift state
    ''' through to puEvtKeyDown unchanged.
    ''' </summary>
    Public Delegate Sub puEvtKeyDownEventHandler(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
    ''' <summary>
    ''' Carries psQnm and psPoint, both as strings, so a receiver that needs psPoint as a number
    ''' must convert it.
    ''' </summary>
    Public Delegate Sub puEvtCheckedChangedEventHandler(ByVal psQnm As String, ByVal psPoint As String)
#End Region

    '------------------------------------------------------------------
    'デリゲートプロパティ
    '------------------------------------------------------------------


#Region "KeyDownイベント"
    '------------------------------------------------------------------
    '機能：q150に対するKeyDownイベントプロシージャ
    '------------------------------------------------------------------
    Private Sub pvs_q150_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        ' Typed as Control rather than Object so that Focus can be called on each item from
        ' Q140Layout.Controls without a cast.
        Dim obj As Control
        '選択フラグ
        Dim pbSelectFlg As Byte = 0

      ' Key code 13 is Enter, which is always raised to the host without asking _comInputHandler.
      If piKeyValue = 13 Then
         'Enterの場合
         RaiseEvent puEvtKeyDown(piKeyValue, pbShift)
      Else
         ' For any other key the helper's return value decides: 2 raises the key to the host, 1
         ' moves focus back into Q140, and any other value does nothing here.
         Select Case _comInputHandler.pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)
            Case 2
               RaiseEvent puEvtKeyDown(piKeyValue, pbShift)
            Case 1
               ' KaiQuestion140Panel is focused last, so it holds focus if none of the Q140 radio
               ' buttons below takes it.
               Me.KaiQuestion130Panel.Focus()
               Me.KaiQuestion140Panel.Focus()
               ' The loop does not stop at the first match, so if more than one Q140 button is
               ' checked, the last one in Controls order ends up with focus.
               For Each obj In Me.Q140Layout.Controls
                  If TypeOf obj Is RadioButton Then
                     If DirectCast(obj, RadioButton).Checked = True Then
                        obj.Focus()
                        pbSelectFlg = 1
                     End If
                  End If
               Next
               ' With nothing checked, for example right after pusub_OptClear, focus lands on
               ' optQ140_0.
               If pbSelectFlg = 0 Then
                  '最初のコントロールセット
                  Me.optQ140_0.Focus()
               End If
         End Select
      End If
      Return
    End Sub
#End Region

#Region "オプションボタンのクリア"
    '------------------------------------------------------------------
    '機能：オプションボタンのクリア
    '返値：なし
    '機能説明：コントロールのUncheckedを行う
    '備考：
    '------------------------------------------------------------------
   Public Sub pusub_OptClear()
      ' Focus is moved to KaiQuestion000Panel before any answer is cleared, so no cleared radio button
      ' is left holding focus.
      Me.KaiQuestion000Panel.Focus()
      'tlp割当に割り当てられたコントロール数分のループ
      Dim ctl As Object
      'Question010Table内
      For Each ctl In Me.Question010Table.Controls
         ' The test compares the runtime type's simple name, so only controls whose exact type is
         ' RadioButton are unchecked; a subclass of RadioButton would be passed over, unlike the
         ' TypeOf test used for Q140 above. Only direct children of each container are scanned.
         If ctl.GetType.Name = "RadioButton" Then
            ' Setting Checked to False on a button that was checked raises its CheckedChanged
            ' event, so any handlers run once for each answer being cleared.
            DirectCast(ctl, RadioButton).Checked = False
         End If
      Next
      'Question020Table内
      For Each ctl In Me.Question020Table.Controls
         If ctl.GetType.Name = "RadioButton" Then
            DirectCast(ctl, RadioButton).Checked = False
         End If
      Next
      'Question030Table内
      For Each ctl In Me.Question030Table.Controls
         If ctl.GetType.Name = "RadioButton" Then
            DirectCast(ctl, RadioButton).Checked = False
         End If
      Next
      'Question040Table内
      For Each ctl In Me.Question040Table.Controls
         If ctl.GetType.Name = "RadioButton" Then
            DirectCast(ctl, RadioButton).Checked = False
         End If
      Next
      'QuestionPanel050内
      For Each ctl In Me.QuestionPanel050.Controls
         If ctl.GetType.Name = "RadioButton" Then
            DirectCast(ctl, RadioButton).Checked = False
         End If
      Next
      'QuestionPanel060内
      For Each ctl In Me.QuestionPanel060.Controls
         If ctl.GetType.Name = "RadioButton" Then
            DirectCast(ctl, RadioButton).Checked = False
         End If
      Next
      'QuestionPanel070内
      For Each ctl In Me.QuestionPanel070.Controls
         If ctl.GetType.Name = "RadioButton" Then
            DirectCast(ctl, RadioButton).Checked = False
         End If
      Next
      'QuestionPanel080内
      For Each ctl In Me.QuestionPanel080.Controls
         If ctl.GetType.Name = "RadioButton" Then
            DirectCast(ctl, RadioButton).Checked = False
         End If
      Next
      'QuestionPanel090内
      For Each ctl In Me.QuestionPanel090.Controls
         If ctl.GetType.Name = "RadioButton" Then
            DirectCast(ctl, RadioButton).Checked = False
         End If
      Next
      'QuestionPanel100内
      For Each ctl In Me.QuestionPanel100.Controls
         If ctl.GetType.Name = "RadioButton" Then
            DirectCast(ctl, RadioButton).Checked = False
         End If
      Next
      'QuestionPanel110内
      For Each ctl In Me.QuestionPanel110.Controls
         If ctl.GetType.Name = "RadioButton" Then
            DirectCast(ctl, RadioButton).Checked = False
         End If
      Next
      'Q120Layout内
      For Each ctl In Me.Q120Layout.Controls
         ' The Q120–Q150 groups sit in layout panels rather than tables, but they are cleared the
         ' same way.
         If ctl.GetType.Name = "RadioButton" Then
            DirectCast(ctl, RadioButton).Checked = False
         End If
      Next
      'Q130Layout内
      For Each ctl In Me.Q130Layout.Controls
         If ctl.GetType.Name = "RadioButton" Then
            DirectCast(ctl, RadioButton).Checked = False
         End If
      Next
      'Q140Layout内
      For Each ctl In Me.Q140Layout.Controls
         If ctl.GetType.Name = "RadioButton" Then
            DirectCast(ctl, RadioButton).Checked = False
         End If
      Next
      'Q150Layout内
      For Each ctl In Me.Q150Layout.Controls
         If ctl.GetType.Name = "RadioButton" Then
            ' Q150 is cleared last; after this every answer is unchecked and focus is still on
            ' KaiQuestion000Panel.
            DirectCast(ctl, RadioButton).Checked = False
         End If
      Next

   End Sub
#End Region

#Region "ReadOnlyプロシージャ"
    '------------------------------------------------------------------
    '機能：オプションボタンプロシージャ
    '返値：なし
    '機能説明：オプションボタンの使用を不可にする
    '備考：
    '------------------------------------------------------------------
   Public Sub pusub_OptReadOnly(ByVal pbEna As Boolean)
      'tlp割当に割り当てられたコントロール数分のループ
      Dim ctl As Object
      'Question010Table内
      For Each ctl In Me.Question010Table.Controls
         ' With pbEna False, a click no longer toggles Checked, but code can still set Checked, so
         ' pusub_OptClear still works. The buttons stay enabled and can still take focus, so the
         ' Q140 focus moves in pvs_q150_KeyDown still happen. Passing True gives back normal
         ' clicking.
         If ctl.GetType.Name = "RadioButton" Then
            DirectCast(ctl, RadioButton).AutoCheck = pbEna
         End If
      Next
      'Question020Table内
      For Each ctl In Me.Question020Table.Controls
         If ctl.GetType.Name = "RadioButton" Then
            DirectCast(ctl, RadioButton).AutoCheck = pbEna
         End If
      Next
      'Question030Table内
      For Each ctl In Me.Question030Table.Controls
         If ctl.GetType.Name = "RadioButton" Then
            DirectCast(ctl, RadioButton).AutoCheck = pbEna
         End If
      Next
      'Question040Table内
      For Each ctl In Me.Question040Table.Controls
         If ctl.GetType.Name = "RadioButton" Then
            DirectCast(ctl, RadioButton).AutoCheck = pbEna
         End If
      Next
      'QuestionPanel050内
      For Each ctl In Me.QuestionPanel050.Controls
         If ctl.GetType.Name = "RadioButton" Then
            DirectCast(ctl, RadioButton).AutoCheck = pbEna
         End If
      Next
      'QuestionPanel060内
      For Each ctl In Me.QuestionPanel060.Controls
         If ctl.GetType.Name = "RadioButton" Then
            DirectCast(ctl, RadioButton).AutoCheck = pbEna
         End If
      Next
      'QuestionPanel070内
      For Each ctl In Me.QuestionPanel070.Controls
         If ctl.GetType.Name = "RadioButton" Then
            DirectCast(ctl, RadioButton).AutoCheck = pbEna
         End If
      Next
      'QuestionPanel080内
      For Each ctl In Me.QuestionPanel080.Controls
         If ctl.GetType.Name = "RadioButton" Then
            DirectCast(ctl, RadioButton).AutoCheck = pbEna
         End If
      Next
      'QuestionPanel090内
      For Each ctl In Me.QuestionPanel090.Controls
         If ctl.GetType.Name = "RadioButton" Then
            DirectCast(ctl, RadioButton).AutoCheck = pbEna
         End If
      Next
      'QuestionPanel100内
      For Each ctl In Me.QuestionPanel100.Controls
         If ctl.GetType.Name = "RadioButton" Then
            DirectCast(ctl, RadioButton).AutoCheck = pbEna
         End If
      Next
      'QuestionPanel110内
      For Each ctl In Me.QuestionPanel110.Controls
         If ctl.GetType.Name = "RadioButton" Then
            DirectCast(ctl, RadioButton).AutoCheck = pbEna
         End If
      Next
      'Q120Layout内
      For Each ctl In Me.Q120Layout.Controls
         If ctl.GetType.Name = "RadioButton" Then
            DirectCast(ctl, RadioButton).AutoCheck = pbEna
         End If
      Next
      'Q130Layout内
      For Each ctl In Me.Q130Layout.Controls
         If ctl.GetType.Name = "RadioButton" Then
            DirectCast(ctl, RadioButton).AutoCheck = pbEna
         End If
      Next
      'Q140Layout内
      For Each ctl In Me.Q140Layout.Controls
         If ctl.GetType.Name = "RadioButton" Then
            ' The Q140 buttons are the ones pvs_q150_KeyDown focuses, so when they are read-only
            ' that key path only moves focus and changes no answer.
            DirectCast(ctl, RadioButton).AutoCheck = pbEna
         End If
      Next
      'Q150Layout内
      For Each ctl In Me.Q150Layout.Controls
         If ctl.GetType.Name = "RadioButton" Then
            ' Like the clearing routine, this reaches only direct RadioButton children of the
            ' fifteen containers.
            DirectCast(ctl, RadioButton).AutoCheck = pbEna
         End If
      Next
   End Sub
#End Region

#Region "制御"

    '------------------------------------------------------------------
    '機能：タブキーの設定
    '------------------------------------------------------------------
    Private Sub pvsub_TabStop()
        ' All tab-stop handling is done by _comInputHandler, which is given this control as its
        ' argument.
        _comInputHandler.pusub_AllTabstop(Me)
    End Sub
#End Region

End Class
