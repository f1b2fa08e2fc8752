''' <summary>
''' 判定入力ユーザーコントロール画面
''' </summary>
''' <remarks></remarks>
Partial Public Class HyokaInputf031
    Inherits System.Windows.Forms.UserControl

#Region "イベント定義"

#End Region

#Region "選択イベント"
    ''' <summary>
    ''' 問選択（CheckedChanged）
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub q_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optQ010_0.CheckedChanged, optQ010_1.CheckedChanged, optQ010_2.CheckedChanged, optQ010_3.CheckedChanged, optQ010_4.CheckedChanged,
                optQ020_0.CheckedChanged, optQ020_1.CheckedChanged, optQ020_2.CheckedChanged, optQ020_3.CheckedChanged, optQ020_4.CheckedChanged,
                optQ030_0.CheckedChanged, optQ030_1.CheckedChanged, optQ030_2.CheckedChanged, optQ030_3.CheckedChanged, optQ030_4.CheckedChanged,
                optQ040_0.CheckedChanged, optQ040_1.CheckedChanged, optQ040_2.CheckedChanged, optQ040_3.CheckedChanged, optQ040_4.CheckedChanged,
                optQ050_0.CheckedChanged, optQ050_1.CheckedChanged, optQ050_2.CheckedChanged, optQ050_3.CheckedChanged, optQ050_4.CheckedChanged,
                optQ060_0.CheckedChanged, optQ060_1.CheckedChanged, optQ060_2.CheckedChanged, optQ060_3.CheckedChanged, optQ060_4.CheckedChanged,
                optQ070_0.CheckedChanged, optQ070_1.CheckedChanged, optQ070_2.CheckedChanged, optQ070_3.CheckedChanged, optQ070_4.CheckedChanged,
                optQ080_0.CheckedChanged, optQ080_1.CheckedChanged, optQ080_2.CheckedChanged, optQ080_3.CheckedChanged, optQ080_4.CheckedChanged,
                optQ090_0.CheckedChanged, optQ090_1.CheckedChanged, optQ090_2.CheckedChanged, optQ090_3.CheckedChanged, optQ090_4.CheckedChanged,
                optQ100_0.CheckedChanged, optQ100_1.CheckedChanged, optQ100_2.CheckedChanged, optQ100_3.CheckedChanged, optQ100_4.CheckedChanged,
                optQ110_0.CheckedChanged, optQ110_1.CheckedChanged, optQ110_2.CheckedChanged, optQ110_3.CheckedChanged, optQ110_4.CheckedChanged

        ' CheckedChanged fires both for the button that loses its check and for the one that gains
        ' it, so this test lets only the newly checked button report the selection. pvsub_TabStop
        ' below still runs for both buttons, so one change of answer calls it twice.
        If DirectCast(sender, System.Windows.Forms.RadioButton).Checked Then
            ' Substring(3, 4) takes the four characters after "opt", so optQ040_2 gives "Q040",
            ' the same key k_GotFocus takes from pnlKaiQ040. The second argument is the button's
            ' Tag as text, so every option button handled here needs a Tag set or this ToString
            ' call fails. The ToString after Substring leaves the string unchanged.
            RaiseEvent puEvtCheckedChanged(DirectCast(sender, System.Windows.Forms.RadioButton).Name.Substring(3, 4).ToString, DirectCast(sender, System.Windows.Forms.RadioButton).Tag.ToString)
        End If

        'タブフォーカス設定
        pvsub_TabStop()

    End Sub

    ''' <summary>
    ''' 問選択時(GotFocus)イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub q_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles optQ010_0.GotFocus, optQ010_1.GotFocus, optQ010_2.GotFocus, optQ010_3.GotFocus, optQ010_4.GotFocus,
                optQ020_0.GotFocus, optQ020_1.GotFocus, optQ020_2.GotFocus, optQ020_3.GotFocus, optQ020_4.GotFocus,
                optQ030_0.GotFocus, optQ030_1.GotFocus, optQ030_2.GotFocus, optQ030_3.GotFocus, optQ030_4.GotFocus,
                optQ040_0.GotFocus, optQ040_1.GotFocus, optQ040_2.GotFocus, optQ040_3.GotFocus, optQ040_4.GotFocus,
                optQ050_0.GotFocus, optQ050_1.GotFocus, optQ050_2.GotFocus, optQ050_3.GotFocus, optQ050_4.GotFocus,
                optQ060_0.GotFocus, optQ060_1.GotFocus, optQ060_2.GotFocus, optQ060_3.GotFocus, optQ060_4.GotFocus,
                optQ070_0.GotFocus, optQ070_1.GotFocus, optQ070_2.GotFocus, optQ070_3.GotFocus, optQ070_4.GotFocus,
                optQ080_0.GotFocus, optQ080_1.GotFocus, optQ080_2.GotFocus, optQ080_3.GotFocus, optQ080_4.GotFocus,
                optQ090_0.GotFocus, optQ090_1.GotFocus, optQ090_2.GotFocus, optQ090_3.GotFocus, optQ090_4.GotFocus,
                optQ100_0.GotFocus, optQ100_1.GotFocus, optQ100_2.GotFocus, optQ100_3.GotFocus, optQ100_4.GotFocus,
                optQ110_0.GotFocus, optQ110_1.GotFocus, optQ110_2.GotFocus, optQ110_3.GotFocus, optQ110_4.GotFocus

        ' Reports only the question key, for example "Q110" for optQ110_4, not which option has
        ' focus. It uses the same event and key format as the panels, so a listener sees one kind
        ' of key whether focus lands on a panel or an option.
        RaiseEvent puEvtGetFocus(DirectCast(sender, System.Windows.Forms.RadioButton).Name.Substring(3, 4).ToString)

        'タブフォーカス設定
        pvsub_TabStop()

    End Sub

    ''' <summary>
    ''' 各パネル(GotFocus)イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub k_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles pnlKaiQ000.GotFocus, pnlKaiQ010.GotFocus, pnlKaiQ020.GotFocus, pnlKaiQ030.GotFocus, pnlKaiQ040.GotFocus, pnlKaiQ050.GotFocus, _
                                            pnlKaiQ060.GotFocus, pnlKaiQ070.GotFocus, pnlKaiQ080.GotFocus, pnlKaiQ090.GotFocus, pnlKaiQ100.GotFocus, pnlKaiQ110.GotFocus

        ' Substring(6, 4) skips "pnlKai", so pnlKaiQ000 gives "Q000". No option buttons with that
        ' key are handled in this class. The key routines below focus a panel before an option, so
        ' one move can report the same key twice: once from the panel, if it takes focus, and once
        ' from the option.
        RaiseEvent puEvtGetFocus(DirectCast(sender, System.Windows.Forms.Panel).Name.Substring(6, 4).ToString)

    End Sub
#End Region

#Region "キーダウンイベント"
    ''' <summary>
    ''' Each KeyDown handler covers the five options of one question and passes on only the key
    ''' value and the Shift state. The routines below therefore behave the same whichever of the
    ''' five options had focus.
    ''' </summary>
    Private Sub q010_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
        optQ010_0.KeyDown, optQ010_1.KeyDown, optQ010_2.KeyDown, optQ010_3.KeyDown, optQ010_4.KeyDown

        ' The key code is passed as an Integer, and the routine compares it with 13, the Enter key
        ' code.
        pvs_q010_KeyDown(e.KeyValue, e.Shift)
    End Sub
    ''' <summary>
    ''' The handlers for questions 020 to 110 follow the same pattern, each with its own routine.
    ''' </summary>
    Private Sub q020_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
                optQ020_0.KeyDown, optQ020_1.KeyDown, optQ020_2.KeyDown, optQ020_3.KeyDown, optQ020_4.KeyDown

        pvs_q020_KeyDown(e.KeyValue, e.Shift)
    End Sub

    Private Sub q030_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
                optQ030_0.KeyDown, optQ030_1.KeyDown, optQ030_2.KeyDown, optQ030_3.KeyDown, optQ030_4.KeyDown

        pvs_q030_KeyDown(e.KeyValue, e.Shift)
    End Sub

    Private Sub q040_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
                optQ040_0.KeyDown, optQ040_1.KeyDown, optQ040_2.KeyDown, optQ040_3.KeyDown, optQ040_4.KeyDown

        pvs_q040_KeyDown(e.KeyValue, e.Shift)
    End Sub

    Private Sub q050_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
                optQ050_0.KeyDown, optQ050_1.KeyDown, optQ050_2.KeyDown, optQ050_3.KeyDown, optQ050_4.KeyDown

        pvs_q050_KeyDown(e.KeyValue, e.Shift)
    End Sub

    Private Sub q060_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
                optQ060_0.KeyDown, optQ060_1.KeyDown, optQ060_2.KeyDown, optQ060_3.KeyDown, optQ060_4.KeyDown

        pvs_q060_KeyDown(e.KeyValue, e.Shift)
    End Sub

    Private Sub q070_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
                optQ070_0.KeyDown, optQ070_1.KeyDown, optQ070_2.KeyDown, optQ070_3.KeyDown, optQ070_4.KeyDown

        pvs_q070_KeyDown(e.KeyValue, e.Shift)
    End Sub

    Private Sub q080_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
                optQ080_0.KeyDown, optQ080_1.KeyDown, optQ080_2.KeyDown, optQ080_3.KeyDown, optQ080_4.KeyDown

        pvs_q080_KeyDown(e.KeyValue, e.Shift)
    End Sub

    Private Sub q090_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
                optQ090_0.KeyDown, optQ090_1.KeyDown, optQ090_2.KeyDown, optQ090_3.KeyDown, optQ090_4.KeyDown

        pvs_q090_KeyDown(e.KeyValue, e.Shift)
    End Sub

    Private Sub q100_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
                optQ100_0.KeyDown, optQ100_1.KeyDown, optQ100_2.KeyDown, optQ100_3.KeyDown, optQ100_4.KeyDown

        pvs_q100_KeyDown(e.KeyValue, e.Shift)
    End Sub

    Private Sub q110_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
                optQ110_0.KeyDown, optQ110_1.KeyDown, optQ110_2.KeyDown, optQ110_3.KeyDown, optQ110_4.KeyDown

        ' Like the other handlers, this passes the key and Shift state on to the routine of the
        ' same question number.
        pvs_q110_KeyDown(e.KeyValue, e.Shift)
    End Sub

#End Region

#Region "キーダウンイベント用処理"

    ''' <summary>
    ''' For question 010, Enter or a result of 2 moves focus to question 020. Unlike the later
    ''' routines, a result of 1 does not move focus back; it raises puEvtKeyDown so the container
    ''' handles the key. Any other result does nothing.
    ''' </summary>
    Private Sub pvs_q010_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        ' lnDef is a 0/1 flag that becomes 1 once a checked option in the target layout gets
        ' focus. If it stays 0, nothing there is answered yet, so option _0 gets focus instead.
        ' Only one branch runs per call, so the flag always starts at 0.
        Dim lnDef As Byte = 0
        ' 13 is the Enter key code. Enter skips pufnc_UctrlTreatGet and always moves forward, so
        ' Shift+Enter also moves forward.
        If piKeyValue = 13 Then
            ' The next question's panel is focused first. pnlKaiQ020 is one of the panels
            ' k_GotFocus handles, so if the panel takes focus, "Q020" is reported before any
            ' option gets focus.
            pnlKaiQ020.Focus()
            ' The scan looks through the layout's child controls for the checked option, so focus
            ' lands on the current answer rather than always on the first option. The loop does
            ' not stop at a match; if more than one were checked, the last one in Controls order
            ' would keep focus.
            For Each lcDisp As System.Windows.Forms.Control In Question020Layout.Controls
                If TypeOf lcDisp Is RadioButton Then
                    If DirectCast(lcDisp, System.Windows.Forms.RadioButton).Checked Then
                        lcDisp.Focus()
                        lnDef = 1
                    End If
                End If
            Next
            ' For example, if question 020 has no answer yet, no RadioButton in Question020Layout
            ' is Checked, lnDef stays 0, and optQ020_0 gets focus.
            If lnDef = 0 Then
                optQ020_0.Focus()
            End If

        Else
            ' pufnc_UctrlTreatGet receives this control, the key and the Shift state, and returns
            ' a code. This routine acts only on 2 and 1; any other value leaves focus where it is
            ' and raises nothing.
            Select Case _comInput.pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)
                Case 2
                    ' Result 2 follows exactly the same path as Enter above: the panel, then the
                    ' checked option or optQ020_0.
                    pnlKaiQ020.Focus()

                    For Each lcDisp As System.Windows.Forms.Control In Question020Layout.Controls
                        If TypeOf lcDisp Is RadioButton Then
                            If DirectCast(lcDisp, System.Windows.Forms.RadioButton).Checked Then
                                lcDisp.Focus()
                                lnDef = 1
                            End If
                        End If
                    Next
                    If lnDef = 0 Then
                        optQ020_0.Focus()
                    End If
                Case 1
                    ' The original key value and Shift state are passed on unchanged, so the
                    ' listener gets the same key this control received.
                    RaiseEvent puEvtKeyDown(piKeyValue, pbShift)
            End Select
        End If

    End Sub
    ''' <summary>
    ''' For question 020, Enter or a result of 2 moves forward to question 030. A result of 1 moves
    ''' back to question 010.
    ''' </summary>
    Private Sub pvs_q020_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        Dim lnDef As Byte = 0
        ' The Enter path and the result-2 path below are identical and differ only in whether
        ' pufnc_UctrlTreatGet is consulted.
        If piKeyValue = 13 Then
            pnlKaiQ030.Focus()
            For Each lcDisp As System.Windows.Forms.Control In Question030Layout.Controls
                If TypeOf lcDisp Is RadioButton Then
                    If DirectCast(lcDisp, System.Windows.Forms.RadioButton).Checked Then
                        lcDisp.Focus()
                        lnDef = 1
                    End If
                End If
            Next
            If lnDef = 0 Then
                optQ030_0.Focus()
            End If

        Else
            ' Results other than 2 and 1 fall through the Select with no focus change.
            Select Case _comInput.pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)
                Case 2
                    pnlKaiQ030.Focus()
                    For Each lcDisp As System.Windows.Forms.Control In Question030Layout.Controls
                        If TypeOf lcDisp Is RadioButton Then
                            If DirectCast(lcDisp, System.Windows.Forms.RadioButton).Checked Then
                                lcDisp.Focus()
                                lnDef = 1
                            End If
                        End If
                    Next
                    If lnDef = 0 Then
                        optQ030_0.Focus()
                    End If

                Case 1
                    ' Before the previous question's panel gets focus, the panel one step further
                    ' back gets it first: pnlKaiQ000 here, then pnlKaiQ010. Every backward
                    ' move below keeps this two-panel order.
                    pnlKaiQ000.Focus()
                    pnlKaiQ010.Focus()
                    ' After the two panel focuses, the same checked-option lookup runs on
                    ' Question010Layout. For example, if question 010 already has an answer, that
                    ' checked RadioButton gets focus; otherwise optQ010_0 does.
                    For Each lcDisp As System.Windows.Forms.Control In Question010Layout.Controls
                        If TypeOf lcDisp Is RadioButton Then
                            If DirectCast(lcDisp, System.Windows.Forms.RadioButton).Checked Then
                                lcDisp.Focus()
                                lnDef = 1
                            End If
                        End If
                    Next
                    If lnDef = 0 Then
                        optQ010_0.Focus()
                    End If

            End Select
        End If

    End Sub

    ''' <summary>
    ''' For question 030, Enter or a result of 2 moves forward to Question040Layout, with optQ040_0
    ''' as the fallback. A result of 1 moves back to question 020.
    ''' </summary>
    Private Sub pvs_q030_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        Dim lnDef As Byte = 0
        If piKeyValue = 13 Then
            ' If pnlKaiQ040 takes focus, k_GotFocus reports "Q040" before the option in
            ' Question040Layout reports "Q040" again.
            pnlKaiQ040.Focus()
            For Each lcDisp As System.Windows.Forms.Control In Question040Layout.Controls
                If TypeOf lcDisp Is RadioButton Then
                    If DirectCast(lcDisp, System.Windows.Forms.RadioButton).Checked Then
                        lcDisp.Focus()
                        lnDef = 1
                    End If
                End If
            Next
            If lnDef = 0 Then
                optQ040_0.Focus()
            End If

        Else
            ' As in the other routines, only results 2 and 1 change focus.
            Select Case _comInput.pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)
                Case 2
                    pnlKaiQ040.Focus()
                    For Each lcDisp As System.Windows.Forms.Control In Question040Layout.Controls
                        If TypeOf lcDisp Is RadioButton Then
                            If DirectCast(lcDisp, System.Windows.Forms.RadioButton).Checked Then
                                lcDisp.Focus()
                                lnDef = 1
                            End If
                        End If
                    Next
                    If lnDef = 0 Then
                        optQ040_0.Focus()
                    End If

                Case 1
                    ' Moving back from question 030, focus goes to pnlKaiQ010 and then to
                    ' pnlKaiQ020. If both panels take focus, the listener sees "Q010" and then
                    ' "Q020" through puEvtGetFocus before the option reports "Q020".
                    pnlKaiQ010.Focus()
                    pnlKaiQ020.Focus()
                    ' The option search runs on the layout of the question being returned to,
                    ' Question020Layout, not on the layout of either panel focused just before it.
                    For Each lcDisp As System.Windows.Forms.Control In Question020Layout.Controls
                        If TypeOf lcDisp Is RadioButton Then
                            If DirectCast(lcDisp, System.Windows.Forms.RadioButton).Checked Then
                                lcDisp.Focus()
                                lnDef = 1
                            End If
                        End If
                    Next
                    If lnDef = 0 Then
                        optQ020_0.Focus()
                    End If
            End Select
        End If

    End Sub

    ''' <summary>
    ''' For question 040, Enter or a result of 2 moves forward to question 050. A result of 1 moves
    ''' back to question 030.
    ''' </summary>
    Private Sub pvs_q040_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        Dim lnDef As Byte = 0
        ' Enter goes straight to question 050, even when Shift is held.
        If piKeyValue = 13 Then
            pnlKaiQ050.Focus()
            For Each lcDisp As System.Windows.Forms.Control In Question050Layout.Controls
                If TypeOf lcDisp Is RadioButton Then
                    If DirectCast(lcDisp, System.Windows.Forms.RadioButton).Checked Then
                        lcDisp.Focus()
                        lnDef = 1
                    End If
                End If
            Next
            If lnDef = 0 Then
                optQ050_0.Focus()
            End If

        Else
            Select Case _comInput.pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)
                Case 2
                    pnlKaiQ050.Focus()
                    ' On a forward move, focus lands on the checked option in Question050Layout,
                    ' or on optQ050_0 if nothing is checked.
                    For Each lcDisp As System.Windows.Forms.Control In Question050Layout.Controls
                        If TypeOf lcDisp Is RadioButton Then
                            If DirectCast(lcDisp, System.Windows.Forms.RadioButton).Checked Then
                                lcDisp.Focus()
                                lnDef = 1
                            End If
                        End If
                    Next
                    If lnDef = 0 Then
                        optQ050_0.Focus()
                    End If

                Case 1
                    ' Moving back from question 040 focuses pnlKaiQ020 and then pnlKaiQ030; the
                    ' search then targets Question030Layout with optQ030_0 as the fallback.
                    pnlKaiQ020.Focus()
                    pnlKaiQ030.Focus()
                    For Each lcDisp As System.Windows.Forms.Control In Question030Layout.Controls
                        If TypeOf lcDisp Is RadioButton Then
                            If DirectCast(lcDisp, System.Windows.Forms.RadioButton).Checked Then
                                lcDisp.Focus()
                                lnDef = 1
                            End If
                        End If
                    Next
                    If lnDef = 0 Then
                        optQ030_0.Focus()
                    End If
            End Select
        End If

    End Sub
    ''' <summary>
    ''' Keys on question 050. Enter or a result of 2 moves to question 060, whose panel is
    ''' pnlKaiQ060 rather than a pnlKaiQ panel. A result of 1 moves back to question 040, after
    ''' first focusing pnlKaiQ030.
    ''' </summary>
    Private Sub pvs_q050_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        ' As in every routine here, lnDef resets to 0 on each call, because it is a local
        ' variable.
        Dim lnDef As Byte = 0
        If piKeyValue = 13 Then
            ' If pnlKaiQ060 takes focus, k_GotFocus reports "Q060" through puEvtGetFocus.
            pnlKaiQ060.Focus()
            For Each lcDisp As System.Windows.Forms.Control In Question060Layout.Controls
                If TypeOf lcDisp Is RadioButton Then
                    If DirectCast(lcDisp, System.Windows.Forms.RadioButton).Checked Then
                        lcDisp.Focus()
                        lnDef = 1
                    End If
                End If
            Next
            If lnDef = 0 Then
                optQ060_0.Focus()
            End If

        Else
            ' A result of 2 repeats the Enter path, a result of 1 moves back, and any other value
            ' is ignored.
            Select Case _comInput.pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)
                Case 2
                    pnlKaiQ060.Focus()
                    For Each lcDisp As System.Windows.Forms.Control In Question060Layout.Controls
                        If TypeOf lcDisp Is RadioButton Then
                            If DirectCast(lcDisp, System.Windows.Forms.RadioButton).Checked Then
                                lcDisp.Focus()
                                lnDef = 1
                            End If
                        End If
                    Next
                    If lnDef = 0 Then
                        optQ060_0.Focus()
                    End If

                Case 1
                    pnlKaiQ030.Focus()
                    pnlKaiQ040.Focus()
                    ' For example, if question 040 has no answer, no option in Question040Layout
                    ' is Checked, lnDef stays 0, and optQ040_0 gets focus.
                    For Each lcDisp As System.Windows.Forms.Control In Question040Layout.Controls
                        If TypeOf lcDisp Is RadioButton Then
                            If DirectCast(lcDisp, System.Windows.Forms.RadioButton).Checked Then
                                lcDisp.Focus()
                                lnDef = 1
                            End If
                        End If
                    Next
                    If lnDef = 0 Then
                        optQ040_0.Focus()
                    End If
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Keys on question 060. Enter or a result of 2 moves to question 070 through pnlKaiQ070.
    ''' A result of 1 moves back to question 050, after first focusing pnlKaiQ040.
    ''' </summary>
    Private Sub pvs_q060_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        Dim lnDef As Byte = 0
        If piKeyValue = 13 Then
            ' The forward move reports "Q070" if pnlKaiQ070 takes focus, then moves focus to the
            ' answer in Question070Layout.
            pnlKaiQ070.Focus()
            For Each lcDisp As System.Windows.Forms.Control In Question070Layout.Controls
                If TypeOf lcDisp Is RadioButton Then
                    If DirectCast(lcDisp, System.Windows.Forms.RadioButton).Checked Then
                        lcDisp.Focus()
                        lnDef = 1
                    End If
                End If
            Next
            If lnDef = 0 Then
                optQ070_0.Focus()
            End If

        Else
            ' The result-2 path below repeats the Enter path exactly.
            Select Case _comInput.pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)
                Case 2
                    pnlKaiQ070.Focus()
                    For Each lcDisp As System.Windows.Forms.Control In Question070Layout.Controls
                        If TypeOf lcDisp Is RadioButton Then
                            If DirectCast(lcDisp, System.Windows.Forms.RadioButton).Checked Then
                                lcDisp.Focus()
                                lnDef = 1
                            End If
                        End If
                    Next
                    If lnDef = 0 Then
                        optQ070_0.Focus()
                    End If

                Case 1
                    ' Moving back from question 060, focus goes to pnlKaiQ040 first, so the
                    ' listener may see "Q040" and then "Q050" before the option in
                    ' Question050Layout gets focus.
                    pnlKaiQ040.Focus()
                    pnlKaiQ050.Focus()
                    For Each lcDisp As System.Windows.Forms.Control In Question050Layout.Controls
                        If TypeOf lcDisp Is RadioButton Then
                            If DirectCast(lcDisp, System.Windows.Forms.RadioButton).Checked Then
                                lcDisp.Focus()
                                lnDef = 1
                            End If
                        End If
                    Next
                    If lnDef = 0 Then
                        optQ050_0.Focus()
                    End If
            End Select
        End If

    End Sub


    ''' <summary>
    ''' Keys on question 070. Enter or a result of 2 moves to question 080 through pnlKaiQ080.
    ''' A result of 1 moves back to question 060 through pnlKaiQ060, after first focusing
    ''' pnlKaiQ050.
    ''' </summary>
    Private Sub pvs_q070_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        Dim lnDef As Byte = 0
        If piKeyValue = 13 Then
            ' Focusing pnlKaiQ080 reports "Q080" through k_GotFocus if the panel takes focus. The
            ' option lookup then uses Question080Layout.
            pnlKaiQ080.Focus()
            For Each lcDisp As System.Windows.Forms.Control In Question080Layout.Controls
                If TypeOf lcDisp Is RadioButton Then
                    If DirectCast(lcDisp, System.Windows.Forms.RadioButton).Checked Then
                        lcDisp.Focus()
                        lnDef = 1
                    End If
                End If
            Next
            If lnDef = 0 Then
                optQ080_0.Focus()
            End If

        Else
            ' Only the results 2 and 1 are handled here; other codes leave focus on the current
            ' question 070 option.
            Select Case _comInput.pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)
                Case 2
                    pnlKaiQ080.Focus()
                    For Each lcDisp As System.Windows.Forms.Control In Question080Layout.Controls
                        If TypeOf lcDisp Is RadioButton Then
                            If DirectCast(lcDisp, System.Windows.Forms.RadioButton).Checked Then
                                lcDisp.Focus()
                                lnDef = 1
                            End If
                        End If
                    Next
                    If lnDef = 0 Then
                        optQ080_0.Focus()
                    End If

                Case 1
                    ' Moving back from question 070 focuses pnlKaiQ050 and then pnlKaiQ060, the
                    ' same two-step backward order as the earlier routines.
                    pnlKaiQ050.Focus()
                    pnlKaiQ060.Focus()
                    For Each lcDisp As System.Windows.Forms.Control In Question060Layout.Controls
                        If TypeOf lcDisp Is RadioButton Then
                            If DirectCast(lcDisp, System.Windows.Forms.RadioButton).Checked Then
                                lcDisp.Focus()
                                lnDef = 1
                            End If
                        End If
                    Next
                    ' If question 060 has no checked option, lnDef is still 0 after the scan, so
                    ' optQ060_0 gets focus as the default landing point.
                    If lnDef = 0 Then
                        optQ060_0.Focus()
                    End If
            End Select
        End If

    End Sub
#End Region

End Class
