' Drives keyboard movement between the answer groups for questions Q090 to Q130, and resets or
' locks the radio buttons of fifteen answer layouts. Each pvs_qNNN_KeyDown handler treats Enter,
' or a key that _comInput.pufnc_UctrlTreatGet classifies as enmNT, as a step forward, and treats
' an enmBT result as a step back. A step focuses the target question's panel, then the target's
' checked radio button, or its _0 option when none is checked. The Q130 handler passes forward
' moves out through puEvtKeyDown instead. pusub_OptClear and pusub_OptReadOnly walk the same
' fifteen layout containers in the same order.
Partial Public Class HyokaInputf011
    Inherits UserControl

#Region "デリゲート"
    ''' <summary>
    ''' Handler shape for a notification that carries a question name and a point value, both as
    ''' strings; the key-handling and clear routines below do not raise an event of this type.
    ''' </summary>
    Public Delegate Sub puEvtCheckedChangedEventHandler(ByVal psQnm As String, ByVal psPoint As String)
#End Region

#Region "KeyDownイベント"
    ''' <summary>
    ''' Key handling for the Q090 group: forward lands in Question100Layout and backward in
    ''' Question080Layout. piKeyValue is compared with Keys.Enter, so it is expected to hold a Keys
    ''' code; pbShift only matters to the classifier call.
    ''' </summary>
    Private Sub pvs_q090_KeyDown(piKeyValue As Integer, pbShift As Boolean)
        Dim ic_ctrl As Control
        ' Set to 1 once a checked radio button in the target layout has been focused. It stays 0
        ' when that question has no answer yet, which selects the _0 fallback.
        Dim i_mode As Byte : i_mode = 0

        If piKeyValue = Keys.Enter Then
            pnlKaiQ100.Focus()
            ' The loop does not stop at the first match, so every checked RadioButton in
            ' Question100Layout is focused in turn and the last one keeps focus; with radio
            ' buttons sharing one container that is normally a single control. Controls lists
            ' direct children only, and the TypeOf test skips labels and other non-radio children.
            For Each ic_ctrl In Question100Layout.Controls
                If TypeOf ic_ctrl Is RadioButton Then
                    If CType(ic_ctrl, RadioButton).Checked = True Then
                        ic_ctrl.Focus()
                        i_mode = 1
                    End If
                End If
            Next ic_ctrl
            ' Example: if Q100 has not been answered yet, no button is checked, i_mode is still 0,
            ' and focus goes to optQ100_0.
            If i_mode = 0 Then
                optQ100_0.Focus()
            End If
        Else
            ' Reached only for keys other than Enter. The classifier receives this control, the
            ' key code and the Shift state; only enmNT and enmBT are acted on, and any other
            ' result leaves focus unchanged.
            Select Case _comInput.pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)
                ' The enmNT branch repeats the Enter path step for step, so a classified forward
                ' key and Enter end on the same control.
                Case KEY_INPUT_RET.enmNT
                    pnlKaiQ100.Focus()
                    For Each ic_ctrl In Question100Layout.Controls
                        If TypeOf ic_ctrl Is RadioButton Then
                            If CType(ic_ctrl, RadioButton).Checked = True Then
                                ic_ctrl.Focus()
                                i_mode = 1
                            End If
                        End If
                    Next ic_ctrl
                    If i_mode = 0 Then
                        optQ100_0.Focus()
                    End If
                ' Going back from Q090, pnlKaiQ070 is focused and then pnlKaiQ080 straight after
                ' it, so focus does not remain on Q070. The search then runs over
                ' Question080Layout, with optQ080_0 as the fallback.
                Case KEY_INPUT_RET.enmBT
                    pnlKaiQ070.Focus()
                    pnlKaiQ080.Focus()
                    For Each ic_ctrl In Question080Layout.Controls
                        If TypeOf ic_ctrl Is RadioButton Then
                            If CType(ic_ctrl, RadioButton).Checked = True Then
                                ic_ctrl.Focus()
                                i_mode = 1
                            End If
                        End If
                    Next ic_ctrl
                    If i_mode = 0 Then
                        optQ080_0.Focus()
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the Q090 handler, shifted one question. Forward goes to pnlKaiQ110, then
    ''' tlpQ110's checked button or optQ110_0. Back focuses pnlKaiQ080 and then pnlKaiQ090, then
    ''' Question090Layout's checked button or optQ090_0.
    ''' </summary>
    Private Sub pvs_q100_KeyDown(piKeyValue As Integer, pbShift As Boolean)
        Dim ic_ctrl As Control
        ' Shared by both branches; only one branch runs per call, so the flag always starts at 0
        ' for the search it guards.
        Dim i_mode As Byte : i_mode = 0

        If piKeyValue = Keys.Enter Then
            pnlKaiQ110.Focus()
            For Each ic_ctrl In tlpQ110.Controls
                If TypeOf ic_ctrl Is RadioButton Then
                    If CType(ic_ctrl, RadioButton).Checked = True Then
                        ic_ctrl.Focus()
                        i_mode = 1
                    End If
                End If
            Next ic_ctrl
            If i_mode = 0 Then
                optQ110_0.Focus()
            End If
        Else
            Select Case _comInput.pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)
                Case KEY_INPUT_RET.enmNT
                    pnlKaiQ110.Focus()
                    For Each ic_ctrl In tlpQ110.Controls
                        If TypeOf ic_ctrl Is RadioButton Then
                            If CType(ic_ctrl, RadioButton).Checked = True Then
                                ic_ctrl.Focus()
                                i_mode = 1
                            End If
                        End If
                    Next ic_ctrl
                    If i_mode = 0 Then
                        optQ110_0.Focus()
                    End If
                ' Backward from Q100: the last panel focused before the radio search is
                ' pnlKaiQ090, matching the Question090Layout search that follows.
                Case KEY_INPUT_RET.enmBT
                    pnlKaiQ080.Focus()
                    pnlKaiQ090.Focus()
                    For Each ic_ctrl In Question090Layout.Controls
                        If TypeOf ic_ctrl Is RadioButton Then
                            If CType(ic_ctrl, RadioButton).Checked = True Then
                                ic_ctrl.Focus()
                                i_mode = 1
                            End If
                        End If
                    Next ic_ctrl
                    If i_mode = 0 Then
                        optQ090_0.Focus()
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Forward from Q110 goes to pnlKaiQ120, then tlpQ120's checked button or optQ120_0. Back
    ''' passes through pnlKaiQ090 to pnlKaiQ100, then to Question100Layout's checked button or
    ''' optQ100_0.
    ''' </summary>
    Private Sub pvs_q110_KeyDown(piKeyValue As Integer, pbShift As Boolean)
        Dim ic_ctrl As Control
        Dim i_mode As Byte : i_mode = 0

        If piKeyValue = Keys.Enter Then
            pnlKaiQ120.Focus()
            For Each ic_ctrl In tlpQ120.Controls
                If TypeOf ic_ctrl Is RadioButton Then
                    If CType(ic_ctrl, RadioButton).Checked = True Then
                        ic_ctrl.Focus()
                        i_mode = 1
                    End If
                End If
            Next ic_ctrl
            If i_mode = 0 Then
                optQ120_0.Focus()
            End If
        Else
            Select Case _comInput.pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)
                Case KEY_INPUT_RET.enmNT
                    pnlKaiQ120.Focus()
                    For Each ic_ctrl In tlpQ120.Controls
                        If TypeOf ic_ctrl Is RadioButton Then
                            If CType(ic_ctrl, RadioButton).Checked = True Then
                                ic_ctrl.Focus()
                                i_mode = 1
                            End If
                        End If
                    Next ic_ctrl
                    If i_mode = 0 Then
                        optQ120_0.Focus()
                    End If
                Case KEY_INPUT_RET.enmBT
                    pnlKaiQ090.Focus()
                    pnlKaiQ100.Focus()
                    For Each ic_ctrl In Question100Layout.Controls
                        If TypeOf ic_ctrl Is RadioButton Then
                            If CType(ic_ctrl, RadioButton).Checked = True Then
                                ic_ctrl.Focus()
                                i_mode = 1
                            End If
                        End If
                    Next ic_ctrl
                    If i_mode = 0 Then
                        optQ100_0.Focus()
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' In the forward order Q121 sits between Q120 and Q130, so Enter and enmNT here target
    ''' pnlKaiQ121, tlpQ121 and optQ121_0. Back goes through pnlKaiQ100 to pnlKaiQ110 and tlpQ110.
    ''' </summary>
    Private Sub pvs_q120_KeyDown(piKeyValue As Integer, pbShift As Boolean)
        Dim ic_ctrl As Control
        Dim i_mode As Byte : i_mode = 0

        If piKeyValue = Keys.Enter Then
            pnlKaiQ121.Focus()
            For Each ic_ctrl In tlpQ121.Controls
                If TypeOf ic_ctrl Is RadioButton Then
                    If CType(ic_ctrl, RadioButton).Checked = True Then
                        ic_ctrl.Focus()
                        i_mode = 1
                    End If
                End If
            Next ic_ctrl
            If i_mode = 0 Then
                optQ121_0.Focus()
            End If
        Else
            ' The layouts from Q110 onward are named tlpQ..., while the earlier ones are named
            ' Question...Layout; the search loops take whichever container the target question
            ' uses.
            Select Case _comInput.pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)
                Case KEY_INPUT_RET.enmNT
                    pnlKaiQ121.Focus()
                    For Each ic_ctrl In tlpQ121.Controls
                        If TypeOf ic_ctrl Is RadioButton Then
                            If CType(ic_ctrl, RadioButton).Checked = True Then
                                ic_ctrl.Focus()
                                i_mode = 1
                            End If
                        End If
                    Next ic_ctrl
                    If i_mode = 0 Then
                        optQ121_0.Focus()
                    End If
                Case KEY_INPUT_RET.enmBT
                    pnlKaiQ100.Focus()
                    pnlKaiQ110.Focus()
                    For Each ic_ctrl In tlpQ110.Controls
                        If TypeOf ic_ctrl Is RadioButton Then
                            If CType(ic_ctrl, RadioButton).Checked = True Then
                                ic_ctrl.Focus()
                                i_mode = 1
                            End If
                        End If
                    Next ic_ctrl
                    If i_mode = 0 Then
                        optQ110_0.Focus()
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Forward from Q121 reaches the final group: pnlKaiQ130, then tlpQ130's checked button or
    ''' optQ130_0. Back returns through pnlKaiQ110 to pnlKaiQ120 and tlpQ120.
    ''' </summary>
    Private Sub pvs_q121_KeyDown(piKeyValue As Integer, pbShift As Boolean)
        Dim ic_ctrl As Control
        Dim i_mode As Byte : i_mode = 0

        If piKeyValue = Keys.Enter Then
            pnlKaiQ130.Focus()
            For Each ic_ctrl In tlpQ130.Controls
                If TypeOf ic_ctrl Is RadioButton Then
                    If CType(ic_ctrl, RadioButton).Checked = True Then
                        ic_ctrl.Focus()
                        i_mode = 1
                    End If
                End If
            Next ic_ctrl
            If i_mode = 0 Then
                optQ130_0.Focus()
            End If
        Else
            Select Case _comInput.pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)
                Case KEY_INPUT_RET.enmNT
                    pnlKaiQ130.Focus()
                    For Each ic_ctrl In tlpQ130.Controls
                        If TypeOf ic_ctrl Is RadioButton Then
                            If CType(ic_ctrl, RadioButton).Checked = True Then
                                ic_ctrl.Focus()
                                i_mode = 1
                            End If
                        End If
                    Next ic_ctrl
                    If i_mode = 0 Then
                        optQ130_0.Focus()
                    End If
                Case KEY_INPUT_RET.enmBT
                    pnlKaiQ110.Focus()
                    pnlKaiQ120.Focus()
                    For Each ic_ctrl In tlpQ120.Controls
                        If TypeOf ic_ctrl Is RadioButton Then
                            If CType(ic_ctrl, RadioButton).Checked = True Then
                                ic_ctrl.Focus()
                                i_mode = 1
                            End If
                        End If
                    Next ic_ctrl
                    If i_mode = 0 Then
                        optQ120_0.Focus()
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Q130 is the last group in the sequence, so it has no forward target inside this control.
    ''' Enter and enmNT raise puEvtKeyDown with the original key and Shift state, and where focus
    ''' goes next is left to that event's handler.
    ''' </summary>
    Private Sub pvs_q130_KeyDown(piKeyValue As Integer, pbShift As Boolean)
        Dim i_mode As Byte : i_mode = 0
        Dim ic_ctrl As Control

        If piKeyValue = Keys.Enter Then
            ' The Enter check comes before the classifier, so Enter is forwarded without
            ' consulting pufnc_UctrlTreatGet.
            RaiseEvent puEvtKeyDown(piKeyValue, pbShift)
        Else
            Select Case _comInput.pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)
                Case KEY_INPUT_RET.enmNT
                    RaiseEvent puEvtKeyDown(piKeyValue, pbShift)
                ' i_mode and ic_ctrl are used only in this backward branch, which focuses
                ' pnlKaiQ120, then pnlKaiQ121, then tlpQ121's checked button or optQ121_0.
                Case KEY_INPUT_RET.enmBT
                    pnlKaiQ120.Focus()
                    pnlKaiQ121.Focus()
                    For Each ic_ctrl In tlpQ121.Controls
                        If TypeOf ic_ctrl Is RadioButton Then
                            If CType(ic_ctrl, RadioButton).Checked = True Then
                                ic_ctrl.Focus()
                                i_mode = 1
                            End If
                        End If
                    Next ic_ctrl
                    If i_mode = 0 Then
                        optQ121_0.Focus()
                    End If
            End Select
        End If
    End Sub
#End Region

#Region "クリア処理(聞取り結果チェック時、全てのチェックをクリア)"
    ''' <summary>
    ''' Unchecks every RadioButton directly inside the fifteen answer layouts, then reselects
    ''' optQ051_0 and optQ121_0. It sets Checked from code, so it works whether or not
    ''' pusub_OptReadOnly has turned AutoCheck off.
    ''' </summary>
    Public Sub pusub_OptClear()
        Dim oIDataObj As Object

        ' Focus moves onto pnlKaiQ000 before any button is reset, so it does not sit on one of the
        ' radio buttons being unchecked.
        pnlKaiQ000.Focus()

        For Each oIDataObj In Q010Layout.Controls
            ' The match is on the exact runtime type name, unlike the TypeOf tests in the KeyDown
            ' handlers. A class derived from RadioButton has a different name and is not reset
            ' here, and the same test is used in pusub_OptReadOnly.
            If oIDataObj.GetType.Name = "RadioButton" Then
                CType(oIDataObj, RadioButton).Checked = False
            End If
        Next oIDataObj

        For Each oIDataObj In Question020Layout.Controls
            If oIDataObj.GetType.Name = "RadioButton" Then
                CType(oIDataObj, RadioButton).Checked = False
            End If
        Next oIDataObj

        For Each oIDataObj In Q030Layout.Controls
            If oIDataObj.GetType.Name = "RadioButton" Then
                CType(oIDataObj, RadioButton).Checked = False
            End If
        Next oIDataObj

        For Each oIDataObj In Q040Layout.Controls
            If oIDataObj.GetType.Name = "RadioButton" Then
                CType(oIDataObj, RadioButton).Checked = False
            End If
        Next oIDataObj

        For Each oIDataObj In Q050Layout.Controls
            If oIDataObj.GetType.Name = "RadioButton" Then
                CType(oIDataObj, RadioButton).Checked = False
            End If
        Next oIDataObj

        For Each oIDataObj In Question051Layout.Controls
            If oIDataObj.GetType.Name = "RadioButton" Then
                CType(oIDataObj, RadioButton).Checked = False
            End If
        Next oIDataObj

        For Each oIDataObj In Question060Layout.Controls
            If oIDataObj.GetType.Name = "RadioButton" Then
                CType(oIDataObj, RadioButton).Checked = False
            End If
        Next oIDataObj

        For Each oIDataObj In Question070Layout.Controls
            If oIDataObj.GetType.Name = "RadioButton" Then
                CType(oIDataObj, RadioButton).Checked = False
            End If
        Next oIDataObj

        For Each oIDataObj In Question080Layout.Controls
            If oIDataObj.GetType.Name = "RadioButton" Then
                CType(oIDataObj, RadioButton).Checked = False
            End If
        Next oIDataObj

        For Each oIDataObj In Question090Layout.Controls
            If oIDataObj.GetType.Name = "RadioButton" Then
                CType(oIDataObj, RadioButton).Checked = False
            End If
        Next oIDataObj

        For Each oIDataObj In Question100Layout.Controls
            If oIDataObj.GetType.Name = "RadioButton" Then
                CType(oIDataObj, RadioButton).Checked = False
            End If
        Next oIDataObj

        For Each oIDataObj In tlpQ110.Controls
            If oIDataObj.GetType.Name = "RadioButton" Then
                CType(oIDataObj, RadioButton).Checked = False
            End If
        Next oIDataObj

        For Each oIDataObj In tlpQ120.Controls
            If oIDataObj.GetType.Name = "RadioButton" Then
                CType(oIDataObj, RadioButton).Checked = False
            End If
        Next oIDataObj

        For Each oIDataObj In tlpQ121.Controls
            If oIDataObj.GetType.Name = "RadioButton" Then
                CType(oIDataObj, RadioButton).Checked = False
            End If
        Next oIDataObj

        For Each oIDataObj In tlpQ130.Controls
            If oIDataObj.GetType.Name = "RadioButton" Then
                CType(oIDataObj, RadioButton).Checked = False
            End If
        Next oIDataObj

        'ラジオボタンが必ずチェック外れるシートに設定
        optQ051_0.Checked = True
        ' After the clear, Q051 and Q121 are left with their _0 option selected, while the other
        ' thirteen layouts end with nothing selected.
        optQ121_0.Checked = True
    End Sub
#End Region

#Region "FT幾何学障害評価のオプションボタンにおいてReadOnlyを有効・無効設定する"
    ''' <param name="pbEna">Ture..有効/False..無効</param>
    Public Sub pusub_OptReadOnly(ByVal pbEna As Boolean)
        ' With AutoCheck False, clicking a button no longer changes Checked, so the answers shown
        ' stay as they are while code can still set Checked directly. Passing True restores normal
        ' click selection. Only RadioButtons that are direct children of the fifteen layouts are
        ' changed; the panels and any other controls keep their state.
        Dim oIDataObj As Object

        ' Same container order and type-name test as pusub_OptClear, so both routines affect
        ' exactly the same set of buttons.
        For Each oIDataObj In Q010Layout.Controls
            If oIDataObj.GetType.Name = "RadioButton" Then
                CType(oIDataObj, RadioButton).AutoCheck = pbEna
            End If
        Next oIDataObj

        For Each oIDataObj In Question020Layout.Controls
            If oIDataObj.GetType.Name = "RadioButton" Then
                CType(oIDataObj, RadioButton).AutoCheck = pbEna
            End If
        Next oIDataObj

        For Each oIDataObj In Q030Layout.Controls
            If oIDataObj.GetType.Name = "RadioButton" Then
                CType(oIDataObj, RadioButton).AutoCheck = pbEna
            End If
        Next oIDataObj

        For Each oIDataObj In Q040Layout.Controls
            If oIDataObj.GetType.Name = "RadioButton" Then
                CType(oIDataObj, RadioButton).AutoCheck = pbEna
            End If
        Next oIDataObj

        For Each oIDataObj In Q050Layout.Controls
            If oIDataObj.GetType.Name = "RadioButton" Then
                CType(oIDataObj, RadioButton).AutoCheck = pbEna
            End If
        Next oIDataObj

        For Each oIDataObj In Question051Layout.Controls
            If oIDataObj.GetType.Name = "RadioButton" Then
                CType(oIDataObj, RadioButton).AutoCheck = pbEna
            End If
        Next oIDataObj

        For Each oIDataObj In Question060Layout.Controls
            If oIDataObj.GetType.Name = "RadioButton" Then
                CType(oIDataObj, RadioButton).AutoCheck = pbEna
            End If
        Next oIDataObj

        For Each oIDataObj In Question070Layout.Controls
            If oIDataObj.GetType.Name = "RadioButton" Then
                CType(oIDataObj, RadioButton).AutoCheck = pbEna
            End If
        Next oIDataObj

        For Each oIDataObj In Question080Layout.Controls
            If oIDataObj.GetType.Name = "RadioButton" Then
                CType(oIDataObj, RadioButton).AutoCheck = pbEna
            End If
        Next oIDataObj

        For Each oIDataObj In Question090Layout.Controls
            If oIDataObj.GetType.Name = "RadioButton" Then
                CType(oIDataObj, RadioButton).AutoCheck = pbEna
            End If
        Next oIDataObj

        For Each oIDataObj In Question100Layout.Controls
            If oIDataObj.GetType.Name = "RadioButton" Then
                CType(oIDataObj, RadioButton).AutoCheck = pbEna
            End If
        Next oIDataObj

        For Each oIDataObj In tlpQ110.Controls
            If oIDataObj.GetType.Name = "RadioButton" Then
                CType(oIDataObj, RadioButton).AutoCheck = pbEna
            End If
        Next oIDataObj

        For Each oIDataObj In tlpQ120.Controls
            If oIDataObj.GetType.Name = "RadioButton" Then
                CType(oIDataObj, RadioButton).AutoCheck = pbEna
            End If
        Next oIDataObj

        For Each oIDataObj In tlpQ121.Controls
            If oIDataObj.GetType.Name = "RadioButton" Then
                CType(oIDataObj, RadioButton).AutoCheck = pbEna
            End If
        Next oIDataObj

        For Each oIDataObj In tlpQ130.Controls
            If oIDataObj.GetType.Name = "RadioButton" Then
                CType(oIDataObj, RadioButton).AutoCheck = pbEna
            End If
        Next oIDataObj
    End Sub

    ''' <summary>
    ''' Passes this whole control to the shared input helper's pusub_AllTabstop; any tab-stop
    ''' settings come from that helper, not from this class.
    ''' </summary>
    Private Sub pvsub_TabStop()
        _comInput.pusub_AllTabstop(Me)
    End Sub

#End Region

End Class
