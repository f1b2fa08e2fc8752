' Maintains patient master records in the tm_KanjaInfo table of an Access database through one
' Windows Forms screen with add, change and delete modes chosen from a toolbar. On first
' activation the form enters add mode. The user keys a patient ID, which pvfnc_KanjaIdChk checks
' against the table: the ID must be absent in add mode and present in change or delete mode, where
' the stored record is also loaded. pvsub_InputCtrl then unlocks the detail fields. Most key
' handlers branch on the action code from pvoComInp.pufnc_FctrlTreatGet (0 standard, 2 next, 1
' previous) to move focus by hand, and the date fields also recompute ages through
' pvoComProc.pufnc_Nenrei. The mode is never held in a field; pvfnc_SelSwGet reads it back from
' the toolbar buttons' Pushed state, and execute validates, runs the matching INSERT, UPDATE or
' DELETE, and returns the form to ID entry.
Imports System.Data.OleDb


Public Class KanjaHoshuf01

    '-------------------------------------------------------------------------------
    '   定数定義
    '-------------------------------------------------------------------------------
    '   ツールメニュー
    Const PVI_MENU_END As Integer = 0       'メニュー位置(終了)
    ''' <summary>
    ''' Zero-based positions in tbaMenu.Buttons. pvsub_ToolMenu receives Buttons.IndexOf of the
    ''' clicked button and matches it against these values. pvfnc_SelSwGet indexes the same
    ''' collection with them, and pvsub_EnabledCtrl uses the literal indexes 2, 3, 4 and 7 for the
    ''' same buttons, so reordering the toolbar means changing both.
    ''' </summary>
    Const PVI_MENU_ADD As Integer = 2       'メニュー位置(新規)
    Const PVI_MENU_UPD As Integer = 3       'メニュー位置(変更)
    Const PVI_MENU_DEL As Integer = 4       'メニュー位置(削除)
    Const PVI_MENU_CLR As Integer = 6       'メニュー位置(ｸﾘｱ)
    Const PVI_MENU_EXE As Integer = 7       'メニュー位置(実行)

    ''' <summary>
    ''' Mode names that pvfnc_SelSwNmGet returns for whichever of the add, change and delete buttons
    ''' is pushed, checked in that order.
    ''' </summary>
    Const PVS_MENU_ADD As String = "ADD"    'メニュー名(新規)
    Const PVS_MENU_UPD As String = "UPD"    'メニュー名(変更)
    Const PVS_MENU_DEL As String = "DEL"    'メニュー名(削除)

    '   ｱﾗｰﾄ
    Const PVI_EERR As Integer = 1           'ｴﾗｰｱﾗｰﾄ
    Const PVI_WERR As Integer = 2           'ｱﾗｰﾄ
    Const PVI_IERR As Integer = 3           'ｲﾝﾌｫ
    Const PVI_QUEST As Integer = 4          '確認


    '-------------------------------------------------------------------------------
    '   variable
    '-------------------------------------------------------------------------------
    Dim pvoComProc As New ComProcMdb                '共通処理クラス
    ''' <summary>
    ''' Supplies form initialisation and clearing, toolbar setup, and pufnc_FctrlTreatGet. The key
    ''' handlers below branch on the 0, 1 or 2 result of pufnc_FctrlTreatGet, and any other result
    ''' matches no case.
    ''' </summary>
    Dim pvoComInp As New ComInputHandler            '共通処理クラス(画面の入力制御)
    Dim pvoComEx As New ExceptionFormatter          '共通処理クラス(例外処理)
    ''' <summary>
    ''' Opens and closes the OleDb connection and runs the reader and the non-queries.
    ''' pvfnc_KanjaIdChk and each of the three save routines open their own connection and release
    ''' it at their ExitPoint label.
    ''' </summary>
    Dim pvoComMdb As New MdbAccess                  '共通処理クラス(MDB操作)
    '-------------------------------------------------------------------------------
    '   画面表示時処理フラグ
    '0.初期処理未実行
    '1.初期処理実行済み(Processing_Activatedにて処理)
    '-------------------------------------------------------------------------------
    Dim pvyFirstSw As Byte
    ''' <summary>
    ''' Shared by the birth date and end date key handlers. It is set when a date field's standard
    ''' action sends TAB, then read and reset by the forward branch, so the full date check runs
    ''' only for moves that began with that action.
    ''' </summary>
    Private pvbEnterKey As Boolean = False

    ''' <summary>
    ''' ふりがな生成クラス
    ''' </summary>
    ''' <remarks></remarks>
    Private WithEvents clsKanjaNmFuri As IMEComp.Furigana

#Region "パブリック関数"
    '-------------------------------------------------------------------------------
    '   機能　:   処理開始
    '   返り値:   True=OK False=NG
    '-------------------------------------------------------------------------------
    Public Function pufnc_Start() As Boolean

        ' Prepares nothing and reports success unconditionally.
        Return True

    End Function
    '-------------------------------------------------------------------------------
    '   機能　:   処理終了
    '   返り値:   なし
    '-------------------------------------------------------------------------------
    Public Sub pusub_End()

    End Sub
#End Region

#Region "システムイベント関連"

    '-------------------------------------------------------------------------------
    '   機能　:   LOAD処理
    '   返り値:   なし
    '-------------------------------------------------------------------------------
    Private Sub KanjaHoshuf01_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Load only prepares the controls. The first mode is entered from Activated, once the form
        ' can take focus.
        Call pvsub_Load()

    End Sub
    '-------------------------------------------------------------------------------
    '   機能　:   Initialize処理
    '   返り値:   なし
    '-------------------------------------------------------------------------------
    Private Sub KanjaHoshuf01_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        ' Activated fires each time the form regains activation. pvsub_Activated uses pvyFirstSw
        ' so that add mode is entered only on the first activation.
        Call pvsub_Activated()

    End Sub
    '-------------------------------------------------------------------------------
    '   機能　:   フォームイベント処理
    '   返り値:   なし
    '-------------------------------------------------------------------------------
    Private Sub KanjaHoshuf01_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        ' pvsub_Shown has an empty body, so this event does nothing.
        Call pvsub_Shown()

    End Sub
#End Region

#Region "コントロールイベント"
    '---------------------------
    '   ツールメニュー
    '---------------------------
    Private Sub tbaMenu_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbaMenu.ButtonClick
        ' The index is compared against the PVI_MENU_* positions. An index with no matching case,
        ' such as 1 or 5, does nothing.
        Call pvsub_ToolMenu(Me.tbaMenu.Buttons.IndexOf(e.Button))
    End Sub
    Private Sub tbaMenu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbaMenu.KeyDown
        ' The sender is passed along, but only the key value and Shift state decide what
        ' pvsub_tbaMenu_KeyDown does.
        Call pvsub_tbaMenu_KeyDown(sender, e.KeyValue, e.Shift)
    End Sub
    '---------------------------
    '   患者ID
    '---------------------------
    Private Sub uctKAnjaId_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles uctKanjaId.KeyDown
        Call pvsub_uctKanjaId_KeyDown(e.KeyValue, e.Shift)
    End Sub
    '---------------------------
    '   患者IDの検索ボタン
    '---------------------------
    Private Sub cmdKanjaIdSel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKanjaIdSel.Click
        ' A mouse click is replayed as key code 13 (Enter) with no Shift, so clicking and pressing
        ' Enter take the same path through pvsub_cmdKanjaIdSel_KeyDown.
        Call pvsub_cmdKanjaIdSel_KeyDown(13, False)
    End Sub
    Private Sub cmdKanjaIdSel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdKanjaIdSel.KeyDown
        Call pvsub_cmdKanjaIdSel_KeyDown(e.KeyValue, e.Shift)
    End Sub
    Private Sub cmdKanjaIdSel_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles cmdKanjaIdSel.PreviewKeyDown
        ' Marks the arrow keys as input keys. They then reach the button's KeyDown handler and its
        ' own focus logic, instead of being used by Windows Forms to move focus.
        Call pvsub_ButtonKeyStop(sender, e)
    End Sub
    '---------------------------
    '   入力開始ボタン
    '---------------------------
    Private Sub cmdKanjaStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKanjaStart.Click
        ' Like the search button, a click is replayed as Enter. It therefore runs the ID existence
        ' check and, if that passes, unlocks the detail fields.
        Call pvsub_cmdKanjaStart_KeyDown(13, False)
    End Sub
    Private Sub cmdKanjaStart_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdKanjaStart.KeyDown
        Call pvsub_cmdKanjaStart_KeyDown(e.KeyValue, e.Shift)
    End Sub
    Private Sub cmdKanjaStart_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles cmdKanjaStart.PreviewKeyDown
        Call pvsub_ButtonKeyStop(sender, e)
    End Sub
    '---------------------------
    '   患者氏名
    '---------------------------
    Private Sub uctKanjaNm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles uctKanjaNm.KeyDown
        Call pvsub_uctKanjaNm_KeyDown(e.KeyValue, e.Shift)
    End Sub
    Private Sub uctKanjaNm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uctKanjaNm.TextChanged

        ' clsKanjaNmFuri_Converted fills the kana box by appending furigana. Without this reset,
        ' emptying the name would leave stale kana behind, and the next conversion would add to
        ' it.
        If Len(uctKanjaNm.Text) = 0 Then

            uctKanjaKana.Text = ""

        End If

    End Sub
    '---------------------------
    '   患者氏名(カナ)
    '---------------------------
    Private Sub uctKanjaKana_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles uctKanjaKana.KeyDown
        Call pvsub_uctKanjaKana_KeyDown(e.KeyValue, e.Shift)
    End Sub
    '---------------------------
    '   性別(パネル)
    '---------------------------
    Private Sub pnlSeibetsu_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optMan.CheckedChanged, optWoman.CheckedChanged
        ' Runs on each check change and each focus arrival because Windows Forms radio buttons
        ' turn TabStop back on when they become checked. pvsub_TabStop turns it off again.
        Call pvsub_TabStop()
    End Sub
    Private Sub pnlSeibetsu_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles optMan.GotFocus, optWoman.GotFocus
        Call pvsub_TabStop()
    End Sub
    Private Sub pnlSeibetsu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles optMan.KeyDown, optWoman.KeyDown
        ' The sex handler tests Enter itself before calling the common key classification.
        Call pvs_pnlSeibetsu_KeyDown(e.KeyValue, e.Shift)
    End Sub
    '---------------------------
    '   生年月日
    '---------------------------
    Private Sub ucdBirthYmd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ucdBirthYmd.KeyDown
        ' Pairs with the LostFocus handler below so that both age boxes follow the birth date
        ' however focus leaves it.
        Call pvsub_ucdBirthYmd_KeyDown(e.KeyValue, e.Shift)
    End Sub
    Private Sub ucdBirthYmd_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucdBirthYmd.LostFocus
        ' Recomputes both ages whenever focus leaves the birth date, including mouse moves that
        ' never pass through the KeyDown branches.
        Call pvsub_ucdBirthYmd_LostFocus()
    End Sub
    '---------------------------
    '   年齢
    '---------------------------
    Private Sub ucnNenrei_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ucnNenrei.KeyDown
        Call pvsub_ucnNenrei_KeyDown(e.KeyValue, e.Shift)
    End Sub
    '---------------------------
    '   病名
    '---------------------------
    Private Sub uctByomei_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles uctByomei.KeyDown
        Call pvsub_uctByomei_KeyDown(e.KeyValue, e.Shift)
    End Sub
    '---------------------------
    '   障害名
    '---------------------------
    Private Sub uctShogaimei_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles uctShogaimei.KeyDown
        Call pvsub_uctShogaimei_KeyDown(e.KeyValue, e.Shift)
    End Sub
    '---------------------------
    '   調査終了区分
    '---------------------------
    Private Sub chkEnd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkEndKbn.KeyDown
        ' The check box's key handling and its CheckedChanged both end up in
        ' pvsub_chkEndKbn_KeyDown.
        Call pvsub_chkEndKbn_KeyDown(e.KeyValue, e.Shift)
    End Sub
    Private Sub chkEnd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEndKbn.CheckedChanged
        ' A mouse toggle is replayed as Enter, so the end panel is enabled, filled or cleared the
        ' same way as from the keyboard. This also fires when code sets Checked, as
        ' pvfnc_KanjaIdChk does while loading a record.
        Call pvsub_chkEndKbn_KeyDown(13, False)
    End Sub
    '---------------------------
    '   調査終了年月日
    '---------------------------
    Private Sub ucdEndYmd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ucdEndYmd.KeyDown
        Call pvsub_ucdEndYmd_KeyDown(e.KeyValue, e.Shift)
    End Sub
    Private Sub ucdEndYmd_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucdEndYmd.LostFocus
        ' Recomputes only the end age, since the current age does not depend on the end date.
        Call pvsub_ucdEndYmd_LostFocus()
    End Sub
    '---------------------------
    '   年齢
    '---------------------------
    Private Sub ucnEndNenrei_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ucnEndNenrei.KeyDown
        Call pvsub_ucnEndNenrei_KeyDown(e.KeyValue, e.Shift)
    End Sub
    '---------------------------
    '   登録日
    '---------------------------
    Private Sub ucdTorokuYmd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ucdTorokuYmd.KeyDown
        ' The save routines set the registration and update dates from Now. Any action key on
        ' these boxes just sends focus back to the name.
        Call pvsub_ucdTorokuYmd_KeyDown(e.KeyValue, e.Shift)
    End Sub
    '---------------------------
    '   更新日
    '---------------------------
    Private Sub ucdKoshinYmd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ucdKoshinYmd.KeyDown
        Call pvsub_ucdKoshinYmd_KeyDown(e.KeyValue, e.Shift)
    End Sub
#End Region

#Region "内部サブルーチン"
    '-------------------------------------------------------------------------------
    '   機能　:   LOAD処理
    '   返り値:   なし
    '-------------------------------------------------------------------------------
    Private Sub pvsub_Load()

        '-----------------------------------
        '   変数初期化
        '-----------------------------------
        pvyFirstSw = 0

        '-----------------------------------
        '   画面初期化
        '-----------------------------------
        Call pvoComInp.pusub_FormInit(Me)

        '-----------------------------------
        '   個別コントロールの初期化
        '-----------------------------------
        lblShori.Visible = False

        ' カーソルを元に戻す
        '-----------------------------------
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        '-----------------------------------
        '   氏名のフリガナ自動設定を生成
        '-----------------------------------
        Me.clsKanjaNmFuri = New IMEComp.Furigana(Me.uctKanjaNm)
        ' The Furigana object is built around uctKanjaNm and raises Converted.
        ' clsKanjaNmFuri_Converted at the end of this class appends each reading to the kana box.
        Me.clsKanjaNmFuri.Enabled = True

    End Sub
    '-------------------------------------------------------------------------------
    '   機能　:   initialiaze処理
    '   返り値:   なし
    '-------------------------------------------------------------------------------
    Private Sub pvsub_Activated()

        '-----------------------------------
        'すでに初期処理を実行済みなら処理しない
        '-----------------------------------
        If Me.pvyFirstSw <> 0 Then Exit Sub
        ' The flag is set before the menu call, so a further activation during the add-mode setup
        ' returns at the check above. Load resets the flag to 0, and the form then enters add mode
        ' on its first activation.
        Me.pvyFirstSw = 1

        '-----------------------------------
        '   初期メニューの実行
        '-----------------------------------
        Call pvsub_ToolMenu(PVI_MENU_ADD)

    End Sub
    '-------------------------------------------------------------------------------
    '   機能　:   ツールメニュー
    '   返り値:   なし
    '-------------------------------------------------------------------------------
    Private Sub pvsub_ToolMenu(ByVal piIndex As Integer)

        '-----------------------------------
        '   処理選択
        '-----------------------------------
        Select Case piIndex

            '-----------------------------------
            '   終了
            '-----------------------------------
            Case PVI_MENU_END
                'ﾒｯｾｰｼﾞﾎﾞｯｸｽの表示:処理を終了しますか？
                If MsgBox("処理を終了します。よろしいですか？", 4 + 64, "確認メッセージ") = MsgBoxResult.Yes Then
                    ' MsgBox style 4 + 64 shows Yes/No buttons with the information icon. Only Yes
                    ' closes the form; No leaves everything as it was.
                    Call Close()
                End If

                '-----------------------------------
                '   新規ﾒﾆｭｰ
                '-----------------------------------
            Case PVI_MENU_ADD
                ' Add, change and delete share one sequence: set the toolbar, clear the form, lock
                ' everything except the ID group with pvsub_InputCtrl(10), caption the execute
                ' button and the mode label, then focus the ID. The mode is not stored here;
                ' pvfnc_SelSwGet later reads it back from the buttons' Pushed state.
                Call pvoComInp.pusub_ToolBarSet(piIndex, tbaMenu)
                'ﾌｫｰﾑｸﾘｱ
                Call pvoComInp.pusub_FormClear(Me, Me.Name)
                Call pvsub_InputCtrl(10)                            '入力制御
                ' The execute button is found by its key, tbaMenuExe, rather than by the
                ' PVI_MENU_EXE position.
                tbaMenu.Buttons.Item("tbaMenuExe").Text = "保存"    '実行ボタンの表示を変更
                lblShori.Text = "登録処理"
                lblShori.Visible = True

                '患者IDへ移動し全選択
                With Me.uctKanjaId
                    .Focus()
                    .SelectAll()
                End With
                '-----------------------------------
                '   変更ﾒﾆｭｰ
                '-----------------------------------
            Case PVI_MENU_UPD
                ' Change mode differs from add here only in its label. Later differences come from
                ' pvfnc_SelSwGet returning PVI_MENU_UPD, both in pvfnc_KanjaIdChk and in
                ' pvsub_InputCtrl(20).
                Call pvoComInp.pusub_ToolBarSet(piIndex, tbaMenu)
                'ﾌｫｰﾑｸﾘｱ
                Call pvoComInp.pusub_FormClear(Me, Me.Name)
                Call pvsub_InputCtrl(10)                            '入力制御
                tbaMenu.Buttons.Item("tbaMenuExe").Text = "保存"    '実行ボタンの表示を変更
                lblShori.Text = "変更処理"
                lblShori.Visible = True

                '患者IDへ移動し全選択
                With Me.uctKanjaId
                    .Focus()
                    .SelectAll()
                End With
                '-----------------------------------
                '   削除ﾒﾆｭｰ
                '-----------------------------------
            Case PVI_MENU_DEL
                ' Delete mode captions the execute button as delete. Once the ID check passes,
                ' pvsub_InputCtrl(20) makes every detail field read-only in this mode.
                Call pvoComInp.pusub_ToolBarSet(piIndex, tbaMenu)
                'ﾌｫｰﾑｸﾘｱ
                Call pvoComInp.pusub_FormClear(Me, Me.Name)
                Call pvsub_InputCtrl(10)                            '入力制御
                tbaMenu.Buttons.Item("tbaMenuExe").Text = "削除"    '実行ボタンの表示を変更
                lblShori.Text = "削除処理"
                lblShori.Visible = True

                '患者IDへ移動し全選択
                With Me.uctKanjaId
                    .Focus()
                    .SelectAll()
                End With

                '-----------------------------------
                '   ｸﾘｱﾒﾆｭｰ
                '-----------------------------------
            Case PVI_MENU_CLR
                'ﾌｫｰﾑｸﾘｱ
                Call pvoComInp.pusub_FormClear(Me, Me.Name)
                ' Clear does not touch the toolbar, so the current add, change or delete mode
                ' stays selected and the form simply returns to ID entry.
                Call pvsub_InputCtrl(10)                            '入力制御

                '患者IDへ移動し全選択
                With Me.uctKanjaId
                    .Focus()
                    .SelectAll()
                End With
                '-----------------------------------
                '   実行ﾒﾆｭｰ
                '-----------------------------------
            Case PVI_MENU_EXE
                '削除以外は入力ﾁｪｯｸ
                If pvfnc_SelSwGet() <> 4 Then
                    '入力ﾁｪｯｸ
                    If pvfnc_ExecuteChk() = False Then
                        ' A failed check has already shown its message and focused the field at
                        ' fault, and leaving here keeps what was entered. Delete mode skips these
                        ' checks because its fields are read-only copies of the stored record.
                        Exit Sub
                    End If
                End If

                'ｶｰｿﾙを処理中に変更
                Cursor.Current = Cursors.WaitCursor

                '定型処理
                If pvfnc_Execute() = False Then

                    'ｶｰｿﾙを元に戻す
                    Cursor.Current = Cursors.Default
                    ' On a failed save the form is left as it was so the user can correct the
                    ' input and retry. The save routine has already reported its own error.
                    Exit Sub

                End If

                'ｶｰｿﾙを元に戻す
                Cursor.Current = Cursors.Default

                'ﾌｫｰﾑｸﾘｱ
                Call pvoComInp.pusub_FormClear(Me, Me.Name)
                ' After a successful save the form returns to ID entry in the same mode, with the
                ' ID selected for the next patient.
                Call pvsub_InputCtrl(10)                            '入力制御
                '患者IDへ移動し全選択
                With Me.uctKanjaId
                    .Focus()
                    .SelectAll()
                End With
        End Select
    End Sub
    '-------------------------------------------------------------------------------
    '   機能　:   フォームイベント処理
    '   返り値:   なし
    '-------------------------------------------------------------------------------
    Private Sub pvsub_Shown()

    End Sub

    '-------------------------------------------------------------------------------
    '   機能　:   ツールメニュー
    '   引数　:   poSender      I/ツールメニューオブジェクト
    '             piKeyValue    I/キーコード
    '             pbShift       I/シフトキー
    '   返り値:   なし
    '-------------------------------------------------------------------------------
    Private Sub pvsub_tbaMenu_KeyDown(ByVal poSender As Object, ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        ' As in the other key handlers, the action code decides the move: 0 is this field's
        ' standard action, 2 moves forward and 1 moves back. On the toolbar, the standard action
        ' does nothing.
        With Me.pvoComInp

            '-----------------------------------
            '   キーアクション取得
            '-----------------------------------
            Select Case Me.pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                '-----------------------------------
                '   標準アクション
                '   -ツールメニューでは処理しない
                '-----------------------------------
                Case 0

                    '-----------------------------------
                    '   次項目へ移動キーアクション
                    '   -患者IDへ移動
                    '-----------------------------------
                Case 2

                    '-----------------------------------
                    '   アクション:患者IDへ移動
                    '-----------------------------------
                    With Me.uctKanjaId
                        ' The ID box is enabled before input starts and disabled by
                        ' pvsub_InputCtrl(20) afterwards, so during detail entry the forward move
                        ' lands on the name instead.
                        If .Enabled Then
                            .Focus()
                            .SelectAll()
                        Else
                            With Me.uctKanjaNm
                                .Focus()
                                .SelectAll()
                            End With
                        End If
                    End With

                    '-----------------------------------
                    '   前項目へ移動キーアクション(SHIFT+TAB、←、↑）
                    '-----------------------------------
                Case 1
                    ' Moving back from the toolbar keeps focus on the toolbar.
                    Me.tbaMenu.Focus()                      'フォーカス設定

            End Select

        End With
    End Sub
    '-------------------------------------------------------------------------------
    '   機能　:   患者ID 
    '   引数　:   piKeyValue    I/キーコード
    '             pbShift       I/シフトキー
    '   返り値:   なし
    '-------------------------------------------------------------------------------
    Private Sub pvsub_uctKanjaId_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        ' Both the standard action and the forward move go to the start button. The ID itself is
        ' checked only when that button's standard action runs.
        With Me.pvoComInp

            '-----------------------------------
            '   キーアクション取得
            '-----------------------------------
            Select Case Me.pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                '-----------------------------------
                '   標準アクション
                '   -次項目の入力開始ボタンへ移動
                '-----------------------------------
                Case 0
                    '-----------------------------------
                    '   アクション:入力開始ボタンへ移動
                    '-----------------------------------
                    With Me.cmdKanjaStart
                        'フォーカス設定
                        .Focus()
                    End With
                    '-----------------------------------
                    '   次項目へ移動キーアクション
                    '   -次項目(入力開始ボタン)へ移動
                    '-----------------------------------
                Case 2

                    '-----------------------------------
                    '   アクション:入力開始ボタンへ移動
                    '-----------------------------------
                    With Me.cmdKanjaStart
                        'フォーカス設定
                        .Focus()
                    End With

                    '-----------------------------------
                    '   前項目へ移動キーアクション
                    '   -ツールメニューへ移動
                    '-----------------------------------
                Case 1
                    Me.tbaMenu.Focus()

            End Select

        End With
    End Sub
    '-------------------------------------------------------------------------------
    '   機能　:   患者IDの検索ボタン
    '   返り値:   なし
    '-------------------------------------------------------------------------------
    Private Sub pvsub_cmdKanjaIdSel_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        ' The search dialog is created for each use and closed and disposed at the end of the
        ' standard-action branch.
        Dim loKanjaSelf As KanjaSelf01

        With Me.pvoComInp

            '-----------------------------------
            '   キーアクション取得
            '-----------------------------------
            Select Case Me.pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                '-----------------------------------
                '   標準アクション
                '-----------------------------------
                Case 0

                    '-----------------------------------
                    '   アクション
                    '   -患者ID検索画面起動
                    '   -患者IDが空でない場合、患者IDに設定
                    '-----------------------------------
                    loKanjaSelf = New KanjaSelf01
                    ' ShowDialog blocks until the search screen closes. pKanjaId is read
                    ' afterwards, and an empty value leaves the ID box as it was.
                    loKanjaSelf.ShowDialog()
                    If loKanjaSelf.pKanjaId <> "" Then
                        Me.uctKanjaId.Text = loKanjaSelf.pKanjaId
                        ' Reuses the ID field's key handling with the same key values, so a picked
                        ' ID moves on as if it had been typed and confirmed.
                        Call pvsub_uctKanjaId_KeyDown(piKeyValue, pbShift)
                    End If

                    'ｸﾗｽの解放
                    loKanjaSelf.Close()
                    ' pKanjaId must be read before Close and Dispose release the dialog.
                    loKanjaSelf.Dispose()

                    '-----------------------------------
                    '   次項目へ移動キーアクション
                    '-----------------------------------
                Case 2

                    ' Forward and back both return to the ID box with its text selected.
                    With Me.uctKanjaId
                        'フォーカス設定
                        .Focus()
                        '内容を全選択
                        .SelectAll()
                    End With

                    '-----------------------------------
                    '   前項目へ移動キーアクション
                    '-----------------------------------
                Case 1

                    '-----------------------------------
                    '   アクション
                    '-----------------------------------
                    With Me.uctKanjaId
                        'フォーカス設定
                        .Focus()
                        '内容を全選択
                        .SelectAll()
                    End With
            End Select

        End With
    End Sub
    '-------------------------------------------------------------------------------
    '   機能　:   入力開始ボタン
    '   返り値:   なし
    '-------------------------------------------------------------------------------
    Private Sub pvsub_cmdKanjaStart_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        ' The standard action is the gate into detail entry. pvfnc_KanjaIdChk verifies the ID for
        ' the current mode and, in change or delete mode, loads the stored record into the fields.
        ' Only after that does pvsub_InputCtrl(20) unlock them.
        With Me.pvoComInp

            '-----------------------------------
            '   キーアクション取得
            '-----------------------------------
            Select Case Me.pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                '-----------------------------------
                '   標準アクション
                '-----------------------------------
                Case 0

                    '-----------------------------------
                    '   アクション
                    '   - 患者ID存在チェック
                    '   - 入力項目制御
                    '   - 氏名へ移動し、内容全選択
                    '-----------------------------------
                    ' - 患者id存在チェック
                    If Me.pvfnc_KanjaIdChk() = False Then
                        ' pvfnc_KanjaIdChk has already focused the ID on failure; this repeats it
                        ' and leaves the ID selected for correction.
                        With Me.uctKanjaId
                            'フォーカス設定
                            .Focus()
                            '内容を全選択
                            .SelectAll()
                        End With
                        Exit Sub
                    End If
                    ' - 入力項目制御
                    Call pvsub_InputCtrl(20)
                    ' - フォーカス設定
                    With Me.uctKanjaNm
                        'フォーカス設定
                        .Focus()
                        '内容を全選択
                        .SelectAll()
                    End With

                    '-----------------------------------
                    '   次項目へ移動キーアクション
                    '   -患者IDへ移動し、内容全選択
                    '-----------------------------------
                Case 2
                    With Me.uctKanjaId
                        'フォーカス設定
                        .Focus()
                        '内容を全選択
                        .SelectAll()
                    End With

                    '-----------------------------------
                    '   前項目へ移動キーアクション(SHIFT+TAB、←、↑）
                    '   -前項目へ移動し、内容全選択
                    '-----------------------------------
                Case 1
                    'フォーカス設定
                    With Me.uctKanjaId
                        'フォーカス設定
                        .Focus()
                        '内容を全選択
                        .SelectAll()
                    End With

            End Select

        End With
    End Sub

    '-------------------------------------------------------------------------------
    '   機能　:   患者氏名 
    '   引数　:   piKeyValue    I/キーコード
    '             pbShift       I/シフトキー
    '   返り値:   なし
    '-------------------------------------------------------------------------------
    Private Sub pvsub_uctKanjaNm_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        With Me.pvoComInp

            '-----------------------------------
            '   キーアクション取得
            '-----------------------------------
            Select Case Me.pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                '-----------------------------------
                '   標準アクション
                '-----------------------------------
                Case 0

                    '-----------------------------------
                    '   アクション:氏名チェック
                    '-----------------------------------
                    If Me.pvfnc_KanjaNmChk() = False Then
                        ' pvfnc_KanjaNmChk has already shown its message and focused the name, so
                        ' focus stays put.
                        Exit Sub
                    End If

                    '-----------------------------------
                    '   アクション:カナへ移動
                    '-----------------------------------
                    With Me.uctKanjaKana
                        'フォーカス設定
                        .Focus()
                        '内容を全選択
                        .SelectAll()
                    End With

                    '-----------------------------------
                    '   次項目へ移動キーアクション
                    '   -次項目へ移動し、内容全選択
                    '-----------------------------------
                Case 2

                    ' The forward move skips the empty-name check. pvfnc_ExecuteChk checks the
                    ' name again before any save.
                    With Me.uctKanjaKana
                        'フォーカス設定
                        .Focus()
                        '内容を全選択
                        .SelectAll()
                    End With

                    '-----------------------------------
                    '   前項目へ移動キーアクション(SHIFT+TAB、←、↑）
                    '   -ツールメニューへ移動
                    '-----------------------------------
                Case 1
                    ' Backing out of the name, the first detail field, goes to the toolbar because
                    ' the ID group is disabled during detail entry.
                    Me.tbaMenu.Focus()

            End Select

        End With
    End Sub
    '-------------------------------------------------------------------------------
    '   機能　:   患者カナ 
    '   引数　:   piKeyValue    I/キーコード
    '             pbShift       I/シフトキー
    '   返り値:   なし
    '-------------------------------------------------------------------------------
    Private Sub pvsub_uctKanjaKana_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        With Me.pvoComInp

            '-----------------------------------
            '   キーアクション取得
            '-----------------------------------
            Select Case Me.pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                '-----------------------------------
                '   標準アクション
                '-----------------------------------
                Case 0

                    '-----------------------------------
                    '   アクション:カナチェック
                    '-----------------------------------
                    If Me.pvfnc_KanjaKanaChk() = False Then
                        Exit Sub
                    End If

                    '-----------------------------------
                    '   アクション:性別へ移動
                    '-----------------------------------
                    If Me.optWoman.Checked = True Then
                        ' Focus goes to whichever sex button is checked. When woman is not
                        ' checked, man is checked first as the default, so reaching sex this way
                        ' leaves one of the two selected.
                        Me.optWoman.Focus()
                    Else
                        With Me.optMan
                            .Checked = True
                            .Focus()
                        End With
                    End If

                    '-----------------------------------
                    '   次項目へ移動キーアクション
                    '   -性別へ移動
                    '-----------------------------------
                Case 2

                    ' Uses the same man default as the standard action but skips the kana check.
                    If Me.optWoman.Checked = True Then
                        Me.optWoman.Focus()
                    Else
                        With Me.optMan
                            .Checked = True
                            .Focus()
                        End With
                    End If

                    '-----------------------------------
                    '   前項目へ移動キーアクション(SHIFT+TAB、←、↑）
                    '   -前項目へ移動し、内容全選択
                    '-----------------------------------
                Case 1
                    'フォーカス設定
                    With Me.uctKanjaNm
                        'フォーカス設定
                        .Focus()
                        '内容を全選択
                        .SelectAll()
                    End With

            End Select

        End With
    End Sub

    '-------------------------------------------------------------------------------
    '   機能　:   性別(パネル) 
    '   引数　:   piKeyValue    I/キーコード
    '             pbShift       I/シフトキー
    '   返り値:   なし
    '-------------------------------------------------------------------------------
    Private Sub pvs_pnlSeibetsu_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        '-----------------------------------
        '   アクション:
        '-----------------------------------
        If piKeyValue = 13 Then
            ' Enter is tested directly, before pufnc_FctrlTreatGet, and moves to the birth date.
            ' Other keys fall through to the common classification, where the standard action (0)
            ' has no case in this handler.
            With Me.ucdBirthYmd
                'フォーカス設定
                .Focus()
                '内容を全選択
                .SelectAll()
            End With

            Exit Sub
        End If


        With Me.pvoComInp


            '-----------------------------------
            '   キーアクション取得
            '-----------------------------------
            Select Case Me.pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                '-----------------------------------
                '   次項目へ移動キーアクション
                '-----------------------------------
                Case 2
                    With Me.ucdBirthYmd
                        'フォーカス設定
                        .Focus()
                        '内容を全選択
                        .SelectAll()
                    End With

                    '-----------------------------------
                    '   前項目へ移動キーアクション(SHIFT+TAB、←、↑）
                    '-----------------------------------
                Case 1
                    ' TabStop is cleared again before leaving, because a key press here may have
                    ' changed which button is checked.
                    Call Me.pvsub_TabStop()

                    With Me.uctKanjaKana
                        .Focus()
                        .SelectAll()
                    End With

            End Select

        End With
    End Sub

    '-------------------------------------------------------------------------------
    '   機能　:   生年月日
    '   引数　:   piKeyValue    I/キーコード
    '             pbShift       I/シフトキー
    '   返り値:   なし
    '-------------------------------------------------------------------------------
    Private Sub pvsub_ucdBirthYmd_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        With Me.pvoComInp

            ' The birth date's standard action does not move focus itself. It sets pvbEnterKey and
            ' sends TAB through SendKeys, and the forward branch below is where the flag is
            ' consumed and the date validated.
            Select Case Me.pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                '-----------------------------------
                '   標準アクション
                '-----------------------------------
                Case 0

                    '-----------------------------------
                    '   アクション:
                    '-----------------------------------
                    ' Enterキーが押されたことを通知
                    Me.pvbEnterKey = True
                    ' Tabキーを送信する
                    SendKeys.Send("{TAB}")
                    ' SendKeys.Send queues the keystroke, so the TAB is handled after this handler
                    ' returns. Exiting here keeps anything else from running for the current key.
                    Exit Sub

                    '-----------------------------------
                    '   次項目へ移動キーアクション
                    '-----------------------------------
                Case 2
                    ' 日付未入力対策
                    If Me.pvbEnterKey Then
                        ' The flag is cleared before the check, so a failed check does not leave
                        ' it set for the next move.
                        Me.pvbEnterKey = False
                        ' In delete mode the birth date is read-only and comes from the stored
                        ' record, so it is not rechecked.
                        If Not Me.ucdBirthYmd.ReadOnly Then
                            'フォーカス遷移は入力チェック内で行っているため、ここでは行わない
                            If Me.pvfnc_BirthYmdChk = False Then
                                ' pvfnc_BirthYmdChk has already shown the message and refocused
                                ' the date, so no focus change happens here.
                                Exit Sub
                            End If
                        End If
                    End If

                    'アクション:年齢計算実施
                    If Me.ucdBirthYmd.ucValue <> "" Then
                        ' A birth date later than now gives both ages 0.
                        If Me.ucdBirthYmd.ucDateTimeValue <= Now() Then
                            ' Here pufnc_Nenrei is called only with a birth date that is not after
                            ' now. The current age is measured to Now, and the end age below is
                            ' measured to the end date.
                            Me.ucnNenrei.Text = pvoComProc.pufnc_Nenrei(Me.ucdBirthYmd.ucDateTimeValue, Now)

                            '調査終了年月日が入力されていた場合は年齢を再計算する
                            If Me.ucdEndYmd.ucValue <> "" Then
                                ' The end age is recomputed too because it depends on the birth
                                ' date. An end date earlier than the birth date gives 0 instead of
                                ' calling pufnc_Nenrei.
                                If Me.ucdEndYmd.ucValue >= Me.ucdBirthYmd.ucValue Then
                                    Me.ucnEndNenrei.Text = pvoComProc.pufnc_Nenrei(Me.ucdBirthYmd.ucDateTimeValue, Me.ucdEndYmd.ucDateTimeValue)
                                Else
                                    Me.ucnEndNenrei.Text = 0
                                End If
                            Else
                                ' With no end date there is no end age, so it is reset to 0.
                                Me.ucnEndNenrei.Text = 0
                            End If
                        Else
                            Me.ucnNenrei.Text = 0
                            Me.ucnEndNenrei.Text = 0
                        End If
                    Else
                        ' An empty birth date zeroes both ages.
                        Me.ucnNenrei.Text = 0
                        Me.ucnEndNenrei.Text = 0
                    End If

                    '-----------------------------------
                    '   アクション:病名へ移動
                    '-----------------------------------
                    With Me.uctByomei
                        'フォーカス設定
                        .Focus()
                        '内容を全選択
                        .SelectAll()
                    End With

                    '-----------------------------------
                    '   前項目へ移動キーアクション(SHIFT+TAB、←、↑）
                    '-----------------------------------
                Case 1

                    'アクション:年齢計算実施
                    If Me.ucdBirthYmd.ucValue <> "" Then
                        ' Moving back recomputes the same ages but does not run pvfnc_BirthYmdChk.
                        ' The date is checked again by pvfnc_ExecuteChk before any save.
                        If Me.ucdBirthYmd.ucDateTimeValue <= Now() Then
                            Me.ucnNenrei.Text = pvoComProc.pufnc_Nenrei(Me.ucdBirthYmd.ucDateTimeValue, Now)

                            '調査終了年月日が入力されていた場合は年齢を再計算する
                            If Me.ucdEndYmd.ucValue <> "" Then
                                If Me.ucdEndYmd.ucValue >= Me.ucdBirthYmd.ucValue Then
                                    Me.ucnEndNenrei.Text = pvoComProc.pufnc_Nenrei(Me.ucdBirthYmd.ucDateTimeValue, Me.ucdEndYmd.ucDateTimeValue)
                                Else
                                    Me.ucnEndNenrei.Text = 0
                                End If
                            Else
                                Me.ucnEndNenrei.Text = 0
                            End If
                        Else
                            Me.ucnNenrei.Text = 0
                            Me.ucnEndNenrei.Text = 0
                        End If
                    Else
                        Me.ucnNenrei.Text = 0
                        Me.ucnEndNenrei.Text = 0
                    End If

                    '-----------------------------------
                    '   アクション:性別へ移動
                    '-----------------------------------
                    If Me.optWoman.Checked = True Then
                        ' Back from the birth date goes to sex, defaulting to man when woman is
                        ' not checked.
                        Me.optWoman.Focus()
                    Else
                        With Me.optMan
                            .Checked = True
                            .Focus()
                        End With
                    End If

            End Select

        End With
    End Sub
    '---------------------------------------------------------------------------
    '   機能　:   生年月日#Lostfocusイベント
    '   返り値:   なし
    '---------------------------------------------------------------------------
    Private Sub pvsub_ucdBirthYmd_LostFocus()

        'アクション:年齢計算実施
        If Me.ucdBirthYmd.ucValue <> "" Then
            ' Uses the same age logic as the KeyDown branches, so the ages are refreshed on any
            ' exit, including clicks elsewhere.
            If Me.ucdBirthYmd.ucDateTimeValue <= Now() Then
                Me.ucnNenrei.Text = pvoComProc.pufnc_Nenrei(Me.ucdBirthYmd.ucDateTimeValue, Now)

                '調査終了年月日が入力されていた場合は年齢を再計算する
                If Me.ucdEndYmd.ucValue <> "" Then
                    If Me.ucdEndYmd.ucValue >= Me.ucdBirthYmd.ucValue Then
                        Me.ucnEndNenrei.Text = pvoComProc.pufnc_Nenrei(Me.ucdBirthYmd.ucDateTimeValue, Me.ucdEndYmd.ucDateTimeValue)
                    Else
                        Me.ucnEndNenrei.Text = 0
                    End If
                Else
                    Me.ucnEndNenrei.Text = 0
                End If
            Else
                Me.ucnNenrei.Text = 0
                Me.ucnEndNenrei.Text = 0
            End If
        Else
            Me.ucnNenrei.Text = 0
            Me.ucnEndNenrei.Text = 0
        End If
    End Sub
    '-------------------------------------------------------------------------------
    '   機能　:   年齢 
    '   引数　:   piKeyValue    I/キーコード
    '             pbShift       I/シフトキー
    '   返り値:   なし
    '-------------------------------------------------------------------------------
    Private Sub pvsub_ucnNenrei_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        '-----------------------------------
        '   アクション:生年月日へ移動
        '-----------------------------------
        With Me.pvoComInp

            ' The age box is computed rather than being a stop in the forward flow. Each of the
            ' three actions sends focus back to the birth date.
            Select Case Me.pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                '-----------------------------------
                '   標準アクション
                '-----------------------------------
                Case 0

                    With Me.ucdBirthYmd
                        'フォーカス設定
                        .Focus()
                        '内容を全選択
                        .SelectAll()
                    End With

                    '-----------------------------------
                    '   次項目へ移動キーアクション
                    '-----------------------------------
                Case 2

                    With Me.ucdBirthYmd
                        'フォーカス設定
                        .Focus()
                        '内容を全選択
                        .SelectAll()
                    End With

                    '-----------------------------------
                    '   前項目へ移動キーアクション(SHIFT+TAB、←、↑）
                    '-----------------------------------
                Case 1

                    With Me.ucdBirthYmd
                        'フォーカス設定
                        .Focus()
                        '内容を全選択
                        .SelectAll()
                    End With

            End Select

        End With

    End Sub
    '-------------------------------------------------------------------------------
    '   機能　:   病名 
    '   引数　:   piKeyValue    I/キーコード
    '             pbShift       I/シフトキー
    '   返り値:   なし
    '-------------------------------------------------------------------------------
    Private Sub pvsub_uctByomei_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        With Me.pvoComInp

            '-----------------------------------
            '   キーアクション取得
            '-----------------------------------
            Select Case Me.pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                '-----------------------------------
                '   標準アクション
                '-----------------------------------
                Case 0

                    '-----------------------------------
                    '   アクション:病名チェック
                    '-----------------------------------
                    If Me.pvfnc_ByomeiChk() = False Then
                        ' pvfnc_ByomeiChk returns True unconditionally, so focus moves on whatever
                        ' was typed, including nothing.
                        Exit Sub
                    End If

                    '-----------------------------------
                    '   アクション:次項目へ移動
                    '-----------------------------------
                    With Me.uctShogaimei
                        'フォーカス設定
                        .Focus()
                        '内容を全選択
                        .SelectAll()
                    End With

                    '-----------------------------------
                    '   次項目へ移動キーアクション
                    '   -次項目へ移動し、内容全選択
                    '-----------------------------------
                Case 2

                    '-----------------------------------
                    '   アクション:次項目へ移動
                    '-----------------------------------
                    With Me.uctShogaimei
                        'フォーカス設定
                        .Focus()
                        '内容を全選択
                        .SelectAll()
                    End With

                    '-----------------------------------
                    '   前項目へ移動キーアクション(SHIFT+TAB、←、↑）
                    '   -前項目へ移動し、内容全選択
                    '-----------------------------------
                Case 1

                    'フォーカス設定
                    With Me.ucdBirthYmd
                        'フォーカス設定
                        .Focus()
                        '内容を全選択
                        .SelectAll()
                    End With

            End Select

        End With
    End Sub
    '-------------------------------------------------------------------------------
    '   機能　:   障害名 
    '   引数　:   piKeyValue    I/キーコード
    '             pbShift       I/シフトキー
    '   返り値:   なし
    '-------------------------------------------------------------------------------
    Private Sub pvsub_uctShogaimei_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        With Me.pvoComInp

            '-----------------------------------
            '   キーアクション取得
            '-----------------------------------
            Select Case Me.pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                '-----------------------------------
                '   標準アクション
                '-----------------------------------
                Case 0

                    '-----------------------------------
                    '   アクション:障害名チェック
                    '-----------------------------------
                    If Me.pvfnc_ShogaimeiChk() = False Then
                        ' pvfnc_ShogaimeiChk also returns True unconditionally, so this exit is
                        ' taken for no input.
                        Exit Sub
                    End If

                    '-----------------------------------
                    '   アクション:次項目へ移動
                    '-----------------------------------
                    If Me.chkEndKbn.Enabled = True Then
                        ' The end check box is enabled only in change and delete modes (group 32
                        ' in pvsub_InputCtrl). In add mode it stays disabled, so the forward move
                        ' wraps round to the name.
                        Me.chkEndKbn.Focus()
                    Else
                        With Me.uctKanjaNm
                            'フォーカス設定
                            .Focus()
                            '内容を全選択
                            .SelectAll()
                        End With
                    End If

                    '-----------------------------------
                    '   次項目へ移動キーアクション
                    '   -次項目へ移動し、内容全選択
                    '-----------------------------------
                Case 2

                    '-----------------------------------
                    '   アクション:次項目へ移動
                    '-----------------------------------
                    If Me.chkEndKbn.Enabled = True Then
                        Me.chkEndKbn.Focus()
                    Else
                        With Me.uctKanjaNm
                            'フォーカス設定
                            .Focus()
                            '内容を全選択
                            .SelectAll()
                        End With
                    End If
                    '-----------------------------------
                    '   前項目へ移動キーアクション(SHIFT+TAB、←、↑）
                    '   -前項目へ移動し、内容全選択
                    '-----------------------------------
                Case 1
                    'フォーカス設定
                    With Me.uctByomei
                        'フォーカス設定
                        .Focus()
                        '内容を全選択
                        .SelectAll()
                    End With

            End Select

        End With
    End Sub
    '-------------------------------------------------------------------------------
    '   機能　:   調査終了区分
    '   引数　:   piKeyValue    I/キーコード
    '             pbShift       I/シフトキー
    '   返り値:   なし
    '-------------------------------------------------------------------------------
    Private Sub pvsub_chkEndKbn_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        '-----------------------------------
        '   アクション:
        '-----------------------------------
        If piKeyValue = 13 Then
            ' Key code 13 (Enter), which CheckedChanged also replays, applies the check box's
            ' current state without going through pufnc_FctrlTreatGet.
            If Me.chkEndKbn.Checked = True Then
                ' An end date that is already present is kept; only an empty one is filled with
                ' today's date.
                If Me.ucdEndYmd.ucValue = "" Then
                    '調査終了年月日に本日日付を設定
                    Me.ucdEndYmd.ucDate = Now()

                    '生年月日が入力されている場合は年齢を計算
                    If Me.ucdBirthYmd.ucValue <> "" Then

                        ' As in the birth date handlers, an end date earlier than the birth date
                        ' gives an end age of 0.
                        If Me.ucdEndYmd.ucValue >= Me.ucdBirthYmd.ucValue Then
                            Me.ucnEndNenrei.Text = pvoComProc.pufnc_Nenrei(Me.ucdBirthYmd.ucDateTimeValue, Me.ucdEndYmd.ucDateTimeValue)
                        Else
                            Me.ucnEndNenrei.Text = 0
                        End If
                    Else
                        Me.ucnEndNenrei.Text = 0
                    End If
                End If
                ' Group 33 enables pnlEnd, the panel holding the end date and end age, and focus
                ' then moves into it.
                Call pvsub_EnabledCtrl(33, True)    '入力制御
                With Me.ucdEndYmd
                    'フォーカス設定
                    .Focus()
                    '内容を全選択
                    .SelectAll()
                End With
            Else
                ' Unchecking disables the panel, empties the end date and zeroes the end age, then
                ' wraps round to the name.
                Call pvsub_EnabledCtrl(33, False)   '入力制御
                Me.ucdEndYmd.Clear()
                Me.ucnEndNenrei.Text = 0 '年齢
                With Me.uctKanjaNm
                    'フォーカス設定
                    .Focus()
                    '内容を全選択
                    .SelectAll()
                End With
            End If
        Else
            ' Other keys use the common classification. The standard action (0) has no case here,
            ' so only the forward and back moves act.
            With Me.pvoComInp


                '-----------------------------------
                '   キーアクション取得
                '-----------------------------------
                Select Case Me.pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                    '-----------------------------------
                    '   次項目へ移動キーアクション
                    '-----------------------------------
                    Case 2

                        '-----------------------------------
                        '   アクション:区分制御
                        '-----------------------------------
                        If Me.chkEndKbn.Checked = True Then
                            ' The forward move repeats the Enter logic, so Tab and Enter leave the
                            ' end panel in the same state.
                            If Me.ucdEndYmd.ucValue = "" Then
                                '調査終了年月日に本日日付を設定
                                Me.ucdEndYmd.ucDate = Now()

                                '生年月日が入力されている場合は年齢を計算
                                If Me.ucdBirthYmd.ucValue <> "" Then

                                    If Me.ucdEndYmd.ucValue >= Me.ucdBirthYmd.ucValue Then
                                        Me.ucnEndNenrei.Text = pvoComProc.pufnc_Nenrei(Me.ucdBirthYmd.ucDateTimeValue, Me.ucdEndYmd.ucDateTimeValue)
                                    Else
                                        Me.ucnEndNenrei.Text = 0
                                    End If
                                Else
                                    Me.ucnEndNenrei.Text = 0
                                End If
                            End If
                            Call pvsub_EnabledCtrl(33, True)    '入力制御
                            With Me.ucdEndYmd
                                'フォーカス設定
                                .Focus()
                                '内容を全選択
                                .SelectAll()
                            End With
                        Else
                            Call pvsub_EnabledCtrl(33, False)   '入力制御
                            Me.ucdEndYmd.Clear()
                            Me.ucnEndNenrei.Text = 0 '年齢
                            With Me.uctKanjaNm
                                'フォーカス設定
                                .Focus()
                                '内容を全選択
                                .SelectAll()
                            End With
                        End If

                        '-----------------------------------
                        '   前項目へ移動キーアクション(SHIFT+TAB、←、↑）
                        '-----------------------------------
                    Case 1
                        'フォーカス設定
                        With Me.uctShogaimei
                            'フォーカス設定
                            .Focus()
                            '内容を全選択
                            .SelectAll()
                        End With

                End Select

            End With
        End If
    End Sub
    '-------------------------------------------------------------------------------
    '   機能　:   調査終了年月日 
    '   引数　:   piKeyValue    I/キーコード
    '             pbShift       I/シフトキー
    '   返り値:   なし
    '-------------------------------------------------------------------------------
    Private Sub pvsub_ucdEndYmd_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        ' Uses the same Enter-to-TAB scheme as the birth date and shares the pvbEnterKey flag with
        ' it.
        With Me.pvoComInp

            '-----------------------------------
            '   キーアクション取得
            '-----------------------------------
            Select Case Me.pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                '-----------------------------------
                '   標準アクション
                '-----------------------------------
                Case 0

                    ' Enterキーが押されたことを通知
                    Me.pvbEnterKey = True
                    ' Tabキーを送信する
                    SendKeys.Send("{TAB}")
                    Exit Sub

                    '-----------------------------------
                    '   次項目へ移動キーアクション
                    '-----------------------------------
                Case 2

                    ' 日付未入力対策
                    If Me.pvbEnterKey Then
                        Me.pvbEnterKey = False
                        ' In delete mode the end date is read-only and is not rechecked.
                        If Not Me.ucdEndYmd.ReadOnly Then
                            'フォーカス遷移は入力チェック内で行っているため、ここでは行わない
                            If Me.pvfnc_EndYmdChk = False Then
                                ' pvfnc_EndYmdChk has already refocused the end date on failure.
                                Exit Sub
                            End If
                        End If
                    End If

                    ' Only the end age is recomputed here; the current age depends only on the
                    ' birth date.
                    If Me.ucdBirthYmd.ucValue <> "" Then
                        'アクション:年齢計算
                        If Me.ucdEndYmd.ucValue <> "" Then
                            If Me.ucdEndYmd.ucValue >= Me.ucdBirthYmd.ucValue Then
                                Me.ucnEndNenrei.Text = pvoComProc.pufnc_Nenrei(Me.ucdBirthYmd.ucDateTimeValue, Me.ucdEndYmd.ucDateTimeValue)
                            Else
                                Me.ucnEndNenrei.Text = 0
                            End If
                        Else
                            Me.ucnEndNenrei.Text = 0
                        End If
                    Else
                        Me.ucnEndNenrei.Text = 0
                    End If
                    '-----------------------------------
                    '   アクション:氏名へ移動
                    '   -内容全選択
                    '-----------------------------------
                    With Me.uctKanjaNm
                        'フォーカス設定
                        .Focus()
                        '内容を全選択
                        .SelectAll()
                    End With

                    '-----------------------------------
                    '   前項目へ移動キーアクション(SHIFT+TAB、←、↑）
                    '-----------------------------------
                Case 1

                    '-----------------------------------
                    '   アクション:(年齢)
                    '-----------------------------------
                    If Me.ucdBirthYmd.ucValue <> "" Then
                        'アクション:年齢計算
                        If Me.ucdEndYmd.ucValue <> "" Then
                            ' Moving back also refreshes the end age before returning focus to the
                            ' check box.
                            If Me.ucdEndYmd.ucValue >= Me.ucdBirthYmd.ucValue Then
                                Me.ucnEndNenrei.Text = pvoComProc.pufnc_Nenrei(Me.ucdBirthYmd.ucDateTimeValue, Me.ucdEndYmd.ucDateTimeValue)
                            Else
                                Me.ucnEndNenrei.Text = 0
                            End If
                        Else
                            Me.ucnEndNenrei.Text = 0
                        End If
                    Else
                        Me.ucnEndNenrei.Text = 0
                    End If

                    '-----------------------------------
                    '   アクション:前項目へ移動
                    '-----------------------------------
                    Me.chkEndKbn.Focus()

            End Select

        End With
    End Sub
    '-------------------------------------------------------------------------------
    '   機能　:   調査終了年月日#Lostfocusイベント
    '   返り値:   なし
    '-------------------------------------------------------------------------------
    Private Sub pvsub_ucdEndYmd_LostFocus()
        ' Mirrors the end-age logic of the KeyDown branches for any focus exit: a missing birth
        ' date or end date gives 0, and so does an end date earlier than the birth date.
        If Me.ucdBirthYmd.ucValue <> "" Then
            If Me.ucdEndYmd.ucValue <> "" Then
                If Me.ucdEndYmd.ucValue >= Me.ucdBirthYmd.ucValue Then

                    Me.ucnEndNenrei.Text = pvoComProc.pufnc_Nenrei(Me.ucdBirthYmd.ucDateTimeValue, Me.ucdEndYmd.ucDateTimeValue)
                Else

                    Me.ucnEndNenrei.Text = 0

                End If
            Else
                Me.ucnEndNenrei.Text = 0
            End If
        Else
            Me.ucnEndNenrei.Text = 0
        End If

    End Sub
    '-------------------------------------------------------------------------------
    '   機能　:   調査終了時年齢 
    '   引数　:   piKeyValue    I/キーコード
    '             pbShift       I/シフトキー
    '   返り値:   なし
    '-------------------------------------------------------------------------------
    Private Sub pvsub_ucnEndNenrei_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        '-----------------------------------
        '   アクション:調査終了年月日へ移動
        '-----------------------------------
        With Me.pvoComInp

            ' Like the current-age box, the end-age box sends each of the three actions back to
            ' the end date.
            Select Case Me.pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                '-----------------------------------
                '   標準アクション
                '-----------------------------------
                Case 0

                    With Me.ucdEndYmd
                        'フォーカス設定
                        .Focus()
                        '内容を全選択
                        .SelectAll()
                    End With

                    '-----------------------------------
                    '   次項目へ移動キーアクション
                    '-----------------------------------
                Case 2

                    With Me.ucdEndYmd
                        'フォーカス設定
                        .Focus()
                        '内容を全選択
                        .SelectAll()
                    End With

                    '-----------------------------------
                    '   前項目へ移動キーアクション(SHIFT+TAB、←、↑）
                    '-----------------------------------
                Case 1

                    'フォーカス設定
                    With Me.ucdEndYmd
                        'フォーカス設定
                        .Focus()
                        '内容を全選択
                        .SelectAll()
                    End With

            End Select

        End With

    End Sub
    '-------------------------------------------------------------------------------
    '   機能　:   登録日 
    '   引数　:   piKeyValue    I/キーコード
    '             pbShift       I/シフトキー
    '   返り値:   なし
    '-------------------------------------------------------------------------------
    Private Sub pvsub_ucdTorokuYmd_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        ' The registration date is not edited through this flow; each action sends focus to the
        ' name.
        With Me.pvoComInp

            '-----------------------------------
            '   キーアクション取得
            '-----------------------------------
            Select Case Me.pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                '-----------------------------------
                '   標準アクション
                '   -氏名へ移動し、内容全選択
                '-----------------------------------
                Case 0

                    With Me.uctKanjaNm
                        'フォーカス設定
                        .Focus()
                        '内容を全選択
                        .SelectAll()
                    End With

                    '-----------------------------------
                    '   次項目へ移動キーアクション
                    '   -氏名へ移動し、内容全選択
                    '-----------------------------------
                Case 2

                    With Me.uctKanjaNm
                        'フォーカス設定
                        .Focus()
                        '内容を全選択
                        .SelectAll()
                    End With

                    '-----------------------------------
                    '   前項目へ移動キーアクション(SHIFT+TAB、←、↑）
                    '   -氏名へ移動し、内容全選択
                    '-----------------------------------
                Case 1

                    'フォーカス設定
                    With Me.uctKanjaNm
                        'フォーカス設定
                        .Focus()
                        '内容を全選択
                        .SelectAll()
                    End With

            End Select

        End With
    End Sub
    '-------------------------------------------------------------------------------
    '   機能　:   更新日 
    '   引数　:   piKeyValue    I/キーコード
    '             pbShift       I/シフトキー
    '   返り値:   なし
    '-------------------------------------------------------------------------------
    Private Sub pvsub_ucdKoshinYmd_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        ' The update date behaves like the registration date: each action returns focus to the
        ' name.
        With Me.pvoComInp

            '-----------------------------------
            '   キーアクション取得
            '-----------------------------------
            Select Case Me.pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                '-----------------------------------
                '   標準アクション
                '-----------------------------------
                Case 0

                    With Me.uctKanjaNm
                        'フォーカス設定
                        .Focus()
                        '内容を全選択
                        .SelectAll()
                    End With

                    '-----------------------------------
                    '   次項目へ移動キーアクション
                    '   -氏名へ移動し、内容全選択
                    '-----------------------------------
                Case 2

                    With Me.uctKanjaNm
                        'フォーカス設定
                        .Focus()
                        '内容を全選択
                        .SelectAll()
                    End With

                    '-----------------------------------
                    '   前項目へ移動キーアクション(SHIFT+TAB、←、↑）
                    '   -氏名へ移動し、内容全選択
                    '-----------------------------------
                Case 1

                    'フォーカス設定
                    With Me.uctKanjaNm
                        'フォーカス設定
                        .Focus()
                        '内容を全選択
                        .SelectAll()
                    End With

            End Select

        End With
    End Sub
    '-------------------------------------------------------------------------------
    '   機能　:   ボタンキー押下時処理
    '   引数　:   poSender         I/Senderオブジェクト
    '             poE              I/EVENT引数
    '   返り値:   なし
    '-------------------------------------------------------------------------------
    Private Sub pvsub_ButtonKeyStop(ByVal poSender As Object, ByVal poE As System.Windows.Forms.PreviewKeyDownEventArgs)
        ' Only the four arrow keys are promoted to input keys; all other keys keep their default
        ' handling.
        Select Case poE.KeyCode
            Case Keys.Up, Keys.Left, Keys.Right, Keys.Down
                poE.IsInputKey = True
        End Select

    End Sub
    '-------------------------------------------------------------------------------
    '   機能　:   選択スイッチの取得
    '   返り値:   2     新規
    '             3     変更
    '             4     削除
    '             0     なし
    '-------------------------------------------------------------------------------
    Private Function pvfnc_SelSwGet() As Integer

        ' The first pushed button wins, in the order add, change, delete. With none pushed the
        ' result is 0, which pvfnc_Execute matches to no case and pvsub_InputCtrl(20) handles in
        ' its final Else, as it does delete.
        With Me.tbaMenu.Buttons

            '新規
            If .Item(PVI_MENU_ADD).Pushed = True Then Return PVI_MENU_ADD
            '変更
            If .Item(PVI_MENU_UPD).Pushed = True Then Return PVI_MENU_UPD
            '削除
            If .Item(PVI_MENU_DEL).Pushed = True Then Return PVI_MENU_DEL

        End With

        ' Also returned when none of the three buttons is pushed.
        Return 0

    End Function
    '-------------------------------------------------------------------------------
    '   機能　:   選択スイッチの取得
    '   返り値:   ""           なし
    '             "ADD"        新規
    '             "UPD"        変更
    '             "DEL"        削除
    '-------------------------------------------------------------------------------
    Private Function pvfnc_SelSwNmGet() As String

        ' Uses the same precedence as pvfnc_SelSwGet but returns the PVS_MENU_* name, or an empty
        ' string when no mode button is pushed.
        With Me.tbaMenu.Buttons

            '新規
            If .Item(PVI_MENU_ADD).Pushed = True Then Return PVS_MENU_ADD
            '変更
            If .Item(PVI_MENU_UPD).Pushed = True Then Return PVS_MENU_UPD
            '削除
            If .Item(PVI_MENU_DEL).Pushed = True Then Return PVS_MENU_DEL
        End With

        Return ""

    End Function

    '-------------------------------------------------------------------------------
    '   機能　:   入力項目制御
    '   Input : plCtrlGrp 10   :初期状態(患者ID入力)
    '                     20   :入力開始以降
    '-------------------------------------------------------------------------------
    Private Sub pvsub_InputCtrl(ByVal plCtrlGrp As Long)

        ' There are two states. State 10 is ID entry: the mode buttons and ID group are on and all
        ' detail groups are off. State 20 is detail entry, and its access depends on the mode.
        ' State 20 relies on 10 having run first, because in add mode it leaves groups 32 and 33
        ' untouched.
        Select Case plCtrlGrp

            Case 10
                Call pvsub_EnabledCtrl(10, True)    'ツールバー
                Call pvsub_EnabledCtrl(20, True)    '患者ID
                Call pvsub_EnabledCtrl(30, False)   '入力項目
                Call pvsub_EnabledCtrl(32, False)   '調査終了区分
                Call pvsub_EnabledCtrl(33, False)   '調査終了
                Call pvsub_EnabledCtrl(40, False)   '決定ボタン


            Case 20
                Call pvsub_EnabledCtrl(10, False)   'ツールバー
                Call pvsub_EnabledCtrl(20, False)   '患者ID
                Call pvsub_EnabledCtrl(21, False)
                ' Add mode: the fields are editable and the end check box stays disabled from
                ' state 10, so the end date cannot be switched on through the check box.
                If pvfnc_SelSwGet() = PVI_MENU_ADD Then
                    Call pvsub_EnabledCtrl(30, True)    '入力項目
                    Call pvsub_EnabledCtrl(31, False)   '入力項目すべて
                Else

                    ' Change mode: the fields are editable and the end check box is enabled.
                    If pvfnc_SelSwGet() = PVI_MENU_UPD Then
                        Call pvsub_EnabledCtrl(30, True)    '入力項目
                        Call pvsub_EnabledCtrl(31, False)   '入力項目すべて
                        Call pvsub_EnabledCtrl(32, True)    '調査終了区分
                    Else
                        ' Delete mode, or no pushed mode: the fields are enabled for viewing but
                        ' made read-only by group 31. The check box is enabled for focus, but its
                        ' AutoCheck is off.
                        Call pvsub_EnabledCtrl(30, True)    '入力項目
                        Call pvsub_EnabledCtrl(31, True)    '入力項目すべて
                        Call pvsub_EnabledCtrl(32, True)    '調査終了区分
                    End If
                End If
                ' The execute button is enabled only in the detail state, so saving requires the
                ' start button's ID check to have passed.
                Call pvsub_EnabledCtrl(40, True)    '決定ボタン

        End Select

    End Sub

    '-------------------------------------------------------------------------------
    '   機能　:   コントロールの使用可
    '   Input : plCtrlGrp 10   :選択スイッチグループ
    '                     20   :患者IDグループ
    '                     30   :入力項目(使用可)
    '                     31   :入力項目(読取専用)
    '                     32   :調査終了区分
    '                     33   :調査終了日/終了時年齢
    '                     40   :実行ボタン
    '             pbEna     True:使用可 False:使用不可 
    '-------------------------------------------------------------------------------
    Private Sub pvsub_EnabledCtrl(ByVal plCtrlGrp As Long, ByVal pbEna As Boolean)

        ' pbEna means enable for groups 10, 20, 30, 32, 33 and 40, but for group 31 True means
        ' read-only. A group with no case here changes nothing.
        Select Case plCtrlGrp

            '選択スイッチグループ
            Case 10
                ' Indexes 2, 3 and 4 are the positions of PVI_MENU_ADD, PVI_MENU_UPD and
                ' PVI_MENU_DEL. The end button at 0 is not touched, so it stays usable in both
                ' states.
                With Me.tbaMenu.Buttons
                    .Item(2).Enabled = pbEna       '新規
                    .Item(3).Enabled = pbEna       '変更
                    .Item(4).Enabled = pbEna       '削除
                End With

                '患者ID
            Case 20
                Me.uctKanjaId.Enabled = pbEna      '患者ID
                Me.cmdKanjaIdSel.Enabled = pbEna  '患者IDの検索ボタン
                Me.cmdKanjaStart.Enabled = pbEna  '入力開始ボタン

                '入力項目(使用可)
            Case 30
                ' The sex panel is switched as a whole. The end check box and the end panel are
                ' handled separately by groups 32 and 33.
                Me.uctKanjaNm.Enabled = pbEna       '患者氏名
                Me.uctKanjaKana.Enabled = pbEna     '患者カナ
                Me.pnlSeibetsu.Enabled = pbEna      '性別
                Me.ucdBirthYmd.Enabled = pbEna      '生年月日
                Me.ucnNenrei.Enabled = pbEna        '年齢
                Me.uctByomei.Enabled = pbEna        '病名
                Me.uctShogaimei.Enabled = pbEna     '障害名
                Me.ucdEndYmd.Enabled = pbEna        '調査終了年月日
                Me.ucdTorokuYmd.Enabled = pbEna     '登録日
                Me.ucdKoshinYmd.Enabled = pbEna     '更新日

                '入力項目(読取専用)
            Case 31
                ' Text fields use ReadOnly so their contents stay visible and selectable. The
                ' radio buttons and the check box have no ReadOnly, so turning AutoCheck off stops
                ' clicks from changing them.
                Me.uctKanjaNm.ReadOnly = pbEna      '患者氏名
                Me.uctKanjaKana.ReadOnly = pbEna    '患者カナ
                Me.optMan.AutoCheck = Not pbEna       '性別男
                Me.optWoman.AutoCheck = Not pbEna     '性別女
                Me.ucdBirthYmd.ReadOnly = pbEna     '生年月日
                Me.ucnNenrei.ReadOnly = pbEna       '年齢
                Me.uctByomei.ReadOnly = pbEna       '病名
                Me.uctShogaimei.ReadOnly = pbEna    '障害名
                Me.chkEndKbn.AutoCheck = Not pbEna    '調査終了区分
                Me.ucdEndYmd.ReadOnly = pbEna       '調査終了年月日

            Case 32
                Me.chkEndKbn.Enabled = pbEna        '調査終了区分


            Case 33
                ' pnlEnd holds the end date and end age, and this group is what makes them
                ' editable.
                Me.pnlEnd.Enabled = pbEna           '調査終了年/終了時年齢

                'その他
            Case 40
                ' Index 7 is the PVI_MENU_EXE position.
                Me.tbaMenu.Buttons.Item(7).Enabled = pbEna    '実行ボタン
        End Select

    End Sub

    '-------------------------------------------------------------------------------
    '   機能　:   タブ移動時、ラジオボタンチェック遷移を防ぐ
    '   返り値:   なし
    '-------------------------------------------------------------------------------
    Private Sub pvsub_TabStop()

        ' Keeps both radio buttons out of the tab order, so in the keyboard flow focus reaches sex
        ' only through the Focus calls in the neighbouring handlers.
        Me.optMan.TabStop = False
        Me.optWoman.TabStop = False

    End Sub
    '-------------------------------------------------------------------------------
    '   機能　:   患者ID存在チェック
    '   返り値:   True=OK False=NG
    '-------------------------------------------------------------------------------
    Private Function pvfnc_KanjaIdChk() As Boolean
        ' Besides checking the ID, this loads the stored record into the form in change and delete
        ' modes, so it must run before pvsub_InputCtrl(20). Any failure focuses the ID and returns
        ' False.
        Dim moConnect As New System.Data.OleDb.OleDbConnection      'DBｺﾈｸｼｮﾝ
        Dim moCom As New System.Data.OleDb.OleDbCommand             'DBコマンド
        Dim moReader As System.Data.OleDb.OleDbDataReader = Nothing 'DBﾘｰﾀﾞｰ
        Dim mbError As Boolean                                      '処理結果
        '-----------------------------------------
        '初期化
        '-----------------------------------------
        mbError = False

        '---------------------------------
        '   禁則チェック
        '   -null
        '---------------------------------
        'NULLは省略不可
        If Me.uctKanjaId.Text = "" Then
            ' MsgBox style 16 is the critical icon with OK only. An empty ID skips the database
            ' but still runs the cleanup at ExitPoint.
            MsgBox("患者ＩＤは省略不可です。", 16, "エラーメッセージ")
            mbError = True

        Else

            Try
                '---------------------------------
                '開局時
                '---------------------------------
                If pvoComMdb.pufnc_DBOpen(moConnect, "..\Mdb\Data.Mdb") = False Then
                    ' The database path is relative, so it resolves against the process's current
                    ' directory. No message is shown here before jumping to cleanup.
                    mbError = True
                    GoTo ExitPoint
                End If

                '---------------------------------
                'SQL定義
                '---------------------------------
                With moCom
                    .Connection = moConnect
                    .CommandType = CommandType.Text
                    ' OleDb binds parameters by position, not by name, so the single placeholder
                    ' is matched by the one parameter added below.
                    .CommandText = "SELECT * " & _
                                   "FROM tm_KanjaInfo " & _
                                   "WHERE kanja_id = @kanja_id"

                    'SQL変数定義
                    .Parameters.Add("@kanja_id", OleDbType.VarChar, 6)

                    'SQL変数設定
                    .Parameters.Item("@kanja_id").Value = CStr(Me.uctKanjaId.Text)

                End With

                '---------------------------------
                '   サーチ実行
                '---------------------------------
                If pvoComMdb.pufnc_ExecuteReader(moCom, "患者IDﾁｪｯｸ", moReader) = False Then
                    ' The cleanup closes moReader only if it was set.
                    mbError = True
                    GoTo ExitPoint
                End If

                '存在チェック
                If moReader.HasRows = True Then

                    '新規時
                    If Me.pvfnc_SelSwGet = PVI_MENU_ADD Then
                        ' In add mode, any existing row for the ID means a duplicate, so the check
                        ' fails.
                        MsgBox("患者ＩＤ：" & Me.uctKanjaId.Text & " は登録済みです。", 16, "エラーメッセージ")
                        mbError = True
                    Else 'それ以外
                        ' Only the first matching row is loaded into the form.
                        moReader.Read()                                     'レコード取得

                        '取得内容を入力項目に設定
                        Me.uctKanjaNm.Text = pvoComProc.pufnc_DBNullToString(moReader("kanja_nm"), "")
                        Me.uctKanjaKana.Text = pvoComProc.pufnc_DBNullToString(moReader("kanja_kana"), "")
                        ' Dates are read through ToString and IsDate, so a DBNull or unparseable
                        ' value blanks the date box instead of throwing.
                        If IsDate(moReader("birth_ymd").ToString) Then
                            Me.ucdBirthYmd.ucDate = CDate(moReader("birth_ymd").ToString)
                        Else
                            Me.ucdBirthYmd.Text = ""
                        End If

                        Dim lsSeibetsu As String

                        lsSeibetsu = pvoComProc.pufnc_DBNullToString(moReader("seibetsu"), "")

                        ' Codes 1 and 2 select man and woman, matching what the save routines
                        ' write. Any other value leaves both buttons as the form clear left them.
                        If lsSeibetsu = "1" Then
                            Me.optMan.Checked = True
                        ElseIf lsSeibetsu = "2" Then
                            Me.optWoman.Checked = True
                        End If


                        '生年月日が入力されている場合は年齢を計算
                        If IsDate(Me.ucdBirthYmd.ucValueSeireki) Then
                            ' The displayed age is recomputed from the loaded birth date and Now
                            ' rather than read from the table.
                            Me.ucnNenrei.Text = pvoComProc.pufnc_Nenrei(Me.ucdBirthYmd.ucDateTimeValue, Now)
                        Else
                            Me.ucnNenrei.Text = 0 '年齢
                        End If

                        '病名・障害名・調査終了区分
                        Me.uctByomei.Text = pvoComProc.pufnc_DBNullToString(moReader("byomei"), "")
                        Me.uctShogaimei.Text = pvoComProc.pufnc_DBNullToString(moReader("shogaimei"), "")
                        ' CBool needs a non-null end_kbn; a DBNull there throws and reaches the
                        ' Catch below. Setting Checked raises CheckedChanged, which runs
                        ' pvsub_chkEndKbn_KeyDown(13) before the end date and age are written.
                        ' That handler may fill in today's date, enable pnlEnd and move focus, but
                        ' the writes below replace the date and age.
                        Me.chkEndKbn.Checked = CBool(moReader("end_kbn"))

                        '調査終了区分
                        If Me.chkEndKbn.Checked = True Then

                            ' The stored end date and end age are loaded only when the record is
                            ' marked as ended.
                            If IsDate(moReader("end_ymd").ToString) Then

                                Me.ucdEndYmd.ucDate = CDate(moReader("end_ymd").ToString)

                            Else

                                Me.ucdEndYmd.Text = ""

                            End If

                            ' The end age is shown as stored, unlike the current age, which is
                            ' recomputed.
                            Me.ucnEndNenrei.Text = pvoComProc.pufnc_DBNullToZero(moReader("end_age"))

                        End If


                        ' The registration and update dates are display-only here; the save
                        ' routines set them from Now.
                        If IsDate(moReader("toroku_ymd").ToString) Then
                            Me.ucdTorokuYmd.ucDate = CDate(moReader("toroku_ymd").ToString)
                        Else
                            Me.ucdTorokuYmd.Text = ""
                        End If

                        If IsDate(moReader("koshin_ymd").ToString) Then
                            Me.ucdKoshinYmd.ucDate = CDate(moReader("koshin_ymd").ToString)
                        Else
                            Me.ucdKoshinYmd.Text = ""
                        End If

                    End If
                Else

                    '新規以外でレコードがないとき
                    If Me.pvfnc_SelSwGet <> PVI_MENU_ADD Then
                        ' Change and delete need an existing row. In add mode an absent ID is the
                        ' success case, so no message is shown.
                        MsgBox("患者ＩＤ：" & Me.uctKanjaId.Text & " は未登録です。", 16, "エラーメッセージ")
                        mbError = True
                    End If

                End If

            Catch oExcept As Exception

                ' Any exception while querying or filling the form is reported with the formatted
                ' exception text and counts as a failed check.
                MsgBox("患者IDﾁｪｯｸ" & pvoComEx.pufnc_ExceptionEdit(oExcept), 16, "System Error")
                mbError = True

            End Try

        End If

ExitPoint:

        ' Every path reaches this point, including the GoTo jumps out of the Try. The reader,
        ' command and connection are released before the result is decided.
        If moReader Is Nothing = False Then moReader.Close()        'ﾘｰﾀﾞｰのｸﾛｰｽﾞ
        moCom.Dispose()                                             'ｺﾏﾝﾄﾞの破棄
        Call pvoComMdb.pusub_DBClose(moConnect)                     '終局時呼び出し
        '---------------------------------
        '   エラー時、対象項目にフォーカス設定
        '   -全選択
        '---------------------------------
        If mbError = True Then
            ' On failure the ID is refocused and selected so it can be retyped.
            With Me.uctKanjaId

                'フォーカス設定
                .Focus()
                '内容を全選択
                .SelectAll()

            End With

            Return False

        End If

        Return True

    End Function
    '-------------------------------------------------------------------------------
    '   機能　:   氏名　禁則チェック
    '   返り値:   True=OK False=NG
    '-------------------------------------------------------------------------------
    Private Function pvfnc_KanjaNmChk() As Boolean

        '---------------------------------
        '   禁則チェック
        '   -null
        '---------------------------------
        'データ未入力時はエラー
        If Trim(Me.uctKanjaNm.Text) = "" Then
            ' Trim makes a name made only of spaces count as empty. The same check runs again from
            ' pvfnc_ExecuteChk.
            MsgBox("氏名は省略不可です。", 16, "エラーメッセージ")
            With Me.uctKanjaNm

                'フォーカス設定
                .Focus()
                '内容を全選択
                .SelectAll()

            End With

            Return False

        End If

        Return True

    End Function
    '-------------------------------------------------------------------------------
    '   機能　:   カナ　禁則チェック
    '   返り値:   True=OK False=NG
    '-------------------------------------------------------------------------------
    Private Function pvfnc_KanjaKanaChk() As Boolean

        '---------------------------------
        '   禁則チェック
        '   -null
        '---------------------------------
        'データ未入力時はエラー
        If Trim(Me.uctKanjaKana.Text) = "" Then
            ' The kana check mirrors the name check, so a kana of only spaces is rejected.
            MsgBox("カナは省略不可です。", 16, "エラーメッセージ")
            With Me.uctKanjaKana

                'フォーカス設定
                .Focus()
                '内容を全選択
                .SelectAll()

            End With

            Return False

        End If

        Return True

    End Function
    '-------------------------------------------------------------------------------
    '   機能　:   性別　禁則チェック
    '   返り値:   True=OK False=NG
    '-------------------------------------------------------------------------------
    Private Function pvfnc_SeibetsuChk() As Boolean

        '---------------------------------
        '   禁則チェック
        '   -null
        '---------------------------------
        'データ未入力時はエラー
        If Me.optMan.AutoCheck = True Then
            ' AutoCheck is off only in delete mode (group 31), so the sex check applies in add and
            ' change modes. With neither button checked, focus goes to the man button.
            If Me.optMan.Checked = False AndAlso _
               Me.optWoman.Checked = False Then
                MsgBox("性別は省略不可です。", 16, "エラーメッセージ")
                With Me.optMan
                    'フォーカス設定
                    .Focus()
                End With

                Return False
            End If
        End If
        Return True

    End Function
    '-------------------------------------------------------------------------------
    '   機能　:   生年月日　禁則チェック
    '   返り値:   True=OK False=NG
    '-------------------------------------------------------------------------------
    Private Function pvfnc_BirthYmdChk() As Boolean

        '---------------------------------
        '   禁則チェック
        '   -日付
        '   -null
        '---------------------------------
        'データ未入力時はエラー
        If Me.ucdBirthYmd.ucValue = "" Then
            ' An empty ucValue covers both a blank field and unparseable input. If the text
            ' differs from the blank mask, the date is reported as invalid; otherwise it is
            ' reported as required.
            If Me.ucdBirthYmd.Text <> "    /  /" Then
                MsgBox("日付が正しくありません。", 16, "エラーメッセージ")
            Else
                MsgBox("生年月日は省略不可です。", 16, "エラーメッセージ")
            End If
            With Me.ucdBirthYmd
                'フォーカス設定
                .Focus()
                'Focusがはずれた後に全選択しないと選択状態にならない
                .SelectAll()
            End With

            Return False
        End If


        '未来の日付は入力不可
        If Now() < Me.ucdBirthYmd.ucDateTimeValue Then
            ' This is where a future birth date is rejected; the age handlers only show 0 for one.
            MsgBox("未来の日付は入力不可です。", 16, "エラーメッセージ")
            With Me.ucdBirthYmd
                'フォーカス設定
                .Focus()
                'Focusがはずれた後に全選択しないと選択状態にならない
                .SelectAll()
            End With
            Return False
        End If


        Return True

    End Function
    '-------------------------------------------------------------------------------
    '   機能　:   病名　禁則チェック
    '   返り値:   True=OK False=NG
    '-------------------------------------------------------------------------------
    Private Function pvfnc_ByomeiChk() As Boolean

        ' No rule is applied to the disease name; any text, including empty, passes.
        Return True

    End Function
    '-------------------------------------------------------------------------------
    '   機能　:   障害名　禁則チェック
    '   返り値:   True=OK False=NG
    '-------------------------------------------------------------------------------
    Private Function pvfnc_ShogaimeiChk() As Boolean

        ' No rule is applied to the disability name; any text, including empty, passes.
        Return True

    End Function
    '-------------------------------------------------------------------------------
    '   機能　:   調査終了年月日　禁則チェック
    '   返り値:   True=OK False=NG
    '-------------------------------------------------------------------------------
    Private Function pvfnc_EndYmdChk() As Boolean

        '---------------------------------
        '   禁則チェック
        '   -日付
        '   -null
        '---------------------------------
        'データ未入力時はエラー
        If Me.chkEndKbn.Checked = True Then
            ' The end date is checked only when the end check box is ticked.
            If Me.ucdEndYmd.ucValue = "" Then
                If Me.ucdEndYmd.Text <> "    /  /" Then
                    MsgBox("日付が正しくありません。", 16, "エラーメッセージ")
                Else
                    MsgBox("調査終了日は省略不可です。", 16, "エラーメッセージ")
                End If

                With Me.ucdEndYmd
                    'フォーカス設定
                    .Focus()
                    'Focusがはずれた後に全選択しないと選択状態にならない
                    .SelectAll()
                End With

                Return False
            End If

            ' 調査終了日が生年月日より前の場合エラー
            If Me.ucdBirthYmd.ucValue > Me.ucdEndYmd.ucValue Then
                ' Compares the ucValue values, as the age handlers do. An end date equal to the
                ' birth date passes.
                MsgBox("生年月日より前の日付は入力不可です。", 16, "エラーメッセージ")
                With Me.ucdEndYmd
                    'フォーカス設定
                    .Focus()
                    'Focusがはずれた後に全選択しないと選択状態にならない
                    .SelectAll()
                End With
                Return False
            End If
        End If

        Return True

    End Function
    '-------------------------------------------------------------------------------
    '   機能　:   実行時の項目チェック
    '   返り値:   True=OK False=NG
    '-------------------------------------------------------------------------------
    Private Function pvfnc_ExecuteChk() As Boolean

        '   氏名チェック
        If pvfnc_KanjaNmChk() = False Then Return False

        '   カナチェック
        If pvfnc_KanjaKanaChk() = False Then Return False

        '   性別チェック
        If pvfnc_SeibetsuChk() = False Then Return False

        '   生年月日チェック
        If pvfnc_BirthYmdChk() = False Then Return False

        '   病名チェック
        If pvfnc_ByomeiChk() = False Then Return False

        '   障害名チェック
        If pvfnc_ShogaimeiChk() = False Then Return False

        '   調査終了年月日チェック
        If pvfnc_EndYmdChk() = False Then Return False

        ' Reached only when all seven checks pass, in field order: name, kana, sex, birth date,
        ' disease, disability, end date. The first failure stops the chain after showing its own
        ' message and setting focus.
        Return True

    End Function

    '-------------------------------------------------------------------------------
    '   機能　:   定型処理（実行）
    '   返り値:   True=OK False=NG
    '             新規：pvfnc_Execute_Add
    '             変更：pvfnc_Execute_Upd
    '             削除：pvfnc_Execute_Del
    '-------------------------------------------------------------------------------
    Private Function pvfnc_Execute() As Boolean
        ' Dispatches on the mode read from the toolbar. Each save routine shows its own error or
        ' completion message, so this only passes its result through.
        Dim mbResult As Boolean              '処理結果
        '-----------------------------------------
        '初期化
        '-----------------------------------------
        mbResult = False

        '-----------------------------------
        'ｴﾗｰが発生した場合、各処理系関数内でｴﾗｰﾒｯｾｰｼﾞを
        '表示します。
        '-----------------------------------

        '-----------------------------------
        '選択ｽｲｯﾁﾁｪｯｸ
        '-----------------------------------

        Select Case Me.pvfnc_SelSwGet()

            '-----------------------------------
            '   新規
            '-----------------------------------
            Case PVI_MENU_ADD
                If pvfnc_Execute_Add() = True Then
                    mbResult = True
                End If

                '-----------------------------------
                '   変更
                '-----------------------------------
            Case PVI_MENU_UPD
                If pvfnc_Execute_Upd() = True Then
                    mbResult = True
                End If

                '-----------------------------------
                '   削除
                '-----------------------------------
            Case PVI_MENU_DEL
                If pvfnc_Execute_Del() = True Then
                    mbResult = True
                End If

        End Select

        ' With no mode pushed, no case matches and False is returned without any message, leaving
        ' the form as it is.
        Return mbResult

    End Function
    '-------------------------------------------------------------------------------
    '   機能　:   定型処理（新規登録）
    '   Output:   True=OK False=NG
    '-------------------------------------------------------------------------------
    Public Function pvfnc_Execute_Add() As Boolean
        ' Inserts one row built from the form and stamps both the registration and update dates
        ' with Now.
        Dim moConnect As New System.Data.OleDb.OleDbConnection      'DBｺﾈｸｼｮﾝ
        Dim moCom As New System.Data.OleDb.OleDbCommand             'DBコマンド
        Dim miReserve As Integer                                    'DB反映数
        Dim mbError As Boolean                                      '処理結果
        '-----------------------------------------
        '初期化
        '-----------------------------------------
        mbError = False
        Try
            '---------------------------------
            '開局時
            '---------------------------------
            If pvoComMdb.pufnc_DBOpen(moConnect, "..\Mdb\Data.Mdb") = False Then
                mbError = True
                GoTo ExitPoint
            End If

            '---------------------------------
            'SQL定義
            '---------------------------------
            With moCom
                .Connection = moConnect
                .CommandType = CommandType.Text
                ' The column list, the VALUES list and the parameters added below are all in the
                ' same order. Because OleDb binds by position, all three must stay aligned when a
                ' column is added.
                .CommandText = "INSERT INTO " & _
                               "tm_KanjaInfo (kanja_id, kanja_nm, " & _
                                              "kanja_kana, birth_ymd, " & _
                                              "seibetsu, seibetsu_nm, " & _
                                              "end_kbn, " & _
                                              "end_ymd, " & _
                                              "end_age, " & _
                                              "byomei, shogaimei, " & _
                                              "toroku_ymd, koshin_ymd" & _
                                                        ") " & _
                               "VALUES(@kanja_id, @kanja_nm, @kanja_kana, " & _
                                      "@birth_ymd, @seibetsu, @seibetsu_nm, " & _
                                      "@end_kbn, @end_ymd, @end_age, " & _
                                      "@byomei, @shogaimei, " & _
                                      "@toroku_ymd, @koshin_ymd" & _
                                      ")"

                'SQL変数定義
                .Parameters.Add("@kanja_id", OleDbType.VarChar, 6)
                .Parameters.Add("@kanja_nm", OleDbType.VarChar, 50)
                .Parameters.Add("@kanja_kana", OleDbType.VarChar, 30)
                .Parameters.Add("@birth_ymd", OleDbType.Date)
                .Parameters.Add("@seibetsu", OleDbType.VarChar, 1)
                .Parameters.Add("@seibetsu_nm", OleDbType.VarChar, 4)
                .Parameters.Add("@end_kbn", OleDbType.Boolean)
                .Parameters.Add("@end_ymd", OleDbType.Date)
                .Parameters.Add("@end_age", OleDbType.Integer)
                .Parameters.Add("@byomei", OleDbType.VarChar, 255)
                .Parameters.Add("@shogaimei", OleDbType.VarChar, 255)
                .Parameters.Add("@toroku_ymd", OleDbType.Date)
                .Parameters.Add("@koshin_ymd", OleDbType.Date)


                'SQL変数設定
                .Parameters.Item("@kanja_id").Value = CStr(Me.uctKanjaId.Text)
                ' The ID has already passed pvfnc_KanjaIdChk as absent from the table before
                ' detail entry began.
                .Parameters.Item("@kanja_nm").Value = CStr(Me.uctKanjaNm.Text)
                .Parameters.Item("@kanja_kana").Value = CStr(Me.uctKanjaKana.Text)
                ' pvfnc_ExecuteChk has already required a valid birth date before this runs.
                .Parameters.Item("@birth_ymd").Value = CDate(Me.ucdBirthYmd.ucDateTimeValue)
                Dim lsSeibetsu As String
                Dim lsSeibetsuNM As String
                ' Anything other than man is stored as woman with code 2. In add mode
                ' pvfnc_SeibetsuChk has already required one of the two to be checked.
                If Me.optMan.Checked = True Then
                    lsSeibetsu = "1"
                    lsSeibetsuNM = "男性"
                Else
                    lsSeibetsu = "2"
                    lsSeibetsuNM = "女性"
                End If
                .Parameters.Item("@seibetsu").Value = CStr(lsSeibetsu)
                .Parameters.Item("@seibetsu_nm").Value = CStr(lsSeibetsuNM)

                .Parameters.Item("@end_kbn").Value = CBool(Me.chkEndKbn.Checked)
                ' The end date parameter is taken from ucDateTimeValue whether or not the end
                ' check box is ticked.
                .Parameters.Item("@end_ymd").Value = CDate(Me.ucdEndYmd.ucDateTimeValue)
                ' The end age is passed as its text and converted by the Integer parameter.
                .Parameters.Item("@end_age").Value = Me.ucnEndNenrei.Text
                .Parameters.Item("@byomei").Value = CStr(Me.uctByomei.Text)
                .Parameters.Item("@shogaimei").Value = CStr(Me.uctShogaimei.Text)
                ' Both dates come from Now at save time; the registration and update date boxes on
                ' the form are not used.
                .Parameters.Item("@toroku_ymd").Value = CDate(Now())
                .Parameters.Item("@koshin_ymd").Value = CDate(Now())

            End With

            '---------------------------------
            '   実行
            '---------------------------------
            If pvoComMdb.pufnc_ExecuteNonQuery(moCom, "患者情報登録", miReserve) = False Then
                mbError = True
                GoTo ExitPoint
            End If

            '---------------------------------
            '   エラーチェック
            '---------------------------------
            If miReserve = 0 Then
                ' Zero affected rows counts as a failure even when the provider raised no error.
                MsgBox("患者情報は登録できませんでした。", 16, "エラーメッセージ")
                mbError = True
            End If

        Catch oExcept As Exception

            ' An exception while building or executing the command becomes a failed save with the
            ' formatted exception text.
            MsgBox("患者情報登録" & pvoComEx.pufnc_ExceptionEdit(oExcept), 16, "System Error")
            mbError = True

        End Try

ExitPoint:

        ' Cleanup runs on every path, including the GoTo jumps out of the Try, before the result
        ' is reported.
        moCom.Dispose()
        Call pvoComMdb.pusub_DBClose(moConnect)

        '   エラーチェック
        If mbError = True Then
            Return False
        End If

        '-----------------------------------
        'ｴﾗｰがない場合
        '-----------------------------------
        MsgBox("患者ＩＤ：" & Me.uctKanjaId.Text & " の情報を登録しました。", 64 + 0, "完了メッセージ")

        ' The completion message appears only after the connection has been closed.
        Return True
    End Function
    '-------------------------------------------------------------------------------
    '   機能　:   定型処理（変更）
    '   Output:   True=OK False=NG
    '-------------------------------------------------------------------------------
    Public Function pvfnc_Execute_Upd() As Boolean
        ' Rewrites every column except kanja_id and toroku_ymd for the row with the form's ID, so
        ' the registration date is left as stored.
        Dim moConnect As New System.Data.OleDb.OleDbConnection      'DBｺﾈｸｼｮﾝ
        Dim moCom As New System.Data.OleDb.OleDbCommand             'DBコマンド
        Dim miReserve As Integer                                    'DB反映数
        Dim mbError As Boolean                                      '処理結果
        '-----------------------------------------
        '初期化
        '-----------------------------------------
        mbError = False
        Try
            '---------------------------------
            '開局時
            '---------------------------------
            If pvoComMdb.pufnc_DBOpen(moConnect, "..\Mdb\Data.Mdb") = False Then
                mbError = True
                GoTo ExitPoint
            End If

            '---------------------------------
            'SQL定義
            '---------------------------------
            With moCom
                .Connection = moConnect
                .CommandType = CommandType.Text
                ' Parameters are added in the order their placeholders appear in this text, with
                ' @kanja_id last for the WHERE clause, because OleDb matches them by position.
                .CommandText = "UPDATE " & _
                               "tm_KanjaInfo " & _
                               "SET kanja_nm = @kanja_nm," & _
                                   "kanja_kana = @kanja_kana," & _
                                   "birth_ymd = @birth_ymd," & _
                                   "seibetsu = @seibetsu," & _
                                   "seibetsu_nm = @seibetsu_nm," & _
                                   "end_kbn = @end_kbn," & _
                                   "end_ymd = @end_ymd," & _
                                   "end_age = @end_age," & _
                                   "byomei = @byomei," & _
                                   "shogaimei = @shogaimei," & _
                                   "koshin_ymd = @koshin_ymd " & _
                               "WHERE kanja_id = @kanja_id"

                'SQL変数定義
                .Parameters.Add("@kanja_nm", OleDbType.VarChar, 50)
                .Parameters.Add("@kanja_kana", OleDbType.VarChar, 30)
                .Parameters.Add("@birth_ymd", OleDbType.Date)
                .Parameters.Add("@seibetsu", OleDbType.VarChar, 1)
                .Parameters.Add("@seibetsu_nm", OleDbType.VarChar, 4)
                .Parameters.Add("@end_kbn", OleDbType.Boolean)
                .Parameters.Add("@end_ymd", OleDbType.Date)
                .Parameters.Add("@end_age", OleDbType.Integer)
                .Parameters.Add("@byomei", OleDbType.VarChar, 255)
                .Parameters.Add("@shogaimei", OleDbType.VarChar, 255)
                .Parameters.Add("@koshin_ymd", OleDbType.Date)

                ' This must stay the last parameter added; moving it earlier would shift each
                ' value onto the wrong placeholder.
                .Parameters.Add("@kanja_id", OleDbType.VarChar, 6)

                'SQL変数設定
                .Parameters.Item("@kanja_nm").Value = CStr(Me.uctKanjaNm.Text)
                .Parameters.Item("@kanja_kana").Value = CStr(Me.uctKanjaKana.Text)
                .Parameters.Item("@birth_ymd").Value = CDate(Me.ucdBirthYmd.ucDateTimeValue)
                Dim lsSeibetsu As String
                Dim lsSeibetsuNM As String
                If Me.optMan.Checked = True Then
                    lsSeibetsu = "1"
                    lsSeibetsuNM = "男性"
                Else
                    lsSeibetsu = "2"
                    lsSeibetsuNM = "女性"
                End If
                .Parameters.Item("@seibetsu").Value = CStr(lsSeibetsu)
                .Parameters.Item("@seibetsu_nm").Value = CStr(lsSeibetsuNM)

                .Parameters.Item("@end_kbn").Value = CBool(Me.chkEndKbn.Checked)
                .Parameters.Item("@end_ymd").Value = CDate(Me.ucdEndYmd.ucDateTimeValue)
                .Parameters.Item("@end_age").Value = Me.ucnEndNenrei.Text
                .Parameters.Item("@byomei").Value = CStr(Me.uctByomei.Text)
                .Parameters.Item("@shogaimei").Value = CStr(Me.uctShogaimei.Text)
                ' Only the update date is refreshed with Now.
                .Parameters.Item("@koshin_ymd").Value = CDate(Now())
                .Parameters.Item("@kanja_id").Value = CStr(Me.uctKanjaId.Text)

            End With

            '---------------------------------
            '   実行
            '---------------------------------
            If pvoComMdb.pufnc_ExecuteNonQuery(moCom, "患者情報更新", miReserve) = False Then
                mbError = True
                GoTo ExitPoint
            End If

            '---------------------------------
            '   エラーチェック
            '---------------------------------
            If miReserve = 0 Then
                ' Zero rows means no row with this ID was changed, which counts as a failure.
                MsgBox("患者情報は更新できませんでした。", 16, "エラーメッセージ")
                mbError = True
            End If

        Catch oExcept As Exception

            MsgBox("患者情報更新" & pvoComEx.pufnc_ExceptionEdit(oExcept), 16, "System Error")
            mbError = True

        End Try

ExitPoint:

        moCom.Dispose()
        Call pvoComMdb.pusub_DBClose(moConnect)

        '   エラーチェック
        If mbError = True Then
            Return False
        End If

        '-----------------------------------
        'ｴﾗｰがない場合
        '-----------------------------------
        MsgBox("患者ＩＤ：" & Me.uctKanjaId.Text & " の情報を更新しました。", 64 + 0, "完了メッセージ")

        Return True
    End Function
    '-------------------------------------------------------------------------------
    '   機能　:   定型処理（削除）
    '   Output:   True=OK False=NG
    '-------------------------------------------------------------------------------
    Public Function pvfnc_Execute_Del() As Boolean
        ' Deletes the row with the form's ID. No field checks run first because pvsub_ToolMenu
        ' skips pvfnc_ExecuteChk in delete mode. pvfnc_KanjaIdChk confirmed that the row existed
        ' when input started.
        Dim moConnect As New System.Data.OleDb.OleDbConnection      'DBｺﾈｸｼｮﾝ
        Dim moCom As New System.Data.OleDb.OleDbCommand             'DBコマンド
        Dim miReserve As Integer                                    'DB反映数
        Dim mbError As Boolean                                      '処理結果
        '-----------------------------------------
        '初期化
        '-----------------------------------------
        mbError = False
        Try
            '---------------------------------
            '開局時
            '---------------------------------
            If pvoComMdb.pufnc_DBOpen(moConnect, "..\Mdb\Data.Mdb") = False Then
                mbError = True
                GoTo ExitPoint
            End If

            '---------------------------------
            'SQL定義
            '---------------------------------
            With moCom
                .Connection = moConnect
                .CommandType = CommandType.Text
                .CommandText = "DELETE " & _
                               "FROM tm_KanjaInfo " & _
                               "WHERE kanja_id = @kanja_id"


                'SQL変数定義
                .Parameters.Add("@kanja_id", OleDbType.VarChar, 6)

                'SQL変数設定
                .Parameters.Item("@kanja_id").Value = CStr(Me.uctKanjaId.Text)

            End With

            '---------------------------------
            '   実行
            '---------------------------------
            If pvoComMdb.pufnc_ExecuteNonQuery(moCom, "患者情報削除", miReserve) = False Then
                mbError = True
                GoTo ExitPoint
            End If

            '---------------------------------
            '   エラーチェック
            '---------------------------------
            If miReserve = 0 Then
                ' Zero rows deleted, for example when the row no longer exists, counts as a
                ' failure.
                MsgBox("患者情報は削除できませんでした。", 16, "エラーメッセージ")
                mbError = True
            End If

        Catch oExcept As Exception

            MsgBox("患者情報削除" & pvoComEx.pufnc_ExceptionEdit(oExcept), 16, "System Error")
            mbError = True

        End Try

ExitPoint:

        moCom.Dispose()
        Call pvoComMdb.pusub_DBClose(moConnect)

        '   エラーチェック
        If mbError = True Then
            Return False
        End If

        '-----------------------------------
        'ｴﾗｰがない場合
        '-----------------------------------
        MsgBox("患者ＩＤ：" & Me.uctKanjaId.Text & " の情報を削除しました。", 64 + 0, "完了メッセージ")

        Return True

    End Function
#End Region

#Region "カスタムイベント"
    Private Sub clsKanjaNmFuri_Converted(ByVal sender As Object, ByVal e As IMEComp.ConvertedEventArgs) Handles clsKanjaNmFuri.Converted
        ' Each Converted event adds its FuriganaString to the end of the kana text rather than
        ' replacing it. uctKanjaNm_TextChanged empties the kana when the name is cleared.
        Me.uctKanjaKana.Text &= e.FuriganaString
    End Sub
#End Region

End Class
