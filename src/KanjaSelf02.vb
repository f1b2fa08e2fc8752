' Lets the user search patients joined to one of three data tables by survey year, name and kana,
' then pick one row; the caller reads that row's keys through the read-only properties after the
' form closes. pDataKbn must be set before the form is shown, because it picks both the title and
' the table that is queried. The key handlers take the Enter, Right or Left code from the shared
' input helper and move focus around a fixed cycle: year, name, kana, search button, grid,
' toolbar, then back to year. The search button runs pvfnc_DataSetSel, which fills the grid and
' enables the toolbar Select button only when rows come back. Enter on the grid, a double-click on
' a grid cell, or the Select button copies the current row's keys and closes the form.
Option Strict On

Imports System.Data.OleDb

Public Class KanjaSelf02

    '********************************************************************************
    '  Form        : 患者切替検索()
    '                           
    '  Create      : 2013.01.18
    '  Update      : 
    '********************************************************************************

    '*** 定数　***********************************************************
    Const PVI_MENU_END As Integer = 0
    ''' <summary>
    ''' Toolbar button positions, compared with the clicked button's index in tbaMenu.Buttons; the
    ''' Select button at index 4 is also enabled or disabled after each search.
    ''' </summary>
    Const PVI_MENU_CLR As Integer = 2
    Const PVI_MENU_SEL As Integer = 4
    Const PVI_EERR As Integer = 1                         ' 終了エラー
    Const PVI_WERR As Integer = 2                         ' 警告エラー
    Const PVI_IERR As Integer = 3                         ' 内部エラー
    Const PVS_MDB_FILE_NM As String = "..\Mdb\Data.Mdb"   ' EXE保存フォルダからのデータベースパス
    ''' <summary>
    ''' Data kind codes that pDataKbn is compared against to choose the window title and the detail
    ''' table (td_Bi, td_Fai or td_Sdl).
    ''' </summary>
    Const PVS_BI As String = "BI"
    Const PVS_FAI As String = "FAI"
    Const PVS_SDL As String = "SDL"

    '***  クラス内変数  ****************************************************

    Private pvoComInp As New ComInputHandler
    Private pvoComProc As New ComProcMdb
    Private pvoComEx As New ExceptionFormatter
    Private pvoComMdb As New MdbAccess
    Private pvyFirstSw As Byte

    Private pvoDataTable As New DataTable               ' データテーブルバインド
    Private pvoBindingSource As New BindingSource

    Private pviJyotaiSw As Integer

    Private pviChosaNen As Integer
    Private pvoChosaYmd As Date
    Private pvsKanjaId As String
    Private pviEdaNo As Integer
    Private pvsDataKbn As String

    ''' <summary>
    ''' The selected row's keys, filled only when a row is chosen, so they keep their defaults (0,
    ''' an empty Date, Nothing) if the form is closed without a selection.
    ''' </summary>
    ReadOnly Property pChosaNen() As Integer
        Get
            pChosaNen = pviChosaNen
        End Get
    End Property

    ReadOnly Property pChosaYmd() As Date
        Get
            pChosaYmd = pvoChosaYmd
        End Get
    End Property


    ReadOnly Property pKanjaId() As String
        Get
            pKanjaId = pvsKanjaId
        End Get
    End Property

    ReadOnly Property pEdaNo() As Integer
        Get
            pEdaNo = pviEdaNo
        End Get
    End Property

    ''' <summary>
    ''' Must be assigned before Shown; any value other than the three codes gives a plain title and
    ''' makes every search stop with an error message.
    ''' </summary>
    WriteOnly Property pDataKbn() As String
        Set(ByVal psDataKbn As String)
            pvsDataKbn = psDataKbn
        End Set
    End Property
    '********************************************************************************
    '*    イベント処理 
    '********************************************************************************

    '-------------------------------------------------------
    ' Form_Load
    '-------------------------------------------------------
    Private Sub KanjaSelf02_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call pvsub_Load()

    End Sub

    '-------------------------------------------------------
    ' Form Activated
    '-------------------------------------------------------
    Private Sub KanjaSelf02_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        Call pvsub_Activated()

    End Sub

    Private Sub KanjaSelf02_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        Call pvsub_Shown()

    End Sub

    '-------------------------------------------------------
    ' ツールメニュークリック
    '-------------------------------------------------------
    Private Sub tbaMenu_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbaMenu.ButtonClick
        ' The clicked button's position selects the action, so these indexes depend on the
        ' toolbar's button order.
        Call pvsub_ToolMenu(tbaMenu.Buttons.IndexOf(e.Button))

    End Sub

    Private Sub tbaMenu_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbaMenu.KeyDown
        Call pvsub_tbaMenu_KeyDown(e.KeyValue, e.Shift)
    End Sub

    Private Sub dgvMeisai_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvMeisai.KeyDown
        Call pvsub_dgvMeisai_KeyDown(e.KeyValue, e.Shift)
    End Sub

    Private Sub dgvMeisai_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvMeisai.DoubleClick
        Call pvsub_dgvMeisaiHitTest(sender, e)
    End Sub

    Private Sub uctChosaNen_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles uctChosaNen.KeyDown
        Call pvsub_uctChosaNen_KeyDown(e.KeyValue, e.Shift)
    End Sub

    Private Sub uctShimei_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles uctKanjaNm.KeyDown
        Call pvsub_uctShimei_KeyDown(e.KeyValue, e.Shift)
    End Sub

    Private Sub uctShimeiKana_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles uctKanjaKana.KeyDown
        Call pvsub_uctShimeiKana_KeyDown(e.KeyValue, e.Shift)
    End Sub

    Private Sub cmdSelStart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSelStart.Click
        ' A mouse click is passed on as the Enter key code, so clicking and pressing Enter run the
        ' same search path.
        Call pvsub_cmdSelStart_KeyDown(13, False)            ' Enter
    End Sub

    Private Sub cmdSelStart_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdSelStart.KeyDown
        Call pvsub_cmdSelStart_KeyDown(e.KeyValue, e.Shift)

    End Sub

    '********************************************************************************
    '　機能：       キーインプット（入力チェック）
    '********************************************************************************

    '-------------------------------------------------------
    ' 初期処理
    '-------------------------------------------------------
    Private Sub pvsub_Load()
        'データ初期処理
        pvyFirstSw = 0

        pvoComInp.pusub_FormInit(Me)
        Cursor.Current = System.Windows.Forms.Cursors.Default

    End Sub

    '-------------------------------------------------------
    ' 表示処理
    '-------------------------------------------------------
    Private Sub pvsub_Activated()

        If pvyFirstSw = 0 Then
            pvyFirstSw = 1
        End If

    End Sub

    Private Sub pvsub_Shown()

        ' Select stays disabled until a search returns rows, which keeps it from acting on an
        ' empty grid.
        tbaMenu.Buttons(PVI_MENU_SEL).Enabled = False

        Select Case pvsDataKbn
            Case PVS_BI
                Me.Text = "ＢＩ検索"
            Case PVS_FAI
                Me.Text = "ＦＡＩ検索"
            Case PVS_SDL
                Me.Text = "ＳＤＬ検索"
            Case Else
                Me.Text = "検索"
        End Select

        With uctChosaNen
            .Focus()
            .SelectAll()
        End With
    End Sub

    '-------------------------------------------------------
    '  ツールメニュー切替処理
    '-------------------------------------------------------
    Private Sub pvsub_ToolMenu(ByVal piIndex As Integer)

        Select Case piIndex
            Case PVI_MENU_END
                Me.Close()
            Case PVI_MENU_CLR
                ' After the inputs are cleared, the grid is rebound to the form-level DataTable,
                ' which nothing in this form fills, so the previous results disappear.
                pvoComInp.pusub_FormClear(Me, Me.Name)
                pvoBindingSource.DataSource = pvoDataTable
                With uctChosaNen
                    .Focus()
                    .SelectAll()
                End With
            Case PVI_MENU_SEL
                ' The toolbar Select button reuses the grid's Enter path, taking the grid's
                ' current row.
                Call pvsub_dgvMeisai_KeyDown(13, False)      ' Enter
        End Select

    End Sub

    Private Sub pvsub_tbaMenu_KeyDown(ByVal piKeyValue As Integer, _
    ByVal pbShift As Boolean)

        With pvoComInp
            ' From the toolbar both Right and Left return to the year field, which closes the
            ' focus cycle.
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case 2          ' Right
                    With uctChosaNen
                        .Focus()
                        .SelectAll()
                    End With

                Case 1          ' Left
                    With uctChosaNen
                        .Focus()
                        .SelectAll()
                    End With
            End Select
        End With

    End Sub

    '-------------------------------------------------------
    'フレームレベル　調査年（調査年ブランク:00）
    '-------------------------------------------------------
    Private Sub pvsub_uctChosaNen_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        With pvoComInp
            ' Left from the first input goes back to the toolbar, the end of the cycle.
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case 0          ' Enter
                    With uctKanjaNm
                        .Focus()
                        .SelectAll()
                    End With
                Case 2          ' Right
                    With uctKanjaNm
                        .Focus()
                        .SelectAll()
                    End With

                Case 1          ' Left
                    With tbaMenu
                        .Focus()
                    End With
            End Select
        End With

    End Sub
    '-------------------------------------------------------
    'フレームレベル　氏名
    '-------------------------------------------------------
    Private Sub pvsub_uctShimei_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        With pvoComInp
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case 0          ' Enter
                    With uctKanjaKana
                        .Focus()
                        .SelectAll()
                    End With
                Case 2          ' Right
                    With uctKanjaKana
                        .Focus()
                        .SelectAll()
                    End With

                Case 1          ' Left
                    With uctChosaNen
                        .Focus()
                        .SelectAll()
                    End With
            End Select
        End With
    End Sub

    '-------------------------------------------------------
    'フレームレベル　カナ
    '-------------------------------------------------------
    Private Sub pvsub_uctShimeiKana_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        With pvoComInp
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case 0          ' Enter
                    With cmdSelStart
                        .Focus()
                    End With
                Case 2          ' Right
                    With cmdSelStart
                        .Focus()
                    End With

                Case 1          ' Left
                    With uctKanjaNm
                        .Focus()
                        .SelectAll()
                    End With

            End Select
        End With

    End Sub

    '-------------------------------------------------------
    'フレームレベル　検索開始
    '-------------------------------------------------------
    Private Sub pvsub_cmdSelStart_KeyDown(ByVal piKeyValue As Integer, ByVal pbShift As Boolean)

        With pvoComInp
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case 0          ' Enter
                    With dgvMeisai

                        ' Returns False both on error and when no rows match, so the Rows(0)
                        ' access below only runs when the grid has at least one row.
                        If pvfnc_DataSetSel() = False Then
                            Exit Sub
                        End If
                        '' フォーカスセット()
                        .Focus()
                        .CurrentCell = .Rows(0).Cells(0)

                    End With
                Case 2          ' Right
                    ' Right skips the empty grid and wraps to the year field, because an empty
                    ' grid holds nothing to select.
                    If Me.dgvMeisai.Rows.Count > 0 Then
                        With dgvMeisai
                            .Focus()
                        End With
                    Else
                        With uctChosaNen
                            .Focus()
                            .SelectAll()
                        End With
                    End If

                Case 1          ' Left
                    With uctKanjaKana
                        .Focus()
                        .SelectAll()
                    End With

            End Select
        End With
    End Sub

    '-------------------------------------------------------
    'フレームレベル　明細
    '-------------------------------------------------------
    Private Sub pvsub_dgvMeisai_KeyDown(ByVal piKeyValue As Integer, _
    ByVal pbShift As Boolean)

        With pvoComInp
            ' Makes the grid the active control first, since this method is also reached from the
            ' toolbar Select button and from a double-click, when focus may be elsewhere.
            Me.ActiveControl = dgvMeisai
            Select Case .pufnc_FctrlTreatGet(Me, piKeyValue, pbShift)
                Case 0          ' Enter
                    ' Without a current row, Enter does nothing and the form stays open.
                    If Me.dgvMeisai.CurrentRow IsNot Nothing Then
                        '取得しているキー情報をセットします。
                        Dim iRow As Integer = dgvMeisai.CurrentRow.Index
                        With Me.dgvMeisai.Rows(iRow)
                            ' DBNull year and branch number become 0 and a null patient id becomes
                            ' "", using the shared conversion helpers; the date is converted
                            ' directly with CDate.
                            pviChosaNen = pvoComProc.pufnc_DBNullToZeroInt(.Cells("chosa_nen").Value)
                            pvoChosaYmd = CDate(.Cells("chosa_ymd").Value)
                            pvsKanjaId = pvoComProc.pufnc_DBNullToString(.Cells("kanja_id").Value, "")
                            pviEdaNo = pvoComProc.pufnc_DBNullToZeroInt(.Cells("eda_no").Value)
                        End With
                        ' Closing right after setting the fields lets the caller read them through
                        ' the properties.
                        Me.Close()
                    End If
                Case 2          ' Right
                    With tbaMenu
                        .Focus()
                    End With
                Case 1          ' Left
                    With cmdSelStart
                        .Focus()
                    End With
            End Select
        End With
    End Sub

    '-------------------------------------------------------
    ' 明細ダブルクリック処理
    '   引数　：　sender      ：　Sender オブジェクト
    '　　　　　　ｅ　　　　　 ：　イベント
    '-------------------------------------------------------
    Private Sub pvsub_dgvMeisaiHitTest(ByVal poSender As System.Object, ByVal poEvent As System.EventArgs)
        Dim poHittest As System.Windows.Forms.DataGridView = CType(poSender, System.Windows.Forms.DataGridView)
        Dim poMouseE As System.Windows.Forms.MouseEventArgs = CType(poEvent, System.Windows.Forms.MouseEventArgs)
        ' Only a double-click that lands on a data cell selects; clicks on headers or on empty
        ' grid space are ignored.
        If poHittest.HitTest(poMouseE.X, poMouseE.Y).Type = System.Windows.Forms.DataGridViewHitTestType.Cell Then
            Call pvsub_dgvMeisai_KeyDown(13, False)          ' Enter
        End If

    End Sub

    '********************************************************************************
    '*    処理　：　private　sub　　　
    '********************************************************************************
    '-------------------------------------------------------
    'データ選択処理
    '-------------------------------------------------------
    Private Function pvfnc_DataSetSel() As Boolean

        ' Set by any failure, and also by an empty result, so the caller treats both cases the
        ' same way: focus returns to the year field and the method returns False.
        Dim wbErr As Boolean = False
        Dim poOleDbConn As OleDbConnection = New OleDbConnection()
        Dim poOleDbCmd As OleDbCommand = New OleDbCommand
        Dim poOleDbReader As OleDbDataReader = Nothing
        Dim wsSelect As String = ""
        Dim wsWhere As String = ""
        Dim wsOrder As String = ""

        Try
            'データベースオープン
            If pvoComMdb.pufnc_DBOpen(poOleDbConn, PVS_MDB_FILE_NM) = False Then
                wbErr = True
                Exit Try
            End If
            'Selectコマンド設定
            With poOleDbCmd
                .Connection = poOleDbConn
                .CommandType = System.Data.CommandType.Text
                wsSelect = "SELECT "
                wsSelect &= "d.chosa_nen, "
                wsSelect &= "m.kanja_id, "
                wsSelect &= "d.eda_no, "
                wsSelect &= "m.kanja_nm, "
                wsSelect &= "m.kanja_kana, "
                wsSelect &= "m.seibetsu_nm, "
                wsSelect &= "m.birth_ymd, "
                wsSelect &= "d.chosa_ymd "

                Select Case pvsDataKbn
                    Case PVS_BI
                        ' Each branch joins a different detail table to the same patient master
                        ' table; the column list above is the same for all three.
                        wsSelect &= "FROM td_Bi d INNER JOIN tm_KanjaInfo m "
                    Case PVS_FAI
                        wsSelect &= "FROM td_Fai d INNER JOIN tm_KanjaInfo m "
                    Case PVS_SDL
                        wsSelect &= "FROM td_Sdl d INNER JOIN tm_KanjaInfo m "
                    Case Else
                        ' An unknown data kind stops here, before any query is built or run.
                        MsgBox("データ区分未設定エラー:" & pvsDataKbn, MsgBoxStyle.Critical, "System Error")
                        wbErr = True
                        Exit Try
                End Select

                wsSelect &= "ON d.kanja_id = m.kanja_id "

                ' The year filter is used only when the trimmed text is numeric, so a blank or
                ' non-numeric year searches all years.
                If IsNumeric(Me.uctChosaNen.Text.Trim) Then
                    wsWhere = " WHERE d.chosa_nen = @chosa_nen"
                End If
                ' The name and kana checks use the untrimmed text, so a field holding only spaces
                ' still adds a LIKE filter.
                If Me.uctKanjaNm.Text <> "" Then
                    ' Each condition starts the WHERE clause if it is the first one and is
                    ' otherwise appended with AND, so any subset of the three filters gives valid
                    ' SQL.
                    If wsWhere = "" Then
                        wsWhere = " WHERE m.kanja_nm LIKE @kanja_nm"
                    Else
                        wsWhere &= " AND m.kanja_nm LIKE @kanja_nm"
                    End If
                End If
                If Me.uctKanjaKana.Text <> "" Then
                    If wsWhere = "" Then
                        wsWhere = " WHERE m.kanja_kana LIKE @kanja_kana"
                    Else
                        wsWhere &= " AND m.kanja_kana LIKE @kanja_kana"
                    End If
                End If
                ' Sorting by year, patient id and branch number groups each patient's rows
                ' together within a year.
                wsOrder = " ORDER BY d.chosa_nen, m.kanja_id, d.eda_no"
                If wsWhere = "" Then
                    .CommandText = wsSelect & wsOrder
                Else
                    .CommandText = wsSelect & wsWhere & wsOrder
                End If
                'パラメータの設定
                If IsNumeric(Me.uctChosaNen.Text.Trim) Then
                    .Parameters.Add("@chosa_nen", OleDbType.Integer)
                    .Parameters("@chosa_nen").Value = Me.uctChosaNen.Text.Trim
                End If
                If Me.uctKanjaNm.Text <> "" Then
                    .Parameters.Add("@kanja_nm", OleDbType.VarChar, 50)
                    ' Wrapping the text in % makes this a contains-match anywhere in the name; the
                    ' parameter size is 50 characters here and 30 for kana.
                    .Parameters("@kanja_nm").Value = "%" & Me.uctKanjaNm.Text & "%"
                End If
                If Me.uctKanjaKana.Text <> "" Then
                    .Parameters.Add("@kanja_kana", OleDbType.VarChar, 30)
                    .Parameters("@kanja_kana").Value = "%" & Me.uctKanjaKana.Text & "%"
                End If
            End With

            'データベース読込
            If pvoComMdb.pufnc_ExecuteReader(poOleDbCmd, "患者情報" & pvsDataKbn & "検索", poOleDbReader) = False Then
                wbErr = True
                Exit Try
            End If

            'グリッドへの設定
            Me.dgvMeisai.AutoGenerateColumns = False
            ' The reader is bound through the BindingSource before the reader is closed below.
            pvoBindingSource.DataSource = poOleDbReader
            Me.dgvMeisai.DataSource = pvoBindingSource
            ' An empty result is flagged like an error, so focus goes back to the year field and
            ' Select stays disabled.
            If poOleDbReader.HasRows = False Then
                wbErr = True
            End If
        Catch ex As Exception
            ' Any exception is shown with the search label and the helper's formatted details, and
            ' the method then continues to cleanup and returns False.
            MsgBox("患者情報" & pvsDataKbn & "検索" & pvoComEx.pufnc_ExceptionEdit(ex), MsgBoxStyle.Critical, "System Error")
            wbErr = True
        End Try
        'DataReaderクローズ
        If poOleDbReader IsNot Nothing Then
            poOleDbReader.Close() 'データリーダークローズ
        End If
        'データベースクローズ（トランザクションが完了している場合はトランザクションのクローズはされます。）
        poOleDbCmd.Dispose()
        pvoComMdb.pusub_DBClose(poOleDbConn)

        ' Select is enabled only when the grid has rows and no error occurred.
        If dgvMeisai.RowCount < 1 Or wbErr = True Then
            tbaMenu.Buttons(PVI_MENU_SEL).Enabled = False
        Else
            tbaMenu.Buttons(PVI_MENU_SEL).Enabled = True
        End If

        If wbErr = True Then
            With Me.uctChosaNen
                .Focus()
                .SelectAll()
            End With
            pvfnc_DataSetSel = False
            Exit Function
        End If
        pvfnc_DataSetSel = True
    End Function

End Class
