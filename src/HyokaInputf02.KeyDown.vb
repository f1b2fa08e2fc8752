' Handles the mode, locking and keyboard focus of an evaluation input form with a toolbar.
' pvsub_Load and pvsub_Activated use the mode and keys handed in through pvsShoriMode,
' pviChosaNen, pvsKanjaId, pviEdaNo and pvoChosaYmd. pvsub_Activated checks the handed-in keys
' once and either opens the record or falls back to an empty add screen. pvsub_ToolMenu switches
' modes, clears the form and runs save or delete. The per-control KeyDown handlers use
' pvoComInp.pufnc_FctrlTreatGet to turn keys into Enter, Tab or ShiftTab, validate the keys, and
' call pvsub_InputCtrl(20) to open data entry. The BI and SDL move handlers optionally save, write
' the handoff fields back and close the form.
Option Strict On

Imports ShogaiHyoka.MainLogic.SystemConst
Imports ShogaiHyoka.MainLogic.ShogaiHyokaConst
Imports ShogaiHyoka.MainLogic.HyokaInputf02Const

Partial Public Class HyokaInputf02
    Inherits System.Windows.Forms.Form

#Region "プライベート関数（画面制御）"

    '********************************************************************************
    '*  [機能]  起動時処理
    '*  [引数]  なし
    '*  [戻値]  なし
    '*  [備考]  照会で開かれた時は、終了（戻る）ボタンだけを表示する
    '********************************************************************************
    Private Sub pvsub_Load()
        ' The common initialisation runs first. The process label stays hidden until
        ' pvsub_ToolMenu selects a mode and shows it.
        pvoComInp.pusub_FormInit(Me)
        lblShori.Visible = False
        ' In inquiry handoff mode, every toolbar button whose index falls between PVI_MENU_SP1 and
        ' PVI_MENU_EXE is hidden, so the mode buttons must lie in that index range. Only the end
        ' button remains, and it is relabelled "戻る".
        If pvsShoriMode = PVS_MENU_SEL Then
            For viIdx As Integer = PVI_MENU_SP1 To PVI_MENU_EXE
                tbaMenu.Buttons.Item(viIdx).Visible = False
            Next
            tbaMenu.Buttons.Item(PVI_MENU_END).Text = "戻る"
            ' The patient picker and start button are hidden here because the keys come from the
            ' caller and pvsub_Activated loads them itself.
            cmdKanjaIdSel.Visible = False
            cmdKanjaStart.Visible = False
            lblKanjaStart.Visible = False
        Else
            ' In the other modes, only the select button and the PVI_MENU_SP3 button are hidden.
            ' The add, update and delete buttons stay available.
            tbaMenu.Buttons.Item(PVI_MENU_SEL).Visible = False
            tbaMenu.Buttons.Item(PVI_MENU_SP3).Visible = False
        End If
        Cursor.Current = Cursors.Default
    End Sub

    '********************************************************************************
    '*  [機能]  アクティブ時処理（初回のみ）
    '*  [引数]  なし
    '*  [戻値]  なし
    '*  [備考]  引継いだ処理モードとキー（調査年、患者ＩＤ、枝番）で画面を開く。
    '*          新規・変更はまず変更で読み、データがなければ同じキーで新規登録とする。
    '*          キーが使えない時は処理モードを消して新規の初期状態にする。
    '********************************************************************************
    Private Sub pvsub_Activated()
        ' Activated is raised each time the form regains focus, for example after a picker dialog
        ' closes. pvyFirstSw makes the handoff processing run only on the first activation, and
        ' every later activation returns at once.
        If pvyFirstSw <> 0 Then
            Exit Sub
        End If
        pvyFirstSw = 1

        Select Case pvsShoriMode
            Case PVS_MENU_SEL
                ' Each branch calls pvsub_ToolMenu before filling the key fields, because the mode
                ' switch clears the form. Each check runs after the field it needs is filled, so
                ' pvfnc_EdaNoChk sees the year, patient ID and branch number together.
                pvsub_ToolMenu(PVI_MENU_SEL)
                uctChosaNen.Text = pviChosaNen.ToString
                uctKanjaId.Text = pvsKanjaId
                pvfnc_KanjaIdChk()
                ucnEdaNo.Text = CStr(pviEdaNo)
                pvfnc_EdaNoChk()

            ' Add and update handoffs both try update mode first. If the caller passes
            ' PVS_MENU_ADD for keys that already have data, the record opens for update instead of
            ' failing as a duplicate.
            Case PVS_MENU_ADD, PVS_MENU_UPD
                pvsub_ToolMenu(PVI_MENU_UPD)
                uctChosaNen.Text = pviChosaNen.ToString
                uctKanjaId.Text = pvsKanjaId
                ' An unusable patient ID drops the handoff mode and leaves an empty add screen.
                ' The question area is not opened.
                If Not pvfnc_KanjaIdChk() Then
                    pvsShoriMode = ""
                    pvsub_ToolMenu(PVI_MENU_ADD)
                    Exit Sub
                End If
                ucnEdaNo.Text = CStr(pviEdaNo)
                ' If no record is found under the handed-in keys, the form falls back to
                ' registering a new record under the same keys.
                If Not pvfnc_EdaNoChk() Then
                    ' Switching to add clears the form and sets today's date. The handed-in date
                    ' is therefore written back, the year is recomputed from the year of
                    ' pvoChosaYmd rather than taken from pviChosaNen, and the ID and branch number
                    ' are re-entered before checking again.
                    pvsub_ToolMenu(PVI_MENU_ADD)
                    ucdChosaYmd.ucDate = pvoChosaYmd
                    uctChosaNen.Text = CStr(DatePart(DateInterval.Year, ucdChosaYmd.ucDateTimeValue))
                    uctKanjaId.Text = pvsKanjaId
                    ucnEdaNo.Text = CStr(pviEdaNo)
                    ' 新規では、患者ＩＤが使えないかそのキーのデータが既にある時は開始しない
                    If Not pvfnc_KanjaIdChk() OrElse pvfnc_EdaNoChk() Then
                        pvsShoriMode = ""
                        pvsub_ToolMenu(PVI_MENU_ADD)
                        Exit Sub
                    End If
                End If

            ' Delete has no fallback. Both the patient ID check and the branch number check must
            ' succeed, otherwise the screen opens empty in add mode.
            Case PVS_MENU_DEL
                pvsub_ToolMenu(PVI_MENU_DEL)
                uctChosaNen.Text = pviChosaNen.ToString
                uctKanjaId.Text = pvsKanjaId
                ucnEdaNo.Text = CStr(pviEdaNo)
                If Not pvfnc_KanjaIdChk() OrElse Not pvfnc_EdaNoChk() Then
                    pvsShoriMode = ""
                    pvsub_ToolMenu(PVI_MENU_ADD)
                    Exit Sub
                End If

            ' Any other mode, including an empty string, opens an empty add screen and skips the
            ' question-area setup below.
            Case Else
                pvsub_ToolMenu(PVI_MENU_ADD)
                Exit Sub
        End Select

        ' This point is reached only with accepted keys. pvsub_InputCtrl(20) locks the toolbar
        ' mode buttons and key fields and enables the data fields.
        pvsub_InputCtrl(20)
        With Me.ucHyokaInputf021
            ' Focus goes to KaiQuestion000Panel first and then to the panel of question 1.
            ' pvsQNext is reset so that cmdQNext starts from there. Substring(3, 4) of "cmdQ010"
            ' is "Q010", which gives the panel name "pnlKaiQ010".
            .KaiQuestion000Panel.Focus()
            pvsQNext = "cmdQ010"
            CType(.Controls.Item("pnlKai" & pvsQNext.Substring(3, 4)), Panel).Focus()
        End With
        ' 新規・変更は病名から入力、照会・削除はツールバーへ
        If pvfnc_SelSwGet() = SEL_ADD OrElse pvfnc_SelSwGet() = SEL_UPD Then
            uctByomei.Focus()
            uctByomei.SelectAll()
        Else
            tbaMenu.Focus()
        End If
    End Sub

    '********************************************************************************
    '*  [機能]  表示完了時処理
    '*  [引数]  なし
    '*  [戻値]  なし
    '*  [備考]
    '********************************************************************************
    Private Sub pvsub_Shown()

    End Sub

    '********************************************************************************
    '*  [機能]  ツールメニュー処理
    '*  [引数]  ByVal piIndex As Integer          ボタン位置（PVI_MENU_*）
    '*  [戻値]  なし
    '*  [備考]
    '********************************************************************************
    Private Sub pvsub_ToolMenu(ByVal piIndex As Integer)
        ' Serves both toolbar clicks and internal calls from pvsub_Activated, which pass the
        ' PVI_MENU_* index directly.
        Select Case piIndex
            Case PVI_MENU_END
                ' 照会以外は確認してから閉じる。メニューが次の画面を開かないよう自動処理モードを消す
                If pvsShoriMode = PVS_MENU_SEL OrElse _
                   MsgBox("処理を終了します。よろしいですか？", MsgBoxStyle.Information Or MsgBoxStyle.YesNo, "確認メッセージ") = MsgBoxResult.Yes Then
                    pvsJiShori = ""
                    Me.Close()
                End If

            Case PVI_MENU_ADD, PVI_MENU_UPD, PVI_MENU_DEL, PVI_MENU_SEL
                ' Mode buttons apply the toolbar state, clear the form, reset the display and
                ' return to key entry. pvsub_InputCtrl(10) reads the mode through pvfnc_SelSwGet,
                ' from the toolbar's Pushed buttons, and not from piIndex.
                pvoComInp.pusub_ToolBarSet(piIndex, tbaMenu)
                pvoComInp.pusub_FormClear(Me, Me.Name)
                pvsub_InitDisp()
                pvsub_InputCtrl(10)
                Select Case piIndex
                    Case PVI_MENU_ADD
                        tbaMenu.Buttons.Item(PVI_MENU_EXE).Text = "保存"
                        lblShori.Text = "登録処理"
                    Case PVI_MENU_UPD
                        tbaMenu.Buttons.Item(PVI_MENU_EXE).Text = "保存"
                        lblShori.Text = "変更処理"
                    Case PVI_MENU_DEL
                        tbaMenu.Buttons.Item(PVI_MENU_EXE).Text = "削除"
                        lblShori.Text = "削除処理"
                    Case PVI_MENU_SEL
                        ' Inquiry mode hides the execute button. The clear branch below makes it
                        ' visible again.
                        tbaMenu.Buttons.Item(PVI_MENU_EXE).Visible = False
                        lblShori.Text = "照会処理"
                End Select
                lblShori.Visible = True
                If piIndex = PVI_MENU_ADD Then
                    ' 新規は本日を調査年月日とし、調査年はその年
                    ucdChosaYmd.ucDate = Now()
                    uctChosaNen.Text = CStr(DatePart(DateInterval.Year, ucdChosaYmd.ucDateTimeValue))
                    uctKanjaId.Focus()
                    uctKanjaId.SelectAll()
                Else
                    ' Modes other than add start at the year field, because pvsub_InputCtrl(10)
                    ' makes the year and branch number editable and locks the date outside add
                    ' mode.
                    uctChosaNen.Focus()
                    uctChosaNen.SelectAll()
                End If

            Case PVI_MENU_CLR, PVI_MENU_EXE
                ' For execute, the answer check is skipped only for delete. If the check or
                ' pvfnc_Execute fails, the method returns with the screen unchanged so the user
                ' can correct it. The clear below runs only after a successful execution.
                If piIndex = PVI_MENU_EXE Then
                    ' 削除は回答チェックをしない
                    If pvfnc_SelSwGet() <> SEL_DEL AndAlso Not pvfnc_ExecuteChk() Then
                        Exit Sub
                    End If
                    Cursor.Current = Cursors.WaitCursor
                    If Not pvfnc_Execute() Then
                        Cursor.Current = Cursors.Default
                        Exit Sub
                    End If
                    Cursor.Current = Cursors.Default
                Else
                    ' Clear re-shows the execute button, which may have been hidden by inquiry
                    ' mode.
                    tbaMenu.Buttons.Item(PVI_MENU_EXE).Visible = True
                End If
                If pvfnc_SelSwGet() = SEL_ADD Then
                    ' 新規では調査年月日と調査年を残して続けて入力できるようにする
                    ucdChosaYmd.Tag = ""
                    uctChosaNen.Tag = ""
                    pvoComInp.pusub_FormClear(Me, Me.Name)
                    ucdChosaYmd.Tag = "CL"
                    uctChosaNen.Tag = "CL"
                Else
                    pvoComInp.pusub_FormClear(Me, Me.Name)
                End If
                pvsub_InitDisp()
                pvsub_InputCtrl(10)
                ' The handoff mode is cleared here. After the first save or clear, the end button
                ' asks for confirmation and the BI/SDL moves ask before leaving, since both
                ' compare pvsShoriMode with PVS_MENU_SEL.
                pvsShoriMode = ""
                ' Focus returns to the first editable key field for the current mode, as in the
                ' mode switch above.
                If pvfnc_SelSwGet() = SEL_ADD Then
                    uctKanjaId.Focus()
                    uctKanjaId.SelectAll()
                Else
                    uctChosaNen.Focus()
                    uctChosaNen.SelectAll()
                End If
        End Select
    End Sub

#End Region

#Region "プライベート関数（キー内部制御）"

    '********************************************************************************
    '*  [機能]  ツールバーのEnter、Tab処理
    '*  [引数]  ByVal piKeyValue As Integer       キー値
    '*          ByVal pbShift As Boolean          SHIFTキー状態 (Ｔｒｕｅ：押されている、Ｆａｌｓｅ：押されていない)
    '*  [戻値]  なし
    '*  [備考]  次は入力できる調査年月日、調査年、病名の順に探す
    '********************************************************************************
    Private Sub pvsub_tbaMenu_KeyDown( _
                        ByVal piKeyValue As Integer, _
                        ByVal pbShift As Boolean _
                    )
        ' From the toolbar, ShiftTab goes to the first editable field, checked in the order date,
        ' year, disease name. Tab keeps focus on the toolbar.
        Select Case pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
            Case enmFctrlTreat.ShiftTab
                If Not ucdChosaYmd.ReadOnly Then
                    ucdChosaYmd.Focus()
                    ucdChosaYmd.SelectAll()
                ElseIf Not uctChosaNen.ReadOnly Then
                    uctChosaNen.Focus()
                    uctChosaNen.SelectAll()
                Else
                    uctByomei.Focus()
                    uctByomei.SelectAll()
                End If

            Case enmFctrlTreat.Tab
                tbaMenu.Focus()

            Case Else
        End Select

    End Sub

    '********************************************************************************
    '*  [機能]  照会モード以外のEnter、Tab処理 調査年月日
    '*  [引数]  ByVal piKeyValue As Integer       キー値
    '*          ByVal pbShift As Boolean          SHIFTキー状態 (Ｔｒｕｅ：押されている、Ｆａｌｓｅ：押されていない)
    '*  [戻値]  なし
    '*  [備考]  EnterはTabを送り、その移動の時だけ日付をチェックする
    '********************************************************************************
    Private Sub pvsub_ucdChosaYmd_KeyDown( _
                        ByVal piKeyValue As Integer, _
                        ByVal pbShift As Boolean _
                    )
        Select Case pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
            Case enmFctrlTreat.Enter
                ' Enter does not move focus directly. It sets pvbEnterKey and sends a Tab
                ' keystroke, which comes back through this handler. The date is therefore
                ' validated only on moves that started with Enter.
                pvbEnterKey = True
                SendKeys.Send("{TAB}")

            Case enmFctrlTreat.ShiftTab
                ' The flag is cleared before the check, so a failed check does not leave it set
                ' for the next key. The check is skipped while the date is read-only, which
                ' pvsub_InputCtrl(10) makes it outside add mode. On failure, focus stays on the
                ' date.
                If pvbEnterKey Then
                    pvbEnterKey = False
                    If Not ucdChosaYmd.ReadOnly AndAlso Not pvfnc_ChosaYmdChk() Then
                        Exit Sub
                    End If
                End If
                ' Add continues to the patient ID. Other modes go to the year, because the date is
                ' locked there.
                If pvfnc_SelSwGet() = SEL_ADD Then
                    ' 患者ＩＤへ
                    uctKanjaId.Focus()
                    uctKanjaId.SelectAll()
                Else
                    ' 調査年へ
                    uctChosaNen.Focus()
                    uctChosaNen.SelectAll()
                End If

            Case enmFctrlTreat.Tab
                tbaMenu.Focus()

            Case Else
        End Select

    End Sub

    '********************************************************************************
    '*  [機能]  照会モード以外のEnter、Tab処理 調査年
    '*  [引数]  ByVal piKeyValue As Integer       キー値
    '*          ByVal pbShift As Boolean          SHIFTキー状態 (Ｔｒｕｅ：押されている、Ｆａｌｓｅ：押されていない)
    '*  [戻値]  なし
    '*  [備考]
    '********************************************************************************
    Private Sub pvsub_uctChosaNen_KeyDown( _
                        ByVal piKeyValue As Integer, _
                        ByVal pbShift As Boolean _
                    )
        Select Case pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
            Case enmFctrlTreat.Enter
                ' In add mode the year is read-only and derived from the date, so it is not
                ' checked. Focus moves to the patient ID while keys are still editable, and to the
                ' disease name once they are locked.
                If pvfnc_SelSwGet() = SEL_ADD Then
                    If Not uctKanjaId.ReadOnly Then
                        ' 患者ＩＤへ
                        uctKanjaId.Focus()
                        uctKanjaId.SelectAll()
                    Else
                        ' 病名へ
                        uctByomei.Focus()
                        uctByomei.SelectAll()
                    End If
                Else
                    ' 入力できる調査年はチェックしてから患者ＩＤへ
                    If Not uctChosaNen.ReadOnly AndAlso Not pvfnc_ChosaNenChk() Then
                        Exit Sub
                    End If
                    uctKanjaId.Focus()
                    uctKanjaId.SelectAll()
                End If

            Case enmFctrlTreat.ShiftTab
                If Not uctKanjaId.ReadOnly Then
                    ' 患者ＩＤへ
                    uctKanjaId.Focus()
                    uctKanjaId.SelectAll()
                Else
                    ' 病名へ
                    uctByomei.Focus()
                    uctByomei.SelectAll()
                End If

            Case enmFctrlTreat.Tab
                ' Tab steps back to the date in add mode. In other modes it goes to the toolbar,
                ' because the date is read-only there.
                If pvfnc_SelSwGet() = SEL_ADD Then
                    ' 調査年月日へ
                    ucdChosaYmd.Focus()
                    ucdChosaYmd.SelectAll()
                Else
                    tbaMenu.Focus()
                End If

            Case Else
        End Select

    End Sub

    '********************************************************************************
    '*  [機能]  照会モード以外のEnter、Tab処理 患者ＩＤ
    '*  [引数]  ByVal piKeyValue As Integer       キー値
    '*          ByVal pbShift As Boolean          SHIFTキー状態 (Ｔｒｕｅ：押されている、Ｆａｌｓｅ：押されていない)
    '*  [戻値]  なし
    '*  [備考]
    '********************************************************************************
    Private Sub pvsub_uctKanjaId_KeyDown( _
                        ByVal piKeyValue As Integer, _
                        ByVal pbShift As Boolean _
                    )
        Select Case pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
            Case enmFctrlTreat.Enter
                ' On an editable patient ID, Enter validates it first, and focus stays put if
                ' validation fails. Add mode then goes to the start button, because the branch
                ' number is locked in add. A read-only ID means pvsub_InputCtrl(20) has already
                ' accepted the keys.
                If Not uctKanjaId.ReadOnly Then
                    If pvfnc_KanjaIdChk() = False Then
                        Exit Sub
                    End If
                    If pvfnc_SelSwGet() = SEL_ADD Then
                        cmdKanjaStart.Focus()
                    Else
                        ' 枝番へ移動
                        With ucnEdaNo
                            .Focus()
                            .SelectAll()
                        End With
                    End If
                Else
                    If pvfnc_SelSwGet() = SEL_ADD Then
                        ' 病名へ移動
                        With uctByomei
                            .Focus()
                            .SelectAll()
                        End With
                    Else
                        ' 枝番へ移動
                        With ucnEdaNo
                            .Focus()
                            .SelectAll()
                        End With
                    End If
                End If

            Case enmFctrlTreat.ShiftTab
                ' ShiftTab uses the same destinations as Enter but runs no validation. In modes
                ' other than add it always goes to the branch number.
                If pvfnc_SelSwGet() = SEL_ADD Then
                    If Not uctKanjaId.ReadOnly Then
                        cmdKanjaStart.Focus()
                    Else
                        ' 病名へ移動
                        With uctByomei
                            .Focus()
                            .SelectAll()
                        End With
                    End If

                Else
                    ' 枝番へ移動
                    With ucnEdaNo
                        .Focus()
                        .SelectAll()
                    End With
                End If

            Case enmFctrlTreat.Tab
                ' Tab steps backwards: to the date in add mode, and to the year otherwise.
                If pvfnc_SelSwGet() = SEL_ADD Then
                    ' 調査年月日へ
                    With ucdChosaYmd
                        .Focus()
                        .SelectAll()
                    End With
                Else
                    ' 連番へ
                    With uctChosaNen
                        .Focus()
                        .SelectAll()
                    End With
                End If
            Case Else
        End Select

    End Sub

    '********************************************************************************
    '*  [機能]  照会モード以外のEnter、Tab処理 枝番
    '*  [引数]  ByVal piKeyValue As Integer       キー値
    '*          ByVal pbShift As Boolean          SHIFTキー状態 (Ｔｒｕｅ：押されている、Ｆａｌｓｅ：押されていない)
    '*  [戻値]  なし
    '*  [備考]
    '********************************************************************************
    Private Sub pvsub_ucnEdaNo_KeyDown( _
                        ByVal piKeyValue As Integer, _
                        ByVal pbShift As Boolean _
                   )
        Select Case pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
            Case enmFctrlTreat.Enter
                ' The branch number is not validated here. pvfnc_EdaNoChk runs when Enter is
                ' pressed on the start button, so while keys are editable both Enter and ShiftTab
                ' lead there.
                If Not uctKanjaId.ReadOnly Then
                    cmdKanjaStart.Focus()
                Else
                    ' 病名へ移動
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
                End If

            Case enmFctrlTreat.ShiftTab
                If Not uctKanjaId.ReadOnly Then
                    cmdKanjaStart.Focus()
                Else
                    ' 病名へ移動
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
                End If

            ' Tab goes back to the patient ID whatever the mode.
            Case enmFctrlTreat.Tab
                ' 患者ＩＤへ
                With uctKanjaId
                    .Focus()
                    .SelectAll()
                End With

            Case Else
        End Select

    End Sub

    '********************************************************************************
    '*  [機能]  照会モード以外のEnter、Tab処理 選択ボタン
    '*  [引数]  ByVal piKeyValue As Integer       キー値
    '*          ByVal pbShift As Boolean          SHIFTキー状態 (Ｔｒｕｅ：押されている、Ｆａｌｓｅ：押されていない)
    '*  [戻値]  なし
    '*  [備考]
    '********************************************************************************
    Private Sub pvsub_cmdKanjaIdSel_KeyDown( _
                        ByVal piKeyValue As Integer, _
                        ByVal pbShift As Boolean _
                    )
        Select Case pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
            Case enmFctrlTreat.Enter
                If pvfnc_SelSwGet() = SEL_ADD Then
                    ' In add mode only a patient ID is picked. An empty pKanjaId means the dialog
                    ' returned nothing and the form is left as it was. Otherwise the same key is
                    ' replayed through the patient ID handler, which validates the ID and moves
                    ' focus as if it had been typed.
                    Dim oKanjaSelf As New KanjaSelf01()
                    With oKanjaSelf
                        .ShowDialog()
                        If .pKanjaId <> "" Then
                            uctKanjaId.Text = .pKanjaId
                            pvsub_uctKanjaId_KeyDown(piKeyValue, pbShift)
                        End If
                        ' A form shown with ShowDialog is not disposed when it closes, so it is
                        ' closed and disposed explicitly after its result has been read.
                        .Close()
                        .Dispose()
                    End With
                Else
                    Dim oKanjaSelf As New KanjaSelf02()
                    With oKanjaSelf
                        ' In other modes, KanjaSelf02 receives FaiKbnCode as pDataKbn and returns
                        ' the full key, and all four key fields are filled. The patient ID handler
                        ' then validates the ID and moves focus to the branch number. The branch
                        ' number handler, called with the same key, moves focus on to the start
                        ' button while the ID is still editable.
                        .pDataKbn = Me.FaiKbnCode
                        .ShowDialog()
                        If .pKanjaId <> "" Then
                            ucdChosaYmd.Text = CStr(.pChosaYmd)
                            uctChosaNen.Text = CStr(.pChosaNen)
                            uctKanjaId.Text = .pKanjaId
                            ucnEdaNo.Text = CStr(.pEdaNo)
                            pvsub_uctKanjaId_KeyDown(piKeyValue, pbShift)
                            pvsub_ucnEdaNo_KeyDown(piKeyValue, pbShift)
                        End If
                        .Close()
                        .Dispose()
                    End With
                End If

            ' ShiftTab and Tab both return to the patient ID, next to the picker.
            Case enmFctrlTreat.ShiftTab
                ' 患者ＩＤへ
                With uctKanjaId
                    .Focus()
                    .SelectAll()
                End With

            Case enmFctrlTreat.Tab
                ' 患者ＩＤへ
                With uctKanjaId
                    .Focus()
                    .SelectAll()
                End With

            Case Else

        End Select

    End Sub

    '********************************************************************************
    '*  [機能]  照会モード以外のEnter、Tab処理 開始ボタン
    '*  [引数]  ByVal piKeyValue As Integer       キー値
    '*          ByVal pbShift As Boolean          SHIFTキー状態 (Ｔｒｕｅ：押されている、Ｆａｌｓｅ：押されていない)
    '*  [戻値]  なし
    '*  [備考]
    '********************************************************************************
    Private Sub pvsub_cmdKanjaStart_KeyDown( _
                        ByVal piKeyValue As Integer, _
                        ByVal pbShift As Boolean _
                    )
        Select Case pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
            Case enmFctrlTreat.Enter
                ' Enter on the start button confirms the keys. If the patient ID fails, add mode
                ' goes to the date when the year is empty (the year comes from the date) and to
                ' the ID otherwise. Other modes go to the year when it is empty and to the ID
                ' otherwise.
                If Not uctKanjaId.ReadOnly Then
                    If pvfnc_KanjaIdChk() = False Then
                        If pvfnc_SelSwGet() = SEL_ADD Then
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
                            If uctChosaNen.Text = "" Then
                                With uctChosaNen
                                    .Focus()
                                    .SelectAll()
                                End With
                            Else
                                ' 患者ＩＤへ
                                With uctKanjaId
                                    .Focus()
                                    .SelectAll()
                                End With
                            End If
                        End If
                        Exit Sub
                    End If
                    ' Add mode continues only when pvfnc_EdaNoChk returns True, and otherwise goes
                    ' back to the patient ID. After that it follows the same sequence as
                    ' pvsub_Activated: lock the keys, put the question area at question 1, reset
                    ' pvsQNext, and focus the disease name.
                    If pvfnc_SelSwGet() = SEL_ADD Then
                        If Not pvfnc_EdaNoChk() Then
                            '患者ＩＤへ移動
                            With uctKanjaId
                                .Focus()
                                .SelectAll()
                            End With
                            Exit Sub
                        End If
                        pvsub_InputCtrl(20)

                        '第1問へ移動
                        With Me.ucHyokaInputf021
                            .KaiQuestion000Panel.Focus()
                            pvsQNext = "cmdQ010"
                            CType(.Controls.Item("pnlKai" & pvsQNext.Substring(3, 4)), Panel).Focus()
                        End With
                        '病名へ移動
                        With uctByomei
                            .Focus()
                            .SelectAll()
                        End With
                    Else
                        ' In other modes, the branch number is checked only while it is editable,
                        ' and a failure returns focus to the branch number. If the branch number
                        ' is already read-only, focus goes to the year.
                        If Not ucnEdaNo.ReadOnly Then
                            If Not pvfnc_EdaNoChk() Then
                                '枝番へ移動
                                With ucnEdaNo
                                    .Focus()
                                    .SelectAll()
                                End With
                                Exit Sub
                            End If
                            pvsub_InputCtrl(20)

                            '第1問へ移動
                            With Me.ucHyokaInputf021
                                .KaiQuestion000Panel.Focus()
                                pvsQNext = "cmdQ010"
                                CType(.Controls.Item("pnlKai" & pvsQNext.Substring(3, 4)), Panel).Focus()
                            End With
                            '病名へ移動
                            With uctByomei
                                .Focus()
                                .SelectAll()
                            End With
                        Else
                            ' 連番へ移動
                            With uctChosaNen
                                .Focus()
                                .SelectAll()
                            End With
                        End If

                    End If
                Else
                    ' 病名へ移動
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
                End If

            Case enmFctrlTreat.ShiftTab
                ' ShiftTab goes to the date in add mode. In other modes it goes to the year while
                ' the branch number is editable, and to the disease name once the keys are locked.
                If pvfnc_SelSwGet() = SEL_ADD Then
                    ' 調査年月日へ
                    With ucdChosaYmd
                        .Focus()
                        .SelectAll()
                    End With
                Else
                    If Not ucnEdaNo.ReadOnly Then
                        ' 連番へ
                        With uctChosaNen
                            .Focus()
                            .SelectAll()
                        End With
                    Else
                        '病名へ
                        With uctByomei
                            .Focus()
                            .SelectAll()
                        End With
                    End If
                End If

            Case enmFctrlTreat.Tab
                ' Tab steps back to the last key field before the start button: the patient ID in
                ' add mode, the branch number otherwise.
                If pvfnc_SelSwGet() = SEL_ADD Then
                    ' 患者ＩＤへ
                    With uctKanjaId
                        .Focus()
                        .SelectAll()
                    End With
                Else
                    ' 枝番へ移動
                    With ucnEdaNo
                        .Focus()
                        .SelectAll()
                    End With
                End If

            Case Else
        End Select

    End Sub

    '********************************************************************************
    '*  [機能]  照会モード以外の、Enter、Tab処理 患者名
    '*  [引数]  ByVal piKeyValue As Integer       キー値
    '*          ByVal pbShift As Boolean          SHIFTキー状態 (Ｔｒｕｅ：押されている、Ｆａｌｓｅ：押されていない)
    '*  [戻値]  なし
    '*  [備考]
    '********************************************************************************
    Private Sub pvsub_uctKanjaNm_KeyDown( _
                        ByVal piKeyValue As Integer, _
                        ByVal pbShift As Boolean _
                    )
        ' Enter, ShiftTab and Tab all send focus to the disease name. No check is made on this
        ' field.
        Select Case pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
            Case enmFctrlTreat.Enter
                '病名へ移動
                With uctByomei
                    .Focus()
                    .SelectAll()
                End With

            Case enmFctrlTreat.ShiftTab
                '病名へ移動
                With uctByomei
                    .Focus()
                    .SelectAll()
                End With

            Case enmFctrlTreat.Tab
                '病名へ移動
                With uctByomei
                    .Focus()
                    .SelectAll()
                End With

            Case Else
        End Select

    End Sub

    '********************************************************************************
    '*  [機能]  照会モード以外の、Enter、Tab処理 カナ名
    '*  [引数]  ByVal piKeyValue As Integer       キー値
    '*          ByVal pbShift As Boolean          SHIFTキー状態 (Ｔｒｕｅ：押されている、Ｆａｌｓｅ：押されていない)
    '*  [戻値]  なし
    '*  [備考]
    '********************************************************************************
    Private Sub pvsub_uctKanjaKana_KeyDown( _
                        ByVal piKeyValue As Integer, _
                        ByVal pbShift As Boolean _
                    )
        ' Behaves the same as the name field: every navigation key goes to the disease name.
        Select Case pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
            Case enmFctrlTreat.Enter
                '病名へ移動
                With uctByomei
                    .Focus()
                    .SelectAll()
                End With

            Case enmFctrlTreat.ShiftTab
                '病名へ移動
                With uctByomei
                    .Focus()
                    .SelectAll()
                End With

            Case enmFctrlTreat.Tab
                '病名へ移動
                With uctByomei
                    .Focus()
                    .SelectAll()
                End With

            Case Else
        End Select

    End Sub

    '********************************************************************************
    '*  [機能]  照会モード以外の、Enter、Tab処理 性別
    '*  [引数]  ByVal piKeyValue As Integer       キー値
    '*          ByVal pbShift As Boolean          SHIFTキー状態 (Ｔｒｕｅ：押されている、Ｆａｌｓｅ：押されていない)
    '*  [戻値]  なし
    '*  [備考]
    '********************************************************************************
    Private Sub pvs_pnlSeibetsu_KeyDown( _
                        ByVal piKeyValue As Integer, _
                        ByVal pbShift As Boolean _
                    )
        ' The raw Keys.Enter value is tested before pufnc_FctrlTreatGet, so Enter on the sex panel
        ' always reaches the disease name. The Enter case inside the Select is reached only if
        ' another key maps to Enter, and it does nothing.
        If piKeyValue = Keys.Enter Then
            '病名へ移動
            With uctByomei
                .Focus()
                .SelectAll()
            End With
        Else
            Select Case pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case enmFctrlTreat.Enter

                Case enmFctrlTreat.ShiftTab
                    '病名へ移動
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With

                Case enmFctrlTreat.Tab
                    ' Clearing TabStop on both radio buttons takes them out of later Tab cycles
                    ' before focus moves on.
                    pvsub_TabStop()  'タブストップを偽へ
                    '病名へ移動
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With

            End Select
        End If

    End Sub

    '********************************************************************************
    '*  [機能]  照会モードの Enter、Tab処理 生年月日
    '*  [引数]  ByVal piKeyValue As Integer       キー値
    '*          ByVal pbShift As Boolean          SHIFTキー状態 (Ｔｒｕｅ：押されている、Ｆａｌｓｅ：押されていない)
    '*  [戻値]  なし
    '*  [備考]
    '********************************************************************************
    Private Sub pvsub_ucdBirthYmd_KeyDown( _
                        ByVal piKeyValue As Integer, _
                        ByVal pbShift As Boolean _
                    )
        Select Case pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
            Case enmFctrlTreat.Enter
                '次の項目へ移動
                pvbEnterKey = True
                SendKeys.Send("{TAB}")

            Case enmFctrlTreat.ShiftTab
                If pvbEnterKey Then
                    pvbEnterKey = False
                End If
                '病名へ移動
                With uctByomei
                    .Focus()
                    .SelectAll()
                End With

            Case enmFctrlTreat.Tab
                '病名へ移動
                With uctByomei
                    .Focus()
                    .SelectAll()
                End With

            Case Else
        End Select

    End Sub


    '********************************************************************************
    '*  [機能]  照会モードの Enter、Tab処理 年齢
    '*  [引数]  ByVal piKeyValue As Integer       キー値
    '*          ByVal pbShift As Boolean          SHIFTキー状態 (Ｔｒｕｅ：押されている、Ｆａｌｓｅ：押されていない)
    '*  [戻値]  なし
    '*  [備考]
    '********************************************************************************
    Private Sub pvsub_ucnNenrei_KeyDown( _
                        ByVal piKeyValue As Integer, _
                        ByVal pbShift As Boolean _
                    )
        ' Enter, ShiftTab and Tab all lead to the disease name.
        Select Case pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
            Case enmFctrlTreat.Enter
                '病名へ移動
                With uctByomei
                    .Focus()
                    .SelectAll()
                End With
            Case enmFctrlTreat.ShiftTab
                '病名へ移動
                With uctByomei
                    .Focus()
                    .SelectAll()
                End With


            Case enmFctrlTreat.Tab
                '病名へ移動
                With uctByomei
                    .Focus()
                    .SelectAll()
                End With

            Case Else
        End Select

    End Sub

    '********************************************************************************
    '*  [機能]  照会モードの Enter、Tab処理 終了年月日
    '*  [引数]  ByVal piKeyValue As Integer       キー値
    '*          ByVal pbShift As Boolean          SHIFTキー状態 (Ｔｒｕｅ：押されている、Ｆａｌｓｅ：押されていない)
    '*  [戻値]  なし
    '*  [備考]
    '********************************************************************************
    Private Sub pvsub_ucdEndYmd_KeyDown( _
                        ByVal piKeyValue As Integer, _
                        ByVal pbShift As Boolean _
                    )
        Select Case pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
            Case enmFctrlTreat.Enter
                '次の項目へ移動
                pvbEnterKey = True
                SendKeys.Send("{TAB}")

            Case enmFctrlTreat.ShiftTab
                If pvbEnterKey Then
                    pvbEnterKey = False
                End If
                '病名へ移動
                With uctByomei
                    .Focus()
                    .SelectAll()
                End With

            Case enmFctrlTreat.Tab
                '病名へ移動
                With uctByomei
                    .Focus()
                    .SelectAll()
                End With

            Case Else
        End Select

    End Sub

    '********************************************************************************
    '*  [機能]  照会モードの Enter、Tab処理 終了時年齢
    '*  [引数]  ByVal piKeyValue As Integer       キー値
    '*          ByVal pbShift As Boolean          SHIFTキー状態 (Ｔｒｕｅ：押されている、Ｆａｌｓｅ：押されていない)
    '*  [戻値]  なし
    '*  [備考]
    '********************************************************************************
    Private Sub pvsub_ucnEndNenrei_KeyDown( _
                        ByVal piKeyValue As Integer, _
                        ByVal pbShift As Boolean _
                    )
        ' Every navigation key returns to the disease name.
        Select Case pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
            Case enmFctrlTreat.Enter
                '病名へ移動
                With uctByomei
                    .Focus()
                    .SelectAll()
                End With

            Case enmFctrlTreat.ShiftTab
                '病名へ移動
                With uctByomei
                    .Focus()
                    .SelectAll()
                End With


            Case enmFctrlTreat.Tab
                '病名へ移動
                With uctByomei
                    .Focus()
                    .SelectAll()
                End With

            Case Else
        End Select

    End Sub

    '********************************************************************************
    '*  [機能]  照会モードの Enter、Tab処理 病名
    '*  [引数]  ByVal piKeyValue As Integer       キー値
    '*          ByVal pbShift As Boolean          SHIFTキー状態 (Ｔｒｕｅ：押されている、Ｆａｌｓｅ：押されていない)
    '*          (注：障害名テキスト共通関数ではないことに注意！)
    '*  [戻値]  なし
    '*  [備考]
    '********************************************************************************
    Private Sub pvsub_uctByomei_KeyDown( _
                        ByVal piKeyValue As Integer, _
                        ByVal pbShift As Boolean _
                    )
        ' Enter and ShiftTab continue to the disability name. Tab leaves the fields for the
        ' toolbar.
        Select Case pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
            Case enmFctrlTreat.Enter
                '障害名へ移動
                With uctShogaimei
                    .Focus()
                    .SelectAll()
                End With

            Case enmFctrlTreat.ShiftTab
                '障害名へ移動
                With uctShogaimei
                    .Focus()
                    .SelectAll()
                End With

            Case enmFctrlTreat.Tab
                'tbaMenuへ
                tbaMenu.Focus()

            Case Else
        End Select

    End Sub

    '********************************************************************************
    '*  [機能]  照会モードの Enter、Tab処理 障害名
    '*  [引数]  ByVal piKeyValue As Integer       キー値
    '*          ByVal pbShift As Boolean          SHIFTキー状態 (Ｔｒｕｅ：押されている、Ｆａｌｓｅ：押されていない)
    '*  [戻値]  なし
    '*  [備考]
    '********************************************************************************
    Private Sub pvsub_uctShogaimei_KeyDown( _
                        ByVal piKeyValue As Integer, _
                        ByVal pbShift As Boolean _
                    )
        With Me.ucHyokaInputf021
            Select Case pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                ' The question area receives focus first, and then the checked option of question
                ' 1 does, searched in the order 3, 2, 1.
                Case enmFctrlTreat.Enter
                    '判断時チェックした問Ｑへ
                    .KaiQuestion000Panel.Focus()
                    ' When none of options 3, 2 or 1 is checked, option 0 is checked before it is
                    ' focused. Leaving the disability name therefore always leaves question 1 with
                    ' an answer.
                    If .optQ010_3.Checked = True Then
                        .optQ010_3.Focus()
                    Else
                        If .optQ010_2.Checked = True Then
                            .optQ010_2.Focus()
                        Else
                            If .optQ010_1.Checked = True Then
                                .optQ010_1.Focus()
                            Else
                                ' ならすべて未チェック
                                .optQ010_0.Checked = True
                                .optQ010_0.Focus()
                            End If
                        End If
                    End If

                ' ShiftTab makes the same move as Enter, including checking option 0 when nothing
                ' is selected.
                Case enmFctrlTreat.ShiftTab
                    .KaiQuestion000Panel.Focus()
                    If .optQ010_3.Checked = True Then
                        .optQ010_3.Focus()
                    Else
                        If .optQ010_2.Checked = True Then
                            .optQ010_2.Focus()
                        Else
                            If .optQ010_1.Checked = True Then
                                .optQ010_1.Focus()
                            Else
                                ' ならすべて未チェック
                                .optQ010_0.Checked = True
                                .optQ010_0.Focus()
                            End If
                        End If
                    End If


                ' Tab goes back to the disease name.
                Case enmFctrlTreat.Tab
                    '病名へ
                    With uctByomei
                        .Focus()
                        .SelectAll()
                    End With
                Case Else
            End Select
        End With
    End Sub


    '********************************************************************************
    '*  [機能]  照会モードの Enter、Tab処理 設問
    '*  [引数]  ByVal poSender As Object          イベント発生オブジェクト
    '*          ByVal piKeyValue As Integer       キー値
    '*          ByVal pbShift As Boolean          SHIFTキー状態 (Ｔｒｕｅ：押されている、Ｆａｌｓｅ：押されていない)
    '*  [戻値]  なし
    '*  [備考]
    '********************************************************************************
    Private Sub pvsub_cmdQ_KeyDown( _
                        ByVal poSender As Object, _
                        ByVal piKeyValue As Integer, _
                        ByVal pbShift As Boolean _
                    )
        ' The sender must be a Button named like "cmdQ030". Characters 3 to 6 give "Q030", which
        ' selects the panel "pnlKaiQ030" inside the question control.
        Dim vsPanelSylable As String


        '第〜問ボタンの文節をvsPanelSylableに分解
        vsPanelSylable = CType(poSender, Button).Name.Substring(3, 4)

        Select Case pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
            ' Enter focuses KaiQuestion000Panel, then the panel for the pressed question, and then
            ' gives focus back to the pressed button. pvsQNext is not changed, so cmdQNext
            ' continues from its own position.
            Case enmFctrlTreat.Enter
                With Me.ucHyokaInputf021
                    .KaiQuestion000Panel.Focus()
                    CType(.Controls.Item("pnlKai" & vsPanelSylable), Panel).Focus()
                End With
                CType(poSender, Button).Focus()

            ' ShiftTab and Tab both keep focus on the pressed question button.
            Case enmFctrlTreat.ShiftTab
                '第〜問ボタンにフォーカス
                CType(poSender, Button).Focus()

            Case enmFctrlTreat.Tab
                CType(poSender, Button).Focus()

            Case Else
        End Select

    End Sub


    '********************************************************************************
    '*  [機能]  照会モードの Enter、Tab処理 次の設問へ
    '*  [引数]  ByVal piKeyValue As Integer       キー値
    '*          ByVal pbShift As Boolean          SHIFTキー状態 (Ｔｒｕｅ：押されている、Ｆａｌｓｅ：押されていない)
    '*  [戻値]  なし
    '*  [備考]
    '********************************************************************************
    Private Sub pvsub_cmdQNext_KeyDown( _
                        ByVal piKeyValue As Integer, _
                        ByVal pbShift As Boolean _
                    )
        With Me.ucHyokaInputf021
            ' KaiQuestion000Panel takes focus before the target panel, the same order used at every
            ' entry into the question area here.
            .KaiQuestion000Panel.Focus()
            ' The key values are not examined, and each call advances pvsQNext by one question.
            ' For example, "cmdQ040" becomes "cmdQ050" and the panel "pnlKaiQ050" gets focus.
            ' "cmdQ150" maps to itself, so repeated presses stay on the last question. An unlisted
            ' value is left unchanged.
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
                Case "cmdQ110"
                    pvsQNext = "cmdQ120"
                Case "cmdQ120"
                    pvsQNext = "cmdQ130"
                Case "cmdQ130"
                    pvsQNext = "cmdQ140"
                Case "cmdQ140"
                    pvsQNext = "cmdQ150"
                Case "cmdQ150"
                    pvsQNext = "cmdQ150"
                Case Else
            End Select
            CType(.Controls.Item("pnlKai" & pvsQNext.Substring(3, 4)), Panel).Focus()
        End With
    End Sub

    '********************************************************************************
    '*  [機能]  照会モードの Enter、Tab処理 BI移動
    '*  [引数]  ByVal piKeyValue As Integer       キー値
    '*          ByVal pbShift As Boolean          SHIFTキー状態 (Ｔｒｕｅ：押されている、Ｆａｌｓｅ：押されていない)
    '*  [戻値]  なし
    '*  [備考]
    '********************************************************************************
    Private Sub pvsub_cmdBiIdo_KeyDown( _
                        ByVal piKeyValue As Integer, _
                        ByVal pbShift As Boolean _
                    )
        Dim vsMsg As String

        ' Only Enter acts. ShiftTab and Tab leave focus where it is.
        Select Case pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
            Case enmFctrlTreat.Enter
                'BI移動(登録データがない場合エラーメッセージを表示し、終わる)
                If pvfnc_BiRead = False Then
                    MsgBox("ＢＩの登録データがありません", MsgBoxStyle.Critical, "メッセージ")
                    Exit Sub
                End If

                '選択モード以外の時は確認メッセージを表示する
                If pvsShoriMode <> PVS_MENU_SEL Then

                    '削除モード時は削除を行う
                    If pvfnc_SelSwGet() = SEL_DEL Then
                        vsMsg = "削除を行って移動しますか？"
                    Else
                        vsMsg = "保存を行って移動しますか？"
                    End If
                    'msg移動しますか？
                    If MsgBox(vsMsg, MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "確認メッセージ") = MsgBoxResult.Yes Then
                        '処理しますか？YES
                        If pvfnc_SelSwGet() <> SEL_DEL Then
                            ' A failed check or failed save returns before the handoff fields are
                            ' written, so the form stays open. Answering No skips saving and still
                            ' moves.
                            If pvfnc_ExecuteChk() = False Then
                                Exit Sub
                            End If
                        End If
                        Cursor.Current = Cursors.WaitCursor

                        'レコードを追加・更新します。
                        If pvfnc_Execute() = False Then
                            Cursor.Current = Cursors.Default
                            Exit Sub
                        End If
                        Cursor.Current = Cursors.Default
                    End If
                End If


                ''BI移動データの保持
                pvsJiShori = Me.PVS_BI
                ' These are the same fields pvsub_Activated reads when a form opens. The current
                ' mode name is taken from the toolbar so the same mode and keys can be reused.
                ' CInt raises an exception if the year text is empty or not numeric.
                pvsShoriMode = pvfnc_SelSwNmGet()
                pvoChosaYmd = ucdChosaYmd.ucDateTimeValue
                pviChosaNen = CInt(uctChosaNen.Text)
                pvsKanjaId = uctKanjaId.Text
                pviEdaNo = CInt(ucnEdaNo.ucValue)

                '画面を閉じる
                Me.Close()

            Case enmFctrlTreat.ShiftTab

            Case enmFctrlTreat.Tab

            Case Else

        End Select
    End Sub

    '********************************************************************************
    '*  [機能]  照会モードの Enter、Tab処理 SDLへ移動
    '*  [引数]  ByVal piKeyValue As Integer       キー値
    '*          ByVal pbShift As Boolean          SHIFTキー状態 (Ｔｒｕｅ：押されている、Ｆａｌｓｅ：押されていない)
    '*  [戻値]  なし
    '*  [備考]
    '********************************************************************************
    Private Sub pvsub_cmdSdlIdo_KeyDown( _
                        ByVal piKeyValue As Integer, _
                        ByVal pbShift As Boolean _
                    )
        Dim vsMsg As String

        ' Follows the same flow as the BI move, using pvfnc_SdlRead and PVS_SDL: check for data,
        ' optionally delete or save, write the handoff fields, and close.
        Select Case pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
            Case enmFctrlTreat.Enter
                'SDL移動(登録データがない場合エラーメッセージを表示し、終わる)
                If pvfnc_SdlRead() = False Then
                    MsgBox("ＳＤＬの登録データがありません", MsgBoxStyle.Critical, "メッセージ")
                    Exit Sub
                End If

                '選択モード以外の時は確認メッセージを表示する
                If pvsShoriMode <> PVS_MENU_SEL Then

                    '削除の時は削除するか確認する
                    If pvfnc_SelSwGet() = SEL_DEL Then
                        vsMsg = "削除を行って移動しますか？"
                    Else
                        vsMsg = "保存を行って移動しますか？"
                    End If
                    'msg移動のを実行してもよいですか？

                    If MsgBox(vsMsg, MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "確認メッセージ") = MsgBoxResult.Yes Then
                        '処理しますか？YES
                        'SDL移動して、処理を行わない場合でも処理実行チェックは行うこと！
                        If pvfnc_SelSwGet() <> SEL_DEL Then
                            If pvfnc_ExecuteChk() = False Then
                                Exit Sub
                            End If
                        End If
                        Cursor.Current = Cursors.WaitCursor
                        'レコードを追加・更新します。
                        If pvfnc_Execute() = False Then  '処理中？
                            Cursor.Current = Cursors.Default
                            Exit Sub
                        End If
                        Cursor.Current = Cursors.Default
                    End If
                End If


                ''SDL移動データの保持
                pvsJiShori = Me.PVS_SDL
                ' The mode name and the four keys are written back before closing, as in the BI
                ' move.
                pvsShoriMode = pvfnc_SelSwNmGet()
                pvoChosaYmd = ucdChosaYmd.ucDateTimeValue
                pviChosaNen = CInt(uctChosaNen.Text)
                pvsKanjaId = uctKanjaId.Text
                pviEdaNo = CInt(ucnEdaNo.ucValue)

                '画面を閉じる
                Me.Close()

            Case enmFctrlTreat.ShiftTab

            Case enmFctrlTreat.Tab

            Case Else

        End Select
    End Sub

#End Region

#Region "プライベート関数（ボタン制御）"


    '********************************************************************************
    '*  [機能]  処理ボタン、設問等の矢印キーを入力キーとして扱う
    '*  [引数]  ByVal poSender As Object          イベント発生オブジェクト
    '*          ByVal poE As PreviewKeyDownEventArgs
    '*  [戻値]  なし
    '*  [備考]
    '********************************************************************************
    Private Sub pvsub_ButtonKeyStop(ByVal poSender As Object, ByVal poE As System.Windows.Forms.PreviewKeyDownEventArgs)
        ' Marking the arrow keys as input keys sends them to the control's KeyDown instead of
        ' letting the form use them to move focus between controls.
        Select Case poE.KeyCode
            Case Keys.Down, Keys.Right, Keys.Up, Keys.Left
                poE.IsInputKey = True
        End Select
    End Sub


    '********************************************************************************
    '*  [機能]  Toolbarの選択しているsw（どのボタンが押されているか）取得
    '*  [引数]  なし
    '*  [戻値]  0：なし
    '*          2：追加
    '*          3：更新
    '*          4：削除
    '*          6：選択
    '*  [備考]
    '********************************************************************************
    Private Function pvfnc_SelSwGet() As Integer
        ' Returns the first Pushed mode button, checked in the order add, update, delete, select.
        ' If none is pushed the result is the Integer default 0, which matches none of the SEL_*
        ' comparisons made elsewhere.
        With tbaMenu.Buttons
            If .Item(SEL_ADD).Pushed = True Then
                pvfnc_SelSwGet = SEL_ADD
            ElseIf .Item(SEL_UPD).Pushed = True Then
                pvfnc_SelSwGet = SEL_UPD
            ElseIf .Item(SEL_DEL).Pushed = True Then
                pvfnc_SelSwGet = SEL_DEL
            ElseIf .Item(SEL_SEL).Pushed = True Then
                pvfnc_SelSwGet = SEL_SEL
            End If
        End With
    End Function

    '********************************************************************************
    '*  [機能]  押されている処理の名称（追加、更新、削除等）
    '*  [引数]  なし
    '*  [戻値]  押されてる処理の名称
    '*  [備考]
    '********************************************************************************
    Private Function pvfnc_SelSwNmGet() As String
        ' Mirrors pvfnc_SelSwGet but returns the PVS_MENU_* mode name, or an empty string when no
        ' mode button is pushed. The BI/SDL moves store this name in pvsShoriMode, and
        ' pvsub_Activated dispatches on it.
        Dim vsSprMode As String
        vsSprMode = ""
        With tbaMenu.Buttons
            If .Item(SEL_ADD).Pushed = True Then        '追加ボタンが押されている
                pvfnc_SelSwNmGet = PVS_MENU_ADD
            ElseIf .Item(SEL_UPD).Pushed = True Then    '更新ボタンが押されている
                pvfnc_SelSwNmGet = PVS_MENU_UPD
            ElseIf .Item(SEL_DEL).Pushed = True Then
                pvfnc_SelSwNmGet = PVS_MENU_DEL
            ElseIf .Item(SEL_SEL).Pushed = True Then
                pvfnc_SelSwNmGet = PVS_MENU_SEL
            Else
                pvfnc_SelSwNmGet = vsSprMode
            End If
        End With
    End Function

    '********************************************************************************
    '*  [機能]  入力制御
    '*  [引数]  ByVal plCtrlGrp As Long       グループ
    '*  [戻値]  なし
    '*  [備考]
    '********************************************************************************
    Private Sub pvsub_InputCtrl(ByVal plCtrlGrp As Long)
        ' Only groups 10 and 20 are handled. Group 10 is the key-entry state and group 20 is the
        ' data-entry state, and any other value changes nothing.
        Select Case plCtrlGrp
            Case 10
                ' In the key-entry state in add mode, group 21 False makes the date editable and
                ' group 22 True makes the year and branch number read-only. Other modes reverse
                ' this. The data controls and the group 40 button are disabled.
                pvsub_EnabledCtrl(10, True)                     'バー選択
                pvsub_EnabledCtrl(20, True)                     'キー項目
                If pvfnc_SelSwGet() = SEL_ADD Then              ' 追加を選択
                    pvsub_EnabledCtrl(21, False)
                    pvsub_EnabledCtrl(22, True)
                Else                                            ' 追加以外を選択
                    pvsub_EnabledCtrl(21, True)
                    pvsub_EnabledCtrl(22, False)
                End If
                pvsub_EnabledCtrl(30, False)
                pvsub_EnabledCtrl(40, False)

            Case 20
                ' In the data-entry state, the mode buttons and patient ID are locked and the
                ' date, year and branch number are read-only. Inquiry locks the disease and
                ' disability names and disables the group 40 button. Delete also locks those names
                ' but enables the button. Add and update leave the names editable.
                pvsub_EnabledCtrl(10, False)
                pvsub_EnabledCtrl(20, False)
                pvsub_EnabledCtrl(21, True)
                pvsub_EnabledCtrl(22, True)
                If pvfnc_SelSwGet() = SEL_SEL Then
                    pvsub_EnabledCtrl(30, True)
                    pvsub_EnabledCtrl(31, True)
                    pvsub_EnabledCtrl(40, False)                'コントロール編集禁止
                Else
                    If pvfnc_SelSwGet() <> SEL_DEL Then         '削除以外
                        pvsub_EnabledCtrl(30, True)
                        pvsub_EnabledCtrl(31, False)
                    Else                                        '削除
                        pvsub_EnabledCtrl(30, True)
                        pvsub_EnabledCtrl(31, True)
                    End If
                    pvsub_EnabledCtrl(40, True)                 '編集可に
                End If
        End Select
    End Sub

    '********************************************************************************
    '*  [機能]  入力可能不能設定
    '*  [引数]  ByVal plCtrlGrp As Long       グループ
    '*          ByVal pbEna As Boolean        Ｔｒｕｅ：使用可能、Ｆａｌｓｅ：使用不可能
    '*  [戻値]  なし
    '*  [備考]
    '********************************************************************************
    Private Sub pvsub_EnabledCtrl( _
                        ByVal plCtrlGrp As Long, _
                        ByVal pbEna As Boolean _
                    )
        ' Groups 10, 20, 30 and 40 use pbEna as "enabled". Groups 21, 22 and 31 write pbEna
        ' straight into ReadOnly, so passing True locks those fields.
        Select Case plCtrlGrp
            Case 10       ' バー選択
                With tbaMenu.Buttons
                    .Item(SEL_ADD).Enabled = pbEna
                    .Item(SEL_UPD).Enabled = pbEna
                    .Item(SEL_DEL).Enabled = pbEna
                    .Item(SEL_SEL).Enabled = pbEna
                End With

            Case 20            ' キー項目
                ' The patient ID background follows its read-only state: window colour when
                ' editable, control colour when locked.
                uctKanjaId.ReadOnly = Not (pbEna)
                If uctKanjaId.ReadOnly = False Then
                    uctKanjaId.BackColor = SystemColors.Window
                Else
                    uctKanjaId.BackColor = SystemColors.Control
                End If
                cmdKanjaIdSel.Enabled = pbEna
                cmdKanjaStart.Enabled = pbEna

            Case 21          ' 調査年月日
                ucdChosaYmd.ReadOnly = (pbEna)

            Case 22          ' 連番、枝番
                uctChosaNen.ReadOnly = (pbEna)
                ucnEdaNo.ReadOnly = (pbEna)

            Case 30        ' 入力コントロール項目
                uctKanjaNm.Enabled = (pbEna)
                uctKanjaKana.Enabled = (pbEna)
                pnlSeibetsu.Enabled = (pbEna)
                ucdBirthYmd.Enabled = (pbEna)
                ucnNenrei.Enabled = (pbEna)
                ucdEndYmd.Enabled = (pbEna)
                uctByomei.Enabled = (pbEna)
                uctShogaimei.Enabled = (pbEna)
                tlpCmdQ.Enabled = (pbEna)
                Me.ucHyokaInputf021.Enabled = (pbEna)
                cmdQNext.Enabled = (pbEna)
                cmdBiIdo.Enabled = (pbEna)
                cmdSdlIdo.Enabled = (pbEna)

            Case 31       ' 病名、障害名
                uctByomei.ReadOnly = (pbEna)
                uctShogaimei.ReadOnly = (pbEna)

            Case 40        ' 編集項目

                ' Group 40 toggles only the toolbar button at index 9.
                tbaMenu.Buttons.Item(9).Enabled = (pbEna)

        End Select
    End Sub

    '********************************************************************************
    '*  [機能]  性別オプションのTabStopをFalseにする
    '*  [引数]  なし
    '*  [戻値]  なし
    '*  [備考]
    '********************************************************************************
    Private Sub pvsub_TabStop()
        ' Takes both sex radio buttons out of the Tab order. pvs_pnlSeibetsu_KeyDown calls this
        ' before moving focus on Tab.
        optMan.TabStop = False
        optWoman.TabStop = False
    End Sub


#End Region

End Class
