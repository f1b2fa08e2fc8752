' Moves keyboard focus between the answer groups of questions 020 through 140, numbered in steps
' of ten, with one KeyDown routine per question. Each routine takes a key value and a Shift flag.
' Enter advances to the next question; any other key is passed, with this control, to
' _comInputHandler.pufnc_UctrlTreatGet, and a result of 2 advances while 1 goes back one question.
' Moving to a question focuses its panel (going back, the panel before it first), then the checked
' RadioButton in that question's container, else its first option; any other result leaves focus
' unchanged.
Partial Public Class HyokaInputf021
    Inherits System.Windows.Forms.UserControl

#Region "Sub Down"
    ''' <summary>
    ''' Handles a key for question 020. Enter or handler result 2 goes to question 030, and result 1
    ''' goes back to question 010. For example, if pufnc_UctrlTreatGet returns 1 and no RadioButton
    ''' directly inside Question010Table is checked, focus ends on optQ010_0.
    ''' </summary>
    Private Sub pvs_q020_KeyDown(ByVal piKeyValue As Integer, _
                            ByVal pbShift As Boolean)

        ' Used as a 0/1 flag that records whether a checked answer took focus; it alone decides
        ' whether the first-option fallback runs.
        Dim loc_focus As Byte      'Focusセット用

        Dim fnc_retn As Integer

        Dim ctlo_focusC As Windows.Forms.Control

        ' Reset once per call; only one branch below runs, so this single reset covers whichever
        ' search happens.
        loc_focus = 0


        ' Enter is tested before the handler is consulted, so pufnc_UctrlTreatGet never receives
        ' Enter from this routine and pbShift has no effect on it.
        If piKeyValue = Keys.Enter Then
            '次のＨＹじゃなかった場合


            With KaiQuestion030Panel
                .Focus()
            End With

            ' Only direct children of Question030Table are enumerated. Controls that are not
            ' RadioButtons are skipped by the TypeOf test, which also guarantees the CType below
            ' matches. The loop does not stop at a match, so if several report Checked, the last
            ' one in Controls order keeps focus.
            For Each ctlo_focusC In Question030Table.Controls
                If TypeOf ctlo_focusC Is Windows.Forms.RadioButton Then
                    If CType(ctlo_focusC, Windows.Forms.RadioButton).Checked = True Then
                        ctlo_focusC.Focus()
                        loc_focus = 1
                    End If
                End If
            Next

            ' Still 0 only when no direct child of Question030Table was a checked RadioButton;
            ' focus then goes to the first option instead of staying on the panel.
            If loc_focus = 0 Then
                '最初の行にFocusを移す
                Me.optQ030_0.Focus()
            End If

        Else
            With Me._comInputHandler

                ' The handler gets this control plus the raw key and Shift state and returns a
                ' code; the With block exists only to reach this call.
                fnc_retn = .pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)

                ' Only 2 and 1 are handled; any other code, for example 0, matches no Case and
                ' this routine changes no focus.
                Select Case fnc_retn
                    ' Result 2 repeats the Enter path step for step: KaiQuestion030Panel, then the
                    ' checked answer in Question030Table, then optQ030_0 as the fallback.
                    Case 2
                        'もちろん下へ

                        'Pnl制御-------------------------
                        KaiQuestion030Panel.Focus()

                        For Each ctlo_focusC In Question030Table.Controls
                            If TypeOf ctlo_focusC Is Windows.Forms.RadioButton Then
                                If CType(ctlo_focusC, Windows.Forms.RadioButton).Checked = True Then
                                    ctlo_focusC.Focus()
                                    loc_focus = 1
                                End If
                            End If
                        Next

                        If loc_focus = 0 Then
                            Me.optQ030_0.Focus()
                        End If

                    ' The panel two questions back (KaiQuestion000Panel) is focused first, then
                    ' question 010's panel. Only the later call decides which panel holds focus
                    ' before the answer search. Keep this order: swapped, focus would be left on
                    ' the wrong panel when no answer in question 010 can take focus.
                    Case 1
                        'もちろん上へ

                        'Pnl制御-------------------------
                        KaiQuestion000Panel.Focus()
                        KaiQuestion010Panel.Focus()

                        ' Going back searches Question010Table with the same rule as the forward
                        ' search: the last checked RadioButton among its direct children wins.
                        For Each ctlo_focusC In Question010Table.Controls
                            If TypeOf ctlo_focusC Is Windows.Forms.RadioButton Then
                                If CType(ctlo_focusC, Windows.Forms.RadioButton).Checked = True Then
                                    ctlo_focusC.Focus()
                                    loc_focus = 1
                                End If
                            End If
                        Next

                        ' The fallback for going back is the first option of question 010, not of
                        ' question 020.
                        If loc_focus = 0 Then
                            Me.optQ010_0.Focus()
                        End If
                End Select

            End With
        End If


    End Sub


    ''' <summary>
    ''' Handles a key for question 030, one question on from the routine above. Enter or result 2
    ''' targets question 040 (KaiQuestion040Panel, Question040Table, optQ040_0), and result 1
    ''' targets question 020 (KaiQuestion010Panel, then KaiQuestion020Panel, then Question020Table).
    ''' </summary>
    Private Sub pvs_q030_KeyDown(ByVal piKeyValue As Integer, _
                            ByVal pbShift As Boolean)

        Dim loc_focus As Byte      'Focusセット用

        Dim fnc_retn As Integer

        Dim ctlo_focusC As Windows.Forms.Control

        loc_focus = 0


        ' Enter advances one question regardless of pbShift; there is no Enter path that goes
        ' backwards.
        If piKeyValue = Keys.Enter Then
            '次のＨＹじゃなかった場合


            With KaiQuestion040Panel
                .Focus()
            End With

            ' Panel focus comes before this loop, so a checked answer found here receives its
            ' Focus call after the panel's.
            For Each ctlo_focusC In Question040Table.Controls
                If TypeOf ctlo_focusC Is Windows.Forms.RadioButton Then
                    If CType(ctlo_focusC, Windows.Forms.RadioButton).Checked = True Then
                        ctlo_focusC.Focus()
                        loc_focus = 1
                    End If
                End If
            Next

            If loc_focus = 0 Then
                '最初の行にFocusを移す
                Me.optQ040_0.Focus()
            End If

        Else
            With Me._comInputHandler

                ' A return of 2 here moves to question 040 exactly as Enter does; a return of 1
                ' moves back to question 020.
                fnc_retn = .pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)

                Select Case fnc_retn
                    Case 2
                        'もちろん下へ

                        'Pnl制御-------------------------
                        KaiQuestion040Panel.Focus()

                        For Each ctlo_focusC In Question040Table.Controls
                            If TypeOf ctlo_focusC Is Windows.Forms.RadioButton Then
                                If CType(ctlo_focusC, Windows.Forms.RadioButton).Checked = True Then
                                    ctlo_focusC.Focus()
                                    loc_focus = 1
                                End If
                            End If
                        Next

                        If loc_focus = 0 Then
                            Me.optQ040_0.Focus()
                        End If

                    ' Going back calls Focus on two panels in order: the one two questions back
                    ' (010), then the target (020). The target's call comes later, and the answer
                    ' search follows both.
                    Case 1
                        'もちろん上へ

                        'Pnl制御-------------------------
                        KaiQuestion010Panel.Focus()
                        KaiQuestion020Panel.Focus()

                        ' Question020Table is the container searched for question 020's answers;
                        ' RadioButtons nested in a further container inside it are not reached by
                        ' this loop.
                        For Each ctlo_focusC In Question020Table.Controls
                            If TypeOf ctlo_focusC Is Windows.Forms.RadioButton Then
                                If CType(ctlo_focusC, Windows.Forms.RadioButton).Checked = True Then
                                    ctlo_focusC.Focus()
                                    loc_focus = 1
                                End If
                            End If
                        Next

                        ' With no checked answer for question 020, optQ020_0 takes focus.
                        If loc_focus = 0 Then
                            Me.optQ020_0.Focus()
                        End If
                End Select

            End With
        End If


    End Sub



    ''' <summary>
    ''' Handles a key for question 040. From here the forward target is question 050, whose answers
    ''' are searched in QuestionPanel050 rather than in a table. Result 1 goes back to question 030,
    ''' whose answers are searched in Question030Table.
    ''' </summary>
    Private Sub pvs_q040_KeyDown(ByVal piKeyValue As Integer, _
                            ByVal pbShift As Boolean)

        Dim loc_focus As Byte      'Focusセット用

        Dim fnc_retn As Integer

        Dim ctlo_focusC As Windows.Forms.Control

        loc_focus = 0


        If piKeyValue = Keys.Enter Then
            '次のＨＹじゃなかった場合


            With KaiQuestion050Panel
                .Focus()
            End With

            ' QuestionPanel050 is searched, not KaiQuestion050Panel, which was only focused just
            ' above; the two are separate controls here.
            For Each ctlo_focusC In QuestionPanel050.Controls
                If TypeOf ctlo_focusC Is Windows.Forms.RadioButton Then
                    If CType(ctlo_focusC, Windows.Forms.RadioButton).Checked = True Then
                        ctlo_focusC.Focus()
                        loc_focus = 1
                    End If
                End If
            Next

            ' optQ050_0 is the fallback for question 050 whenever no direct child of
            ' QuestionPanel050 is checked.
            If loc_focus = 0 Then
                '最初の行にFocusを移す
                Me.optQ050_0.Focus()
            End If

        Else
            With Me._comInputHandler

                ' The same handler is used for every question; only the panel and container chosen
                ' afterward depend on this routine.
                fnc_retn = .pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)

                Select Case fnc_retn
                    Case 2
                        'もちろん下へ

                        'Pnl制御-------------------------
                        KaiQuestion050Panel.Focus()

                        For Each ctlo_focusC In QuestionPanel050.Controls
                            If TypeOf ctlo_focusC Is Windows.Forms.RadioButton Then
                                If CType(ctlo_focusC, Windows.Forms.RadioButton).Checked = True Then
                                    ctlo_focusC.Focus()
                                    loc_focus = 1
                                End If
                            End If
                        Next

                        If loc_focus = 0 Then
                            Me.optQ050_0.Focus()
                        End If

                    ' Example: from question 040 with result 1, Focus runs on KaiQuestion020Panel,
                    ' then KaiQuestion030Panel, then on the checked RadioButton in
                    ' Question030Table, or else on optQ030_0.
                    Case 1
                        'もちろん上へ

                        'Pnl制御-------------------------
                        KaiQuestion020Panel.Focus()
                        KaiQuestion030Panel.Focus()

                        For Each ctlo_focusC In Question030Table.Controls
                            If TypeOf ctlo_focusC Is Windows.Forms.RadioButton Then
                                If CType(ctlo_focusC, Windows.Forms.RadioButton).Checked = True Then
                                    ctlo_focusC.Focus()
                                    loc_focus = 1
                                End If
                            End If
                        Next

                        ' Reached only if the loop above set no flag, that is, no checked
                        ' RadioButton was a direct child of Question030Table.
                        If loc_focus = 0 Then
                            Me.optQ030_0.Focus()
                        End If
                End Select

            End With
        End If


    End Sub


    ''' <summary>
    ''' Handles a key for question 050. Enter or result 2 moves to question 060
    ''' (KaiQuestion060Panel, QuestionPanel060, fallback optQ060_0), and result 1 moves back to
    ''' question 040 through KaiQuestion030Panel and KaiQuestion040Panel.
    ''' </summary>
    Private Sub pvs_q050_KeyDown(ByVal piKeyValue As Integer, _
                            ByVal pbShift As Boolean)

        Dim loc_focus As Byte      'Focusセット用

        Dim fnc_retn As Integer

        Dim ctlo_focusC As Windows.Forms.Control

        loc_focus = 0


        ' Compared as an Integer against the Keys.Enter value, so the caller passes the key code
        ' itself, not a character.
        If piKeyValue = Keys.Enter Then
            '次のＨＹじゃなかった場合


            With KaiQuestion060Panel
                .Focus()
            End With

            ' For example, if optQ060_0 is unchecked and another option of question 060 is
            ' checked, that option gets focus and the fallback below is skipped.
            For Each ctlo_focusC In QuestionPanel060.Controls
                If TypeOf ctlo_focusC Is Windows.Forms.RadioButton Then
                    If CType(ctlo_focusC, Windows.Forms.RadioButton).Checked = True Then
                        ctlo_focusC.Focus()
                        loc_focus = 1
                    End If
                End If
            Next

            If loc_focus = 0 Then
                '最初の行にFocusを移す
                Me.optQ060_0.Focus()
            End If

        Else
            With Me._comInputHandler

                ' Any result other than 1 or 2 leaves focus on question 050's current control.
                fnc_retn = .pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)

                Select Case fnc_retn
                    Case 2
                        'もちろん下へ

                        'Pnl制御-------------------------
                        KaiQuestion060Panel.Focus()

                        For Each ctlo_focusC In QuestionPanel060.Controls
                            If TypeOf ctlo_focusC Is Windows.Forms.RadioButton Then
                                If CType(ctlo_focusC, Windows.Forms.RadioButton).Checked = True Then
                                    ctlo_focusC.Focus()
                                    loc_focus = 1
                                End If
                            End If
                        Next

                        If loc_focus = 0 Then
                            Me.optQ060_0.Focus()
                        End If

                    Case 1
                        'もちろん上へ

                        'Pnl制御-------------------------
                        KaiQuestion030Panel.Focus()
                        ' This later call on KaiQuestion040Panel follows the call on
                        ' KaiQuestion030Panel, so question 040 is the panel focused last before
                        ' its answers are searched.
                        KaiQuestion040Panel.Focus()

                        For Each ctlo_focusC In Question040Table.Controls
                            If TypeOf ctlo_focusC Is Windows.Forms.RadioButton Then
                                If CType(ctlo_focusC, Windows.Forms.RadioButton).Checked = True Then
                                    ctlo_focusC.Focus()
                                    loc_focus = 1
                                End If
                            End If
                        Next

                        ' Fallback for going back from 050 is question 040's first option.
                        If loc_focus = 0 Then
                            Me.optQ040_0.Focus()
                        End If
                End Select

            End With
        End If


    End Sub


    ''' <summary>
    ''' Handles a key for question 060. Forward targets question 070 via KaiQuestion070Panel and
    ''' QuestionPanel070; back targets question 050 via KaiQuestion040Panel, then
    ''' KaiQuestion050Panel and QuestionPanel050.
    ''' </summary>
    Private Sub pvs_q060_KeyDown(ByVal piKeyValue As Integer, _
                            ByVal pbShift As Boolean)

        Dim loc_focus As Byte      'Focusセット用

        Dim fnc_retn As Integer

        Dim ctlo_focusC As Windows.Forms.Control

        loc_focus = 0


        ' Enter skips the handler entirely and goes forward to question 070.
        If piKeyValue = Keys.Enter Then
            '次のＨＹじゃなかった場合


            With KaiQuestion070Panel
                .Focus()
            End With

            ' The flag is set but the loop continues, so each checked RadioButton in
            ' QuestionPanel070 receives Focus in turn and the last one keeps it.
            For Each ctlo_focusC In QuestionPanel070.Controls
                If TypeOf ctlo_focusC Is Windows.Forms.RadioButton Then
                    If CType(ctlo_focusC, Windows.Forms.RadioButton).Checked = True Then
                        ctlo_focusC.Focus()
                        loc_focus = 1
                    End If
                End If
            Next

            If loc_focus = 0 Then
                '最初の行にFocusを移す
                Me.optQ070_0.Focus()
            End If

        Else
            With Me._comInputHandler

                fnc_retn = .pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)

                Select Case fnc_retn
                    ' Result 2 and Enter end in the same state, so a change to one path must be
                    ' matched in the other to keep them consistent.
                    Case 2
                        'もちろん下へ

                        'Pnl制御-------------------------
                        KaiQuestion070Panel.Focus()

                        For Each ctlo_focusC In QuestionPanel070.Controls
                            If TypeOf ctlo_focusC Is Windows.Forms.RadioButton Then
                                If CType(ctlo_focusC, Windows.Forms.RadioButton).Checked = True Then
                                    ctlo_focusC.Focus()
                                    loc_focus = 1
                                End If
                            End If
                        Next

                        If loc_focus = 0 Then
                            Me.optQ070_0.Focus()
                        End If

                    Case 1
                        'もちろん上へ

                        'Pnl制御-------------------------
                        KaiQuestion040Panel.Focus()
                        ' Example: going back from 060 ends with Focus on KaiQuestion050Panel
                        ' before QuestionPanel050 is searched.
                        KaiQuestion050Panel.Focus()

                        For Each ctlo_focusC In QuestionPanel050.Controls
                            If TypeOf ctlo_focusC Is Windows.Forms.RadioButton Then
                                If CType(ctlo_focusC, Windows.Forms.RadioButton).Checked = True Then
                                    ctlo_focusC.Focus()
                                    loc_focus = 1
                                End If
                            End If
                        Next

                        ' With no checked answer in QuestionPanel050, optQ050_0 takes focus.
                        If loc_focus = 0 Then
                            Me.optQ050_0.Focus()
                        End If
                End Select

            End With
        End If


    End Sub



    ''' <summary>
    ''' Handles a key for question 070. Enter or result 2 goes to question 080 (KaiQuestion080Panel,
    ''' QuestionPanel080, optQ080_0), and result 1 goes back to question 060 via
    ''' KaiQuestion050Panel, then KaiQuestion060Panel and QuestionPanel060.
    ''' </summary>
    Private Sub pvs_q070_KeyDown(ByVal piKeyValue As Integer, _
                            ByVal pbShift As Boolean)

        Dim loc_focus As Byte      'Focusセット用

        Dim fnc_retn As Integer

        Dim ctlo_focusC As Windows.Forms.Control

        loc_focus = 0


        If piKeyValue = Keys.Enter Then
            '次のＨＹじゃなかった場合


            With KaiQuestion080Panel
                .Focus()
            End With

            ' Only RadioButtons directly inside QuestionPanel080 are considered; labels or other
            ' controls there are skipped by the TypeOf test.
            For Each ctlo_focusC In QuestionPanel080.Controls
                If TypeOf ctlo_focusC Is Windows.Forms.RadioButton Then
                    If CType(ctlo_focusC, Windows.Forms.RadioButton).Checked = True Then
                        ctlo_focusC.Focus()
                        loc_focus = 1
                    End If
                End If
            Next

            ' optQ080_0 is focused only when the search above found nothing checked.
            If loc_focus = 0 Then
                '最初の行にFocusを移す
                Me.optQ080_0.Focus()
            End If

        Else
            With Me._comInputHandler

                ' The handler is called once per key; its result is read only by the Select below.
                fnc_retn = .pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)

                Select Case fnc_retn
                    Case 2
                        'もちろん下へ

                        'Pnl制御-------------------------
                        KaiQuestion080Panel.Focus()

                        For Each ctlo_focusC In QuestionPanel080.Controls
                            If TypeOf ctlo_focusC Is Windows.Forms.RadioButton Then
                                If CType(ctlo_focusC, Windows.Forms.RadioButton).Checked = True Then
                                    ctlo_focusC.Focus()
                                    loc_focus = 1
                                End If
                            End If
                        Next

                        If loc_focus = 0 Then
                            Me.optQ080_0.Focus()
                        End If

                    Case 1
                        'もちろん上へ

                        'Pnl制御-------------------------
                        KaiQuestion050Panel.Focus()
                        ' Going back from 070, KaiQuestion060Panel is focused after
                        ' KaiQuestion050Panel.
                        KaiQuestion060Panel.Focus()

                        For Each ctlo_focusC In QuestionPanel060.Controls
                            If TypeOf ctlo_focusC Is Windows.Forms.RadioButton Then
                                If CType(ctlo_focusC, Windows.Forms.RadioButton).Checked = True Then
                                    ctlo_focusC.Focus()
                                    loc_focus = 1
                                End If
                            End If
                        Next

                        ' Fallback for the backward move is optQ060_0, the first option of
                        ' question 060.
                        If loc_focus = 0 Then
                            Me.optQ060_0.Focus()
                        End If
                End Select

            End With
        End If


    End Sub


    ''' <summary>
    ''' Handles a key for question 080. Forward targets question 090 (QuestionPanel090, optQ090_0),
    ''' and back targets question 070 (QuestionPanel070, optQ070_0), with KaiQuestion060Panel
    ''' focused before KaiQuestion070Panel.
    ''' </summary>
    Private Sub pvs_q080_KeyDown(ByVal piKeyValue As Integer, _
                            ByVal pbShift As Boolean)

        Dim loc_focus As Byte      'Focusセット用

        Dim fnc_retn As Integer

        Dim ctlo_focusC As Windows.Forms.Control

        loc_focus = 0


        ' Enter is the only key acted on without the handler.
        If piKeyValue = Keys.Enter Then
            '次のＨＹじゃなかった場合


            With KaiQuestion090Panel
                .Focus()
            End With

            ' Example: if no RadioButton in QuestionPanel090 is checked, the loop leaves loc_focus
            ' at 0 and the next test sends focus to optQ090_0.
            For Each ctlo_focusC In QuestionPanel090.Controls
                If TypeOf ctlo_focusC Is Windows.Forms.RadioButton Then
                    If CType(ctlo_focusC, Windows.Forms.RadioButton).Checked = True Then
                        ctlo_focusC.Focus()
                        loc_focus = 1
                    End If
                End If
            Next

            If loc_focus = 0 Then
                '最初の行にFocusを移す
                Me.optQ090_0.Focus()
            End If

        Else
            With Me._comInputHandler

                ' A result of 2 moves focus to question 090 and a result of 1 moves it to question
                ' 070; nothing else changes focus here.
                fnc_retn = .pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)

                Select Case fnc_retn
                    Case 2
                        'もちろん下へ

                        'Pnl制御-------------------------
                        KaiQuestion090Panel.Focus()

                        For Each ctlo_focusC In QuestionPanel090.Controls
                            If TypeOf ctlo_focusC Is Windows.Forms.RadioButton Then
                                If CType(ctlo_focusC, Windows.Forms.RadioButton).Checked = True Then
                                    ctlo_focusC.Focus()
                                    loc_focus = 1
                                End If
                            End If
                        Next

                        If loc_focus = 0 Then
                            Me.optQ090_0.Focus()
                        End If

                    Case 1
                        'もちろん上へ

                        'Pnl制御-------------------------
                        KaiQuestion060Panel.Focus()
                        ' The second panel call targets question 070, the question just before
                        ' 080.
                        KaiQuestion070Panel.Focus()

                        ' The same search as the forward path, applied to QuestionPanel070.
                        For Each ctlo_focusC In QuestionPanel070.Controls
                            If TypeOf ctlo_focusC Is Windows.Forms.RadioButton Then
                                If CType(ctlo_focusC, Windows.Forms.RadioButton).Checked = True Then
                                    ctlo_focusC.Focus()
                                    loc_focus = 1
                                End If
                            End If
                        Next

                        If loc_focus = 0 Then
                            Me.optQ070_0.Focus()
                        End If
                End Select

            End With
        End If


    End Sub


    ''' <summary>
    ''' Handles a key for question 090. Enter or result 2 goes to question 100 via
    ''' KaiQuestion100Panel and QuestionPanel100; result 1 goes back to question 080 via
    ''' KaiQuestion070Panel, then KaiQuestion080Panel and QuestionPanel080.
    ''' </summary>
    Private Sub pvs_q090_KeyDown(ByVal piKeyValue As Integer, _
                            ByVal pbShift As Boolean)

        Dim loc_focus As Byte      'Focusセット用

        Dim fnc_retn As Integer

        Dim ctlo_focusC As Windows.Forms.Control

        loc_focus = 0


        If piKeyValue = Keys.Enter Then
            '次のＨＹじゃなかった場合


            With KaiQuestion100Panel
                .Focus()
            End With

            ' Answers for question 100 are searched in QuestionPanel100; a checked one there takes
            ' focus after KaiQuestion100Panel.
            For Each ctlo_focusC In QuestionPanel100.Controls
                If TypeOf ctlo_focusC Is Windows.Forms.RadioButton Then
                    If CType(ctlo_focusC, Windows.Forms.RadioButton).Checked = True Then
                        ctlo_focusC.Focus()
                        loc_focus = 1
                    End If
                End If
            Next

            ' Fallback for question 100 is optQ100_0.
            If loc_focus = 0 Then
                '最初の行にFocusを移す
                Me.optQ100_0.Focus()
            End If

        Else
            With Me._comInputHandler

                ' This control is passed as the first argument, so the handler is given the whole
                ' control together with the key.
                fnc_retn = .pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)

                Select Case fnc_retn
                    Case 2
                        'もちろん下へ

                        'Pnl制御-------------------------
                        KaiQuestion100Panel.Focus()

                        For Each ctlo_focusC In QuestionPanel100.Controls
                            If TypeOf ctlo_focusC Is Windows.Forms.RadioButton Then
                                If CType(ctlo_focusC, Windows.Forms.RadioButton).Checked = True Then
                                    ctlo_focusC.Focus()
                                    loc_focus = 1
                                End If
                            End If
                        Next

                        If loc_focus = 0 Then
                            Me.optQ100_0.Focus()
                        End If

                    Case 1
                        'もちろん上へ

                        'Pnl制御-------------------------
                        KaiQuestion070Panel.Focus()
                        ' Question 080's panel is focused last of the two panels when going back
                        ' from 090.
                        KaiQuestion080Panel.Focus()

                        For Each ctlo_focusC In QuestionPanel080.Controls
                            If TypeOf ctlo_focusC Is Windows.Forms.RadioButton Then
                                If CType(ctlo_focusC, Windows.Forms.RadioButton).Checked = True Then
                                    ctlo_focusC.Focus()
                                    loc_focus = 1
                                End If
                            End If
                        Next

                        ' Back from 090 with nothing checked in QuestionPanel080, focus goes to
                        ' optQ080_0.
                        If loc_focus = 0 Then
                            Me.optQ080_0.Focus()
                        End If
                End Select

            End With
        End If


    End Sub

    ''' <summary>
    ''' Handles a key for question 100. Forward targets question 110 (QuestionPanel110, optQ110_0);
    ''' back targets question 090 (KaiQuestion080Panel, then KaiQuestion090Panel, QuestionPanel090,
    ''' optQ090_0).
    ''' </summary>
    Private Sub pvs_q100_KeyDown(ByVal piKeyValue As Integer, _
                            ByVal pbShift As Boolean)

        Dim loc_focus As Byte      'Focusセット用

        Dim fnc_retn As Integer

        Dim ctlo_focusC As Windows.Forms.Control

        loc_focus = 0


        If piKeyValue = Keys.Enter Then
            '次のＨＹじゃなかった場合


            With KaiQuestion110Panel
                .Focus()
            End With

            ' The flag records only that at least one checked RadioButton was found, not which
            ' one; focus stays with the last one found.
            For Each ctlo_focusC In QuestionPanel110.Controls
                If TypeOf ctlo_focusC Is Windows.Forms.RadioButton Then
                    If CType(ctlo_focusC, Windows.Forms.RadioButton).Checked = True Then
                        ctlo_focusC.Focus()
                        loc_focus = 1
                    End If
                End If
            Next

            If loc_focus = 0 Then
                '最初の行にFocusを移す
                Me.optQ110_0.Focus()
            End If

        Else
            With Me._comInputHandler

                ' Result 2 goes to question 110, result 1 back to question 090.
                fnc_retn = .pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)

                Select Case fnc_retn
                    Case 2
                        'もちろん下へ

                        'Pnl制御-------------------------
                        KaiQuestion110Panel.Focus()

                        For Each ctlo_focusC In QuestionPanel110.Controls
                            If TypeOf ctlo_focusC Is Windows.Forms.RadioButton Then
                                If CType(ctlo_focusC, Windows.Forms.RadioButton).Checked = True Then
                                    ctlo_focusC.Focus()
                                    loc_focus = 1
                                End If
                            End If
                        Next

                        If loc_focus = 0 Then
                            Me.optQ110_0.Focus()
                        End If

                    Case 1
                        'もちろん上へ

                        'Pnl制御-------------------------
                        KaiQuestion080Panel.Focus()
                        ' Example: result 1 from question 100 ends with focus on the checked
                        ' answer of question 090, or on optQ090_0.
                        KaiQuestion090Panel.Focus()

                        For Each ctlo_focusC In QuestionPanel090.Controls
                            If TypeOf ctlo_focusC Is Windows.Forms.RadioButton Then
                                If CType(ctlo_focusC, Windows.Forms.RadioButton).Checked = True Then
                                    ctlo_focusC.Focus()
                                    loc_focus = 1
                                End If
                            End If
                        Next

                        If loc_focus = 0 Then
                            Me.optQ090_0.Focus()
                        End If
                End Select

            End With
        End If


    End Sub

    ''' <summary>
    ''' Handles a key for question 110. Forward targets question 120, whose answers sit in
    ''' Q120Layout; back targets question 100 through KaiQuestion090Panel, then KaiQuestion100Panel
    ''' and QuestionPanel100.
    ''' </summary>
    Private Sub pvs_q110_KeyDown(ByVal piKeyValue As Integer, _
                            ByVal pbShift As Boolean)

        Dim loc_focus As Byte      'Focusセット用

        Dim fnc_retn As Integer

        Dim ctlo_focusC As Windows.Forms.Control

        loc_focus = 0


        If piKeyValue = Keys.Enter Then
            '次のＨＹじゃなかった場合


            With KaiQuestion120Panel
                .Focus()
            End With

            ' For question 120 the search uses Q120Layout, not KaiQuestion120Panel, which is only
            ' focused beforehand.
            For Each ctlo_focusC In Q120Layout.Controls
                If TypeOf ctlo_focusC Is Windows.Forms.RadioButton Then
                    If CType(ctlo_focusC, Windows.Forms.RadioButton).Checked = True Then
                        ctlo_focusC.Focus()
                        loc_focus = 1
                    End If
                End If
            Next

            ' optQ120_0 is the fallback for question 120.
            If loc_focus = 0 Then
                '最初の行にFocusを移す
                Me.optQ120_0.Focus()
            End If

        Else
            With Me._comInputHandler

                ' Any result other than 1 or 2 ends the routine without a focus change.
                fnc_retn = .pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)

                Select Case fnc_retn
                    Case 2
                        'もちろん下へ

                        'Pnl制御-------------------------
                        KaiQuestion120Panel.Focus()

                        For Each ctlo_focusC In Q120Layout.Controls
                            If TypeOf ctlo_focusC Is Windows.Forms.RadioButton Then
                                If CType(ctlo_focusC, Windows.Forms.RadioButton).Checked = True Then
                                    ctlo_focusC.Focus()
                                    loc_focus = 1
                                End If
                            End If
                        Next

                        If loc_focus = 0 Then
                            Me.optQ120_0.Focus()
                        End If

                    Case 1
                        'もちろん上へ

                        'Pnl制御-------------------------
                        KaiQuestion090Panel.Focus()
                        KaiQuestion100Panel.Focus()

                        ' Back from 110, the search uses QuestionPanel100, the same container the
                        ' question 090 routine uses going forward.
                        For Each ctlo_focusC In QuestionPanel100.Controls
                            If TypeOf ctlo_focusC Is Windows.Forms.RadioButton Then
                                If CType(ctlo_focusC, Windows.Forms.RadioButton).Checked = True Then
                                    ctlo_focusC.Focus()
                                    loc_focus = 1
                                End If
                            End If
                        Next

                        ' No checked answer in QuestionPanel100 sends focus to optQ100_0.
                        If loc_focus = 0 Then
                            Me.optQ100_0.Focus()
                        End If
                End Select

            End With
        End If


    End Sub

    ''' <summary>
    ''' Handles a key for question 120. Forward targets question 130 (KaiQuestion130Panel,
    ''' Q130Layout, optQ130_0); back targets question 110 via KaiQuestion100Panel, then
    ''' KaiQuestion110Panel and QuestionPanel110.
    ''' </summary>
    Private Sub pvs_q120_KeyDown(ByVal piKeyValue As Integer, _
                            ByVal pbShift As Boolean)

        Dim loc_focus As Byte      'Focusセット用

        Dim fnc_retn As Integer

        Dim ctlo_focusC As Windows.Forms.Control

        loc_focus = 0


        If piKeyValue = Keys.Enter Then
            '次のＨＹじゃなかった場合


            With KaiQuestion130Panel
                ' For question 130, the panel focused is KaiQuestion130Panel and the answers are
                ' searched in Q130Layout.
                .Focus()
            End With

            ' The same last-checked-wins search, over the direct children of Q130Layout.
            For Each ctlo_focusC In Q130Layout.Controls
                If TypeOf ctlo_focusC Is Windows.Forms.RadioButton Then
                    If CType(ctlo_focusC, Windows.Forms.RadioButton).Checked = True Then
                        ctlo_focusC.Focus()
                        loc_focus = 1
                    End If
                End If
            Next

            If loc_focus = 0 Then
                '最初の行にFocusを移す
                Me.optQ130_0.Focus()
            End If

        Else
            With Me._comInputHandler

                ' Result 2 leads to question 130 exactly as Enter does.
                fnc_retn = .pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)

                Select Case fnc_retn
                    Case 2
                        'もちろん下へ

                        'Pnl制御-------------------------
                        KaiQuestion130Panel.Focus()

                        For Each ctlo_focusC In Q130Layout.Controls
                            If TypeOf ctlo_focusC Is Windows.Forms.RadioButton Then
                                If CType(ctlo_focusC, Windows.Forms.RadioButton).Checked = True Then
                                    ctlo_focusC.Focus()
                                    loc_focus = 1
                                End If
                            End If
                        Next

                        If loc_focus = 0 Then
                            Me.optQ130_0.Focus()
                        End If

                    Case 1
                        'もちろん上へ

                        'Pnl制御-------------------------
                        KaiQuestion100Panel.Focus()
                        ' Going back from 120, question 110's panel is focused after question
                        ' 100's.
                        KaiQuestion110Panel.Focus()

                        For Each ctlo_focusC In QuestionPanel110.Controls
                            If TypeOf ctlo_focusC Is Windows.Forms.RadioButton Then
                                If CType(ctlo_focusC, Windows.Forms.RadioButton).Checked = True Then
                                    ctlo_focusC.Focus()
                                    loc_focus = 1
                                End If
                            End If
                        Next

                        ' The fallback going back is optQ110_0.
                        If loc_focus = 0 Then
                            Me.optQ110_0.Focus()
                        End If
                End Select

            End With
        End If


    End Sub

    ''' <summary>
    ''' Handles a key for question 130. Forward targets question 140 via KaiQuestion140Panel and
    ''' Q140Layout; back targets question 120 via KaiQuestion110Panel, then KaiQuestion120Panel and
    ''' Q120Layout.
    ''' </summary>
    Private Sub pvs_q130_KeyDown(ByVal piKeyValue As Integer, _
                            ByVal pbShift As Boolean)

        Dim loc_focus As Byte      'Focusセット用

        Dim fnc_retn As Integer

        Dim ctlo_focusC As Windows.Forms.Control

        loc_focus = 0


        If piKeyValue = Keys.Enter Then
            '次のＨＹじゃなかった場合


            With KaiQuestion140Panel
                ' For question 140, the panel focused is KaiQuestion140Panel and the answers are
                ' searched in Q140Layout.
                .Focus()
            End With

            For Each ctlo_focusC In Q140Layout.Controls
                If TypeOf ctlo_focusC Is Windows.Forms.RadioButton Then
                    If CType(ctlo_focusC, Windows.Forms.RadioButton).Checked = True Then
                        ctlo_focusC.Focus()
                        loc_focus = 1
                    End If
                End If
            Next

            ' With no checked answer in Q140Layout, focus goes to optQ140_0.
            If loc_focus = 0 Then
                '最初の行にFocusを移す
                Me.optQ140_0.Focus()
            End If

        Else
            With Me._comInputHandler

                ' Result 1 goes back to question 120 and result 2 forward to question 140.
                fnc_retn = .pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)

                Select Case fnc_retn
                    Case 2
                        'もちろん下へ

                        'Pnl制御-------------------------
                        KaiQuestion140Panel.Focus()

                        For Each ctlo_focusC In Q140Layout.Controls
                            If TypeOf ctlo_focusC Is Windows.Forms.RadioButton Then
                                If CType(ctlo_focusC, Windows.Forms.RadioButton).Checked = True Then
                                    ctlo_focusC.Focus()
                                    loc_focus = 1
                                End If
                            End If
                        Next

                        If loc_focus = 0 Then
                            Me.optQ140_0.Focus()
                        End If

                    Case 1
                        'もちろん上へ

                        'Pnl制御-------------------------
                        KaiQuestion110Panel.Focus()
                        KaiQuestion120Panel.Focus()

                        ' Back from 130, the search uses Q120Layout, the same container the
                        ' question 110 routine searches going forward.
                        For Each ctlo_focusC In Q120Layout.Controls
                            If TypeOf ctlo_focusC Is Windows.Forms.RadioButton Then
                                If CType(ctlo_focusC, Windows.Forms.RadioButton).Checked = True Then
                                    ctlo_focusC.Focus()
                                    loc_focus = 1
                                End If
                            End If
                        Next

                        ' Fallback going back is optQ120_0.
                        If loc_focus = 0 Then
                            Me.optQ120_0.Focus()
                        End If
                End Select

            End With
        End If


    End Sub

    ''' <summary>
    ''' Handles a key for question 140, the last routine here. Enter or result 2 goes forward to
    ''' question 150 (KaiQuestion150Panel, Q150Layout, optQ150_0), and result 1 goes back to
    ''' question 130.
    ''' </summary>
    Private Sub pvs_q140_KeyDown(ByVal piKeyValue As Integer, _
                            ByVal pbShift As Boolean)

        Dim loc_focus As Byte      'Focusセット用

        Dim fnc_retn As Integer

        Dim ctlo_focusC As Windows.Forms.Control

        loc_focus = 0


        If piKeyValue = Keys.Enter Then
            '次のＨＹじゃなかった場合


            With KaiQuestion150Panel
                .Focus()
            End With

            ' Answers for question 150 are searched among the direct children of Q150Layout.
            For Each ctlo_focusC In Q150Layout.Controls
                If TypeOf ctlo_focusC Is Windows.Forms.RadioButton Then
                    If CType(ctlo_focusC, Windows.Forms.RadioButton).Checked = True Then
                        ctlo_focusC.Focus()
                        loc_focus = 1
                    End If
                End If
            Next

            ' Example: with no option of question 150 checked, Enter from question 140 leaves
            ' focus on optQ150_0.
            If loc_focus = 0 Then
                '最初の行にFocusを移す
                Me.optQ150_0.Focus()
            End If

        Else
            With Me._comInputHandler

                ' Results other than 1 and 2 leave focus on question 140.
                fnc_retn = .pufnc_UctrlTreatGet(Me, piKeyValue, pbShift)

                Select Case fnc_retn
                    Case 2
                        'もちろん下へ

                        'Pnl制御-------------------------
                        KaiQuestion150Panel.Focus()

                        For Each ctlo_focusC In Q150Layout.Controls
                            If TypeOf ctlo_focusC Is Windows.Forms.RadioButton Then
                                If CType(ctlo_focusC, Windows.Forms.RadioButton).Checked = True Then
                                    ctlo_focusC.Focus()
                                    loc_focus = 1
                                End If
                            End If
                        Next

                        If loc_focus = 0 Then
                            Me.optQ150_0.Focus()
                        End If

                    ' KaiQuestion120Panel is focused first, then KaiQuestion130Panel, which holds
                    ' focus if no answer in Q130Layout can take it.
                    Case 1
                        'もちろん上へ

                        'Pnl制御-------------------------
                        KaiQuestion120Panel.Focus()
                        KaiQuestion130Panel.Focus()

                        For Each ctlo_focusC In Q130Layout.Controls
                            If TypeOf ctlo_focusC Is Windows.Forms.RadioButton Then
                                If CType(ctlo_focusC, Windows.Forms.RadioButton).Checked = True Then
                                    ctlo_focusC.Focus()
                                    loc_focus = 1
                                End If
                            End If
                        Next

                        ' Fallback for going back from 140 is optQ130_0.
                        If loc_focus = 0 Then
                            Me.optQ130_0.Focus()
                        End If
                End Select

            End With
        End If


    End Sub
#End Region


End Class
