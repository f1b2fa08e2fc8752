' Handles key presses on the form's fields and buttons. Each handler asks
' _comInput.pufnc_FctrlTreatGet to classify the key as ShiftTab, Tab or Enter, then moves focus to
' a chosen control, in many cases uctByomei. The current mode comes from which of toolbar buttons
' 2, 3, 4 or 6 on tbaMenu is pushed, and that mode decides which search-key fields are editable,
' which detail fields are read-only and where focus goes. pvsub_InputCtrl switches the form
' between key entry and detail entry by calling pvsub_EnabledCtrl for groups of controls. The
' shared field pvsQNext holds the current question button name, and its characters from index 3
' build the name of the matching pnlKai panel inside ucHyokaInputf031.
Option Strict Off
Option Explicit On

Partial Public Class HyokaInputf03
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles keys on cmdKanjaStart. The ShiftTab result validates the search keys and, when they
    ''' pass, switches the form into detail entry, while Tab and Enter only move focus. The target
    ''' depends on whether the mode is 2 and on which key fields are currently editable.
    ''' </summary>
    Private Sub pvsub_cmdKanjaStart_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        With _comInput
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case eufncFctrlTreat.eufncFctrlShiftTab
                    ' uctKanjaId is made read-only when the KensuCtrl group is disabled, as detail
                    ' entry does; in that case focus goes straight to uctByomei without any
                    ' checks.
                    If uctKanjaId.ReadOnly = False Then
                        If pvfnc_KanjaIdChk() = False Then
                            ' On a failed ID check in mode 2, an empty uctChosaNen sends focus
                            ' back to the date field, since in that mode uctChosaNen is read-only
                            ' and is filled from the date by pvfnc_ChosaYmdChk; otherwise the ID
                            ' field is reselected.
                            If pvfnc_SelSwGet() = 2 Then
                                If uctChosaNen.Text = "" Then
                                    With ucdChosaYmd
                                        .Focus()
                                        .SelectAll()
                                    End With
                                Else
                                    With uctKanjaId
                                        .Focus()
                                        .SelectAll()
                                    End With
                                End If
                            Else
                                ' Other modes edit the year directly, so an empty year takes focus
                                ' before the ID.
                                If uctChosaNen.Text = "" Then
                                    With uctChosaNen
                                        .Focus()
                                        .SelectAll()
                                    End With
                                Else
                                    With uctKanjaId
                                        .Focus()
                                        .SelectAll()
                                    End With
                                End If
                            End If

                        Else
                            ' After a passing ID check, mode 2 also checks the branch number; only
                            ' when it passes does the form enter detail entry.
                            If pvfnc_SelSwGet() = 2 Then
                                If pvfnc_EdaNoChk() = False Then
                                    With uctKanjaId
                                        .Focus()
                                        .SelectAll()
                                    End With
                                Else
                                    ' Locks the key fields and toolbar and opens the detail
                                    ' fields, then resets pvsQNext to the first question.
                                    Call pvsub_InputCtrl(eInputCtrlGrp.eCtrlDetlInput)
                                    With ucHyokaInputf031
                                        .pnlKaiQ000.Focus()
                                        pvsQNext = "cmdQ010"
                                        ' "cmdQ010".Substring(3, 4) is "Q010", so this focuses
                                        ' panel pnlKaiQ010; focus then moves on to uctByomei so
                                        ' typing starts in that field.
                                        With _
                                            CType(.Controls("pnlKai" & pvsQNext.Substring(3, 4)), System.Windows.Forms.Panel)
                                            .Focus()
                                        End With
                                    End With
                                    With uctByomei
                                        .Focus()
                                        .SelectAll()
                                    End With
                                End If
                            ElseIf (ucnEdaNo.ReadOnly = False) Then
                                If pvfnc_EdaNoChk() = False Then
                                    With ucnEdaNo
                                        .Focus()
                                        .SelectAll()
                                    End With
                                Else
                                    Call pvsub_InputCtrl(eInputCtrlGrp.eCtrlDetlInput)
                                    With ucHyokaInputf031
                                        .pnlKaiQ000.Focus()
                                        pvsQNext = "cmdQ010"
                                        With _
                                            CType(.Controls("pnlKai" & pvsQNext.Substring(3, 4)), System.Windows.Forms.Panel)
                                            .Focus()
                                        End With
                                    End With
                                    With uctByomei
                                        .Focus()
                                        .SelectAll()
                                    End With
                                End If
                            Else
                                ' With ucnEdaNo read-only, focus returns to the year field.
                                With uctChosaNen
                                    .Focus()
                                    .SelectAll()
                                End With
                            End If
                        End If
                        '2015.11.17 Add -BEGIN-
                    Else
                        With uctByomei
                            .Focus()
                            .SelectAll()
                        End With
                        '2015.11.17 Add -END-
                    End If
                ' Tab in mode 2 goes to the date; otherwise an editable ucnEdaNo means key entry
                ' is active, so focus goes to the year, else to uctByomei.
                Case eufncFctrlTreat.eufncFctrlTab
                    If pvfnc_SelSwGet() = 2 Then
                        With ucdChosaYmd
                            .Focus()
                            .SelectAll()
                        End With
                    Else
                        If ucnEdaNo.ReadOnly = False Then
                            With uctChosaNen
                                .Focus()
                                .SelectAll()
                            End With
                        Else
                            With uctByomei
                                .Focus()
                                .SelectAll()
                            End With
                        End If
                    End If
                ' Enter moves to the patient ID in mode 2 and to the branch number in the other
                ' modes.
                Case eufncFctrlTreat.eufncFctrlEnter
                    If pvfnc_SelSwGet() = 2 Then
                        With uctKanjaId
                            .Focus()
                            .SelectAll()
                        End With
                    Else
                        With ucnEdaNo
                            .Focus()
                            .SelectAll()
                        End With
                    End If
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Each of the three key results sends focus to uctByomei; the kana, age and end-age handlers
    ''' below behave the same way.
    ''' </summary>
    Private Sub pvsub_uctKanjaNm_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        With _comInput
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case eufncFctrlTreat.eufncFctrlShiftTab
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
                Case eufncFctrlTreat.eufncFctrlTab
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
                Case eufncFctrlTreat.eufncFctrlEnter
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
            End Select
        End With
    End Sub

    Private Sub pvsub_uctKanjaKana_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        With _comInput
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case eufncFctrlTreat.eufncFctrlShiftTab
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
                Case eufncFctrlTreat.eufncFctrlTab
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
                Case eufncFctrlTreat.eufncFctrlEnter
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
            End Select
        End With
    End Sub

    ''' <summary>
    ''' The raw Enter key is tested before classification and sends focus to uctByomei, returning
    ''' early so the classified cases below do not run for it.
    ''' </summary>
    Private Sub pvs_pnlSeibetsu_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        If piKeyValue = Keys.Enter Then
            With uctByomei
                .Focus()
                .SelectAll()
            End With
            Exit Sub
        End If
        With _comInput
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case eufncFctrlTreat.eufncFctrlTab
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
                Case eufncFctrlTreat.eufncFctrlEnter
                    ' Takes the sex option buttons out of the tab order before moving on to
                    ' uctByomei.
                    Call pvsub_TabStop()
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
            End Select
        End With
    End Sub

    Private Sub pvsub_ucdBirthYmd_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        With _comInput
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case eufncFctrlTreat.eufncFctrlShiftTab
                    ' ShiftTab sets pvbEnterKey and queues a Tab keystroke to the active window
                    ' through SendKeys; the flag is cleared when the Tab result is next handled
                    ' here or in pvsub_ucdEndYmd_KeyDown.
                    pvbEnterKey = True
                    Call System.Windows.Forms.SendKeys.Send("{TAB}")
                Case eufncFctrlTreat.eufncFctrlTab
                    If pvbEnterKey = True Then pvbEnterKey = False
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
                Case eufncFctrlTreat.eufncFctrlEnter
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
            End Select
        End With
    End Sub

    Private Sub pvsub_ucnNenrei_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        With _comInput
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case eufncFctrlTreat.eufncFctrlShiftTab
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
                Case eufncFctrlTreat.eufncFctrlTab
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
                Case eufncFctrlTreat.eufncFctrlEnter
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Works like the birth-date handler: ShiftTab sets pvbEnterKey and queues a Tab, and Tab
    ''' clears the flag and moves to uctByomei.
    ''' </summary>
    Private Sub pvsub_ucdEndYmd_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        With _comInput
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case eufncFctrlTreat.eufncFctrlShiftTab
                    pvbEnterKey = True
                    Call System.Windows.Forms.SendKeys.Send("{TAB}")
                Case eufncFctrlTreat.eufncFctrlTab
                    If pvbEnterKey = True Then pvbEnterKey = False
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
                Case eufncFctrlTreat.eufncFctrlEnter
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
            End Select
        End With
    End Sub

    Private Sub pvsub_ucnEndNenrei_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        With _comInput
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case eufncFctrlTreat.eufncFctrlShiftTab
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
                Case eufncFctrlTreat.eufncFctrlTab
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
                Case eufncFctrlTreat.eufncFctrlEnter
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Tab and ShiftTab move from uctByomei to uctShogaimei; Enter leaves the fields and focuses
    ''' the tbaMenu toolbar.
    ''' </summary>
    Private Sub pvsub_uctByomei_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        With _comInput
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case eufncFctrlTreat.eufncFctrlShiftTab
                    With uctShogaimei
                        .Focus()
                        .SelectAll()
                    End With
                Case eufncFctrlTreat.eufncFctrlTab
                    With uctShogaimei
                        .Focus()
                        .SelectAll()
                    End With
                Case eufncFctrlTreat.eufncFctrlEnter
                    With tbaMenu
                        .Focus()
                    End With
            End Select
        End With
    End Sub

    ''' <summary>
    ''' From uctShogaimei, Tab and ShiftTab enter question Q010 on ucHyokaInputf031, focusing
    ''' whichever option is checked, tested from optQ010_4 down to optQ010_1.
    ''' </summary>
    Private Sub pvsub_uctShogaimei_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        With _comInput
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                '"Q010"
                Case eufncFctrlTreat.eufncFctrlShiftTab
                    With ucHyokaInputf031
                        .pnlKaiQ000.Focus()
                        If .optQ010_4.Checked = True Then
                            .optQ010_4.Focus()
                        ElseIf .optQ010_3.Checked = True Then
                            .optQ010_3.Focus()
                        ElseIf .optQ010_2.Checked = True Then
                            .optQ010_2.Focus()
                        ElseIf .optQ010_1.Checked = True Then
                            .optQ010_1.Focus()
                        Else
                            .optQ010_0.Checked = True
                            .optQ010_0.Focus()
                        End If
                    End With
                    '"Q010"
                Case eufncFctrlTreat.eufncFctrlTab
                    With ucHyokaInputf031
                        .pnlKaiQ000.Focus()
                        If .optQ010_4.Checked = True Then
                            .optQ010_4.Focus()
                        ElseIf .optQ010_3.Checked = True Then
                            .optQ010_3.Focus()
                        ElseIf .optQ010_2.Checked = True Then
                            .optQ010_2.Focus()
                        ElseIf .optQ010_1.Checked = True Then
                            .optQ010_1.Focus()
                        Else
                            .optQ010_0.Checked = True
                            .optQ010_0.Focus()
                        End If
                    End With
                ' Enter returns focus to uctByomei instead of entering the questions.
                Case eufncFctrlTreat.eufncFctrlEnter
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Handles keys on a question button. The sender's name gives the question code:
    ''' "cmdQ030".Substring(3, 4) is "Q030", which selects panel pnlKaiQ030.
    ''' </summary>
    Private Sub pvsub_cmdQ_KeyDown(ByVal poSender As Object, ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        Dim swStr As String
        swStr = DirectCast(poSender, System.Windows.Forms.Button).Name.Substring(3, 4)
        With _comInput
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                ' ShiftTab focuses the question's panel, then returns focus to the button itself;
                ' Tab and Enter only keep focus on the button.
                Case eufncFctrlTreat.eufncFctrlShiftTab
                    With ucHyokaInputf031
                        .pnlKaiQ000.Focus()
                        DirectCast(.Controls("pnlKai" & swStr), System.Windows.Forms.Panel).Focus()
                        DirectCast(poSender, System.Windows.Forms.Button).Focus()
                    End With
                Case eufncFctrlTreat.eufncFctrlTab
                    DirectCast(poSender, System.Windows.Forms.Button).Focus()
                Case eufncFctrlTreat.eufncFctrlEnter
                    DirectCast(poSender, System.Windows.Forms.Button).Focus()
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Advances pvsQNext to the next question code in steps of ten and focuses its panel; the key
    ''' arguments are not used. A value outside the listed cases leaves pvsQNext unchanged.
    ''' </summary>
    Private Sub pvsub_cmdQNext_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        With ucHyokaInputf031
            .pnlKaiQ000.Focus()
        End With
        Select Case pvsQNext
            Case "cmdQ010"
                pvsQNext = "cmdQ020"
            Case "cmdQ020"
                pvsQNext = "cmdQ030"
            Case "cmdQ030"
                pvsQNext = "cmdQ040"
            Case "cmdQ040"
                pvsQNext = "cmdQ050"
            Case "cmdQ050"
                pvsQNext = "cmdQ060"
            Case "cmdQ060"
                pvsQNext = "cmdQ070"
            Case "cmdQ070"
                pvsQNext = "cmdQ080"
            Case "cmdQ080"
                pvsQNext = "cmdQ090"
            Case "cmdQ090"
                pvsQNext = "cmdQ100"
            Case "cmdQ100"
                pvsQNext = "cmdQ110"
            ' Q110 maps to itself, so repeated presses stay on the last panel, pnlKaiQ110.
            Case "cmdQ110"
                pvsQNext = "cmdQ110"
        End Select
        ' The code at index 3 builds the panel name, e.g. "cmdQ020" gives "Q020" and panel
        ' pnlKaiQ020.
        With _
            CType(ucHyokaInputf031.Controls("pnlKai" & pvsQNext.Substring(3, 4)), System.Windows.Forms.Panel)
            .Focus()
        End With
    End Sub

    ''' <summary>
    ''' Only the ShiftTab result acts. It loads BI data, may save or delete the current record,
    ''' stores the search keys in form fields and closes the form; Tab and Enter do nothing.
    ''' </summary>
    Private Sub pvsub_cmdBiIdo_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        Dim swStr As String
        With _comInput
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case eufncFctrlTreat.eufncFctrlShiftTab
                    ' With no BI data found, an error message is shown and the form stays open.
                    If pvfnc_BiRead() = False Then
                        MsgBox("ＢＩの登録データがありません", MsgBoxStyle.Critical, "メッセージ")
                    Else
                        ' Outside select mode (PVS_MENU_SEL) the user is asked whether to delete
                        ' (mode 4) or to save before moving.
                        If pvsShoriMode <> PVS_MENU_SEL Then
                            If pvfnc_SelSwGet() = 4 Then
                                swStr = "削除を行って移動しますか？"
                            Else
                                swStr = "保存を行って移動しますか？"
                            End If
                            If MsgBox(swStr, MsgBoxStyle.Information Or MsgBoxStyle.YesNo, _
                                      "確認メッセージ") = MsgBoxResult.Yes Then
                                ' Delete mode skips pvfnc_ExecuteChk. A failed check or a failed
                                ' pvfnc_Execute ends the handler without closing, and the wait
                                ' cursor is reset on both failure and success.
                                If pvfnc_SelSwGet() <> 4 Then
                                    '実行する前に妥当性チェック
                                    If pvfnc_ExecuteChk() = False Then Exit Sub
                                End If
                                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                                If pvfnc_Execute() = False Then
                                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                                    Exit Sub
                                End If
                                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                            End If
                        End If
                        ' Answering No to the question does not stop the move: these assignments
                        ' run in that case too, so the form closes without executing. PVS_BI is
                        ' recorded along with the mode name, date, year, patient ID and branch
                        ' number.
                        pvsJiShori = PVS_BI
                        pvsShoriMode = pvfnc_SelSwNmGet()
                        pvoChosaYmd = ucdChosaYmd.ucDateTimeValue
                        pviChosaNen = CInt(uctChosaNen.Text)
                        pvsKanjaId = uctKanjaId.Text
                        pviEdaNo = CInt(ucnEdaNo.ucValue)
                        Me.Close()
                    End If
                Case eufncFctrlTreat.eufncFctrlTab
                Case eufncFctrlTreat.eufncFctrlEnter
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Same flow as pvsub_cmdBiIdo_KeyDown, but data is loaded through pvfnc_FaiRead and PVS_FAI is
    ''' recorded before closing.
    ''' </summary>
    Private Sub pvsub_cmdFaiIdo_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        Dim swStr As String
        With _comInput
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case eufncFctrlTreat.eufncFctrlShiftTab
                    If pvfnc_FaiRead() = False Then
                        MsgBox("ＦＡＩの登録データがありません", MsgBoxStyle.Critical, "メッセージ")
                    Else
                        If pvsShoriMode <> PVS_MENU_SEL Then
                            If pvfnc_SelSwGet() = 4 Then
                                swStr = "削除を行って移動しますか？"
                            Else
                                swStr = "保存を行って移動しますか？"
                            End If
                            If MsgBox(swStr, MsgBoxStyle.Information Or MsgBoxStyle.YesNo, _
                                      "確認メッセージ") = MsgBoxResult.Yes Then
                                If pvfnc_SelSwGet() <> 4 Then
                                    '実行する前に妥当性チェック
                                    If pvfnc_ExecuteChk() = False Then Exit Sub
                                End If
                                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                                If pvfnc_Execute() = False Then
                                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                                    Exit Sub
                                End If
                                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                            End If
                        End If
                        ' As in the BI handler, these run after a No answer as well as after a
                        ' successful execute.
                        pvsJiShori = PVS_FAI
                        pvsShoriMode = pvfnc_SelSwNmGet()
                        pvoChosaYmd = ucdChosaYmd.ucDateTimeValue
                        pviChosaNen = CInt(uctChosaNen.Text)
                        pvsKanjaId = uctKanjaId.Text
                        pviEdaNo = CInt(ucnEdaNo.ucValue)
                        Me.Close()
                    End If
                Case eufncFctrlTreat.eufncFctrlTab
                Case eufncFctrlTreat.eufncFctrlEnter
            End Select
        End With
    End Sub

#Region "***** pvsub_ButtonKeyStop - カーソルキー/エンタキーアクティブ停止処理 *****"
    '   機能      :単ボタン上でのアクセラレータキー無効
    '   返り値    :なし
    Private Sub pvsub_ButtonKeyStop(ByVal poSender As Object, ByVal poE As PreviewKeyDownEventArgs)
        ' Marking arrow keys as input keys makes the control receive them as ordinary keys in its
        ' KeyDown instead of the form using them to move focus between buttons.
        Select Case poE.KeyCode
            Case Keys.Left, Keys.Up, Keys.Right, Keys.Down
                poE.IsInputKey = True
        End Select
    End Sub
#End Region

    ''' <summary>
    ''' Returns the index of the first pushed toolbar button among 2, 3, 4 and 6, checked in that
    ''' order. With none pushed the function ends without Return and yields 0, the Integer default,
    ''' which matches none of the compared modes.
    ''' </summary>
    Private Function pvfnc_SelSwGet() As Integer
        With tbaMenu.Buttons
            If .Item(2).Pushed = True Then
                Return 2
            ElseIf .Item(3).Pushed = True Then
                Return 3
            ElseIf .Item(4).Pushed = True Then
                Return 4
            ElseIf .Item(6).Pushed = True Then
                Return 6
            End If
        End With
    End Function

    ''' <summary>
    ''' Maps the same pushed button to its mode name constant; with none pushed it returns the empty
    ''' string held in wkstr.
    ''' </summary>
    Private Function pvfnc_SelSwNmGet() As String
        Dim wkstr As String
        wkstr = ""
        With tbaMenu.Buttons
            If .Item(2).Pushed = True Then
                Return PVS_MENU_ADD
            ElseIf .Item(3).Pushed = True Then
                Return PVS_MENU_UPD
            ElseIf .Item(4).Pushed = True Then
                Return PVS_MENU_DEL
            ElseIf .Item(6).Pushed = True Then
                Return PVS_MENU_SEL
            End If
        End With
        Return wkstr
    End Function

    ''' <summary>
    ''' Switches the form between key entry (eCtrlInput) and detail entry (eCtrlDetlInput); any
    ''' other group value does nothing.
    ''' </summary>
    Private Sub pvsub_InputCtrl(ByVal plCtrlGrp As Long)

        Select Case plCtrlGrp
            Case eInputCtrlGrp.eCtrlInput
                Call pvsub_EnabledCtrl(eEnaCtrlGrp.eEnaCtrl_tlbButton, True)
                Call pvsub_EnabledCtrl(eEnaCtrlGrp.eEnaCtrl_KensuCtrl, True)
                ' In mode 2 the date is editable and the year and branch number are read-only,
                ' because the kenKey and kenKeytilityp groups write the flag to ReadOnly; other
                ' modes reverse this.
                If pvfnc_SelSwGet() = 2 Then
                    Call pvsub_EnabledCtrl(eEnaCtrlGrp.eEnaCtrl_kenKey, False)
                    Call pvsub_EnabledCtrl(eEnaCtrlGrp.eEnaCtrl_kenKeytilityp, True)
                Else
                    Call pvsub_EnabledCtrl(eEnaCtrlGrp.eEnaCtrl_kenKey, True)
                    Call pvsub_EnabledCtrl(eEnaCtrlGrp.eEnaCtrl_kenKeytilityp, False)
                End If
                Call pvsub_EnabledCtrl(eEnaCtrlGrp.eEnaCtrl_Kaihen, False)
                Call pvsub_EnabledCtrl(eEnaCtrlGrp.eEnaCtrl_HihenData, False)
            ' Detail entry disables the toolbar mode buttons and patient-ID controls and makes all
            ' three search-key fields read-only.
            Case eInputCtrlGrp.eCtrlDetlInput
                Call pvsub_EnabledCtrl(eEnaCtrlGrp.eEnaCtrl_tlbButton, False)
                Call pvsub_EnabledCtrl(eEnaCtrlGrp.eEnaCtrl_KensuCtrl, False)
                Call pvsub_EnabledCtrl(eEnaCtrlGrp.eEnaCtrl_kenKey, True)
                Call pvsub_EnabledCtrl(eEnaCtrlGrp.eEnaCtrl_kenKeytilityp, True)
                ' Mode 6 keeps uctByomei and uctShogaimei read-only and disables toolbar button 9.
                ' Mode 4 also makes those two read-only but enables button 9, and the remaining
                ' modes leave them editable.
                If pvfnc_SelSwGet() = 6 Then
                    Call pvsub_EnabledCtrl(eEnaCtrlGrp.eEnaCtrl_Kaihen, True)
                    Call pvsub_EnabledCtrl(eEnaCtrlGrp.eEnaCtrl_Hihen_useDetl, True)
                    Call pvsub_EnabledCtrl(eEnaCtrlGrp.eEnaCtrl_HihenData, False)
                Else
                    If pvfnc_SelSwGet() <> 4 Then
                        Call pvsub_EnabledCtrl(eEnaCtrlGrp.eEnaCtrl_Kaihen, True)
                        Call pvsub_EnabledCtrl(eEnaCtrlGrp.eEnaCtrl_Hihen_useDetl, False)
                    Else
                        Call pvsub_EnabledCtrl(eEnaCtrlGrp.eEnaCtrl_Kaihen, True)
                        Call pvsub_EnabledCtrl(eEnaCtrlGrp.eEnaCtrl_Hihen_useDetl, True)
                    End If
                    Call pvsub_EnabledCtrl(eEnaCtrlGrp.eEnaCtrl_HihenData, True)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enables or disables one control group. The flag means enabled for tlbButton, KensuCtrl,
    ''' Kaihen and HihenData, but kenKey, kenKeytilityp and Hihen_useDetl write it to ReadOnly, so
    ''' True locks those fields.
    ''' </summary>
    Private Sub pvsub_EnabledCtrl(ByVal plCtrlGrp As Long, ByVal pbEna As Boolean)

        Select Case plCtrlGrp
            '１ツールボタン
            Case eEnaCtrlGrp.eEnaCtrl_tlbButton
                With tbaMenu.Buttons
                    .Item(2).Enabled = pbEna
                    .Item(3).Enabled = pbEna
                    .Item(4).Enabled = pbEna
                    .Item(6).Enabled = pbEna
                End With
            Case eEnaCtrlGrp.eEnaCtrl_KensuCtrl
                ' The back colour follows ReadOnly: window colour when editable, control colour
                ' when locked.
                uctKanjaId.ReadOnly = Not pbEna
                If uctKanjaId.ReadOnly = False Then
                    uctKanjaId.BackColor = System.Drawing.SystemColors.Window
                Else
                    uctKanjaId.BackColor = System.Drawing.SystemColors.Control
                End If
                cmdKanjaIdSel.Enabled = pbEna
                cmdKanjaStart.Enabled = pbEna
            Case eEnaCtrlGrp.eEnaCtrl_kenKey
                ucdChosaYmd.ReadOnly = pbEna
            Case eEnaCtrlGrp.eEnaCtrl_kenKeytilityp
                uctChosaNen.ReadOnly = pbEna
                ucnEdaNo.ReadOnly = pbEna
            ' Kaihen covers the detail fields together with tlpCmdQ, ucHyokaInputf031 and the
            ' cmdQNext, cmdBiIdo and cmdFaiIdo buttons.
            Case eEnaCtrlGrp.eEnaCtrl_Kaihen
                uctKanjaNm.Enabled = pbEna
                uctKanjaKana.Enabled = pbEna
                pnlSeibetsu.Enabled = pbEna
                ucdBirthYmd.Enabled = pbEna
                ucnNenrei.Enabled = pbEna
                ucdEndYmd.Enabled = pbEna
                uctByomei.Enabled = pbEna
                uctShogaimei.Enabled = pbEna
                tlpCmdQ.Enabled = pbEna
                ucHyokaInputf031.Enabled = pbEna
                cmdQNext.Enabled = pbEna
                cmdBiIdo.Enabled = pbEna
                cmdFaiIdo.Enabled = pbEna

            Case eEnaCtrlGrp.eEnaCtrl_Hihen_useDetl
                uctByomei.ReadOnly = pbEna
                uctShogaimei.ReadOnly = pbEna
            Case eEnaCtrlGrp.eEnaCtrl_HihenData
                ' Toolbar button 9 is the only control in this group.
                tbaMenu.Buttons.Item(9).Enabled = pbEna
        End Select
    End Sub

    ''' <summary>
    ''' Removes optMan and optWoman from the tab order; it is called when the Enter result is
    ''' handled on pnlSeibetsu.
    ''' </summary>
    Private Sub pvsub_TabStop()
        optMan.TabStop = False
        optWoman.TabStop = False
    End Sub

    ''' <summary>
    ''' Resets the screen for a new record. It clears the options, sets the P labels to 0, empties
    ''' the standard-value labels, returns to question Q010 and resets every question label's
    ''' colour.
    ''' </summary>
    Private Sub pvsub_InitDisp()
        With ucHyokaInputf031
            Call .pusub_OptClear()
            ' pusub_OptReadOnly is passed True except in modes 4 and 6.
            If pvfnc_SelSwGet() <> 4 AndAlso _
                pvfnc_SelSwGet() <> 6 Then
                Call .pusub_OptReadOnly(True)
            Else
                Call .pusub_OptReadOnly(False)
            End If
        End With
        ' With Option Strict Off the integer 0 is converted to the text "0" on assignment.
        lblP1.Text = 0
        lblP2.Text = 0
        lblP3.Text = 0
        lblP4.Text = 0
        lblP5.Text = 0
        lblPG.Text = 0
        StandardValue1Label.Text = ""
        StandardHighValue1Label.Text = ""
        StandardValue2Label.Text = ""
        StandardHighValue2Label.Text = ""
        StandardValue3Label.Text = ""
        StandardHighValue3Label.Text = ""
        StandardValue4Label.Text = ""
        StandardHighValue4Label.Text = ""
        StandardValue5Label.Text = ""
        StandardHighValue5Label.Text = ""
        StandardValue6Label.Text = ""
        StandardHighValue6Label.Text = ""
        ' Same panel focus sequence as elsewhere: pnlKaiQ000 first, then pnlKaiQ010 built from
        ' pvsQNext.
        pvsQNext = "cmdQ010"
        ucHyokaInputf031.pnlKaiQ000.Focus()
        With _
            CType(ucHyokaInputf031.Controls("pnlKai" & pvsQNext.Substring(3, 4)), System.Windows.Forms.Panel)
            .Focus()
        End With
        lblQ010.BackColor = System.Drawing.SystemColors.Window
        lblQ020.BackColor = System.Drawing.SystemColors.Window
        lblQ030.BackColor = System.Drawing.SystemColors.Window
        lblQ040.BackColor = System.Drawing.SystemColors.Window
        lblQ050.BackColor = System.Drawing.SystemColors.Window
        lblQ060.BackColor = System.Drawing.SystemColors.Window
        lblQ070.BackColor = System.Drawing.SystemColors.Window
        lblQ080.BackColor = System.Drawing.SystemColors.Window
        lblQ090.BackColor = System.Drawing.SystemColors.Window
        lblQ100.BackColor = System.Drawing.SystemColors.Window
        lblQ110.BackColor = System.Drawing.SystemColors.Window
    End Sub

    ''' <summary>
    ''' Validates ucdChosaYmd and derives uctChosaNen from it; it returns False and refocuses the
    ''' date when the date is missing or invalid.
    ''' </summary>
    Private Function pvfnc_ChosaYmdChk() As Boolean
        If ucdChosaYmd.ucValue = "" Then
            ' An empty ucValue with text other than the blank mask "    /  /" means something was
            ' typed that is not a valid date. The bare mask means nothing was entered, which gets
            ' the required-field message.
            If ucdChosaYmd.Text <> "    /  /" Then
                MsgBox("日付が正しくありません。", MsgBoxStyle.Critical, "エラーメッセージ")
            Else
                MsgBox("調査年月日は省略不可です。", MsgBoxStyle.Critical, "エラーメッセージ")
            End If
            With ucdChosaYmd
                .Focus()
                .SelectAll()
            End With
            ' The year is cleared on failure so it does not keep a year from an earlier valid
            ' date.
            uctChosaNen.Text = ""
            Return False
        Else
            ' On success the year field gets the year part of the date, converted to text.
            uctChosaNen.Text = DatePart(DateInterval.Year, ucdChosaYmd.ucDateTimeValue)
        End If
        Return True
    End Function
    '------------------------------------------------------------------------------------
    '　機能：調査年の省略チェック
    '　引数：なし
    '　戻値：True:調査年(必須項目) 入力あり　False：調査年(必須項目)　入力無し
    '------------------------------------------------------------------------------------
    Private Function pvfnc_ChosaNenChk() As Boolean
        ' Focus returns to the year field with its text selected so the user can enter it.
        If uctChosaNen.Text = "" Then
            MsgBox("調査年は省略不可です。", MsgBoxStyle.Critical, "エラーメッセージ")
            With uctChosaNen
                .Focus()
                .SelectAll()
            End With
            Return False
        End If
        Return True
    End Function
End Class
