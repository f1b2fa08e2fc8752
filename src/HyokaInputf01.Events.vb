' A Windows Forms evaluation-input form whose control events are forwarded to private routines
' that set the working mode, validate header fields and move focus. Load clears pvyFirstSw and
' lays out the toolbar for the mode in pvsShoriMode. The first Activated event then fills the
' header from passed-in values and calls pvsub_ToolMenu with a menu index: 0 closes, 2 adds, 3
' changes, 4 deletes, 6 is inquiry, 8 cancels and 9 executes. Each field's KeyDown routine asks
' pvoComInp.pufnc_FctrlTreatGet for a treatment code (0, 1 or 2) and moves focus forward or back.
' The target of each move depends on pvfnc_SelSwGet and on which fields are read-only. The focus
' event from ucHyokaInputf011 highlights one question label and records its button name in
' pvsQNext.
Partial Public Class HyokaInputf01
    Inherits System.Windows.Forms.Form

    'ラジオボタンポイント入力処理
    '*******************************
    Private Sub optQ_GetFocus(ByVal psQnm As String) Handles ucHyokaInputf011.puEvtGetFocus

        ' Every question label is first reset to the window colour, so at most one label stays
        ' yellow after the call. This list has to cover every label in tlpQPoint, or an old
        ' highlight can remain.
        QuestionLabelQ010.BackColor = System.Drawing.SystemColors.Window
        QuestionLabelQ020.BackColor = System.Drawing.SystemColors.Window
        QuestionLabelQ030.BackColor = System.Drawing.SystemColors.Window
        QuestionLabelQ040.BackColor = System.Drawing.SystemColors.Window
        QuestionLabelQ050.BackColor = System.Drawing.SystemColors.Window
        QuestionLabelQ051.BackColor = System.Drawing.SystemColors.Window
        QuestionLabelQ060.BackColor = System.Drawing.SystemColors.Window
        QuestionLabelQ070.BackColor = System.Drawing.SystemColors.Window
        lblQ080.BackColor = System.Drawing.SystemColors.Window
        lblQ090.BackColor = System.Drawing.SystemColors.Window
        QuestionLabelQ100.BackColor = System.Drawing.SystemColors.Window
        lblQ110.BackColor = System.Drawing.SystemColors.Window
        QuestionLabelQ120.BackColor = System.Drawing.SystemColors.Window
        QuestionLabelQ121.BackColor = System.Drawing.SystemColors.Window
        lblQ130.BackColor = System.Drawing.SystemColors.Window

        ' An empty name or "Q000" only clears the highlights and leaves pvsQNext unchanged.
        ' Otherwise the name gets a prefix and is looked up by control name inside tlpQPoint, e.g.
        ' "Q050" becomes "lblQ050". That control has to exist there.
        If psQnm <> "" AndAlso psQnm <> "Q000" Then
            Me.tlpQPoint.Controls("lbl" & psQnm).BackColor = Color.Yellow
            ' pvsQNext holds the matching button name, e.g. "cmdQ050". The Activated setup builds
            ' the same form and cuts the question code back out with Substring(3, 4).
            pvsQNext = "cmd" & psQnm
        End If
    End Sub

    '------------------------------------------------------------------------------------------------------------------------
    ' プロパティー定義
    '------------------------------------------------------------------------------------------------------------------------


    '------------------------------------------------------------------------------------------------------------------------
    ' フォーム変数定義
    '------------------------------------------------------------------------------------------------------------------------

    '引継ぎデータ

    '設問次移動項目

    '------------------------------------------------------------------------------------------------------------------------
    ' イベントプロシージャ
    '------------------------------------------------------------------------------------------------------------------------

    '------------------------------------------------------------------------------------------------------------------------
    ' フォームイベント
    '------------------------------------------------------------------------------------------------------------------------

    '起動時処理
    Private Sub HyokaInputf01_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Load runs before the first Activated event, and the one-time setup there relies on
        ' pvsub_Load resetting pvyFirstSw to 0.
        Call pvsub_Load()

    End Sub

    'アクティブ時処理
    Private Sub HyokaInputf01_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' Activated fires every time the form regains focus; pvsub_Activated itself limits its
        ' work to the first call.
        Call pvsub_Activated()

    End Sub

    'Shown後処理
    Private Sub HyokaInputf01_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        Call pvsub_Shown()

    End Sub

    '------------------------------------------------------------------------------------------------------------------------
    ' メニューイベント
    '------------------------------------------------------------------------------------------------------------------------

    '個票入力メニュー選択処理
    Private Sub tbaMenu_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbaMenu.ButtonClick

        ' The clicked button's position in the Buttons collection is used as the menu index, so
        ' reordering toolbar buttons changes which pvsub_ToolMenu case runs.
        Call pvsub_ToolMenu(tbaMenu.Buttons.IndexOf(e.Button))

    End Sub

    '個票入力メニューキー入力処理
    Private Sub tbaMenu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbaMenu.KeyDown

        ' Only the key value and the Shift flag are forwarded; Ctrl and Alt states are not passed
        ' on.
        Call pvsub_tbaMenu_KeyDown(sender, e.KeyValue, e.Shift)

    End Sub

    '------------------------------------------------------------------------------------------------------------------------
    ' 入力項目イベント
    '------------------------------------------------------------------------------------------------------------------------

    '調査年月日キー入力処理
    Private Sub ucdChosaYmd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ucdChosaYmd.KeyDown

        ' Like every field handler here, this passes the key and Shift state to a routine that
        ' gets a treatment code from pvoComInp.pufnc_FctrlTreatGet and moves focus by it.
        Call pvsub_ucdChosaYmd_KeyDown(e.KeyValue, e.Shift)

    End Sub

    '調査年キー入力処理
    Private Sub uctChosaNen_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles uctChosaNen.KeyDown

        Call pvsub_uctChosaNen_KeyDown(e.KeyValue, e.Shift)

    End Sub

    '関係者ID KeyDown
    '************************************************************************************************
    Private Sub uctKAnjaId_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles uctKanjaId.KeyDown

        'イベント処理へ

        '関係者ID KeyDown
        Call pvsub_uctKanjaId_KeyDown(e.KeyValue, e.Shift)

    End Sub

    '枝番号キー入力処理
    Private Sub ucnEdaNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ucnEdaNo.KeyDown

        ' The branch-number field never validates in its own routine; navigation from it depends
        ' only on whether the ID field is read-only.
        Call pvsub_ucnEdaNo_KeyDown(e.KeyValue, e.Shift)

    End Sub

    '------------------------------------------------------------------------------------------------------------------------
    ' ボタンイベント
    '------------------------------------------------------------------------------------------------------------------------

    '関係者ID選択ボタンクリック時処理
    Private Sub cmdKanjaIdSel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKanjaIdSel.Click

        ' A click is handled as an Enter press without Shift, so mouse and keyboard share one
        ' routine and the same treatment-code lookup.
        Call pvsub_cmdKanjaIdSel_KeyDown(Keys.Enter, False)

    End Sub

    '関係者ID選択ボタンキー入力処理
    Private Sub cmdKanjaIdSel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdKanjaIdSel.KeyDown

        Call pvsub_cmdKanjaIdSel_KeyDown(e.KeyValue, e.Shift)

    End Sub

    '関係者ID選択ボタンプレビューキー入力処理
    Private Sub cmdKanjaIdSel_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles cmdKanjaIdSel.PreviewKeyDown

        ' PreviewKeyDown passes the button and the raw preview arguments to pvsub_ButtonKeyStop
        ' before the button's KeyDown is raised.
        Call pvsub_ButtonKeyStop(sender, e)

    End Sub

    '関係者開始ボタンクリック時処理
    Private Sub cmdKanjaStart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKanjaStart.Click

        ' As with the selection button, a click on the start button is handled as Enter without
        ' Shift.
        Call pvsub_cmdKanjaStart_KeyDown(Keys.Enter, False)

    End Sub

    '関係者開始ボタンキー入力処理
    Private Sub cmdKanjaStart_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdKanjaStart.KeyDown

        Call pvsub_cmdKanjaStart_KeyDown(e.KeyValue, e.Shift)

    End Sub

    '関係者開始ボタンプレビューキー入力処理
    Private Sub cmdKanjaStart_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles cmdKanjaStart.PreviewKeyDown

        Call pvsub_ButtonKeyStop(sender, e)

    End Sub

    '関係者氏名キー入力処理
    Private Sub uctKanjaNm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles uctKanjaNm.KeyDown

        Call pvsub_uctKanjaNm_KeyDown(e.KeyValue, e.Shift)

    End Sub

    '関係者ひらがなキー入力処理
    Private Sub uctKanjaKana_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles uctKanjaKana.KeyDown

        Call pvsub_uctKanjaKana_KeyDown(e.KeyValue, e.Shift)

    End Sub

    '性別ラジオCheckedChanged時処理
    Private Sub pnlSeibetsu_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optMan.CheckedChanged, optWoman.CheckedChanged

        ' Both a change of the checked radio button and focus arriving on either button recompute
        ' tab stops through pvsub_TabStop.
        Call pvsub_TabStop()

    End Sub

    '性別ラジオGotFocus時処理
    Private Sub pnlSeibetsu_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles optMan.GotFocus, optWoman.GotFocus

        Call pvsub_TabStop()

    End Sub

    '性別ラジオキー入力処理
    Private Sub pnlSeibetsu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles optMan.KeyDown, optWoman.KeyDown

        ' Both radio buttons share one key routine, which receives only the key value and Shift
        ' state, not which button was pressed.
        Call pvs_pnlSeibetsu_KeyDown(e.KeyValue, e.Shift)

    End Sub

    '生年月日キー入力処理
    Private Sub ucdBirthYmd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ucdBirthYmd.KeyDown

        Call pvsub_ucdBirthYmd_KeyDown(e.KeyValue, e.Shift)

    End Sub

    '年齢キー入力処理
    Private Sub ucnNenrei_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ucnNenrei.KeyDown

        Call pvsub_ucnNenrei_KeyDown(e.KeyValue, e.Shift)

    End Sub

    '転帰年月日キー入力処理
    Private Sub ucdEndYmd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ucdEndYmd.KeyDown

        Call pvsub_ucdEndYmd_KeyDown(e.KeyValue, e.Shift)

    End Sub

    '死亡時年齢キー入力処理
    Private Sub ucnEndNenrei_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ucnEndNenrei.KeyDown

        Call pvsub_ucnEndNenrei_KeyDown(e.KeyValue, e.Shift)

    End Sub

    '病名キー入力処理
    Private Sub uctByomei_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles uctByomei.KeyDown

        Call pvsub_uctByomei_KeyDown(e.KeyValue, e.Shift)

    End Sub
    '障害名キー入力処理
    Private Sub uctShogaimei_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles uctShogaimei.KeyDown

        Call pvsub_uctShogaimei_KeyDown(e.KeyValue, e.Shift)

    End Sub

    'ポイント
    Private Sub cmdQ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdQ070.Click, cmdQ060.Click, cmdQ120.Click, cmdQ121.Click, cmdQ130.Click, cmdQ100.Click, cmdQ090.Click, cmdQ080.Click, cmdQ010.Click, cmdQ020.Click, cmdQ030.Click, cmdQ040.Click, cmdQ050.Click, cmdQ051.Click, cmdQ110.Click

        ' A click on any question button is handled as Enter on that button; sender tells
        ' pvsub_cmdQ_KeyDown which question it was.
        Call pvsub_cmdQ_KeyDown(sender, Keys.Enter, False)

    End Sub

    ''' <summary>
    ''' This handles the same fifteen question buttons as the Click handler, listed in a different
    ''' order. The optQ_GetFocus label list covers the same fifteen question codes, so a new
    ''' question needs all three lists.
    ''' </summary>
    Private Sub cmdQ_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdQ070.KeyDown, cmdQ060.KeyDown, cmdQ130.KeyDown, cmdQ121.KeyDown, cmdQ120.KeyDown, cmdQ100.KeyDown, cmdQ090.KeyDown, cmdQ080.KeyDown, cmdQ010.KeyDown, cmdQ020.KeyDown, cmdQ030.KeyDown, cmdQ040.KeyDown, cmdQ050.KeyDown, cmdQ110.KeyDown, cmdQ051.KeyDown

        Call pvsub_cmdQ_KeyDown(sender, e.KeyValue, e.Shift)

    End Sub

    '次問ボタンクリック時処理
    Private Sub cmdQNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdQNext.Click

        ' A click is forwarded as a Tab without Shift.
        Call pvsub_cmdQNext_KeyDown(Keys.Tab, False)

    End Sub

    '次問ボタンキー入力処理
    Private Sub cmdQNext_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdQNext.KeyDown

        ' The pressed key is not used: any key reaching KeyDown is forwarded as Tab without Shift,
        ' exactly like a click.
        Call pvsub_cmdQNext_KeyDown(Keys.Tab, False)
    End Sub

    '次問ボタンプレビューキー入力処理
    Private Sub cmdQNext_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles cmdQNext.PreviewKeyDown

        Call pvsub_ButtonKeyStop(sender, e)

    End Sub

    '更新ボタンクリック時処理
    Private Sub cmdFaiIdo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdFaiIdo.Click

        ' Click and KeyDown both forward Enter without Shift, so any key press on this button acts
        ' as a click.
        Call pvsub_cmdFaiIdo_KeyDown(Keys.Enter, False)

    End Sub

    '更新ボタンキー入力処理
    Private Sub cmdFaiIdo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdFaiIdo.KeyDown

        Call pvsub_cmdFaiIdo_KeyDown(Keys.Enter, False)

    End Sub

    '更新ボタンプレビューキー入力処理
    Private Sub cmdFaiIdo_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles cmdFaiIdo.PreviewKeyDown

        Call pvsub_ButtonKeyStop(sender, e)

    End Sub

    '次移動キークリック時処理
    Private Sub cmdSdlIdo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSdlIdo.Click

        ' As with the update button, click and any key press both forward Enter without Shift.
        Call pvsub_cmdSdlIdo_KeyDown(Keys.Enter, False)

    End Sub

    '次移動キーキー入力処理
    Private Sub cmdSdlIdo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdSdlIdo.KeyDown

        Call pvsub_cmdSdlIdo_KeyDown(Keys.Enter, False)

    End Sub

    '次移動キープレビューキー入力処理
    Private Sub cmdSdlIdo_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles cmdSdlIdo.PreviewKeyDown

        Call pvsub_ButtonKeyStop(sender, e)

    End Sub

    '------------------------------------------------------------------------------------------------------------------------
    ' 外部用サブルーチン
    '------------------------------------------------------------------------------------------------------------------------

    '------------------------------------------------------------------------------------------------------------------------
    ' 起動開始
    '
    ' 機能      : 起動開始時に使用するメソッド
    '
    ' 返り値    : True         ･･･正常
    '             False        ･･･異常
    '
    '------------------------------------------------------------------------------------------------------------------------
    Public Function pufnc_Start() As Boolean

        '終了状態
        pufnc_Start = True

    End Function
    '------------------------------------------------------------------------------------------------------------------------
    ' 終了
    '
    ' 機能      : 終了する時に使用するメソッド
    '
    '------------------------------------------------------------------------------------------------------------------------
    Public Sub pusub_End()


    End Sub

    '------------------------------------------------------------------------------------------------------------------------
    ' 内部サブルーチン
    '------------------------------------------------------------------------------------------------------------------------

    '起動時処理
    Private Sub pvsub_Load()

        '初期処理済フラグ
        pvyFirstSw = 0

        'コントロール属性設定ロード
        pvoComInp.pusub_FormInit(Me)

        ' The processing-mode label stays hidden until a pvsub_ToolMenu case sets its text and
        ' shows it.
        lblShori.Visible = False


        ' Inquiry mode hides toolbar buttons 1 to 9, renames button 0 to "戻る", and hides the ID
        ' selection and start controls. Every other mode hides only buttons 6 and 7.
        If pvsShoriMode = PVS_MENU_SEL Then

            With Me.tbaMenu.Buttons

                .Item(1).Visible = False
                .Item(2).Visible = False
                .Item(3).Visible = False
                .Item(4).Visible = False
                .Item(5).Visible = False
                .Item(6).Visible = False
                .Item(7).Visible = False
                .Item(8).Visible = False
                .Item(9).Visible = False

                .Item(0).Text = "戻る"

                cmdKanjaIdSel.Visible = False
                cmdKanjaStart.Visible = False

                lblKanjaStart.Visible = False
            End With

        Else
            ' Buttons 6 and 7 are the inquiry and cancel indexes handled in pvsub_ToolMenu;
            ' outside inquiry mode they are not offered on the toolbar.
            With Me.tbaMenu.Buttons

                .Item(6).Visible = False
                .Item(7).Visible = False

            End With

        End If

        '終了状態
        Cursor.Current = Cursors.Default

    End Sub

    'アクティブ時処理
    Private Sub pvsub_Activated()

        '初期処理済の場合
        If pvyFirstSw <> 0 Then

            ' pvsub_Load set pvyFirstSw to 0, so only the first activation after loading runs the
            ' mode setup. Later activations, such as returning from a dialog shown by this form,
            ' leave the screen untouched. An empty pvsShoriMode skips the setup and opens in the
            ' case 2 state.
            Exit Sub

        End If

        '初期処理済フラグ
        pvyFirstSw = 1

        '起動処理の場合
        If pvsShoriMode <> "" Then

            '処理モード判定
            Select Case pvsShoriMode

                '照会処理
                Case PVS_MENU_SEL

                    '照会処理モード

                    'メニュー変更
                    Call pvsub_ToolMenu(6)

                    '画面初期データ設定
                    Me.uctChosaNen.Text = pviChosaNen.ToString
                    ' In inquiry mode the passed year, ID and branch number are shown and checked,
                    ' but the results of pvfnc_KanjaIdChk and ValidateEntry do not change the
                    ' flow.
                    Me.uctKanjaId.Text = pvsKanjaId
                    '関係者ID チェック
                    pvfnc_KanjaIdChk()
                    Me.ucnEdaNo.Text = pviEdaNo
                    '枝番号 チェック
                    ValidateEntry()

                    '入力項目の入力制御
                    pvsub_InputCtrl(20)

                    ' pnlKaiQ000 is focused first, then the first question panel inside
                    ' ucHyokaInputf011 is focused through pvsQNext.
                    With ucHyokaInputf011
                        .pnlKaiQ000.Focus()
                        pvsQNext = "cmdQ010"
                        ' Substring(3, 4) of "cmdQ010" is "Q010", so the panel "pnlKaiQ010" inside
                        ' ucHyokaInputf011 receives focus after pnlKaiQ000. The last Focus
                        ' call in this branch decides where focus finally rests.
                        .Controls("pnlKai" & pvsQNext.Substring(3, 4)).Focus()

                    End With

                    '前の画面のキー名を設定
                    With Me.tbaMenu
                        ' The toolbar takes the final focus, so in inquiry mode keyboard input
                        ' starts at the menu rather than in a question panel.
                        .Focus()
                    End With


                '新規処理,変更処理
                Case PVS_MENU_ADD, PVS_MENU_UPD

                    '新規処理、及び変更処理モード

                    'メニュー変更
                    Call pvsub_ToolMenu(3)

                    '画面初期データ設定
                    Me.uctChosaNen.Text = pviChosaNen.ToString
                    ' Add and change modes first switch to the case 3 state, then check the ID. A
                    ' failed check clears pvsShoriMode, shows the case 2 menu and stops.
                    Me.uctKanjaId.Text = pvsKanjaId

                    If pvfnc_KanjaIdChk() = True Then
                        '関係者ID チェック 
                        Me.ucnEdaNo.Text = pviEdaNo
                        ' A False result from ValidateEntry rebuilds the screen in the case 2
                        ' state, reloads the header from pvoChosaYmd and checks again. A True
                        ' result keeps the case 3 state and goes on to input.
                        If ValidateEntry() = False Then
                            '枝番号 チェック
                            'メニュー変更
                            Call pvsub_ToolMenu(2)

                            '画面初期データ設定
                            Me.ucdChosaYmd.ucDate = pvoChosaYmd
                            ' The year is taken from the year part of the date just placed in
                            ' ucdChosaYmd, not from pviChosaNen, so the two header fields agree.
                            Me.uctChosaNen.Text = DatePart(DateInterval.Year, Me.ucdChosaYmd.ucDateTimeValue)
                            ' The ID and branch number are set again because pvsub_ToolMenu(2) has
                            ' just cleared the inputs through pusub_FormClear.
                            Me.uctKanjaId.Text = pvsKanjaId
                            '関係者ID チェック
                            If pvfnc_KanjaIdChk() = True Then

                                ' In this second pass a False from ValidateEntry lets input
                                ' continue. A True cancels the mode and returns to the case 2
                                ' menu.
                                Me.ucnEdaNo.Text = pviEdaNo

                                '枝番号 チェック
                                If ValidateEntry() = False Then

                                    '入力項目の入力制御
                                    pvsub_InputCtrl(20)

                                Else

                                    '処理モードに戻す
                                    pvsShoriMode = ""

                                    'メニュー変更(処理前の状態）
                                    Call pvsub_ToolMenu(2)

                                    ' Leaving here skips the question-panel and uctByomei focus
                                    ' steps below.
                                    Exit Sub


                                End If

                            Else

                                '処理モードに戻す
                                pvsShoriMode = ""

                                'メニュー変更(処理前の状態）
                                Call pvsub_ToolMenu(2)

                                ' A failed ID check on the second pass also ends with the mode
                                ' cleared and the case 2 menu shown.
                                Exit Sub

                            End If

                            ' The question panels are focused first so pvsQNext starts at the
                            ' first question. Then uctByomei takes the final focus with its text
                            ' selected.
                            With ucHyokaInputf011
                                .pnlKaiQ000.Focus()
                                pvsQNext = "cmdQ010"
                                .Controls("pnlKai" & pvsQNext.Substring(3, 4)).Focus()

                                Me.uctByomei.Focus()
                                Me.uctByomei.SelectAll()
                            End With

                        Else

                            '入力項目の入力制御
                            pvsub_InputCtrl(20)

                            '前の画面のキー名を設定
                            With Me.ucHyokaInputf011
                                ' Same focus order as the case 2 path: question panels first, then
                                ' uctByomei with its contents selected.
                                .pnlKaiQ000.Focus()
                                pvsQNext = "cmdQ010"
                                .Controls("pnlKai" & pvsQNext.Substring(3, 4)).Focus()

                            End With


                            '初期項目へフォーカス設定
                            Me.uctByomei.Focus()
                            Me.uctByomei.SelectAll()


                        End If

                    Else


                        '処理モードに戻す
                        pvsShoriMode = ""

                        'メニュー変更(処理前の状態）
                        Call pvsub_ToolMenu(2)

                        ' A failed first ID check ends the setup without touching the branch
                        ' number.
                        Exit Sub
                    End If

                '削除処理
                Case PVS_MENU_DEL

                    '削除処理モード

                    'メニュー変更
                    Call pvsub_ToolMenu(4)

                    '画面初期データ設定
                    Me.uctChosaNen.Text = pviChosaNen.ToString
                    ' Delete mode reads ValidateEntry the opposite way from add: False cancels to
                    ' the case 2 menu, while True locks the inputs and moves to the toolbar.
                    Me.uctKanjaId.Text = pvsKanjaId
                    '関係者ID チェック
                    If pvfnc_KanjaIdChk() = True Then
                        Me.ucnEdaNo.Text = pviEdaNo
                        '枝番号 チェック

                        If ValidateEntry() = False Then
                            '処理モードに戻す
                            pvsShoriMode = ""

                            'メニュー変更(処理前の状態）
                            Call pvsub_ToolMenu(2)
                        Else
                            '入力項目の入力制御
                            pvsub_InputCtrl(20)

                            '前の画面のキー名を設定
                            With Me.ucHyokaInputf011
                                .pnlKaiQ000.Focus()
                                pvsQNext = "cmdQ010"
                                .Controls("pnlKai" & pvsQNext.Substring(3, 4)).Focus()

                            End With

                            '前の画面のキー名を設定
                            With Me.tbaMenu
                                .Focus()
                            End With
                        End If
                    Else
                        '処理モードに戻す
                        pvsShoriMode = ""

                        'メニュー変更(処理前の状態）
                        Call pvsub_ToolMenu(2)

                    End If

                ' Any other non-empty mode shows the case 2 menu but leaves pvsShoriMode as it
                ' was.
                Case Else

                    'メニュー変更
                    pvsub_ToolMenu(2)


            End Select

        Else

            ' An empty processing mode opens the form in the case 2 state.
            Call pvsub_ToolMenu(2)


        End If


    End Sub

    'Shown後処理
    Private Sub pvsub_Shown()

    End Sub

    '個票入力メニュー選択処理
    Private Sub pvsub_ToolMenu(ByVal piIndex As Integer)

        'メニュー項目判定
        Select Case piIndex

            'Input:モードの場合を選択した時
            Case 0

                ' Outside inquiry mode, closing asks for confirmation. Answering No leaves the
                ' form open and pvsJiShori unchanged. Inquiry mode closes at once.
                If pvsShoriMode <> PVS_MENU_SEL Then

                    'メッセージボックス表示
                    If MsgBox("処理を終了します。よろしいですか？", _
                               MsgBoxStyle.Information Or MsgBoxStyle.YesNo, _
                               "確認メッセージ") = MsgBoxResult.Yes Then

                        ' pvsJiShori is emptied before Close in both branches.
                        pvsJiShori = ""

                        '画面クローズ
                        Me.Close()

                    End If

                Else

                    pvsJiShori = ""

                    '画面クローズ
                    Me.Close()

                End If

            '新規入力処理
            Case 2

                'メニューバーの設定
                pvoComInp.pusub_ToolBarSet(piIndex, Me.tbaMenu)

                '入力項目のクリア
                pvoComInp.pusub_FormClear(Me, Me.Name)

                '画面初期データ設定
                pvsub_InitDisp()

                '入力項目の入力制御
                pvsub_InputCtrl(10)

                '保存ボタンの設定

                tbaMenu.Buttons.Item("tbaMenuExe").Text = "保存"

                'バーへの表示処理

                Me.lblShori.Text = "登録処理"
                ' Cases 2, 3 and 4 share the same toolbar, clear, initial display and
                ' input-control steps. They differ only in the execute button caption, this label
                ' text and the first focused field.
                Me.lblShori.Visible = True


                ' The date defaults to the current time, and the year field is derived from it
                ' through ucDateTimeValue so the two stay consistent.
                Me.ucdChosaYmd.ucDate = Now()
                Me.uctChosaNen.Text = DatePart(DateInterval.Year, Me.ucdChosaYmd.ucDateTimeValue)

                '初期フォーカスセット
                With Me.uctKanjaId

                    ' Case 2 starts at the ID field, while cases 3, 4 and 6 start at the year
                    ' field.
                    .Focus()
                    .SelectAll()

                End With

            '修正入力処理
            Case 3

                'メニューバーの設定
                pvoComInp.pusub_ToolBarSet(piIndex, Me.tbaMenu)

                '入力項目のクリア
                pvoComInp.pusub_FormClear(Me, Me.Name)

                '画面初期データ設定
                pvsub_InitDisp()

                '入力項目の入力制御
                pvsub_InputCtrl(10)

                '保存ボタンの設定

                tbaMenu.Buttons.Item("tbaMenuExe").Text = "保存"

                'バーへの表示処理
                Me.lblShori.Text = "変更処理"
                ' Change mode keeps the "保存" caption set above, so saving and changing share the
                ' execute button.
                Me.lblShori.Visible = True

                '初期フォーカスセット
                With Me.uctChosaNen

                    .Focus()
                    .SelectAll()

                End With

            '削除処理
            Case 4

                'メニューバーの設定
                pvoComInp.pusub_ToolBarSet(piIndex, Me.tbaMenu)

                '入力項目のクリア
                pvoComInp.pusub_FormClear(Me, Me.Name)

                '画面初期データ設定
                pvsub_InitDisp()

                '入力項目の入力制御
                pvsub_InputCtrl(10)

                '保存ボタンの設定

                tbaMenu.Buttons.Item("tbaMenuExe").Text = "削除"

                'バーへの表示処理
                Me.lblShori.Text = "削除処理"
                ' Delete mode relabels the same execute button, so pvfnc_Execute decides what
                ' happens from the mode, not from the caption.
                Me.lblShori.Visible = True


                '初期フォーカスセット
                With Me.uctChosaNen

                    .Focus()
                    .SelectAll()

                End With

            '照会処理
            Case 6

                'メニューバーの設定
                pvoComInp.pusub_ToolBarSet(piIndex, Me.tbaMenu)

                '入力項目のクリア
                pvoComInp.pusub_FormClear(Me, Me.Name)

                '画面初期データ設定
                pvsub_InitDisp()

                'バーへの表示処理
                Me.lblShori.Text = "照会処理"
                Me.lblShori.Visible = True
                ' Inquiry hides the execute button; case 8 makes it visible again.
                Me.tbaMenu.Buttons.Item("tbaMenuExe").Visible = False

                '項目ロック

                pvsub_InputCtrl(10)


                '初期フォーカスセット
                Me.uctChosaNen.Focus()
                Me.uctChosaNen.SelectAll()

            '中止処理
            Case 8

                ' Cancel restores the execute button that inquiry mode hid.
                Me.tbaMenu.Buttons.Item("tbaMenuExe").Visible = True

                'TAG クリア--->復活
                '入力項目のクリア

                If pvfnc_SelSwGet() = 2 Then
                    ' When pvfnc_SelSwGet returns 2, the date and year Tags are blanked for the
                    ' clear and set back to "CL" afterwards. The Tag is the only thing that
                    ' differs from the plain clear in the other branch.
                    Me.ucdChosaYmd.Tag = ""
                    Me.uctChosaNen.Tag = ""

                    pvoComInp.pusub_FormClear(Me, Me.Name)

                    ' "CL" is put back so the next clear in this state starts from the same Tags.
                    Me.ucdChosaYmd.Tag = "CL"
                    Me.uctChosaNen.Tag = "CL"

                Else

                    pvoComInp.pusub_FormClear(Me, Me.Name)

                End If


                '画面初期データ設定
                pvsub_InitDisp()

                '入力項目の入力制御
                pvsub_InputCtrl(10)


                '処理モードに戻す
                pvsShoriMode = ""

                '初期フォーカスセット
                If pvfnc_SelSwGet() = 2 Then
                    ' State 2 returns focus to the ID field and other states to the year field,
                    ' matching where key navigation in each state begins.
                    Me.uctKanjaId.Focus()
                    Me.uctKanjaId.SelectAll()

                Else
                    Me.uctChosaNen.Focus()
                    Me.uctChosaNen.SelectAll()

                End If


            '確定処理
            Case 9

                ' The pre-check pvfnc_ExecuteChk is skipped when pvfnc_SelSwGet returns 4.
                ' Otherwise a False result stops before the wait cursor or any execution.
                If pvfnc_SelSwGet() <> 4 Then
                    If pvfnc_ExecuteChk() = False Then

                        Exit Sub

                    End If
                End If

                '処理中カーソル
                Cursor.Current = Cursors.WaitCursor

                '確定処理実行
                If pvfnc_Execute() = False Then

                    '終了状態カーソル
                    Cursor.Current = Cursors.Default

                    ' On failure the cursor is restored and the entered data and mode stay as they
                    ' were, so the user can correct and retry.
                    Exit Sub

                End If

                '終了状態カーソル
                Cursor.Current = Cursors.Default

                'Clear処理の場合
                If pvfnc_SelSwGet() = 2 Then

                    'TAG クリア
                    '入力項目のクリア

                    Me.ucdChosaYmd.Tag = ""
                    ' After a successful execution the screen is reset exactly like cancel,
                    ' including the Tag handling and clearing pvsShoriMode.
                    Me.uctChosaNen.Tag = ""

                    pvoComInp.pusub_FormClear(Me, Me.Name)

                    Me.ucdChosaYmd.Tag = "CL"
                    Me.uctChosaNen.Tag = "CL"

                Else

                    pvoComInp.pusub_FormClear(Me, Me.Name)

                End If

                '画面初期データ設定
                pvsub_InitDisp()

                '入力項目の入力制御
                pvsub_InputCtrl(10)


                '処理モードに戻す
                pvsShoriMode = ""

                '初期フォーカスセット
                If pvfnc_SelSwGet() = 2 Then
                    Me.uctKanjaId.Focus()
                    Me.uctKanjaId.SelectAll()

                Else
                    Me.uctChosaNen.Focus()
                    Me.uctChosaNen.SelectAll()

                End If

        End Select


    End Sub

    'ツールメニューキー入力処理
    Private Sub pvsub_tbaMenu_KeyDown(ByVal poSender As Object, _
                                   ByVal piKeyValue As Integer, _
                                   ByVal pbShift As Boolean)

        'キー操作種別の判定
        Select Case Me.pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)


            ' Treatment code 0 does nothing while the toolbar has focus.
            Case 0

                '処理なし

            Case 2

                ' Code 2 enters the first editable header field: the date, else the year, else
                ' uctByomei.
                If Me.ucdChosaYmd.ReadOnly = False Then
                    '調査年月日へフォーカス
                    With Me.ucdChosaYmd
                        .Focus()
                        .SelectAll()
                    End With

                Else
                    '調査年へフォーカス
                    If Me.uctChosaNen.ReadOnly = False Then
                        With Me.uctChosaNen
                            .Focus()
                            .SelectAll()
                        End With
                    Else
                        With Me.uctByomei
                            .Focus()
                            .SelectAll()
                        End With
                    End If

                End If


            ' Code 1 keeps focus on the toolbar.
            Case 1

                'フォーカスをツールボタンへ
                Me.tbaMenu.Focus()

        End Select

    End Sub

    '調査年月日キー入力処理
    Private Sub pvsub_ucdChosaYmd_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        'キー操作種別の判定
        Select Case Me.pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)

            ' Code 0 sets pvbEnterKey and queues a Tab keystroke through SendKeys, so the date
            ' check waits for a later code 2 pass.
            Case 0

                pvbEnterKey = True

                'TABキー送信
                SendKeys.Send("{TAB}")

            Case 2

                ' The date is validated only when pvbEnterKey was set by a code 0 pass; a plain
                ' code 2 key moves on unchecked. The flag is cleared before the check, so a failed
                ' check does not leave it set.
                If pvbEnterKey = True Then
                    pvbEnterKey = False

                    If Me.ucdChosaYmd.ReadOnly = False Then

                        '調査年月日チェック
                        If pvfnc_ChosaYmdChk() = False Then

                            ' A failed date check stops here without moving focus.
                            Exit Sub

                        End If

                    End If

                End If

                ' In state 2 the date is followed by the ID field; in other states by the year
                ' field.
                If pvfnc_SelSwGet() = 2 Then

                    '関係者へフォーカス
                    With Me.uctKanjaId
                        .Focus()
                        .SelectAll()
                    End With

                Else

                    '調査年へフォーカス
                    With Me.uctChosaNen
                        .Focus()
                        .SelectAll()
                    End With
                End If


            ' Code 1 from the date always returns to the toolbar.
            Case 1

                'フォーカスをツールボタンへ
                Me.tbaMenu.Focus()

        End Select

    End Sub

    '調査年キー入力処理
    Private Sub pvsub_uctChosaNen_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        'キー操作種別の判定
        Select Case Me.pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)

            Case 0

                ' In state 2, code 0 skips the year check and goes to the ID field, or to
                ' uctByomei when the ID is read-only. Other states check an editable year, and a
                ' failed check stops there.
                If pvfnc_SelSwGet() = 2 Then

                    '関係者ID へフォーカス
                    If Me.uctKanjaId.ReadOnly = False Then

                        With Me.uctKanjaId
                            .Focus()
                            .SelectAll()
                        End With
                    Else

                        With Me.uctByomei
                            .Focus()
                            .SelectAll()
                        End With

                    End If

                Else

                    If Me.uctChosaNen.ReadOnly = False Then
                        '調査年チェック
                        If pvfnc_ChosaNenChk() = False Then

                            Exit Sub

                        End If

                    End If

                    '関係者ID へフォーカス
                    With Me.uctKanjaId
                        .Focus()
                        .SelectAll()
                    End With

                End If

            ' Code 2 takes the same route as state 2's code 0 in every state, with no year check.
            Case 2


                '関係者ID へフォーカス
                If Me.uctKanjaId.ReadOnly = False Then

                    With Me.uctKanjaId
                        .Focus()
                        .SelectAll()
                    End With
                Else

                    With Me.uctByomei
                        .Focus()
                        .SelectAll()
                    End With

                End If

            Case 1

                ' Going back from the year leads to the date in state 2 and to the toolbar in
                ' other states.
                If pvfnc_SelSwGet() = 2 Then
                    '調査年月日へフォーカス
                    With Me.ucdChosaYmd
                        .Focus()
                        .SelectAll()
                    End With
                Else

                    'フォーカスをツールボタンへ
                    Me.tbaMenu.Focus()
                End If

        End Select

    End Sub

    '関係者ID キー入力処理
    Private Sub pvsub_uctKanjaId_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        'キー操作種別の判定
        Select Case Me.pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)

            Case 0

                ' An editable ID must pass pvfnc_KanjaIdChk before focus moves; a read-only ID is
                ' never checked.
                If Me.uctKanjaId.ReadOnly = False Then

                    '関係者ID チェック
                    If pvfnc_KanjaIdChk() = False Then

                        Exit Sub

                    End If

                    ' After a valid ID, state 2 continues to cmdKanjaStart and other states to the
                    ' branch number.
                    If pvfnc_SelSwGet() = 2 Then

                        '関係者開始ボタンへフォーカス
                        With cmdKanjaStart
                            .Focus()
                        End With

                    Else

                        '枝番号へフォーカス
                        With Me.ucnEdaNo
                            .Focus()
                            .SelectAll()
                        End With


                    End If

                Else


                    ' With a read-only ID, state 2 jumps straight to uctByomei, while other states
                    ' still visit the branch number.
                    If pvfnc_SelSwGet() = 2 Then

                        '病名へフォーカス
                        With Me.uctByomei
                            .Focus()
                            .SelectAll()
                        End With

                    Else

                        '枝番号へフォーカス
                        With Me.ucnEdaNo
                            .Focus()
                            .SelectAll()
                        End With

                    End If

                End If

            ' Code 2 uses the same targets as code 0 but never validates the ID.
            Case 2

                If pvfnc_SelSwGet() = 2 Then

                    If Me.uctKanjaId.ReadOnly = False Then
                        '関係者開始ボタンへフォーカス
                        With cmdKanjaStart
                            .Focus()
                        End With
                    Else

                        '病名へフォーカス
                        With Me.uctByomei
                            .Focus()
                            .SelectAll()
                        End With


                    End If

                Else

                    '枝番号へフォーカス
                    With Me.ucnEdaNo
                        .Focus()
                        .SelectAll()
                    End With
                End If


            Case 1

                ' Going back from the ID leads to the date in state 2 and to the year otherwise,
                ' matching the forward order.
                If pvfnc_SelSwGet() = 2 Then

                    '調査年月日へフォーカス
                    With Me.ucdChosaYmd
                        .Focus()
                        .SelectAll()
                    End With
                Else

                    '調査年へフォーカス
                    With Me.uctChosaNen
                        .Focus()
                        .SelectAll()
                    End With
                End If

        End Select

    End Sub

    '枝番号キー入力処理
    Private Sub pvsub_ucnEdaNo_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        'キー操作種別の判定
        Select Case Me.pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)

            ' Codes 0 and 2 behave the same here: an editable ID leads to cmdKanjaStart, a
            ' read-only one to uctByomei.
            Case 0

                If Me.uctKanjaId.ReadOnly = False Then
                    '関係者開始ボタンへフォーカス
                    With cmdKanjaStart
                        .Focus()
                    End With
                Else

                    '病名へフォーカス
                    With Me.uctByomei
                        .Focus()
                        .SelectAll()
                    End With
                End If

            Case 2

                If Me.uctKanjaId.ReadOnly = False Then
                    '関係者開始ボタンへフォーカス
                    With cmdKanjaStart
                        .Focus()
                    End With
                Else

                    '病名へフォーカス
                    With Me.uctByomei
                        .Focus()
                        .SelectAll()
                    End With
                End If


            ' Code 1 goes back to the ID field.
            Case 1

                '関係者IDへフォーカス
                With Me.uctKanjaId
                    .Focus()
                    .SelectAll()
                End With

        End Select

    End Sub

    '関係者ID選択ボタンキー入力処理
    Private Sub pvsub_cmdKanjaIdSel_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        'キー操作種別の判定
        Select Case Me.pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)

            Case 0

                ' In state 2 the KanjaSelf01 dialog returns only an ID. Other states use
                ' KanjaSelf02 with BiStandardKind, which returns date, year, ID and branch number
                ' together.
                If pvfnc_SelSwGet() = 2 Then

                    '関係者インスタンス生成
                    Dim foKanja As KanjaSelf01
                    ' An empty pKanjaId after the dialog closes means no choice was returned, and
                    ' the fields stay unchanged.
                    foKanja = New KanjaSelf01
                    With foKanja

                        'モードラップ表示
                        .ShowDialog()

                        '関係者IDに値が返ってきた場合
                        If .pKanjaId <> "" Then

                            '画面項目をセット
                            Me.uctKanjaId.Text = .pKanjaId

                            '次の項目へ
                            Call Me.pvsub_uctKanjaId_KeyDown(piKeyValue, pbShift)

                        End If

                        '関係者インスタンス解放
                        .Close()
                        ' The dialog is closed and disposed whether or not an ID came back.
                        .Dispose()


                    End With

                Else

                    '関係者インスタンス生成
                    Dim foKanja As KanjaSelf02
                    foKanja = New KanjaSelf02
                    With foKanja

                        'モードラップ表示
                        .pDataKbn = BiStandardKind
                        ' ShowDialog blocks until the dialog closes, so pDataKbn has to be set
                        ' before it and the results are read after it.
                        .ShowDialog()

                        '関係者IDに値が返ってきた場合
                        If .pKanjaId <> "" Then

                            '画面項目をセット
                            Me.ucdChosaYmd.Text = .pChosaYmd
                            ' The date, year, ID and branch number are all copied before any
                            ' navigation runs, so the checks see the returned values.
                            Me.uctChosaNen.Text = .pChosaNen
                            Me.uctKanjaId.Text = .pKanjaId
                            Me.ucnEdaNo.Text = .pEdaNo

                            '次の項目へ
                            Call Me.pvsub_uctKanjaId_KeyDown(piKeyValue, pbShift)
                            ' Both routines run with the original key. The ID routine checks the
                            ' ID and moves focus, then the branch-number routine moves it to
                            ' cmdKanjaStart or uctByomei, and that second move is where focus ends
                            ' up.
                            Call Me.pvsub_ucnEdaNo_KeyDown(piKeyValue, pbShift)

                        End If

                        '関係者インスタンス解放
                        .Close()
                        .Dispose()


                    End With

                End If


            ' Codes 2 and 1 both return focus to the ID field, so leaving the selection button in
            ' either direction lands there.
            Case 2

                '関係者IDへフォーカス
                With Me.uctKanjaId
                    .Focus()
                    .SelectAll()
                End With

            Case 1

                '関係者IDへフォーカス
                With Me.uctKanjaId
                    .Focus()
                    .SelectAll()
                End With

        End Select

    End Sub

End Class
