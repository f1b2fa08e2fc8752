' Drives an assessment entry form by routing toolbar, button and key events into shared routines.
' Those routines switch the form between new, change, delete and view modes, move focus field by
' field, and keep the eleven question score labels and their subtotals in step with answers raised
' by ucHyokaInputf031. A caller sets pShoriMode and the other properties before the form loads:
' pvsub_Load reads the mode to shape the toolbar, and the first Activated event uses the
' properties to fill the header and run the ID and branch-number checks. Each field's key routine
' asks _comInput.pufnc_FctrlTreatGet to turn the key and Shift state into 0, 1 or 2, then moves
' focus on, back or to the toolbar, with the 0 path running field checks. Clicks are replayed as
' key presses so mouse and keyboard share one path, and pvsub_ToolMenu, keyed by toolbar button
' index, is the one place where mode changes, clears, saves and closing happen.
Option Strict Off
Option Explicit On

Partial Public Class HyokaInputf03
    Inherits System.Windows.Forms.Form

    ' ************************************************************************************************
    '     機能　： Ｑ０の個別フォーカス設定
    '     関数名： Sub optQ_GetFocus
    '     引数　： Q?のコントロール名
    '     戻り値： なし
    '     機能説明：
    '     備考　：
    ' ************************************************************************************************
    Private Sub optQ_GetFocus(ByVal psQnm As String) Handles ucHyokaInputf031.puEvtGetFocus
        'ポジションの色付け処理用
        lblQ010.BackColor = SystemColors.Window
        ' Every one of the eleven labels is reset here, so at most one row stays highlighted once
        ' the branch below marks the current question; for "" or "Q000" all rows end up plain.
        lblQ020.BackColor = SystemColors.Window
        lblQ030.BackColor = SystemColors.Window
        lblQ040.BackColor = SystemColors.Window
        lblQ050.BackColor = SystemColors.Window
        lblQ060.BackColor = SystemColors.Window
        lblQ070.BackColor = SystemColors.Window
        lblQ080.BackColor = SystemColors.Window
        lblQ090.BackColor = SystemColors.Window
        lblQ100.BackColor = SystemColors.Window
        lblQ110.BackColor = SystemColors.Window
        'ポジションの色付け処理
        If psQnm = "" Or psQnm = "Q000" Then
        Else
            ' psQnm must name a label inside tlpQPoint once "lbl" is prefixed (for example "Q050"
            ' finds lblQ050), because Controls returns Nothing for an unknown name. The same text
            ' prefixed with "cmd" is kept in pvsQNext, the shared record of the current question
            ' that pvsub_Activated also sets.
            tlpQPoint.Controls("lbl" & psQnm).BackColor = Color.Yellow
            pvsQNext = "cmd" & psQnm
        End If

    End Sub

    ' *********************************************************************************
    '     機能　： 設問の回答変更（点数表示と小計・合計の再計算）
    '     関数名： Sub optQ_CheckedChanged
    '     引数　： psQnm : 設問（Q010～Q110）, psPoint : 回答の点数
    '     戻り値： なし
    '     機能説明： 小計は P1=Q010～Q040, P2=Q050～Q060, P3=Q070～Q080, P4=Q090～Q100, P5=Q110
    '     備考　： 空欄の点数は 0 として数える
    ' *********************************************************************************
    Private Sub optQ_CheckedChanged(ByVal psQnm As String, ByVal psPoint As String) Handles ucHyokaInputf031.puEvtCheckedChanged

        ' Highlighting runs first, so an answer change also marks its row and updates pvsQNext
        ' even when the question was never focused through puEvtGetFocus.
        optQ_GetFocus(psQnm)
        ' The score text is written before the sums because every subtotal below is recomputed
        ' from all the label texts rather than adjusted by the change.
        tlpQPoint.Controls("lbl" & psQnm).Text = psPoint

        ' Val reads the leading number of each label and gives 0 for an empty one, so unanswered
        ' questions count as zero; Option Strict Off lets the Double sum go straight into Text.
        ' Example: Q010=2, Q020=1, Q030 blank and Q040=3 give P1 = 6.
        lblP1.Text = Val(lblQ010.Text) + Val(lblQ020.Text) + Val(lblQ030.Text) + Val(lblQ040.Text)
        lblP2.Text = Val(lblQ050.Text) + Val(lblQ060.Text)
        lblP3.Text = Val(lblQ070.Text) + Val(lblQ080.Text)
        lblP4.Text = Val(lblQ090.Text) + Val(lblQ100.Text)
        lblP5.Text = Val(lblQ110.Text)
        ' The grand total is built from the subtotal labels just written, so it must stay after
        ' them; continuing the example with P2=4, P3=0, P4=5 and P5=1, lblPG shows 16.
        lblPG.Text = Val(lblP1.Text) + Val(lblP2.Text) + Val(lblP3.Text) + Val(lblP4.Text) + Val(lblP5.Text)

    End Sub

    ' *********************************************************************************
    '     機能　： 設問からのキー（Q010 の Shift+Tab、Q110 の Enter）
    '     関数名： Sub optQ_KeyDown
    '     引数　： piKeyValue : キーコード, pbShift : 修飾キー
    '     戻り値： なし
    '     機能説明： Shift+Tab は障害名へ、Enter は病名へフォーカス移動
    '     備考　：
    ' *********************************************************************************
    Private Sub optQ_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean) Handles ucHyokaInputf031.puEvtKeyDown

        ' Masking with Keys.KeyCode drops modifier bits, so Shift+Tab arrives as Tab and the Shift
        ' state comes only from pbShift.
        piKeyValue = piKeyValue And Keys.KeyCode
        Select Case piKeyValue
            Case Keys.Tab
                ' Tab without Shift falls through with no action here.
                If pbShift Then
                    uctShogaimei.Focus()
                    uctShogaimei.SelectAll()
                End If
            ' Enter moves to uctByomei whether or not Shift is held.
            Case Keys.Enter
                uctByomei.Focus()
                uctByomei.SelectAll()
        End Select

    End Sub

    ' *********************************************************************************
    '     機能　： フォームロード
    '     関数名： Private Sub HyokaInputf03_Load
    '     引数　： sender As System.Object   : オブジェクト
    '             ： e As System.EventArgs : イベント
    '     戻り値： なし
    '     機能説明：
    '     備考　：
    ' *********************************************************************************
    Private Sub HyokaInputf03_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'ロード処理
        pvsub_Load()

    End Sub

    ' *********************************************************************************
    '     機能　： フォームが表示されたとき
    '     関数名： Private Sub HyokaInputf03_Activated
    '     引数　： sender As System.Object   : オブジェクト
    '             ： e As System.EventArgs : イベント
    '     戻り値： なし
    '     機能説明：
    '     備考　：
    ' *********************************************************************************
    Private Sub HyokaInputf03_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated

        ' Activated fires on every activation, including when the form becomes active again after
        ' the patient pickers opened in pvsub_cmdKanjaIdSel_KeyDown close; pvsub_Activated guards
        ' itself with pvyFirstSw so its setup runs once per load.
        pvsub_Activated()

    End Sub

    ' *********************************************************************************
    '     機能　： フォーム表示完了(ユーザーに見えるようになった)
    '     関数名： Private Sub HyokaInputf03_Shown
    '     引数　： sender As System.Object   : オブジェクト
    '             ： e As System.EventArgs : イベント
    '     戻り値： なし
    '     機能説明：
    '     備考　：
    ' *********************************************************************************
    Private Sub HyokaInputf03_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown

        ' pvsub_Shown is empty, so this handler has no effect.
        pvsub_Shown()

    End Sub

    ' *********************************************************************************
    '     機能　: ツールバーメニュークリック時
    '     関数名: Private Sub tbaMenu_ButtonClick
    '     引数　: sender As System.Object
    '           : e As System.Windows.Forms.ToolBarButtonClickEventArgs
    '     戻り値: なし
    '     機能説明：
    '     備考　：
    ' *********************************************************************************
    Private Sub tbaMenu_ButtonClick(sender As Object, e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbaMenu.ButtonClick

        ' The button's position in tbaMenu.Buttons, not its name, selects the action in
        ' pvsub_ToolMenu, so reordering toolbar buttons changes what each one does; position 9,
        ' for example, runs the save or delete.
        pvsub_ToolMenu(tbaMenu.Buttons.IndexOf(e.Button))

    End Sub

    ' *********************************************************************************
    '     機能　： キーダウン（ツールバー）
    '     名称　： Private Sub tbaMenu_KeyDown
    '     引数　： sender As Object,  : イベントの発生源オブジェクト
    '               e As System.Windows.Forms.KeyEventArgs : イベント
    '     戻り地： なし
    '     機能説明：
    '     備考  ：
    ' *********************************************************************************
    Private Sub tbaMenu_KeyDown(ByVal sender As Object, _
                                ByVal e As System.Windows.Forms.KeyEventArgs) _
                            Handles tbaMenu.KeyDown

        ' KeyValue is the key code without modifiers and Shift travels separately, the same pair
        ' every field handler below forwards.
        pvsub_tbaMenu_KeyDown(sender, e.KeyValue, e.Shift)

    End Sub

    ' *********************************************************************************
    '     機能　: 調査年月日でのキーイベント
    '     関数名: Private Sub ucdChosaYmd_KeyDown
    '     引数　: sender As System.Object
    '           : e As System.Windows.Forms.KeyEventArgs
    '     戻り値: なし
    '     機能説明：
    '     備考　：
    ' *********************************************************************************
    Private Sub ucdChosaYmd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ucdChosaYmd.KeyDown

        ' Each field KeyDown handler forwards only KeyValue and Shift; each target routine is tied
        ' to one field, so the sender is not needed.
        pvsub_ucdChosaYmd_KeyDown(e.KeyValue, e.Shift)

    End Sub

    ' *********************************************************************************
    '     機能　: 調査年度でのキーイベント
    '     関数名: Private Sub uctChosaNen_KeyDown
    '     引数　: sender As System.Object
    '           : e As System.Windows.Forms.KeyEventArgs
    '     戻り値: なし
    '     機能説明：
    '     備考　：
    ' *********************************************************************************
    Private Sub uctChosaNen_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles uctChosaNen.KeyDown

        pvsub_uctChosaNen_KeyDown(e.KeyValue, e.Shift)

    End Sub

    ' *********************************************************************************
    '     機能　: 患者ＩＤでのキーイベント
    '     関数名: Private Sub uctKAnjaId_KeyDown
    '     引数　: sender As System.Object
    '           : e As System.Windows.Forms.KeyEventArgs
    '     戻り値: なし
    '     機能説明：
    '     備考　：
    ' *********************************************************************************
    Private Sub uctKAnjaId_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles uctKanjaId.KeyDown

        pvsub_uctKanjaId_KeyDown(e.KeyValue, e.Shift)

    End Sub

    ' *********************************************************************************
    '     機能　: 枝番でのキーイベント
    '     関数名: Private Sub ucnEdaNo_KeyDown
    '     引数　: sender As System.Object
    '           : e As System.Windows.Forms.KeyEventArgs
    '     戻り値: なし
    '     機能説明：
    '     備考　：
    ' *********************************************************************************
    Private Sub ucnEdaNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ucnEdaNo.KeyDown

        pvsub_ucnEdaNo_KeyDown(e.KeyValue, e.Shift)

    End Sub

    ' *********************************************************************************
    '     機能　: 患者選択でのクリックイベント
    '     関数名: Private Sub cmdKanjaIdSel_Click
    '     引数　: sender As System.Object
    '           : e As System.EventArgs
    '     戻り値: なし
    '     機能説明：
    '     備考　：
    ' *********************************************************************************
    Private Sub cmdKanjaIdSel_Click(sender As Object, e As System.EventArgs) Handles cmdKanjaIdSel.Click

        ' A click is replayed as Enter without Shift so the mouse goes through the same key
        ' routine; what follows depends on how pufnc_FctrlTreatGet classifies Enter.
        pvsub_cmdKanjaIdSel_KeyDown(Keys.Enter, False)

    End Sub

    ' *********************************************************************************
    '     機能　: 患者選択でのキーダウンイベント
    '     関数名: Private Sub cmdKanjaIdSel_KeyDown
    '     引数　: sender As System.Object
    '           : e As System.Windows.Forms.KeyEventArgs
    '     戻り値: なし
    '     機能説明：
    '     備考　：
    ' *********************************************************************************
    Private Sub cmdKanjaIdSel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdKanjaIdSel.KeyDown

        pvsub_cmdKanjaIdSel_KeyDown(e.KeyValue, e.Shift)

    End Sub

    ' *********************************************************************************
    '     機能　: 患者選択の、FOCUS移動キー（カーソルキー）キャンセル処理
    '     関数名: Private Sub cmdKanjaIdSel_PreviewKeyDown
    '     引数　: sender As Object,                        : オブジェクト
    '             e As PreviewKeyDownEventArgs	      : イベント
    '     戻り値: なし
    '     機能説明：
    '     備考　：
    ' *********************************************************************************
    Private Sub cmdKanjaIdSel_PreviewKeyDown(sender As Object, e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles cmdKanjaIdSel.PreviewKeyDown

        ' PreviewKeyDown is raised before KeyDown for this button, so pvsub_ButtonKeyStop gets to
        ' act on the key before pvsub_cmdKanjaIdSel_KeyDown sees it.
        pvsub_ButtonKeyStop(sender, e)

    End Sub

    ' *********************************************************************************
    '     機能　: 続行ボタンでのクリックイベント
    '     関数名: Private Sub cmdKanjaStart_Click
    '     引数　: sender As System.Object
    '           : e As System.EventArgs
    '     戻り値: なし
    '     機能説明：
    '     備考　：
    ' *********************************************************************************
    Private Sub cmdKanjaStart_Click(sender As Object, e As System.EventArgs) Handles cmdKanjaStart.Click

        ' Same replay as for cmdKanjaIdSel: a click becomes Enter without Shift.
        pvsub_cmdKanjaStart_KeyDown(Keys.Enter, False)

    End Sub

    ' *********************************************************************************
    '     機能　: 続行ボタンでのキーダウンイベント
    '     関数名: Private Sub cmdKanjaStart_KeyDown
    '     引数　: sender As System.Object
    '           : e As System.Windows.Forms.KeyEventArgs
    '     戻り値: なし
    '     機能説明：
    '     備考　：
    ' *********************************************************************************
    Private Sub cmdKanjaStart_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdKanjaStart.KeyDown

        pvsub_cmdKanjaStart_KeyDown(e.KeyValue, e.Shift)

    End Sub

    ' *********************************************************************************
    '     機能　: 続行ボタンの、FOCUS移動キー（カーソルキー）キャンセル処理
    '     関数名: Private Sub cmdKanjaStart_PreviewKeyDown
    '     引数　: sender As Object,                        : オブジェクト
    '             e As PreviewKeyDownEventArgs	      : イベント
    '     戻り値: なし
    '     機能説明：
    '     備考　：
    ' *********************************************************************************
    Private Sub cmdKanjaStart_PreviewKeyDown(sender As Object, e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles cmdKanjaStart.PreviewKeyDown

        pvsub_ButtonKeyStop(sender, e)

    End Sub

    ' *********************************************************************************
    '     機能　: 患者名でのキーイベント
    '     関数名: Private Sub uctKanjaNm_KeyDown
    '     引数　: sender As System.Object
    '           : e As System.Windows.Forms.KeyEventArgs
    '     戻り値: なし
    '     機能説明：
    '     備考　：
    ' *********************************************************************************
    Private Sub uctKanjaNm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles uctKanjaNm.KeyDown

        pvsub_uctKanjaNm_KeyDown(e.KeyValue, e.Shift)

    End Sub

    ' *********************************************************************************
    '     機能　: 患者名カナでのキーイベント
    '     関数名: Private Sub uctKanjaKana_KeyDown
    '     引数　: sender As System.Object
    '           : e As System.Windows.Forms.KeyEventArgs
    '     戻り値: なし
    '     機能説明：
    '     備考　：
    ' *********************************************************************************
    Private Sub uctKanjaKana_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles uctKanjaKana.KeyDown

        pvsub_uctKanjaKana_KeyDown(e.KeyValue, e.Shift)

    End Sub

    ' *********************************************************************************
    '     機能　: 性別チェックで連続処理を正しくする為、TabStopを制御
    '     関数名: Private Sub pnlSeibetsu_CheckedChanged
    '     引数　: sender As System.Object
    '           : e As System.EventArgs
    '     戻り値: なし
    '     機能説明：
    '     備考　：
    ' *********************************************************************************
    Private Sub pnlSeibetsu_CheckedChanged(sender As Object, e As System.EventArgs) Handles optMan.CheckedChanged, optWoman.CheckedChanged

        ' CheckedChanged and GotFocus of both optMan and optWoman all call pvsub_TabStop, so the
        ' tab setting is refreshed whenever either choice changes or gains focus.
        pvsub_TabStop()

    End Sub

    ' *********************************************************************************
    '     機能　: 性別チェックで連続処理を正しくする為、TabStopを制御
    '     関数名: Private Sub pnlSeibetsu_GotFocus
    '     引数　: sender As System.Object
    '           : e As System.EventArgs
    '     戻り値: なし
    '     機能説明：
    '     備考　：
    ' *********************************************************************************
    Private Sub pnlSeibetsu_GotFocus(sender As Object, e As System.EventArgs) Handles optMan.GotFocus, optWoman.GotFocus

        pvsub_TabStop()

    End Sub

    ' *********************************************************************************
    '     機能　: 性別でのキーイベント
    '     関数名: Private Sub pnlSeibetsu_KeyDown
    '     引数　: sender As System.Object
    '           : e As System.Windows.Forms.KeyEventArgs
    '     戻り値: なし
    '     機能説明：
    '     備考　：
    ' *********************************************************************************
    Private Sub pnlSeibetsu_KeyDown(ByVal sender As Object, _
                                    ByVal e As System.Windows.Forms.KeyEventArgs) Handles optMan.KeyDown, optWoman.KeyDown

        pvs_pnlSeibetsu_KeyDown(e.KeyValue, e.Shift)

    End Sub

    ' *********************************************************************************
    '     機能　: 生年月日でのキーイベント
    '     関数名: Private Sub ucdBirthYmd_KeyDown
    '     引数　: sender As System.Object
    '           : e As System.Windows.Forms.KeyEventArgs
    '     戻り値: なし
    '     機能説明：
    '     備考　：
    ' *********************************************************************************
    Private Sub ucdBirthYmd_KeyDown(ByVal sender As System.Object, _
                                       ByVal e As System.Windows.Forms.KeyEventArgs) Handles ucdBirthYmd.KeyDown

        pvsub_ucdBirthYmd_KeyDown(e.KeyValue, e.Shift)

    End Sub

    ' *********************************************************************************
    '     機能　: 年齢でのキーイベント
    '     関数名: Private Sub ucnNenrei_KeyDown 
    '     引数　: sender As System.Object,                         : オブジェクト
    '             e As System.Windows.Forms.KeyEventArgs         : イベント
    '     戻り値: なし
    '     機能説明：
    '     備考　：
    ' *********************************************************************************
    Private Sub ucnNenrei_KeyDown(ByVal sender As Object, _
                                  ByVal e As System.Windows.Forms.KeyEventArgs) Handles ucnNenrei.KeyDown

        pvsub_ucnNenrei_KeyDown(e.KeyValue, e.Shift)

    End Sub

    ' *********************************************************************************
    '     機能　: 終了年月日でのキーイベント
    '     関数名: Private Sub ucdEndYmd_KeyDown
    '     引数　: sender As System.Object
    '           : e As System.Windows.Forms.KeyEventArgs
    '     戻り値: なし
    '     機能説明：
    '     備考　：
    ' *********************************************************************************
    Private Sub ucdEndYmd_KeyDown(ByVal sender As System.Object, _
                                       ByVal e As System.Windows.Forms.KeyEventArgs) Handles ucdEndYmd.KeyDown

        pvsub_ucdEndYmd_KeyDown(e.KeyValue, e.Shift)

    End Sub

    ' *********************************************************************************
    '     機能　: 終了時年齢でのキーイベント
    '     関数名: Private Sub ucnEndNenrei_KeyDown 
    '     引数　: sender As System.Object,                         : オブジェクト
    '             e As System.Windows.Forms.KeyEventArgs         : イベント
    '     戻り値: なし
    '     機能説明：
    '     備考　：
    ' *********************************************************************************
    Private Sub ucnEndNenrei_KeyDown(ByVal sender As Object, _
                                  ByVal e As System.Windows.Forms.KeyEventArgs) Handles ucnEndNenrei.KeyDown

        pvsub_ucnEndNenrei_KeyDown(e.KeyValue, e.Shift)

    End Sub

    ' *********************************************************************************
    '     機能　: 病名でのキーイベント
    '     関数名: Private Sub uctByomei_KeyDown
    '     引数　: sender As System.Object
    '           : e As System.Windows.Forms.KeyEventArgs
    '     戻り値: なし
    '     機能説明：
    '     備考　：
    ' *********************************************************************************
    Private Sub uctByomei_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles uctByomei.KeyDown

        pvsub_uctByomei_KeyDown(e.KeyValue, e.Shift)

    End Sub

    ' *********************************************************************************
    '     機能　: 障害名でのキーイベント
    '     関数名: Private Sub uctShogaimei_KeyDown
    '     引数　: sender As System.Object
    '           : e As System.Windows.Forms.KeyEventArgs
    '     戻り値: なし
    '     機能説明：
    '     備考　：
    ' *********************************************************************************
    Private Sub uctShogaimei_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles uctShogaimei.KeyDown

        pvsub_uctShogaimei_KeyDown(e.KeyValue, e.Shift)

    End Sub

    Private Sub cmdQ_Click(sender As Object, e As System.EventArgs) Handles cmdQ010.Click, cmdQ020.Click, cmdQ030.Click, cmdQ040.Click, cmdQ050.Click, cmdQ060.Click, cmdQ070.Click, cmdQ080.Click, cmdQ090.Click, cmdQ100.Click, cmdQ110.Click

        ' sender is forwarded so pvsub_cmdQ_KeyDown can tell which of the eleven question buttons
        ' was used; the click itself is replayed as Enter without Shift.
        pvsub_cmdQ_KeyDown(sender, Keys.Enter, False)

    End Sub

    Private Sub cmdQ_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cmdQ010.KeyDown, cmdQ020.KeyDown, cmdQ030.KeyDown, cmdQ040.KeyDown, cmdQ050.KeyDown, cmdQ060.KeyDown, cmdQ070.KeyDown, cmdQ080.KeyDown, cmdQ090.KeyDown, cmdQ100.KeyDown, cmdQ110.KeyDown

        pvsub_cmdQ_KeyDown(sender, e.KeyValue, e.Shift)

    End Sub

    Private Sub cmdQNext_Click(sender As Object, e As System.EventArgs) Handles cmdQNext.Click

        pvsub_cmdQNext_KeyDown(Keys.Tab, False)

    End Sub

    Private Sub cmdQNext_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cmdQNext.KeyDown

        ' The real key in e is discarded: every key down on cmdQNext, Shift+Tab included, is
        ' passed as plain Tab, exactly like a click.
        pvsub_cmdQNext_KeyDown(Keys.Tab, False)

    End Sub

    Private Sub cmdQNext_PreviewKeyDown(sender As Object, e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles cmdQNext.PreviewKeyDown

        pvsub_ButtonKeyStop(sender, e)

    End Sub

    Private Sub cmdBiIdo_Click(sender As Object, e As System.EventArgs) Handles cmdBiIdo.Click

        pvsub_cmdBiIdo_KeyDown(Keys.Enter, False)

    End Sub

    Private Sub cmdBiIdo_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cmdBiIdo.KeyDown

        ' As with cmdQNext, the pressed key is ignored and Enter without Shift is always passed,
        ' so any key down acts like a click.
        pvsub_cmdBiIdo_KeyDown(Keys.Enter, False)

    End Sub

    Private Sub cmdBiIdo_PreviewKeyDown(sender As Object, e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles cmdBiIdo.PreviewKeyDown

        pvsub_ButtonKeyStop(sender, e)

    End Sub

    Private Sub cmdFaiIdo_Click(sender As Object, e As System.EventArgs) Handles cmdFaiIdo.Click

        pvsub_cmdFaiIdo_KeyDown(Keys.Enter, False)

    End Sub

    Private Sub cmdFaiIdo_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cmdFaiIdo.KeyDown

        ' Same rule as cmdBiIdo: any key down on cmdFaiIdo is handled as Enter without Shift.
        pvsub_cmdFaiIdo_KeyDown(Keys.Enter, False)

    End Sub

    Private Sub cmdFaiIdo_PreviewKeyDown(sender As Object, e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles cmdFaiIdo.PreviewKeyDown

        pvsub_ButtonKeyStop(sender, e)

    End Sub

    ''' <summary>
    ''' Always returns True without doing any work, so a caller that tests it always proceeds.
    ''' </summary>
    Public Function pufnc_Start() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Empty; calling it has no effect.
    ''' </summary>
    Public Sub pusub_End()

    End Sub

    ''' <summary>
    ''' pvsub_ToolMenu blanks pvsJiShori on its index 0 path just before closing, so a caller
    ''' reading this after that close sees an empty string.
    ''' </summary>
    Public Property pJiShori() As String
        Get
            Return pvsJiShori
        End Get
        Set(value As String)
            pvsJiShori = value
        End Set
    End Property

    ''' <summary>
    ''' Must be set before the form loads: pvsub_Load compares it with PVS_MENU_SEL to shape the
    ''' toolbar, and the first activation uses it to pick the opening mode. The backing field is
    ''' reset to "" after a cancel or save and when the startup checks fail.
    ''' </summary>
    Public Property pShoriMode() As String
        Get
            Return pvsShoriMode
        End Get
        Set(value As String)
            pvsShoriMode = value
        End Set
    End Property

    ''' <summary>
    ''' Read only on the add path of the first activation, where it is copied into ucdChosaYmd and
    ''' its year part into uctChosaNen.
    ''' </summary>
    Public Property pChosaYmd() As Date
        Get
            Return pvoChosaYmd
        End Get
        Set(value As Date)
            pvoChosaYmd = value
        End Set
    End Property

    ''' <summary>
    ''' Written into uctChosaNen on the first activation in every preset mode; on the add path it is
    ''' then replaced by the year of pChosaYmd.
    ''' </summary>
    Public Property pChosaNen() As Integer
        Get
            Return pviChosaNen
        End Get
        Set(value As Integer)
            pviChosaNen = value
        End Set
    End Property

    ''' <summary>
    ''' Copied into uctKanjaId and checked with pvfnc_KanjaIdChk on the first activation; the check
    ''' result gates the rest of setup in add, change and delete modes but is ignored in view mode.
    ''' </summary>
    Public Property pKanjaId() As String
        Get
            Return pvsKanjaId
        End Get
        Set(value As String)
            pvsKanjaId = value
        End Set
    End Property

    ''' <summary>
    ''' Written into ucnEdaNo after the ID; the result of pvfnc_EdaNoChk then picks the path, with
    ''' False leading to add mode and True to change or delete.
    ''' </summary>
    Public Property pEdaNo() As Integer
        Get
            Return pviEdaNo
        End Get
        Set(value As Integer)
            pviEdaNo = value
        End Set
    End Property

    ' *********************************************************************************
    '     機能　： コンポーネント初期処理
    '     関数名： Private Sub pvsub_Load
    '     引数　： なし
    '     戻り値： なし
    '     機能説明：
    '     備考　：
    ' *********************************************************************************
    Private Sub pvsub_Load()

        ' Resetting pvyFirstSw here lets the next Activated event run the one-time setup in
        ' pvsub_Activated.
        pvyFirstSw = 0

        '***************************************
        '*　イニシャライズ
        '***************************************
        _comInput.pusub_FormInit(Me)


        '合算処理非表示
        lblShori.Visible = False

        '照会の時、ToolBarMenuを最小で生成
        If pvsShoriMode = PVS_MENU_SEL Then
            ' In view mode only button 0 stays visible and it is relabelled; indexes 1, 5 and 7
            ' have no action in pvsub_ToolMenu in any mode.
            With tbaMenu.Buttons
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
            End With
            'ボタンとテキストの非表示
            cmdKanjaIdSel.Visible = False
            ' These three controls are hidden only in view mode, and nothing in this code shows
            ' them again.
            cmdKanjaStart.Visible = False
            lblKanjaStart.Visible = False
        Else
            '照会以外の時、一部メニュー非表示
            With tbaMenu.Buttons
                ' Outside view mode only indexes 6 and 7 are hidden; within this code the view
                ' action at index 6 is reached only through pvsub_Activated.
                .Item(6).Visible = False
                .Item(7).Visible = False
            End With
        End If

        'マウスポインタをカーソルにする
        Cursor.Current = Cursors.Default

    End Sub

    ' *********************************************************************************
    '     機能　： コンポーネント活性化処理
    '     関数名： Private Sub pvsub_Activated
    '     引数　： なし
    '     戻り値： なし
    '     機能説明：
    '     備考　：
    ' *********************************************************************************
    Private Sub pvsub_Activated()

        ' pvyFirstSw turns 1 before any work, so the setup runs once per load even when an Exit
        ' Sub below leaves it partly done.
        If pvyFirstSw = 0 Then
            pvyFirstSw = 1

            ' An empty mode means the caller preset nothing, so the form opens as a blank add
            ' screen through pvsub_ToolMenu(2).
            If pvsShoriMode <> "" Then
                '親情報がセット済みの場合
                Select Case pvsShoriMode
                    ' View mode: pvsub_ToolMenu(6) prepares the form first, then the caller's
                    ' year, ID and branch number are filled in; both check results are ignored
                    ' here and pvsub_InputCtrl(20) then locks input.
                    Case PVS_MENU_SEL
                        '照会処理
                        '***************************
                        '*　親セット
                        '***************************
                        pvsub_ToolMenu(6)
                        uctChosaNen.Text = pviChosaNen.ToString
                        uctKanjaId.Text = pvsKanjaId
                        pvfnc_KanjaIdChk()
                        ucnEdaNo.Text = pviEdaNo
                        '矛盾チェック
                        pvfnc_EdaNoChk()
                        '入力EnabledOFF
                        pvsub_InputCtrl(20)

                        '調査項目の指定がある場合はindexチェック
                        With ucHyokaInputf031               '障害程度評価入力画面（第3分割用）
                            .pnlKaiQ000.Focus()
                            'フォーカスセット
                            pvsQNext = "cmdQ010"
                            ' pvsQNext.Substring(3, 4) strips "cmd" from "cmdQ010" to give "Q010",
                            ' so this focuses pnlKaiQ010 inside ucHyokaInputf031 right after
                            ' pnlKaiQ000; the cast needs that panel to exist.
                            CType(.Controls("pnlKai" & pvsQNext.Substring(3, 4)), Panel).Focus()
                        End With

                        ' Focus ends on tbaMenu, where in view mode only button 0 is visible.
                        tbaMenu.Focus()
                        '***************************
                    Case PVS_MENU_ADD, PVS_MENU_UPD
                        '追加処理、変更処理
                        '***************************
                        '*　親セット
                        '***************************
                        pvsub_ToolMenu(3)
                        uctChosaNen.Text = pviChosaNen.ToString
                        uctKanjaId.Text = pvsKanjaId
                        ' Add and change both start in change mode through pvsub_ToolMenu(3); only
                        ' when pvfnc_EdaNoChk returns False for the given ID and number does the
                        ' form switch to add mode below.
                        If pvfnc_KanjaIdChk() Then
                            ucnEdaNo.Text = pviEdaNo
                            If Not pvfnc_EdaNoChk() Then
                                '追加　調査年度表示
                                pvsub_ToolMenu(2)
                                ' pvsub_ToolMenu(2) has just run pusub_FormClear and set
                                ' ucdChosaYmd to Now, so the caller's date, its year part, the ID
                                ' and the number are written again after it.
                                ucdChosaYmd.ucDate = pvoChosaYmd
                                uctChosaNen.Text = DatePart(DateInterval.Year, ucdChosaYmd.ucDateTimeValue)
                                '追加　ヘッダー表示
                                uctKanjaId.Text = pvsKanjaId
                                ' In add mode the ID and number are checked again; setup continues
                                ' only when the ID check passes and pvfnc_EdaNoChk returns False,
                                ' and any other result drops the caller's mode.
                                If pvfnc_KanjaIdChk() Then
                                    ucnEdaNo.Text = pviEdaNo
                                    '追加のみ下記を実施
                                    If Not pvfnc_EdaNoChk() Then
                                        '入力EnabledOFF
                                        pvsub_InputCtrl(20)
                                    Else
                                        ' Failed checks clear the caller's mode and reopen a blank
                                        ' add screen, where pvsub_ToolMenu(2) puts focus on
                                        ' uctKanjaId.
                                        pvsShoriMode = ""
                                        pvsub_ToolMenu(2)
                                        Exit Sub
                                    End If
                                Else
                                    pvsShoriMode = ""
                                    pvsub_ToolMenu(2)
                                    Exit Sub
                                End If

                                '調査項目の指定がある場合は indexチェック
                                With ucHyokaInputf031               '障害程度評価入力画面（第3分割用）
                                    .pnlKaiQ000.Focus()
                                    'フォーカスセット
                                    pvsQNext = "cmdQ010"
                                    CType(.Controls("pnlKai" & pvsQNext.Substring(3, 4)), Panel).Focus()
                                End With

                                ' On the add path focus finishes on uctByomei with its text
                                ' selected, after the question panel has been focused.
                                With uctByomei
                                    .Focus()
                                    .SelectAll()
                                End With
                            Else
                                '入力EnabledOFF
                                pvsub_InputCtrl(20)

                                '調査項目の指定がある場合は indexチェック
                                With ucHyokaInputf031               '障害程度評価入力画面（第3分割用）
                                    ' pvfnc_EdaNoChk returned True, so the form stays in change
                                    ' mode with input locked, and focus takes the same steps as on
                                    ' the add path.
                                    .pnlKaiQ000.Focus()
                                    'フォーカスセット
                                    pvsQNext = "cmdQ010"
                                    CType(.Controls("pnlKai" & pvsQNext.Substring(3, 4)), Panel).Focus()
                                End With

                                With uctByomei
                                    .Focus()
                                    .SelectAll()
                                End With
                            End If
                        Else
                            ' A failed ID check in add or change mode also drops the caller's mode
                            ' and reopens a blank add screen.
                            pvsShoriMode = ""
                            pvsub_ToolMenu(2)
                            Exit Sub
                        End If
                        '***************************
                    Case PVS_MENU_DEL
                        '削除処理
                        '***************************
                        '*　親セット
                        '***************************
                        pvsub_ToolMenu(4)
                        ' Delete mode goes on only when both the ID check and pvfnc_EdaNoChk
                        ' return True; input is then locked and focus ends on tbaMenu.
                        uctChosaNen.Text = pviChosaNen.ToString
                        uctKanjaId.Text = pvsKanjaId
                        If pvfnc_KanjaIdChk() Then
                            ucnEdaNo.Text = pviEdaNo
                            '矛盾チェック
                            If pvfnc_EdaNoChk() Then
                                '入力EnabledOFF 
                                pvsub_InputCtrl(20)
                                '調査項目の指定がある場合は indexチェック
                                With ucHyokaInputf031               '障害程度評価入力画面（第3分割用）
                                    .pnlKaiQ000.Focus()
                                    'フォーカスセット
                                    pvsQNext = "cmdQ010"
                                    CType(.Controls("pnlKai" & pvsQNext.Substring(3, 4)), Panel).Focus()
                                End With
                                tbaMenu.focus()
                            Else
                                pvsShoriMode = ""
                                pvsub_ToolMenu(2)
                                Exit Sub
                            End If
                        Else
                            pvsShoriMode = ""
                            pvsub_ToolMenu(2)
                            Exit Sub
                        End If
                        '***************************
                    Case Else
                        ' Any mode value other than the known constants opens a blank add screen,
                        ' the same as an empty one.
                        pvsub_ToolMenu(2)
                End Select
            Else
                pvsub_ToolMenu(2)
            End If
        End If

    End Sub

    ' *********************************************************************************
    '     機能　： コンポーネント表示完了(ユーザーに見えるようになった)
    '     関数名： Private Sub pvsub_Shown
    '     引数　： なし
    '     戻り値： なし
    '     機能説明：
    '     備考　：
    ' *********************************************************************************
    Private Sub pvsub_Shown()

    End Sub

    ' *********************************************************************************
    '     機能　： ツールバーメニュー押下時の処理
    '     関数名： Private Sub pvsub_ToolMenu
    '     引数　： piIndex As Integer : ボタン番号
    '     戻り値： なし
    '     機能説明：
    '     備考　：
    ' *********************************************************************************
    Private Sub pvsub_ToolMenu(ByVal piIndex As Integer)

        ' Only indexes 0, 2, 3, 4, 6, 8 and 9 have actions; any other index does nothing.
        Select Case piIndex
            Case 0
                '戻る
                If pvsShoriMode <> PVS_MENU_SEL Then
                    ' Leaving asks for confirmation in every mode except view; answering No keeps
                    ' the form open with its state unchanged.
                    If MsgBox("処理を終了します。よろしいですか？", _
                              MsgBoxStyle.Information Or MsgBoxStyle.YesNo, _
                              "確認メッセージ") = vbYes Then

                        ' pvsJiShori is blanked before Close, so it is already empty by the time
                        ' the caller regains control.
                        pvsJiShori = ""

                        Me.Close()
                    End If
                Else
                    pvsJiShori = ""
                    Me.Close()
                End If
            ' Cases 2, 3, 4 and 6 share one pattern: pusub_ToolBarSet with the index,
            ' pusub_FormClear, pvsub_InitDisp and pvsub_InputCtrl(10), then a mode label and a
            ' starting field; only the execute button text and that field differ.
            Case 2
                '新規処理
                _comInput.pusub_ToolBarSet(piIndex, tbaMenu)
                _comInput.pusub_FormClear(Me, Me.Name)
                pvsub_InitDisp()
                pvsub_InputCtrl(10)
                '実行ボタンのテキストを[保存]に変更
                tbaMenu.Buttons("tbaMenuExe").Text = "保存"
                lblShori.Text = "登録処理"
                lblShori.Visible = True

                '調査年月日初期設定
                ucdChosaYmd.ucDate = Now()
                ' The year is the year part of the date just set, taken with DatePart; Option
                ' Strict Off lets the Integer go straight into Text.
                uctChosaNen.Text = DatePart(DateInterval.Year, ucdChosaYmd.ucDateTimeValue)
                With uctKanjaId
                    .Focus()
                    .SelectAll()
                End With


            ' Change mode clears the form the same way but starts input at uctChosaNen instead of
            ' the ID.
            Case 3
                '変更処理
                _comInput.pusub_ToolBarSet(piIndex, tbaMenu)
                _comInput.pusub_FormClear(Me, Me.Name)
                pvsub_InitDisp()
                pvsub_InputCtrl(10)
                '実行ボタンのテキストを[保存]に変更
                tbaMenu.Buttons("tbaMenuExe").Text = "保存"
                lblShori.Text = "変更処理"
                lblShori.Visible = True

                '調査年度にフォーカス移動
                With uctChosaNen
                    .Focus()
                    .SelectAll()
                End With

            ' Delete mode uses the same steps as change; only the execute button text and the mode
            ' label differ.
            Case 4
                '削除処理
                _comInput.pusub_ToolBarSet(piIndex, tbaMenu)
                _comInput.pusub_FormClear(Me, Me.Name)
                pvsub_InitDisp()
                pvsub_InputCtrl(10)
                '実行ボタンのテキストを[削除]に変更
                tbaMenu.Buttons("tbaMenuExe").Text = "削除"
                lblShori.Text = "削除処理"
                lblShori.Visible = True
                '調査年度にフォーカス移動
                With uctChosaNen
                    .Focus()
                    .SelectAll()
                End With
            ' View mode hides the execute button, so index 9 cannot be reached from the toolbar,
            ' and pvsub_InputCtrl(10) runs only after that hide.
            Case 6
                '照会処理
                _comInput.pusub_ToolBarSet(piIndex, tbaMenu)
                _comInput.pusub_FormClear(Me, Me.Name)
                pvsub_InitDisp()
                lblShori.Text = "照会処理"
                lblShori.Visible = True

                tbaMenu.Buttons("tbaMenuExe").Visible = False
                '調査年度にフォーカス移動
                pvsub_InputCtrl(10)
                With uctChosaNen
                    .Focus()
                    .SelectAll()
                End With
            ' Cancel: when pvfnc_SelSwGet returns 2, the Tags of ucdChosaYmd and uctChosaNen are
            ' blank while pusub_FormClear runs and hold "CL" afterwards; other values clear with
            ' the Tags left as they are.
            Case 8
                '取消処理
                If pvfnc_SelSwGet() = 2 Then        '4:一覧 2:調査年月日+患者ID
                    ucdChosaYmd.Tag = ""
                    uctChosaNen.Tag = ""
                    _comInput.pusub_FormClear(Me, Me.Name)
                    ucdChosaYmd.Tag = "CL"
                    uctChosaNen.Tag = "CL"
                Else
                    _comInput.pusub_FormClear(Me, Me.Name)
                End If

                ' Unlike the mode cases, cancel does not call pusub_ToolBarSet, so the toolbar
                ' keeps its current state while pvsShoriMode is reset.
                pvsub_InitDisp()
                pvsub_InputCtrl(10)
                'コンポーネント初期化
                pvsShoriMode = ""

                ' When pvfnc_SelSwGet returns 2 the next entry starts at uctKanjaId, skipping date
                ' and year; otherwise it starts at uctChosaNen.
                If pvfnc_SelSwGet() = 2 Then        '4:一覧 2:調査年月日+患者ID
                    With uctKanjaId
                        .Focus()
                        'カーソル移動
                        .SelectAll()
                    End With
                Else
                    '調査年度にフォーカス移動
                    With uctChosaNen
                        .Focus()
                        .SelectAll()
                    End With
                End If
            ' Execute: for any pvfnc_SelSwGet result except 4, pvfnc_ExecuteChk must pass first,
            ' and a failed check exits with nothing cleared.
            Case 9
                '実行処理（照会処理は考慮してません。）
                If pvfnc_SelSwGet() <> 4 Then       '4:一覧
                    If Not pvfnc_ExecuteChk() Then
                        Exit Sub
                    End If
                End If
                '実行処理
                Cursor.Current = Cursors.WaitCursor
                ' The wait cursor is restored on both outcomes; on failure the entered data stays
                ' on screen because the clear below is skipped.
                If Not pvfnc_Execute() Then
                    Cursor.Current = Cursors.Default
                    '2:追加、変更、削除処理失敗
                    Exit Sub
                End If
                Cursor.Current = Cursors.Default
                ' After a successful run the form is cleared and refocused exactly as in cancel,
                ' so the two blocks need to stay in step.
                If pvfnc_SelSwGet() = 2 Then    '4:一覧 2:調査年月日+患者ID
                    ucdChosaYmd.Tag = ""
                    uctChosaNen.Tag = ""
                    _comInput.pusub_FormClear(Me, Me.Name)
                    ucdChosaYmd.Tag = "CL"
                    uctChosaNen.Tag = "CL"
                Else
                    _comInput.pusub_FormClear(Me, Me.Name)
                End If

                pvsub_InitDisp()
                pvsub_InputCtrl(10)
                'コンポーネント初期化
                pvsShoriMode = ""

                If pvfnc_SelSwGet() = 2 Then    '4:一覧 2:調査年月日+患者ID
                    With uctKanjaId
                        .Focus()
                        'カーソル移動
                        .SelectAll()
                    End With
                Else
                    'カーソル移動
                    With uctChosaNen
                        .Focus()
                        .SelectAll()
                    End With
                End If

        End Select

    End Sub

    ' *********************************************************************************
    '     機能　： ツールバーキー入力判定
    '     関数名： Private Sub pvsub_tbaMenu_KeyDown
    '     引数　： poSender As Object,            : イベントの発生源オブジェクト
    '               ByVal piKeyValue As Integer,  : キーコード
    '               ByVal pbShift As Boolean      : 修飾キー
    '     戻り値： なし
    '     機能説明：
    '     備考　：
    ' *********************************************************************************
    Private Sub pvsub_tbaMenu_KeyDown(ByVal poSender As Object, _
                                      ByVal piKeyValue As Integer, _
                                      ByVal pbShift As Boolean)

        Dim CtrlTreat As Integer  '-- コントロールの操作区分取得

        With _comInput
            ' pufnc_FctrlTreatGet gets the form, key and Shift state and returns the value this
            ' Select Case branches on: 2 moves to the first editable header field, 1 keeps focus
            ' on tbaMenu, and 0 does nothing.
            CtrlTreat = _comInput.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)

            Select Case CtrlTreat
                Case 0
                    'なにもする必要ないが
                Case 2
                    '調査年月日にフォーカス移動
                    If ucdChosaYmd.ReadOnly = False Then
                        ' Fields are tried in the order ucdChosaYmd, uctChosaNen, uctByomei,
                        ' skipping any that is ReadOnly; uctByomei is used without a ReadOnly
                        ' test.
                        With ucdChosaYmd
                            .Focus()
                            .SelectAll()
                        End With
                    ElseIf uctChosaNen.ReadOnly = False Then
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
                Case 1
                    'ツールバーならマウスクリック時と同じ処理
                    tbaMenu.Focus()
            End Select
        End With

    End Sub

    ' *********************************************************************************
    '     機能　： 調査年月日でのキーダウンイベントState0
    '     関数名： Private Sub pvsub_ucdChosaYmd_KeyDown
    '     引数　： ByVal piKeyValue As Integer,  : キーコード
    '              ByVal pbShift As Boolean      : 修飾キー
    '     戻り値： なし
    '     機能説明：
    '     備考　：
    ' *********************************************************************************
    Private Sub pvsub_ucdChosaYmd_KeyDown(ByVal piKeyValue As Integer, _
                                          ByVal pbShift As Boolean)
        Dim CtrlTreat As Integer  '-- コントロールの操作区分取得

        With _comInput
            CtrlTreat = _comInput.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)

            Select Case CtrlTreat
                ' Value 0 does not move focus itself: it only sets pvbEnterKey and queues a Tab
                ' with SendKeys, and the date check runs in the value-2 branch only while
                ' pvbEnterKey is set.
                Case 0
                    'エンターキー時のValidate処理を行うため
                    pvbEnterKey = True
                    'Tab送り
                    System.Windows.Forms.SendKeys.Send("{TAB}")
                Case 2
                    '選択区分によって処理(一覧以外)
                    '調査年月日チェック
                    If pvbEnterKey Then
                        ' The flag is cleared before the check so a failure does not leave it set
                        ' for the next key; a failed check exits with focus left on the date.
                        pvbEnterKey = False
                        If Not ucdChosaYmd.ReadOnly Then
                            If Not pvfnc_ChosaYmdChk() Then
                                Exit Sub
                            End If
                        End If
                    End If
                    ' The next field depends on pvfnc_SelSwGet: 2 sends focus to uctKanjaId,
                    ' anything else to uctChosaNen.
                    If pvfnc_SelSwGet() = 2 Then            '4:一覧 2:調査年月日+患者ID
                        '調査年月日+患者ID 
                        With uctKanjaId
                            .Focus()
                            'カーソル移動
                            .SelectAll()
                        End With
                    Else
                        With uctChosaNen
                            .Focus()
                            'カーソル移動
                            .SelectAll()
                        End With
                    End If
                ' Value 1 returns focus to tbaMenu.
                Case 1
                    'ツールバーならマウスクリック時と同じ処理
                    tbaMenu.Focus()
            End Select
        End With

    End Sub

    ' *********************************************************************************
    '     機能　： 調査年度でのキーダウンイベントState0
    '     関数名： Private Sub pvsub_uctChosaNen_KeyDown
    '     引数　： ByVal piKeyValue As Integer,  : キーコード
    '              ByVal pbShift As Boolean      : 修飾キー
    '     戻り値： なし
    '     機能説明：
    '     備考　：
    ' *********************************************************************************
    Private Sub pvsub_uctChosaNen_KeyDown(ByVal piKeyValue As Integer, _
                                          ByVal pbShift As Boolean)
        Dim CtrlTreat As Integer  '-- コントロールの操作区分取得

        With _comInput
            CtrlTreat = _comInput.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)

            Select Case CtrlTreat
                ' For value 0 the year is checked only when pvfnc_SelSwGet is not 2 and
                ' uctChosaNen is editable; with 2 there is no check, and focus goes to uctKanjaId
                ' or, if that is ReadOnly, to uctByomei.
                Case 0
                    If pvfnc_SelSwGet() = 2 Then            '4:一覧 2:調査年月日+患者ID
                        '調査年月日+患者ID 
                        If Not uctKanjaId.ReadOnly Then
                            With uctKanjaId
                                .Focus()
                                'カーソル移動
                                .SelectAll()
                            End With
                        Else
                            '病名にフォーカス移動
                            With uctByomei
                                .Focus()
                                'カーソル移動
                                .SelectAll()
                            End With
                        End If
                    Else                                    '4:一覧
                        '一覧ならチェック処理をする
                        '調査年度チェック
                        If Not uctChosaNen.ReadOnly Then
                            If Not pvfnc_ChosaNenChk() Then
                                Exit Sub
                            End If
                        End If
                        'フォーカス移動
                        With uctKanjaId
                            ' In this branch focus goes to uctKanjaId even when it is ReadOnly.
                            .Focus()
                            .SelectAll()
                        End With
                    End If
                ' Value 2 moves on without any year check, to uctKanjaId if editable and otherwise
                ' to uctByomei.
                Case 2
                    If Not uctKanjaId.ReadOnly Then
                        With uctKanjaId
                            .Focus()
                            'カーソル移動
                            .SelectAll()
                        End With
                    Else
                        '病名にフォーカス移動
                        With uctByomei
                            .Focus()
                            'カーソル移動
                            .SelectAll()
                        End With
                    End If
                Case 1
                    ' Value 1 goes back to ucdChosaYmd when pvfnc_SelSwGet returns 2, otherwise to
                    ' tbaMenu.
                    If pvfnc_SelSwGet() = 2 Then            '4:一覧 2:調査年月日+患者ID
                        '調査年月日+患者ID 
                        With ucdChosaYmd
                            .Focus()
                            .SelectAll()
                        End With
                    Else
                        'ツールバーへフォーカス移動
                        tbaMenu.Focus()
                    End If
            End Select
        End With

    End Sub

    ' *********************************************************************************
    '     機能　： 患者ＩＤでのキーダウンイベント
    '     関数名： Private Sub pvsub_uctKanjaId_KeyDown
    '     引数　： ByVal piKeyValue As Integer,  : キーコード
    '              ByVal pbShift As Boolean      : 修飾キー
    '     戻り値： なし
    '     機能説明：
    '     備考　：
    ' *********************************************************************************
    Private Sub pvsub_uctKanjaId_KeyDown(ByVal piKeyValue As Integer, _
                                         ByVal pbShift As Boolean)
        Dim CtrlTreat As Integer  '-- コントロールの操作区分取得

        With _comInput
            CtrlTreat = _comInput.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)

            Select Case CtrlTreat
                Case 0
                    ' With an editable ID, value 0 runs pvfnc_KanjaIdChk and on failure exits with
                    ' focus unchanged; on success the next stop is cmdKanjaStart when
                    ' pvfnc_SelSwGet returns 2, else ucnEdaNo.
                    If Not uctKanjaId.ReadOnly Then
                        '患者ＩＤチェック
                        If Not pvfnc_KanjaIdChk() Then
                            Exit Sub
                        Else
                            '選択区分によって処理
                            If pvfnc_SelSwGet() = 2 Then    '4:一覧 2:調査年月日+患者ID
                                '調査年月日+患者ID
                                '続行ボタン
                                With cmdKanjaStart
                                    .Focus()
                                End With
                            Else
                                '次の枝番にフォーカス移動
                                With ucnEdaNo
                                    .Focus()
                                    'カーソル移動
                                    .SelectAll()
                                End With
                            End If
                        End If
                    Else
                        '選択区分によって処理
                        If pvfnc_SelSwGet() = 2 Then    '4:一覧 2:調査年月日+患者ID
                            '調査年月日+患者ID
                            With uctByomei
                                ' With a ReadOnly ID no check runs: a pvfnc_SelSwGet result of 2
                                ' jumps to uctByomei, anything else to ucnEdaNo.
                                .Focus()
                                'カーソル移動
                                .SelectAll()
                            End With
                        Else
                            '枝番にフォーカス移動
                            With ucnEdaNo
                                .Focus()
                                'カーソル移動
                                .SelectAll()
                            End With
                        End If
                    End If
                ' Value 2 moves on without running pvfnc_KanjaIdChk; its targets follow the same
                ' pvfnc_SelSwGet and ReadOnly tests as value 0.
                Case 2
                    '選択区分によって処理
                    If pvfnc_SelSwGet() = 2 Then    '4:一覧 2:調査年月日+患者ID
                        '調査年月日+患者ID
                        If Not uctKanjaId.ReadOnly Then
                            '続行ボタン
                            With cmdKanjaStart
                                .Focus()
                            End With
                        Else
                            '病名
                            With uctByomei
                                .Focus()
                                'カーソル移動
                                .SelectAll()
                            End With
                        End If
                    Else
                        '枝番にフォーカス移動
                        With ucnEdaNo
                            .Focus()
                            'カーソル移動
                            .SelectAll()
                        End With
                    End If
                ' Value 1 goes back to ucdChosaYmd when pvfnc_SelSwGet returns 2, otherwise to
                ' uctChosaNen.
                Case 1
                    '選択区分によって処理
                    If pvfnc_SelSwGet() = 2 Then    '4:一覧 2:調査年月日+患者ID
                        '調査年月日+患者ID
                        With ucdChosaYmd
                            .Focus()
                            'カーソル移動
                            .SelectAll()
                        End With
                    Else
                        '調査年度
                        With uctChosaNen
                            .Focus()
                            'カーソル移動
                            .SelectAll()
                        End With
                    End If
            End Select
        End With

    End Sub

    ' *********************************************************************************
    '     機能　： 枝番でのキーイベント
    '     関数名： Private Sub pvsub_ucnEdaNo_KeyDown
    '     引数　： ByVal piKeyValue As Integer,  : キーコード
    '              ByVal pbShift As Boolean      : 修飾キー
    '     戻り値： なし
    '     機能説明：
    '     備考　：
    ' *********************************************************************************
    Private Sub pvsub_ucnEdaNo_KeyDown(ByVal piKeyValue As Integer, _
                                       ByVal pbShift As Boolean)
        Dim CtrlTreat As Integer  '-- コントロールの操作区分取得

        With _comInput
            CtrlTreat = _comInput.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)

            Select Case CtrlTreat
                ' Values 0 and 2 behave the same and run no branch-number check; the target
                ' depends on uctKanjaId.ReadOnly rather than on ucnEdaNo itself, giving
                ' cmdKanjaStart when the ID is editable and uctByomei otherwise.
                Case 0
                    'フォーカス移動
                    If Not uctKanjaId.ReadOnly Then
                        '続行ボタン
                        With cmdKanjaStart
                            .Focus()
                        End With
                    Else
                        '病名
                        With uctByomei
                            .Focus()
                            'カーソル移動
                            .SelectAll()
                        End With
                    End If
                Case 2
                    'フォーカス移動
                    If Not uctKanjaId.ReadOnly Then
                        '続行ボタン
                        With cmdKanjaStart
                            .Focus()
                        End With
                    Else
                        '病名
                        With uctByomei
                            .Focus()
                            'カーソル移動
                            .SelectAll()
                        End With
                    End If
                ' Value 1 always goes back to uctKanjaId, even when it is ReadOnly.
                Case 1
                    '患者IDにフォーカス移動
                    With uctKanjaId
                        .Focus()
                        'カーソル移動
                        .SelectAll()
                    End With
            End Select
        End With

    End Sub

    ' *********************************************************************************
    '     機能　: 患者選択でのキーダウンイベント
    '     関数名: Private Sub pvsub_cmdKanjaIdSel_KeyDown
    '     引数　: piKeyValue As Integer,  : キーコード
    '             pbShift As Boolean      : 修飾キー
    '     戻り値: なし
    '     機能説明：
    '     備考　：
    ' *********************************************************************************
    Private Sub pvsub_cmdKanjaIdSel_KeyDown(ByVal piKeyValue As Integer, _
                                            ByVal pbShift As Boolean)
        Dim CtrlTreat As Integer  '-- コントロールの操作区分取得

        With _comInput
            CtrlTreat = _comInput.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)

            Select Case CtrlTreat
                ' Value 0 opens a modal patient picker; an empty pKanjaId on return leaves every
                ' field as it was, and the picker is closed and disposed on both outcomes.
                Case 0
                    '選択区分によって処理
                    If pvfnc_SelSwGet() = 2 Then    '4:一覧 2:調査年月日+患者ID
                        '患者選択呼び出し
                        Dim obj As New KanjaSelf01
                        With obj
                            ' ShowDialog blocks until the picker closes, so pKanjaId is read only
                            ' after the user has finished with it.
                            .ShowDialog()
                            If .pKanjaId <> "" Then
                                uctKanjaId.Text = .pKanjaId
                                ' The chosen ID is passed on with the same key and Shift, so
                                ' uctKanjaId's own routine runs its ID check and focus move as if
                                ' the key had been pressed there.
                                Call pvsub_uctKanjaId_KeyDown(piKeyValue, pbShift)
                            End If
                            .Close()
                            .Dispose()
                        End With
                    Else
                        '患者選択呼び出し
                        Dim obj As New KanjaSelf02
                        With obj
                            ' pDataKbn is set from SelectDataKind before ShowDialog, since the
                            ' dialog blocks until it closes.
                            .pDataKbn = SelectDataKind
                            .ShowDialog()
                            If .pKanjaId <> "" Then
                                ' This picker also returns date, year and branch number, and all
                                ' four fields are filled before the replays so each routine sees
                                ' the new values.
                                ucdChosaYmd.Text = .pChosaYmd
                                uctChosaNen.Text = .pChosaNen
                                uctKanjaId.Text = .pKanjaId
                                ucnEdaNo.Text = .pEdaNo
                                ' The two replays run in order: the ID routine checks the ID and,
                                ' when pvfnc_SelSwGet is not 2, focuses ucnEdaNo, and the branch
                                ' routine then moves on from there; the second call runs even when
                                ' the first exited early on a failed ID check.
                                Call pvsub_uctKanjaId_KeyDown(piKeyValue, pbShift)
                                Call pvsub_ucnEdaNo_KeyDown(piKeyValue, pbShift)
                            End If
                            .Close()
                            .Dispose()
                        End With
                    End If
                ' Values 2 and 1 both send focus to uctKanjaId, so keys that leave the picker
                ' button lead only to that field.
                Case 2
                    '患者ID
                    'フォーカス移動
                    With uctKanjaId
                        .Focus()
                        'カーソル移動
                        .SelectAll()
                    End With
                Case 1
                    '患者ID
                    'フォーカス移動
                    With uctKanjaId
                        .Focus()
                        'カーソル移動
                        .SelectAll()
                    End With
            End Select
        End With

    End Sub
End Class
