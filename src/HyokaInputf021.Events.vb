' Turns the radio-button and panel events of a UserControl built from question groups into its own
' public events, so the host form learns which question was answered, focused or keyed without
' reaching into the inner controls. Choosing a button raises puEvtCheckedChanged with a question
' id cut from the button's name plus the button's Tag, and focusing a button or a question panel
' raises puEvtGetFocus. Both radio handlers then call pvsub_TabStop. Keys pressed on each
' question's four buttons go to a per-question method. For Q010, Enter or a result of 2 from the
' shared input handler moves focus to question 020, and a result of 1 is passed to the host as
' puEvtKeyDown.
Partial Public Class HyokaInputf021
    Inherits System.Windows.Forms.UserControl

#Region "이벤트 정의"
    ''' <summary>
    ''' Carries the four-character question id (for example "Q010") and the Tag text of the button
    ''' that became checked.
    ''' </summary>
    Public Event puEvtCheckedChanged As puEvtCheckedChangedEventHandler 'Radio버튼이 변했음을 알림
    ''' <summary>
    ''' Carries the raw key value and Shift state, and is raised only when the shared input handler
    ''' returns 1 for the key.
    ''' </summary>
    Public Event puEvtKeyDown As puEvtKeyDownEventHandler               'KeyDown이 발생했음을 알림'

    ''' <summary>
    ''' Carries a four-character slice of the focused control's name, taken from a radio button or a
    ''' question panel.
    ''' </summary>
    Public Event puEvtGetFocus As puEvtGetFocusEventHandler 'Focus가 들어옴을 알려줌
#End Region

#Region "***이벤트 처리***"

    ''' <summary>
    ''' Control,Optoins의 CheckedChanged이벤트를 처리한다.
    ''' </summary>
    ''' <param name="sender">발생 Object</param>
    ''' <param name="e">이벤트</param>
    ''' <remarks></remarks>
    Private Sub q_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) _
    Handles optQ010_1.CheckedChanged, optQ010_0.CheckedChanged, optQ020_0.CheckedChanged, optQ020_1.CheckedChanged,
    optQ010_2.CheckedChanged, optQ010_3.CheckedChanged, optQ020_2.CheckedChanged, optQ020_3.CheckedChanged,
    optQ030_2.CheckedChanged, optQ030_3.CheckedChanged, optQ030_0.CheckedChanged, optQ030_1.CheckedChanged,
    optQ040_2.CheckedChanged, optQ040_3.CheckedChanged, optQ040_0.CheckedChanged, optQ040_1.CheckedChanged,
    optQ050_2.CheckedChanged, optQ050_3.CheckedChanged, optQ050_0.CheckedChanged, optQ050_1.CheckedChanged,
    optQ060_2.CheckedChanged, optQ060_3.CheckedChanged, optQ060_0.CheckedChanged, optQ060_1.CheckedChanged,
    optQ070_2.CheckedChanged, optQ070_3.CheckedChanged, optQ070_0.CheckedChanged, optQ070_1.CheckedChanged,
    optQ080_2.CheckedChanged, optQ080_3.CheckedChanged, optQ080_0.CheckedChanged, optQ080_1.CheckedChanged,
    optQ090_2.CheckedChanged, optQ090_3.CheckedChanged, optQ090_0.CheckedChanged, optQ090_1.CheckedChanged,
    optQ100_2.CheckedChanged, optQ100_3.CheckedChanged, optQ100_0.CheckedChanged, optQ100_1.CheckedChanged,
    optQ110_2.CheckedChanged, optQ110_3.CheckedChanged, optQ110_0.CheckedChanged, optQ110_1.CheckedChanged,
    optQ120_2.CheckedChanged, optQ120_3.CheckedChanged, optQ120_0.CheckedChanged, optQ120_1.CheckedChanged,
    optQ130_2.CheckedChanged, optQ130_3.CheckedChanged, optQ130_0.CheckedChanged, optQ130_1.CheckedChanged,
    optQ140_2.CheckedChanged, optQ140_3.CheckedChanged, optQ140_0.CheckedChanged, optQ140_1.CheckedChanged,
    optQ150_2.CheckedChanged, optQ150_3.CheckedChanged, optQ150_0.CheckedChanged, optQ150_1.CheckedChanged

        ' CheckedChanged fires for both the button losing its check and the one gaining it, so
        ' this test keeps it to one notification per selection change, from the newly checked
        ' button.
        If DirectCast(sender, RadioButton).Checked = True Then
            ' Substring(3, 4) on a name like "optQ010_1" gives "Q010", the question id. Each
            ' handled button needs a Tag set, because Tag.ToString is called on it.
            RaiseEvent puEvtCheckedChanged(DirectCast(sender, RadioButton).Name.Substring(3, 4).ToString, DirectCast(sender, RadioButton).Tag.ToString)

        End If

        ' Runs on every CheckedChanged, including the unchecking side, whether or not an event was
        ' raised.
        Call pvsub_TabStop()
    End Sub


    ''' <summary>
    ''' RadioButton이벤트를 처리한다.
    ''' </summary>
    ''' <param name="sender">발생 Object</param>
    ''' <param name="e">이벤트</param>
    ''' <remarks></remarks>
    Private Sub q_GotFocus(ByVal sender As Object, ByVal e As EventArgs) _
    Handles optQ010_1.GotFocus, optQ010_0.GotFocus, optQ020_0.GotFocus, optQ020_1.GotFocus, optQ010_2.GotFocus,
    optQ010_3.GotFocus, optQ020_2.GotFocus, optQ020_3.GotFocus, optQ030_2.GotFocus, optQ030_3.GotFocus, optQ030_0.GotFocus,
    optQ030_1.GotFocus, optQ040_2.GotFocus, optQ040_3.GotFocus, optQ040_0.GotFocus, optQ040_1.GotFocus, optQ050_2.GotFocus,
    optQ050_3.GotFocus, optQ050_0.GotFocus, optQ050_1.GotFocus, optQ060_2.GotFocus, optQ060_3.GotFocus, optQ060_0.GotFocus,
    optQ060_1.GotFocus, optQ070_2.GotFocus, optQ070_3.GotFocus, optQ070_0.GotFocus, optQ070_1.GotFocus, optQ080_2.GotFocus,
    optQ080_3.GotFocus, optQ080_0.GotFocus, optQ080_1.GotFocus, optQ090_2.GotFocus, optQ090_3.GotFocus, optQ090_0.GotFocus,
    optQ090_1.GotFocus, optQ100_2.GotFocus, optQ100_3.GotFocus, optQ100_0.GotFocus, optQ100_1.GotFocus,
    optQ110_2.GotFocus, optQ110_3.GotFocus, optQ110_0.GotFocus, optQ110_1.GotFocus,
    optQ120_2.GotFocus, optQ120_3.GotFocus, optQ120_0.GotFocus, optQ120_1.GotFocus,
    optQ130_2.GotFocus, optQ130_3.GotFocus, optQ130_0.GotFocus, optQ130_1.GotFocus,
    optQ140_2.GotFocus, optQ140_3.GotFocus, optQ140_0.GotFocus, optQ140_1.GotFocus,
    optQ150_2.GotFocus, optQ150_3.GotFocus, optQ150_0.GotFocus, optQ150_1.GotFocus

        ' Same name slicing as the CheckedChanged handler, so focusing "optQ040_2" reports "Q040",
        ' whichever of the four answers got focus.
        RaiseEvent puEvtGetFocus(DirectCast(sender, RadioButton).Name.Substring(3, 4).ToString)

        ' Runs after the focus notification, so the host sees the focus event before pvsub_TabStop
        ' runs.
        Call pvsub_TabStop()
    End Sub

    ''' <summary>
    ''' Panel이벤트를 처리한다.
    ''' </summary>
    ''' <param name="sender">발생 Object</param>
    ''' <param name="e">이벤트</param>
    ''' <remarks></remarks>
    Private Sub k_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles KaiQuestion010Panel.GotFocus, KaiQuestion020Panel.GotFocus, KaiQuestion030Panel.GotFocus, _
        KaiQuestion040Panel.GotFocus, KaiQuestion050Panel.GotFocus, KaiQuestion060Panel.GotFocus, KaiQuestion070Panel.GotFocus, KaiQuestion080Panel.GotFocus, KaiQuestion090Panel.GotFocus, KaiQuestion100Panel.GotFocus, _
        KaiQuestion110Panel.GotFocus, KaiQuestion120Panel.GotFocus, KaiQuestion130Panel.GotFocus, KaiQuestion140Panel.GotFocus, KaiQuestion150Panel.GotFocus, KaiQuestion000Panel.GotFocus

        ' Panels use a different name layout from the radio buttons, so the slice starts at index
        ' 6 of the panel name, not index 3. Unlike the radio handler, this one does not call
        ' pvsub_TabStop.
        RaiseEvent puEvtGetFocus(DirectCast(sender, Panel).Name.Substring(6, 4).ToString)

    End Sub

    ''' <summary>
    ''' Option이벤트-Ctrl+Tab,Tab,Shift+Tab 처리
    ''' </summary>
    ''' <param name="sender">発生Object</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub q010_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles optQ010_1.KeyDown, optQ010_0.KeyDown, optQ010_2.KeyDown, optQ010_3.KeyDown
        ' Only the key value and Shift state are passed on, not the KeyEventArgs, so the called
        ' method cannot mark the key as handled or suppress it.
        Call pvs_q010_KeyDown(e.KeyValue, e.Shift)

    End Sub

    ''' <summary>
    ''' Option이벤트-Ctrl+Tab,Tab,Shift+Tab 처리
    ''' </summary>
    ''' <param name="sender">発生Object</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub q020_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles optQ020_0.KeyDown, optQ020_1.KeyDown, optQ020_2.KeyDown, optQ020_3.KeyDown
        ' Each question has its own key method, so Enter handling differs per question only
        ' through these separate routines.
        Call pvs_q020_KeyDown(e.KeyValue, e.Shift)

    End Sub

    ''' <summary>
    ''' Option이벤트-Ctrl+Tab,Tab,Shift+Tab 처리
    ''' </summary>
    ''' <param name="sender">発生Object</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub q030_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles optQ030_0.KeyDown, optQ030_1.KeyDown, optQ030_2.KeyDown, optQ030_3.KeyDown
        Call pvs_q030_KeyDown(e.KeyValue, e.Shift)

    End Sub

    ''' <summary>
    ''' Option이벤트-Ctrl+Tab,Tab,Shift+Tab 처리
    ''' </summary>
    ''' <param name="sender">発生Object</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub q040_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles optQ040_0.KeyDown, optQ040_1.KeyDown, optQ040_2.KeyDown, optQ040_3.KeyDown
        Call pvs_q040_KeyDown(e.KeyValue, e.Shift)

    End Sub

    ''' <summary>
    ''' Option이벤트-Ctrl+Tab,Tab,Shift+Tab 처리
    ''' </summary>
    ''' <param name="sender">発生Object</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub q050_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles optQ050_0.KeyDown, optQ050_1.KeyDown, optQ050_2.KeyDown, optQ050_3.KeyDown
        Call pvs_q050_KeyDown(e.KeyValue, e.Shift)

    End Sub

    ''' <summary>
    ''' Option이벤트-Ctrl+Tab,Tab,Shift+Tab 처리
    ''' </summary>
    ''' <param name="sender">発生Object</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub q060_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles optQ060_0.KeyDown, optQ060_1.KeyDown, optQ060_2.KeyDown, optQ060_3.KeyDown
        Call pvs_q060_KeyDown(e.KeyValue, e.Shift)

    End Sub

    ''' <summary>
    ''' Option이벤트-Ctrl+Tab,Tab,Shift+Tab 처리
    ''' </summary>
    ''' <param name="sender">発生Object</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub q070_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles optQ070_0.KeyDown, optQ070_1.KeyDown, optQ070_2.KeyDown, optQ070_3.KeyDown
        Call pvs_q070_KeyDown(e.KeyValue, e.Shift)

    End Sub

    ''' <summary>
    ''' Option이벤트-Ctrl+Tab,Tab,Shift+Tab 처리
    ''' </summary>
    ''' <param name="sender">発生Object</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub q080_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles optQ080_0.KeyDown, optQ080_1.KeyDown, optQ080_2.KeyDown, optQ080_3.KeyDown
        Call pvs_q080_KeyDown(e.KeyValue, e.Shift)

    End Sub

    ''' <summary>
    ''' Option이벤트-Ctrl+Tab,Tab,Shift+Tab 처리
    ''' </summary>
    ''' <param name="sender">発生Object</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub q090_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles optQ090_0.KeyDown, optQ090_1.KeyDown, optQ090_2.KeyDown, optQ090_3.KeyDown
        Call pvs_q090_KeyDown(e.KeyValue, e.Shift)

    End Sub

    ''' <summary>
    ''' Option이벤트-Ctrl+Tab,Tab,Shift+Tab 처리
    ''' </summary>
    ''' <param name="sender">発生Object</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub q100_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles optQ100_0.KeyDown, optQ100_1.KeyDown, optQ100_2.KeyDown, optQ100_3.KeyDown
        Call pvs_q100_KeyDown(e.KeyValue, e.Shift)

    End Sub

    ''' <summary>
    ''' Option이벤트-Ctrl+Tab,Tab,Shift+Tab 처리
    ''' </summary>
    ''' <param name="sender">発生Object</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub q110_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles optQ110_0.KeyDown, optQ110_1.KeyDown, optQ110_2.KeyDown, optQ110_3.KeyDown
        Call pvs_q110_KeyDown(e.KeyValue, e.Shift)

    End Sub

    ''' <summary>
    ''' Option이벤트-Ctrl+Tab,Tab,Shift+Tab 처리
    ''' </summary>
    ''' <param name="sender">発生Object</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub q120_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles optQ120_0.KeyDown, optQ120_1.KeyDown, optQ120_2.KeyDown, optQ120_3.KeyDown
        Call pvs_q120_KeyDown(e.KeyValue, e.Shift)

    End Sub

    ''' <summary>
    ''' Option이벤트-Ctrl+Tab,Tab,Shift+Tab 처리
    ''' </summary>
    ''' <param name="sender">発生Object</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub q130_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles optQ130_0.KeyDown, optQ130_1.KeyDown, optQ130_2.KeyDown, optQ130_3.KeyDown
        Call pvs_q130_KeyDown(e.KeyValue, e.Shift)

    End Sub

    ''' <summary>
    ''' Option이벤트-Ctrl+Tab,Tab,Shift+Tab 처리
    ''' </summary>
    ''' <param name="sender">発生Object</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub q140_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles optQ140_0.KeyDown, optQ140_1.KeyDown, optQ140_2.KeyDown, optQ140_3.KeyDown
        Call pvs_q140_KeyDown(e.KeyValue, e.Shift)

    End Sub

    ''' <summary>
    ''' Option이벤트-Ctrl+Tab,Tab,Shift+Tab 처리
    ''' </summary>
    ''' <param name="sender">発生Object</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub q150_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles optQ150_0.KeyDown, optQ150_1.KeyDown, optQ150_2.KeyDown, optQ150_3.KeyDown
        ' Q150 is the last question group wired here. Its key method decides where focus goes
        ' after the final question.
        Call pvs_q150_KeyDown(e.KeyValue, e.Shift)

    End Sub
#End Region

#Region "Method"
    '******************************************************************************
    '機能：Option KeyDown이벤트 처리
    '　　　KeyValue와 Shift의 상태를 체크한다.
    '引数：ByVal piKeyValue As Integer,ByVal pbShift As Boolean
    '戻値：なし
    '備考：
    '******************************************************************************
    Private Sub pvs_q010_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        ' Set to 1 once a checked button has been found in the next question's table. It stays 0
        ' when that question has no answer yet, which triggers the fallback focus below.
        Dim vls_bflg As Byte = 0

        ' Enter is caught here before the shared input handler is consulted, so it always moves
        ' forward to question 020 and is never raised to the host as puEvtKeyDown.
        If piKeyValue = System.Windows.Forms.Keys.Enter Then  'Enter경우

            '次のパネルにフォーカス設定
            Me.KaiQuestion020Panel.Focus()

            'チェックのあるradioにFocus設定
            For Each cna As Control In Me.Question020Table.Controls
                ' Only direct children of Question020Table are scanned, and non-radio controls in
                ' the table are skipped.
                If TypeOf cna Is RadioButton Then
                    ' The loop does not exit early, so if more than one button were checked, focus
                    ' would end on the last one in the Controls order.
                    If DirectCast(cna, RadioButton).Checked Then
                        ' The panel is focused first and then the answer, so the panel's GotFocus
                        ' and then the button's GotFocus each raise puEvtGetFocus.
                        cna.Focus()
                        vls_bflg = 1

                    End If
                End If
            Next

            ' No answer has been chosen for question 020 yet.
            If vls_bflg = 0 Then
                ' Without a checked answer, focus lands on the _0 button so keyboard input
                ' continues inside the next question.
                Me.optQ020_0.Focus()

            End If

        Else  '를 제외한 이벤트

            ' The shared handler gets this control, the key and the Shift state and returns a
            ' code. Only 1 and 2 are acted on, and any other value ignores the key here.
            Select Case _comInputHandler.pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)
                ' Code 1 leaves the key for the host form to handle.
                Case 1  '을K.D에서 처리를 한다
                    RaiseEvent puEvtKeyDown(piKeyValue, pbShift)

                ' Code 2 repeats the Enter path exactly, moving focus to question 020's checked
                ' answer or its first button.
                Case 2  'Radio모두에서처리Enter(터칭패널의전용처리）

                    '次のパネルにフォーカス設定
                    Me.KaiQuestion020Panel.Focus()

                    'チェックのあるradioにFocus設定
                    For Each cna As Control In Me.Question020Table.Controls
                        ' Same scan as the Enter branch, and it also looks only at direct children
                        ' of Question020Table.
                        If TypeOf cna Is RadioButton Then
                            If DirectCast(cna, RadioButton).Checked Then
                                cna.Focus()
                                ' Marks that a checked answer received focus, so the fallback
                                ' below is skipped.
                                vls_bflg = 1

                            End If
                        End If
                    Next

                    ' With no checked button in question 020, the flag is still 0 here.
                    If vls_bflg = 0 Then
                        ' Fallback target, as in the Enter branch, so the two paths always leave
                        ' focus in the same place.
                        Me.optQ020_0.Focus()

                    End If

            End Select

        End If

    End Sub
#End Region

End Class
