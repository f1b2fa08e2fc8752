' Passes the focus, selection and key activity of a set of three-option radio groups on to the
' hosting code, with one group per question key from Q010 to Q130 (Q051 and Q121 sit between their
' neighbours). When an option is selected, puEvtCheckedChanged is raised with a four-character key
' cut from the control name and the option's Tag. When an option or its pnlKai panel gets focus,
' puEvtGetFocus is raised with the same kind of key. Key presses on a group go to a per-question
' router. It moves focus to the next or previous question, and lets _comInput.pufnc_UctrlTreatGet
' classify every key except Enter. Both option handlers finish by calling pvsub_TabStop.
Partial Public Class HyokaInputf011
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' One handler serves all 45 options, three per question. CheckedChanged fires both for the
    ''' option being turned on and for the one in its group being turned off, so each change of
    ''' answer can arrive here twice.
    ''' </summary>
    Private Sub q_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles optQ010_0.CheckedChanged, optQ010_1.CheckedChanged, optQ010_2.CheckedChanged, _
            optQ020_0.CheckedChanged, optQ020_1.CheckedChanged, optQ020_2.CheckedChanged, _
            optQ030_0.CheckedChanged, optQ030_1.CheckedChanged, optQ030_2.CheckedChanged, _
            optQ040_0.CheckedChanged, optQ040_1.CheckedChanged, optQ040_2.CheckedChanged, _
            optQ050_0.CheckedChanged, optQ050_1.CheckedChanged, optQ050_2.CheckedChanged, _
            optQ051_0.CheckedChanged, optQ051_1.CheckedChanged, optQ051_2.CheckedChanged, _
            optQ060_0.CheckedChanged, optQ060_1.CheckedChanged, optQ060_2.CheckedChanged, _
            optQ070_0.CheckedChanged, optQ070_1.CheckedChanged, optQ070_2.CheckedChanged, _
            optQ080_0.CheckedChanged, optQ080_1.CheckedChanged, optQ080_2.CheckedChanged, _
            optQ090_0.CheckedChanged, optQ090_1.CheckedChanged, optQ090_2.CheckedChanged, _
            optQ100_0.CheckedChanged, optQ100_1.CheckedChanged, optQ100_2.CheckedChanged, _
            optQ110_0.CheckedChanged, optQ110_1.CheckedChanged, optQ110_2.CheckedChanged, _
            optQ120_0.CheckedChanged, optQ120_1.CheckedChanged, optQ120_2.CheckedChanged, _
            optQ121_0.CheckedChanged, optQ121_1.CheckedChanged, optQ121_2.CheckedChanged, _
            optQ130_0.CheckedChanged, optQ130_1.CheckedChanged, optQ130_2.CheckedChanged

        ' Only the option that became checked is reported, so listeners get one
        ' puEvtCheckedChanged per selection and never one for the option that was cleared.
        If CType(sender, RadioButton).Checked = True Then
            ' The key is the four characters after "opt". For example, "optQ051_2".Substring(3, 4)
            ' gives "Q051", so every option name must keep the optQnnn_ prefix shape. The second
            ' argument is the option's Tag as text, read from the designer-set Tag of the selected
            ' button.
            RaiseEvent puEvtCheckedChanged(CType(sender, RadioButton).Name.Substring(3, 4).ToString, _
                                    CType(sender, RadioButton).Tag.ToString)
        End If

        ' This sits outside the Checked test, so it also runs for the event of the option being
        ' cleared.
        pvsub_TabStop()                                 'TabStop制御

    End Sub

    ''' <summary>
    ''' Every option reports focus with its question key, whatever its checked state. Focus set by
    ''' the key routers below also comes through here.
    ''' </summary>
    Private Sub q_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles optQ010_0.GotFocus, optQ010_1.GotFocus, optQ010_2.GotFocus, _
            optQ020_0.GotFocus, optQ020_1.GotFocus, optQ020_2.GotFocus, _
            optQ030_0.GotFocus, optQ030_1.GotFocus, optQ030_2.GotFocus, _
            optQ040_0.GotFocus, optQ040_1.GotFocus, optQ040_2.GotFocus, _
            optQ050_0.GotFocus, optQ050_1.GotFocus, optQ050_2.GotFocus, _
            optQ051_0.GotFocus, optQ051_1.GotFocus, optQ051_2.GotFocus, _
            optQ060_0.GotFocus, optQ060_1.GotFocus, optQ060_2.GotFocus, _
            optQ070_0.GotFocus, optQ070_1.GotFocus, optQ070_2.GotFocus, _
            optQ080_0.GotFocus, optQ080_1.GotFocus, optQ080_2.GotFocus, _
            optQ090_0.GotFocus, optQ090_1.GotFocus, optQ090_2.GotFocus, _
            optQ100_0.GotFocus, optQ100_1.GotFocus, optQ100_2.GotFocus, _
            optQ110_0.GotFocus, optQ110_1.GotFocus, optQ110_2.GotFocus, _
            optQ120_0.GotFocus, optQ120_1.GotFocus, optQ120_2.GotFocus, _
            optQ121_0.GotFocus, optQ121_1.GotFocus, optQ121_2.GotFocus, _
            optQ130_0.GotFocus, optQ130_1.GotFocus, optQ130_2.GotFocus

        ' The same Substring(3, 4) cut as above: "optQ100_0" gives "Q100". The option index after
        ' the underscore is dropped, so listeners see only which question has focus.
        RaiseEvent puEvtGetFocus(CType(sender, RadioButton).Name.Substring(3, 4).ToString)

        ' Unlike the panel handler below, option focus also calls pvsub_TabStop.
        pvsub_TabStop()                                 'TabStop制御

    End Sub

    ''' <summary>
    ''' Panel focus is reported with the same four-character key shape as option focus, so a
    ''' listener can handle both alike. pnlKaiQ000 is the only panel here without a matching option
    ''' group. This handler does not call pvsub_TabStop.
    ''' </summary>
    Private Sub k_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles pnlKaiQ000.GotFocus, pnlKaiQ010.GotFocus, pnlKaiQ020.GotFocus, pnlKaiQ030.GotFocus, pnlKaiQ040.GotFocus, _
            pnlKaiQ050.GotFocus, pnlKaiQ051.GotFocus, pnlKaiQ060.GotFocus, pnlKaiQ070.GotFocus, pnlKaiQ080.GotFocus, _
            pnlKaiQ090.GotFocus, pnlKaiQ100.GotFocus, pnlKaiQ110.GotFocus, pnlKaiQ120.GotFocus, pnlKaiQ121.GotFocus, _
            pnlKaiQ130.GotFocus

        ' An offset of 6 skips "pnlKai": "pnlKaiQ120".Substring(6, 4) gives "Q120" and
        ' "pnlKaiQ000" gives "Q000". A renamed panel must keep that prefix length.
        RaiseEvent puEvtGetFocus(CType(sender, Panel).Name.Substring(6, 4).ToString)


    End Sub

    ''' <summary>
    ''' Each group's three options share one wrapper. Only KeyValue and Shift are passed on, so the
    ''' router does not know which option had the key. e.Handled is left unchanged.
    ''' </summary>
    Private Sub q010_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles optQ010_0.KeyDown, optQ010_1.KeyDown, optQ010_2.KeyDown
        pvs_q010_KeyDown(e.KeyValue, e.Shift)
    End Sub

    Private Sub q020_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles optQ020_0.KeyDown, optQ020_1.KeyDown, optQ020_2.KeyDown
        pvs_q020_KeyDown(e.KeyValue, e.Shift)
    End Sub

    Private Sub q030_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles optQ030_0.KeyDown, optQ030_1.KeyDown, optQ030_2.KeyDown
        pvs_q030_KeyDown(e.KeyValue, e.Shift)
    End Sub

    Private Sub q040_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles optQ040_0.KeyDown, optQ040_1.KeyDown, optQ040_2.KeyDown
        pvs_q040_KeyDown(e.KeyValue, e.Shift)
    End Sub

    Private Sub q050_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles optQ050_0.KeyDown, optQ050_1.KeyDown, optQ050_2.KeyDown
        pvs_q050_KeyDown(e.KeyValue, e.Shift)
    End Sub

    ''' <summary>
    ''' Q051 has its own wrapper and router, and in the routing order it sits between Q050 and Q060.
    ''' </summary>
    Private Sub q051_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles optQ051_0.KeyDown, optQ051_1.KeyDown, optQ051_2.KeyDown
        pvs_q051_KeyDown(e.KeyValue, e.Shift)
    End Sub

    Private Sub q060_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles optQ060_0.KeyDown, optQ060_1.KeyDown, optQ060_2.KeyDown
        pvs_q060_KeyDown(e.KeyValue, e.Shift)
    End Sub

    Private Sub q070_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles optQ070_0.KeyDown, optQ070_1.KeyDown, optQ070_2.KeyDown
        pvs_q070_KeyDown(e.KeyValue, e.Shift)
    End Sub

    Private Sub q080_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles optQ080_0.KeyDown, optQ080_1.KeyDown, optQ080_2.KeyDown
        pvs_q080_KeyDown(e.KeyValue, e.Shift)
    End Sub

    Private Sub q090_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles optQ090_0.KeyDown, optQ090_1.KeyDown, optQ090_2.KeyDown
        pvs_q090_KeyDown(e.KeyValue, e.Shift)
    End Sub

    Private Sub q100_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles optQ100_0.KeyDown, optQ100_1.KeyDown, optQ100_2.KeyDown
        pvs_q100_KeyDown(e.KeyValue, e.Shift)
    End Sub

    Private Sub q110_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles optQ110_0.KeyDown, optQ110_1.KeyDown, optQ110_2.KeyDown
        pvs_q110_KeyDown(e.KeyValue, e.Shift)
    End Sub

    Private Sub q120_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles optQ120_0.KeyDown, optQ120_1.KeyDown, optQ120_2.KeyDown
        pvs_q120_KeyDown(e.KeyValue, e.Shift)
    End Sub

    ''' <summary>
    ''' Q121 follows the same pattern, with its own wrapper between Q120 and Q130.
    ''' </summary>
    Private Sub q121_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles optQ121_0.KeyDown, optQ121_1.KeyDown, optQ121_2.KeyDown
        pvs_q121_KeyDown(e.KeyValue, e.Shift)
    End Sub

    Private Sub q130_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles optQ130_0.KeyDown, optQ130_1.KeyDown, optQ130_2.KeyDown
        pvs_q130_KeyDown(e.KeyValue, e.Shift)
    End Sub

    ''' <summary>
    ''' The router for the first question. Enter and the forward classification move to Q020 by
    ''' focusing pnlKaiQ020 and then an option in Question020Layout. Because there is no earlier
    ''' question inside this control, the backward classification is raised to the host as
    ''' puEvtKeyDown.
    ''' </summary>
    Private Sub pvs_q010_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        Dim objCtl As Control
        ' A 0/1 flag that records whether a checked option was found. It starts at 0 on each call,
        ' and only one branch runs per call.
        Dim blnFocus As Byte = 0

        ' Enter is tested before _comInput is consulted, so it always moves forward, with or
        ' without Shift, whatever the classifier would return for it.
        If piKeyValue = Keys.Enter Then
            'Enter
            pnlKaiQ020.Focus()
            ' The panel is focused first so that k_GotFocus can report the target question before
            ' the option takes focus. Only direct children of the layout are scanned, and only
            ' RadioButtons count, so other controls placed in the layout are skipped.
            For Each objCtl In Question020Layout.Controls
                'ラジオボタンのみ処理
                If TypeOf objCtl Is RadioButton Then
                    If CType(objCtl, RadioButton).Checked Then
                        'チェック有(フォーカスセット)
                        objCtl.Focus()
                        blnFocus = 1
                    End If
                End If
            Next

            'チェックが1つも無い場合
            If blnFocus = 0 Then
                ' With no answer yet, focus lands on the group's first option. For example, if
                ' Q020 is unanswered, Enter on any Q010 option focuses optQ020_0.
                optQ020_0.Focus()
            End If

        Else
            ' The classifier receives this control and the raw key and shift state. Its result
            ' picks forward (ctKeyUp), backward (ctKeyDown) or nothing.
            Select Case _comInput.pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)
                ' This block repeats the Enter branch exactly, so a change to the forward target
                ' must be made in both places.
                Case enmCtrlTreatment.ctKeyUp
                    'Enter,↓

                    pnlKaiQ020.Focus()
                    For Each objCtl In Question020Layout.Controls
                        'ラジオボタンのみ処理
                        If TypeOf objCtl Is RadioButton Then
                            If CType(objCtl, RadioButton).Checked Then
                                'チェック有(フォーカスセット)
                                objCtl.Focus()
                                blnFocus = 1
                            End If
                        End If
                    Next

                    'チェックが1つも無い場合
                    If blnFocus = 0 Then
                        optQ020_0.Focus()
                    End If

                Case enmCtrlTreatment.ctKeyDown
                    ' Backward from the first question is left to the host, which gets the
                    ' original key value and Shift flag unchanged.
                    RaiseEvent puEvtKeyDown(piKeyValue, pbShift)

                ' Any other classification does nothing here.
                Case Else

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Routes keys from Q020. Forward goes to Q030 through pnlKaiQ030, Q030Layout and optQ030_0.
    ''' Backward goes to Q010 through pnlKaiQ000, pnlKaiQ010 and Q010Layout.
    ''' </summary>
    Private Sub pvs_q020_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        Dim objCtl As Control
        Dim blnFocus As Byte = 0

        ' As in every router, Enter skips the classifier and goes forward.
        If piKeyValue = Keys.Enter Then
            'Enter
            pnlKaiQ030.Focus()
            For Each objCtl In Q030Layout.Controls
                'ラジオボタンのみ処理
                If TypeOf objCtl Is RadioButton Then
                    If CType(objCtl, RadioButton).Checked Then
                        'チェック有(フォーカスセット)
                        objCtl.Focus()
                        blnFocus = 1
                    End If
                End If
            Next

            'チェックが1つも無い場合
            If blnFocus = 0 Then
                optQ030_0.Focus()
            End If

        Else
            ' Keys other than Enter are sorted by the shared classifier.
            Select Case _comInput.pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)
                Case enmCtrlTreatment.ctKeyUp
                    'Enter,↓

                    pnlKaiQ030.Focus()
                    For Each objCtl In Q030Layout.Controls
                        'ラジオボタンのみ処理
                        If TypeOf objCtl Is RadioButton Then
                            If CType(objCtl, RadioButton).Checked Then
                                'チェック有(フォーカスセット)
                                objCtl.Focus()
                                blnFocus = 1
                            End If
                        End If
                    Next

                    'チェックが1つも無い場合
                    If blnFocus = 0 Then
                        optQ030_0.Focus()
                    End If

                ' Going back, two panels are focused in turn before the option: the one before the
                ' target, then the target's own. For Q020 the first is pnlKaiQ000. Each
                ' panel that takes focus raises puEvtGetFocus through k_GotFocus, so one ↑ press
                ' can report up to three keys, with the option's key last.
                Case enmCtrlTreatment.ctKeyDown
                    '↑

                    pnlKaiQ000.Focus()
                    pnlKaiQ010.Focus()
                    ' Q010's options are found in Q010Layout, and pnlKaiQ010 has already been
                    ' focused just before.
                    For Each objCtl In Q010Layout.Controls
                        'ラジオボタンのみ処理
                        If TypeOf objCtl Is RadioButton Then
                            If CType(objCtl, RadioButton).Checked Then
                                'チェック有(フォーカスセット)
                                objCtl.Focus()
                                blnFocus = 1
                            End If
                        End If
                    Next

                    'チェックが1つも無い場合
                    If blnFocus = 0 Then
                        ' If Q010 is unanswered, ↑ lands on optQ010_0.
                        optQ010_0.Focus()
                    End If

                Case Else

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Routes keys from Q030. Forward goes to Q040 through pnlKaiQ040 and Q040Layout. Backward
    ''' focuses pnlKaiQ010, then pnlKaiQ020, then an option in Question020Layout.
    ''' </summary>
    Private Sub pvs_q030_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        Dim objCtl As Control
        Dim blnFocus As Byte = 0

        If piKeyValue = Keys.Enter Then
            'Enter
            pnlKaiQ040.Focus()
            For Each objCtl In Q040Layout.Controls
                'ラジオボタンのみ処理
                If TypeOf objCtl Is RadioButton Then
                    If CType(objCtl, RadioButton).Checked Then
                        'チェック有(フォーカスセット)
                        objCtl.Focus()
                        blnFocus = 1
                    End If
                End If
            Next

            'チェックが1つも無い場合
            If blnFocus = 0 Then
                optQ040_0.Focus()
            End If

        Else
            ' The forward block below must stay identical to the Enter block above.
            Select Case _comInput.pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)
                Case enmCtrlTreatment.ctKeyUp
                    'Enter,↓

                    pnlKaiQ040.Focus()
                    For Each objCtl In Q040Layout.Controls
                        'ラジオボタンのみ処理
                        If TypeOf objCtl Is RadioButton Then
                            If CType(objCtl, RadioButton).Checked Then
                                'チェック有(フォーカスセット)
                                objCtl.Focus()
                                blnFocus = 1
                            End If
                        End If
                    Next

                    'チェックが1つも無い場合
                    If blnFocus = 0 Then
                        optQ040_0.Focus()
                    End If

                Case enmCtrlTreatment.ctKeyDown
                    '↑

                    pnlKaiQ010.Focus()
                    pnlKaiQ020.Focus()
                    ' Backward from Q030 scans Question020Layout, the same layout the Q010 router
                    ' uses going forward.
                    For Each objCtl In Question020Layout.Controls
                        'ラジオボタンのみ処理
                        If TypeOf objCtl Is RadioButton Then
                            If CType(objCtl, RadioButton).Checked Then
                                'チェック有(フォーカスセット)
                                objCtl.Focus()
                                blnFocus = 1
                            End If
                        End If
                    Next

                    'チェックが1つも無い場合
                    If blnFocus = 0 Then
                        ' Unanswered Q020 sends focus to optQ020_0.
                        optQ020_0.Focus()
                    End If

                Case Else

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Routes keys from Q040. Forward goes to Q050 through pnlKaiQ050 and Q050Layout. Backward
    ''' focuses pnlKaiQ020, then pnlKaiQ030, then an option in Q030Layout.
    ''' </summary>
    Private Sub pvs_q040_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        Dim objCtl As Control
        Dim blnFocus As Byte = 0

        If piKeyValue = Keys.Enter Then
            'Enter
            pnlKaiQ050.Focus()
            ' For example, if optQ050_1 is checked, Enter on a Q040 option focuses pnlKaiQ050 and
            ' then optQ050_1.
            For Each objCtl In Q050Layout.Controls
                'ラジオボタンのみ処理
                If TypeOf objCtl Is RadioButton Then
                    If CType(objCtl, RadioButton).Checked Then
                        'チェック有(フォーカスセット)
                        objCtl.Focus()
                        blnFocus = 1
                    End If
                End If
            Next

            'チェックが1つも無い場合
            If blnFocus = 0 Then
                optQ050_0.Focus()
            End If

        Else
            Select Case _comInput.pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)
                Case enmCtrlTreatment.ctKeyUp
                    'Enter,↓

                    pnlKaiQ050.Focus()
                    For Each objCtl In Q050Layout.Controls
                        'ラジオボタンのみ処理
                        If TypeOf objCtl Is RadioButton Then
                            If CType(objCtl, RadioButton).Checked Then
                                'チェック有(フォーカスセット)
                                objCtl.Focus()
                                blnFocus = 1
                            End If
                        End If
                    Next

                    'チェックが1つも無い場合
                    If blnFocus = 0 Then
                        optQ050_0.Focus()
                    End If

                Case enmCtrlTreatment.ctKeyDown
                    '↑

                    pnlKaiQ020.Focus()
                    pnlKaiQ030.Focus()
                    ' Backward to Q030 scans Q030Layout.
                    For Each objCtl In Q030Layout.Controls
                        'ラジオボタンのみ処理
                        If TypeOf objCtl Is RadioButton Then
                            If CType(objCtl, RadioButton).Checked Then
                                'チェック有(フォーカスセット)
                                objCtl.Focus()
                                blnFocus = 1
                            End If
                        End If
                    Next

                    'チェックが1つも無い場合
                    If blnFocus = 0 Then
                        optQ030_0.Focus()
                    End If

                Case Else

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Routes keys from Q050. Forward goes to Q051, not Q060: pnlKaiQ051, then Question051Layout,
    ''' then optQ051_0.
    ''' </summary>
    Private Sub pvs_q050_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        Dim objCtl As Control
        Dim blnFocus As Byte = 0

        If piKeyValue = Keys.Enter Then
            'Enter
            pnlKaiQ051.Focus()
            ' Q051's options live in Question051Layout.
            For Each objCtl In Question051Layout.Controls
                'ラジオボタンのみ処理
                If TypeOf objCtl Is RadioButton Then
                    If CType(objCtl, RadioButton).Checked Then
                        'チェック有(フォーカスセット)
                        objCtl.Focus()
                        blnFocus = 1
                    End If
                End If
            Next

            'チェックが1つも無い場合
            If blnFocus = 0 Then
                optQ051_0.Focus()
            End If

        Else
            Select Case _comInput.pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)
                Case enmCtrlTreatment.ctKeyUp
                    'Enter,↓

                    pnlKaiQ051.Focus()
                    For Each objCtl In Question051Layout.Controls
                        'ラジオボタンのみ処理
                        If TypeOf objCtl Is RadioButton Then
                            If CType(objCtl, RadioButton).Checked Then
                                'チェック有(フォーカスセット)
                                objCtl.Focus()
                                blnFocus = 1
                            End If
                        End If
                    Next

                    'チェックが1つも無い場合
                    If blnFocus = 0 Then
                        optQ051_0.Focus()
                    End If

                ' Backward from Q050 focuses pnlKaiQ030, then pnlKaiQ040, then an option in
                ' Q040Layout.
                Case enmCtrlTreatment.ctKeyDown
                    '↑

                    pnlKaiQ030.Focus()
                    pnlKaiQ040.Focus()
                    For Each objCtl In Q040Layout.Controls
                        'ラジオボタンのみ処理
                        If TypeOf objCtl Is RadioButton Then
                            If CType(objCtl, RadioButton).Checked Then
                                'チェック有(フォーカスセット)
                                objCtl.Focus()
                                blnFocus = 1
                            End If
                        End If
                    Next

                    'チェックが1つも無い場合
                    If blnFocus = 0 Then
                        optQ040_0.Focus()
                    End If

                Case Else

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Routes keys from Q051. Forward goes to Q060 through pnlKaiQ060 and Question060Layout.
    ''' Backward returns to Q050 after pnlKaiQ040 and pnlKaiQ050.
    ''' </summary>
    Private Sub pvs_q051_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        Dim objCtl As Control
        Dim blnFocus As Byte = 0

        If piKeyValue = Keys.Enter Then
            'Enter
            pnlKaiQ060.Focus()
            For Each objCtl In Question060Layout.Controls
                'ラジオボタンのみ処理
                If TypeOf objCtl Is RadioButton Then
                    If CType(objCtl, RadioButton).Checked Then
                        'チェック有(フォーカスセット)
                        objCtl.Focus()
                        blnFocus = 1
                    End If
                End If
            Next

            'チェックが1つも無い場合
            If blnFocus = 0 Then
                ' Unanswered Q060 sends focus to optQ060_0.
                optQ060_0.Focus()
            End If

        Else
            Select Case _comInput.pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)
                Case enmCtrlTreatment.ctKeyUp
                    'Enter,↓

                    pnlKaiQ060.Focus()
                    For Each objCtl In Question060Layout.Controls
                        'ラジオボタンのみ処理
                        If TypeOf objCtl Is RadioButton Then
                            If CType(objCtl, RadioButton).Checked Then
                                'チェック有(フォーカスセット)
                                objCtl.Focus()
                                blnFocus = 1
                            End If
                        End If
                    Next

                    'チェックが1つも無い場合
                    If blnFocus = 0 Then
                        optQ060_0.Focus()
                    End If

                ' The extra panel focused first is pnlKaiQ040, the one before Q050 in the order.
                Case enmCtrlTreatment.ctKeyDown
                    '↑

                    pnlKaiQ040.Focus()
                    pnlKaiQ050.Focus()
                    For Each objCtl In Q050Layout.Controls
                        'ラジオボタンのみ処理
                        If TypeOf objCtl Is RadioButton Then
                            If CType(objCtl, RadioButton).Checked Then
                                'チェック有(フォーカスセット)
                                objCtl.Focus()
                                blnFocus = 1
                            End If
                        End If
                    Next

                    'チェックが1つも無い場合
                    If blnFocus = 0 Then
                        optQ050_0.Focus()
                    End If

                Case Else

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Routes keys from Q060. Forward goes to Q070 through pnlKaiQ070 and Question070Layout.
    ''' Backward returns to Q051, first focusing pnlKaiQ050 and then pnlKaiQ051.
    ''' </summary>
    Private Sub pvs_q060_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        Dim objCtl As Control
        Dim blnFocus As Byte = 0

        If piKeyValue = Keys.Enter Then
            'Enter
            pnlKaiQ070.Focus()
            For Each objCtl In Question070Layout.Controls
                'ラジオボタンのみ処理
                If TypeOf objCtl Is RadioButton Then
                    If CType(objCtl, RadioButton).Checked Then
                        'チェック有(フォーカスセット)
                        objCtl.Focus()
                        blnFocus = 1
                    End If
                End If
            Next

            'チェックが1つも無い場合
            If blnFocus = 0 Then
                optQ070_0.Focus()
            End If

        Else
            Select Case _comInput.pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)
                Case enmCtrlTreatment.ctKeyUp
                    'Enter,↓

                    pnlKaiQ070.Focus()
                    For Each objCtl In Question070Layout.Controls
                        'ラジオボタンのみ処理
                        If TypeOf objCtl Is RadioButton Then
                            If CType(objCtl, RadioButton).Checked Then
                                'チェック有(フォーカスセット)
                                objCtl.Focus()
                                blnFocus = 1
                            End If
                        End If
                    Next

                    'チェックが1つも無い場合
                    If blnFocus = 0 Then
                        optQ070_0.Focus()
                    End If

                Case enmCtrlTreatment.ctKeyDown
                    '↑

                    pnlKaiQ050.Focus()
                    pnlKaiQ051.Focus()
                    ' Backward to Q051 scans Question051Layout. If nothing there is checked,
                    ' optQ051_0 gets focus.
                    For Each objCtl In Question051Layout.Controls
                        'ラジオボタンのみ処理
                        If TypeOf objCtl Is RadioButton Then
                            If CType(objCtl, RadioButton).Checked Then
                                'チェック有(フォーカスセット)
                                objCtl.Focus()
                                blnFocus = 1
                            End If
                        End If
                    Next

                    'チェックが1つも無い場合
                    If blnFocus = 0 Then
                        optQ051_0.Focus()
                    End If

                Case Else

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Routes keys from Q070. Forward goes to Q080 through pnlKaiQ080 and Question080Layout.
    ''' Backward returns to Q060 after pnlKaiQ051 and pnlKaiQ060, so Q051's panel is the one before
    ''' it.
    ''' </summary>
    Private Sub pvs_q070_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        Dim objCtl As Control
        Dim blnFocus As Byte = 0

        If piKeyValue = Keys.Enter Then
            'Enter
            pnlKaiQ080.Focus()
            For Each objCtl In Question080Layout.Controls
                'ラジオボタンのみ処理
                If TypeOf objCtl Is RadioButton Then
                    If CType(objCtl, RadioButton).Checked Then
                        'チェック有(フォーカスセット)
                        objCtl.Focus()
                        blnFocus = 1
                    End If
                End If
            Next

            'チェックが1つも無い場合
            If blnFocus = 0 Then
                optQ080_0.Focus()
            End If

        Else
            Select Case _comInput.pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)
                Case enmCtrlTreatment.ctKeyUp
                    'Enter,↓

                    pnlKaiQ080.Focus()
                    For Each objCtl In Question080Layout.Controls
                        'ラジオボタンのみ処理
                        If TypeOf objCtl Is RadioButton Then
                            If CType(objCtl, RadioButton).Checked Then
                                'チェック有(フォーカスセット)
                                objCtl.Focus()
                                blnFocus = 1
                            End If
                        End If
                    Next

                    'チェックが1つも無い場合
                    If blnFocus = 0 Then
                        optQ080_0.Focus()
                    End If

                ' Backward: two panels are focused in turn, and then the checked option or
                ' optQ060_0.
                Case enmCtrlTreatment.ctKeyDown
                    '↑

                    pnlKaiQ051.Focus()
                    pnlKaiQ060.Focus()
                    For Each objCtl In Question060Layout.Controls
                        'ラジオボタンのみ処理
                        If TypeOf objCtl Is RadioButton Then
                            If CType(objCtl, RadioButton).Checked Then
                                'チェック有(フォーカスセット)
                                objCtl.Focus()
                                blnFocus = 1
                            End If
                        End If
                    Next

                    'チェックが1つも無い場合
                    If blnFocus = 0 Then
                        optQ060_0.Focus()
                    End If

                Case Else

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Routes keys from Q080. Forward goes to Q090 through pnlKaiQ090 and Question090Layout, with
    ''' optQ090_0 as the fallback. Backward returns to Q070 after pnlKaiQ060 and pnlKaiQ070.
    ''' </summary>
    Private Sub pvs_q080_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        Dim objCtl As Control
        Dim blnFocus As Byte = 0

        If piKeyValue = Keys.Enter Then
            'Enter
            pnlKaiQ090.Focus()
            For Each objCtl In Question090Layout.Controls
                'ラジオボタンのみ処理
                If TypeOf objCtl Is RadioButton Then
                    If CType(objCtl, RadioButton).Checked Then
                        'チェック有(フォーカスセット)
                        objCtl.Focus()
                        blnFocus = 1
                    End If
                End If
            Next

            'チェックが1つも無い場合
            If blnFocus = 0 Then
                optQ090_0.Focus()
            End If

        Else
            ' Any key other than Enter is classified the same way as in the other routers.
            Select Case _comInput.pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)
                Case enmCtrlTreatment.ctKeyUp
                    'Enter,↓

                    pnlKaiQ090.Focus()
                    For Each objCtl In Question090Layout.Controls
                        'ラジオボタンのみ処理
                        If TypeOf objCtl Is RadioButton Then
                            If CType(objCtl, RadioButton).Checked Then
                                'チェック有(フォーカスセット)
                                objCtl.Focus()
                                blnFocus = 1
                            End If
                        End If
                    Next

                    'チェックが1つも無い場合
                    If blnFocus = 0 Then
                        optQ090_0.Focus()
                    End If

                Case enmCtrlTreatment.ctKeyDown
                    '↑

                    pnlKaiQ060.Focus()
                    pnlKaiQ070.Focus()
                    ' Backward to Q070 scans Question070Layout. If nothing there is checked,
                    ' optQ070_0 gets focus.
                    For Each objCtl In Question070Layout.Controls
                        'ラジオボタンのみ処理
                        If TypeOf objCtl Is RadioButton Then
                            If CType(objCtl, RadioButton).Checked Then
                                'チェック有(フォーカスセット)
                                objCtl.Focus()
                                blnFocus = 1
                            End If
                        End If
                    Next

                    'チェックが1つも無い場合
                    If blnFocus = 0 Then
                        optQ070_0.Focus()
                    End If

                Case Else

            End Select
        End If
    End Sub


End Class
