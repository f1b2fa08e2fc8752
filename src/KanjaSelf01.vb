' A Windows Forms dialog that searches the tm_KanjaInfo table in an MDB file and returns the
' chosen row's tkanja_id through pKanjaId before closing. The user types part of a name or kana
' and starts the search. pvfnc_DataSetSel builds a LIKE query and binds the resulting reader to
' the grid through the shared pvoBindingSource. Each control's key handler passes the key to
' pufnc_FctrlTreatGet and compares the returned code against the PVI_CF_* constants to move focus
' along name, kana, search button, grid and toolbar. The F6 button, a grid double-click and Enter
' in the grid all end in pvsub_dgvMeisai_KeyDown, which stores the id and closes the form.
Imports System.Data.OleDb
Imports ShogaiHyoka.ComInputHandler
Imports ShogaiHyoka.ComProcMdb
Imports ShogaiHyoka.ExceptionFormatter
Imports ShogaiHyoka.MdbAccess

Public Class KanjaSelf01
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Positions in tbaMenu.Buttons, compared with IndexOf(e.Button) in pvsub_ToolMenu, so the
    ''' toolbar's button order must match these values; index 4 is also enabled or disabled after
    ''' each search.
    ''' </summary>
    Const PVI_MENU_END As Integer = 0                                           'ﾒﾆｭｰ終了
    Const PVI_MENU_CLR As Integer = 2                                           'Ｆ４：ｸﾘｱ
    Const PVI_MENU_SEL As Integer = 4                                           'Ｆ６：選択

    Const PVI_EERR As Integer = 1                                               '１：ｴﾗｰ
    Const PVI_WERR As Integer = 2                                               '２：項目間エラー
    Const PVI_IERR As Integer = 3                                               '３：致命的エラー

    ''' <summary>
    ''' Compared with the result of pufnc_FctrlTreatGet in every key routine; a code matching none
    ''' of them falls through the Select Case and nothing happens.
    ''' </summary>
    Const PVI_CF_RET As Integer = 0                                             'Enter
    Const PVI_CF_ESC As Integer = 1                                             'Shift+Tab
    Const PVI_CF_DOWN As Integer = 2                                            'Tab

    ''' <summary>
    ''' Passed to pufnc_DBOpen on every search; the connection is opened and closed per search, not
    ''' held by the form.
    ''' </summary>
    Const PVS_MDB_FILE_NM As String = "..\Mdb\Data.Mdb"                         'MDBファイル名

    Dim pvoComInp As New ComInputHandler
    Dim pvoComProc As New ComProcMdb
    Dim pvoComEx As New ExceptionFormatter
    Dim pvoComMdb As New MdbAccess
    ''' <summary>
    ''' Reset to 0 in Load and set to 1 on the first Activated, so the initial focus and toolbar
    ''' setup run once even though Activated fires each time the form regains focus.
    ''' </summary>
    Dim pvyFirstSw As Byte
    ''' <summary>
    ''' Nothing in this class fills this table; it is assigned to the binding source on clear so the
    ''' grid drops the rows of the previous search.
    ''' </summary>
    Dim pvoDataTable As New DataTable
    ''' <summary>
    ''' The grid's DataSource after the first search, so replacing this source's DataSource, with a
    ''' reader or the empty table, changes what the grid shows.
    ''' </summary>
    Dim pvoBindingSource As New BindingSource
    Dim pviJyotaiSw As Integer
    ''' <summary>
    ''' Set only when a grid row is chosen; if the form closes any other way it keeps its previous
    ''' value, which is Nothing on a fresh form.
    ''' </summary>
    Dim psKanjaId As String

    ''' <summary>
    ''' Read by the caller after the dialog closes to learn which patient was picked.
    ''' </summary>
    Public ReadOnly Property pKanjaId() As String
        Get
            pKanjaId = psKanjaId
        End Get
    End Property

    'フォームロードイベント処理 
    Private Sub KanjaSelf01_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call pvsub_Load()
    End Sub

    'アクティベートイベント
    Private Sub KanjaSelf01_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Call pvsub_Activated()
    End Sub

    'ツールバーのボタンクリック

    Private Sub tbaMenu_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbaMenu.ButtonClick
        ' The button's position, not its tag or text, selects the action.
        Call pvsub_ToolMenu(tbaMenu.Buttons.IndexOf(e.Button))
    End Sub

    'メニューキーダウン処理
    Private Sub tbaMenu_KeyDown(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles tbaMenu.KeyDown
        'メニューバーキー制御
        Call pvsub_tbaMenu_KeyDown(e.KeyValue, e.Shift)
    End Sub
    '明細面共通処理
    '**************
    'KeyDownイベント処理
    Private Sub dgvMeisai_KeyDown(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles dgvMeisai.KeyDown
        Call pvsub_dgvMeisai_KeyDown(e.KeyValue, e.Shift)
    End Sub
    'ダブルクリックイベント処理
    Private Sub dgvMeisai_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvMeisai.DoubleClick
        Call pvsub_dgvMeisaiHitTest(sender, e)
    End Sub

    ''' <summary>
    ''' Although named for Shimei, this handles the name box uctKanjaNm.
    ''' </summary>
    Private Sub uctShimei_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles uctKanjaNm.KeyDown
        Call pvsub_uctShimei_KeyDown(e.KeyValue, e.Shift)
    End Sub

    Private Sub uctShimeiKana_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles uctKanjaKana.KeyDown
        Call pvsub_uctShimeiKana_KeyDown(e.KeyValue, e.Shift)
    End Sub

    Private Sub cmdSelStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelStart.Click
        ' A mouse click is treated as Enter so clicking and pressing Enter both run the search,
        ' provided pufnc_FctrlTreatGet maps Keys.Enter to PVI_CF_RET.
        Call pvsub_cmdSelStart_KeyDown(Keys.Enter, False)
    End Sub

    Private Sub cmdSelStart_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdSelStart.KeyDown
        Call pvsub_cmdSelStart_KeyDown(e.KeyValue, e.Shift)
    End Sub

    '****************************************************************************************************
    '   Load処理
    '****************************************************************************************************
    Private Sub pvsub_Load()
        pvyFirstSw = 0

        ' Form-wide initialisation is delegated to the shared input handler, which receives the
        ' form itself.
        Call pvoComInp.pusub_FormInit(Me)

        'マウスポインターをビジー状態からもどす
        Cursor.Current = Cursors.Default

    End Sub

    '****************************************************************************************************
    '   Activate制御処理
    '****************************************************************************************************
    Private Sub pvsub_Activated()
        'Activate初期処理
        If pvyFirstSw = 0 Then
            pvyFirstSw = 1
            ' Selection stays disabled until a search returns rows; pvfnc_DataSetSel enables it.
            tbaMenu.Buttons(PVI_MENU_SEL).Enabled = False
            With uctKanjaNm
                .Focus()
                .SelectAll()
            End With
        End If
    End Sub

    '****************************************************************************************************
    '   ツールメニュー処理
    '****************************************************************************************************
    Private Sub pvsub_ToolMenu(ByVal piIndex As Integer)

        Select Case piIndex
            Case PVI_MENU_END                                                   'ﾒﾆｭｰ「戻る」
                Me.Close()
            Case PVI_MENU_CLR
                ' Clearing the inputs does not empty the grid, so the binding source is pointed at
                ' the empty table afterwards.
                Call pvoComInp.pusub_FormClear(Me, Me.Name)
                pvoBindingSource.DataSource = pvoDataTable
                With uctKanjaNm
                    .Focus()
                    .SelectAll()
                End With
            Case PVI_MENU_SEL                                                   'Ｆ６：選択
                ' F6 reuses the grid's Enter path, which only acts when the grid has a current
                ' row.
                Call pvsub_dgvMeisai_KeyDown(Keys.Enter, False)
        End Select
    End Sub

    '****************************************************************************************************
    'Subroutine Name : pvsub_tbaMenu_KeyDown
    'Purpose : ツールメニューキーイベント処理
    'Argument: piKeyValue - キーコード
    '****************************************************************************************************
    Private Sub pvsub_tbaMenu_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)
        Dim oCom As ComInputHandler = pvoComInp

        ' Only Tab and Shift+Tab codes are handled; both send focus back to the name box, so focus
        ' wraps from the toolbar to the first input.
        Select Case oCom.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
            Case PVI_CF_DOWN
                With uctKanjaNm
                    .Focus()
                    .SelectAll()
                End With
            Case PVI_CF_ESC
                With uctKanjaNm
                    .Focus()
                    .SelectAll()
                End With
        End Select
        'ＤＢクラスの破棄
        oCom = Nothing
    End Sub

    '****************************************************************************************************
    'Subroutine Name : pvsub_uctShimei_KeyDown
    'Purpose : 検索氏名キーイベント処理
    'Argument: piKeyValue - キーコード
    '****************************************************************************************************
    Private Sub pvsub_uctShimei_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        Dim oCui As ComInputHandler = pvoComInp

        ' Enter and Tab both advance to the kana box; Shift+Tab goes back to the toolbar.
        Select Case oCui.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
            Case PVI_CF_RET
                With uctKanjaKana
                    .Focus()
                    .SelectAll()
                End With
            Case PVI_CF_DOWN
                With uctKanjaKana
                    .Focus()
                    .SelectAll()
                End With
            Case PVI_CF_ESC
                With tbaMenu
                    .Focus()
                End With
        End Select
        'ＤＢクラスの破棄
        oCui = Nothing
    End Sub

    '****************************************************************************************************
    'Subroutine Name : pvsub_uctShimeiKana_KeyDown
    'Purpose : 検索氏名（カナ）キーイベント処理
    'Argument: piKeyValue - キーコード
    '****************************************************************************************************
    Private Sub pvsub_uctShimeiKana_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        Dim oCui As ComInputHandler = pvoComInp

        ' Enter and Tab both advance to the search button, so Enter in either text box moves
        ' forward instead of searching.
        Select Case oCui.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
            Case PVI_CF_RET
                With cmdSelStart
                    .Focus()
                End With
            Case PVI_CF_DOWN
                With cmdSelStart
                    .Focus()
                End With
            Case PVI_CF_ESC
                With uctKanjaNm
                    .Focus()
                    .SelectAll()
                End With
        End Select
        'ＤＢクラスの破棄
        oCui = Nothing
    End Sub

    '****************************************************************************************************
    'Subroutine Name : pvsub_cmdSelStart_KeyDown
    'Purpose : 検索cmdSelStartキーイベント処理
    'Argument: piKeyValue - キーコード
    '****************************************************************************************************
    Private Sub pvsub_cmdSelStart_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        Dim oCkbd As ComInputHandler = pvoComInp
        Select Case oCkbd.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
            Case PVI_CF_RET
                'データ取得
                If Not pvfnc_DataSetSel() Then
                    Exit Sub
                End If
                With dgvMeisai
                    .Focus()
                    ' Success requires that the reader reported rows, so the first cell is made
                    ' current and a following Enter picks the first match.
                    .CurrentCell = .Rows(0).Cells(0)
                End With
            Case PVI_CF_DOWN
                ' Tab enters the grid only when it holds rows; otherwise focus wraps to the name
                ' box.
                If dgvMeisai.Rows.Count > 0 Then
                    dgvMeisai.Focus()
                Else
                    With uctKanjaNm
                        .Focus()
                        .SelectAll()
                    End With
                End If
            Case PVI_CF_ESC
                With uctKanjaKana
                    .Focus()
                    .SelectAll()
                End With
        End Select
        'ＤＢクラスの破棄
        oCkbd = Nothing
    End Sub
    '****************************************************************************************************
    ' 明細KeyDown制御処理
    '****************************************************************************************************
    Private Sub pvsub_dgvMeisai_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        ' Made active first because this routine is also reached from the F6 button and from a
        ' double-click, where focus may be elsewhere when the key is classified.
        Me.ActiveControl = dgvMeisai

        Select Case pvoComInp.pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
            Case PVI_CF_RET
                ' With an empty grid CurrentRow is Nothing, so Enter leaves the id unchanged and
                ' the form open.
                If (dgvMeisai.CurrentRow IsNot Nothing) Then
                    Dim index As Integer = dgvMeisai.CurrentRow.Index
                    With dgvMeisai.Rows(index)
                        ' Reads the grid column named tkanja_id; a DBNull value becomes an empty
                        ' string.
                        psKanjaId = pvoComProc.pufnc_DBNullToString(.Cells("tkanja_id").Value, "")
                    End With
                    ' Closing right after storing the id lets the caller read pKanjaId.
                    Me.Close()
                End If
            Case PVI_CF_DOWN
                tbaMenu.Focus()
            Case PVI_CF_ESC
                cmdSelStart.Focus()
        End Select

    End Sub


    '****************************************************************************************************
    ' 明細マウスダブルクリック制御処理
    '****************************************************************************************************
    Private Sub pvsub_dgvMeisaiHitTest(ByVal poSender As Object, ByVal poEvent As EventArgs)

        Dim uMeisai As DataGridView
        ' The casts expect the double-click to arrive with MouseEventArgs; other argument types
        ' would throw InvalidCastException.
        uMeisai = CType(poSender, DataGridView)

        Dim uEvent As MouseEventArgs
        uEvent = CType(poEvent, MouseEventArgs)

        ' Only a double-click on a data cell selects; clicks on headers or empty grid area return
        ' another hit type and are ignored.
        If uMeisai.HitTest(uEvent.X, uEvent.Y).Type = DataGridViewHitTestType.Cell Then
            Call pvsub_dgvMeisai_KeyDown(Keys.Enter, False)
        End If

    End Sub

    '****************************************************************************************************
    'Fucntion Name:pvfnc_DataSetSel
    'Purpose :データを取得し、DataGridViewにセットする
    'Arguments:なし
    'Return  :True   - 正常終了
    '        :False  - 異常終了
    '****************************************************************************************************
    Private Function pvfnc_DataSetSel() As Boolean
        Dim oConMdb As New OleDbConnection
        Dim oCom As New OleDbCommand
        Dim sbFrom As String = ""
        Dim sbWhere As String = ""
        Dim sbOrderBy As String = ""
        Dim oDr As OleDbDataReader = Nothing
        Dim bErr As Boolean

        bErr = False

        Try
            'DB接続
            If Not pvoComMdb.pufnc_DBOpen(oConMdb, PVS_MDB_FILE_NM) Then
                ' Exit Try skips to the cleanup after the Try block, so the connection is still
                ' closed.
                bErr = True
                Exit Try
            End If
            'コマンドコネクション設定
            With oCom
                .Connection = oConMdb
                .CommandType = CommandType.Text
                'SQL文作成
                sbFrom = "SELECT * FROM tm_KanjaInfo"
                ' Conditions come only from non-empty boxes; with both empty every patient is
                ' listed. For example, name "abc" and empty kana give "SELECT * FROM tm_KanjaInfo
                ' WHERE kanja_nm LIKE @kanja_nm ORDER BY kanja_id".
                If uctKanjaNm.Text <> "" Then
                    sbWhere = " WHERE kanja_nm LIKE @kanja_nm"
                End If
                If uctKanjaKana.Text <> "" Then
                    If sbWhere = "" Then
                        sbWhere = " WHERE kanja_kana LIKE @kanja_kana"
                    Else
                        sbWhere = sbWhere + " AND kanja_kana LIKE @kanja_kana"
                    End If
                End If
                sbOrderBy = " ORDER BY kanja_id"

                If sbWhere = "" Then
                    .CommandText = sbFrom & sbOrderBy
                Else
                    .CommandText = sbFrom & sbWhere & sbOrderBy
                End If
                'パラメータの設定
                If uctKanjaNm.Text <> "" Then
                    ' OLE DB binds parameters by position, so they are added in the same order as
                    ' their placeholders in the WHERE clause: name before kana.
                    .Parameters.Add("@kanja_nm", OleDbType.VarChar, 50)
                    ' Wrapping in % makes a contains-match; "abc" becomes "%abc%" and matches any
                    ' name holding abc anywhere.
                    .Parameters("@kanja_nm").Value = "%" & uctKanjaNm.Text & "%"
                End If
                If uctKanjaKana.Text <> "" Then
                    .Parameters.Add("@kanja_kana", OleDbType.VarChar, 30)
                    .Parameters("@kanja_kana").Value = "%" & uctKanjaKana.Text & "%"
                End If
            End With
            'クエリ実行
            If Not pvoComMdb.pufnc_ExecuteReader(oCom, "患者情報検索", oDr) Then
                bErr = True
                Exit Try
            End If
            ' With column generation off, the grid keeps only its own designed columns, which must
            ' include tkanja_id for selection to work.
            dgvMeisai.AutoGenerateColumns = False
            pvoBindingSource.DataSource = oDr
            dgvMeisai.DataSource = pvoBindingSource
            ' A query with no matches is treated as a failure, so selection stays disabled and
            ' focus returns to the name box.
            If Not oDr.HasRows Then
                bErr = True
            End If
        Catch ex As Exception
            ' Any exception is reported to the user and treated as a failure; the cleanup below
            ' still runs.
            MsgBox("患者情報検索" & pvoComEx.pufnc_ExceptionEdit(ex), MsgBoxStyle.Critical, "System Error")
            bErr = True
        End Try
        ' The reader is still Nothing when opening the connection or executing the command failed.
        If Not oDr Is Nothing Then
            oDr.Close()
        End If
        oCom.Dispose()
        Call pvoComMdb.pusub_DBClose(oConMdb)
        ' Selection is enabled only when the grid has at least one row and no error occurred.
        If dgvMeisai.RowCount < 1 OrElse bErr = True Then
            'ツールバーのEnableを設定
            tbaMenu.Buttons(PVI_MENU_SEL).Enabled = False
        Else
            tbaMenu.Buttons(PVI_MENU_SEL).Enabled = True
        End If
        If bErr Then
            'フォーカスセット
            With uctKanjaNm
                .Focus()
                .SelectAll()
            End With
            ' False tells pvsub_cmdSelStart_KeyDown not to move focus into the grid.
            pvfnc_DataSetSel = False
            Exit Function
        End If
        pvfnc_DataSetSel = True

    End Function

End Class
