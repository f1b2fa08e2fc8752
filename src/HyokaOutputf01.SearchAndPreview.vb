' Searches saved survey results for patients and previews two printouts of the rows the user
' ticks. pvfnc_DataSetSel builds one query from the search boxes, loads it into the form's shared
' DataTable, adds a boolean "sel" column and binds that table to the grid and navigator through
' one BindingSource. The two preview functions read the same table, keep only rows with sel =
' True, set the shared page counters and A4 paper on their PrintDocument, and open the shared
' preview dialog. A search must therefore run before either preview has rows to select.
#Region " Imports "

Imports System.Data.OleDb
Imports System.Drawing.Printing

#End Region

Partial Public Class HyokaOutputf01
    Inherits System.Windows.Forms.Form

#Region " Constant Definitions "

#End Region

#Region " Variable Definitions "

#Region "[Object]"

#End Region

#Region "[Integer]"

#End Region

#Region "[String]"

#End Region

#Region "[Selectio]"

#End Region

#End Region

#Region " Functions/Sub-routines "

#Region "[Select Data]"
    ''' <summary>
    ''' Returns True only when rows were found and bound. vbRtn is an error flag, the inverse of the
    ''' result: a failed open, a failed query, an exception or an empty result each set it True and
    ''' leave the Try. The cleanup after the Try runs on every path because the Catch takes all
    ''' exceptions.
    ''' </summary>
    Private Function pvfnc_DataSetSel() As Boolean

        ' ==============================================================================
        '  機能: DB情報の格納
        '  引数: -
        '  戻値: 00 = False, 01 = True
        '  機能説明: DataSetにセットする。
        ' ==============================================================================

        ' --- 変数の宣言 ---
        Dim voConnect As New OleDbConnection                    ' OleDbConnectionオブジェクト
        Dim voCommand As New OleDbCommand                       ' OleDbCommandオブジェクト
        Dim voOleDbDataReader As OleDbDataReader                ' OleDbDataReaderオブジェクト
        Dim vbRtn As Boolean                                    ' 関数戻り値
        Dim vsSQL As String                                     ' SQL文
        Dim vsWhere As String                                   ' Where条件
        Dim vsOrderBy As String                                 ' OrderBy条件
        Dim viRow As Integer

        ' --- 変数の初期化 ---
        vbRtn = False
        vsSQL = ""
        vsWhere = ""
        vsOrderBy = ""

        Try

            ' データテーブルのクリア
            Me.pvoDataTable.Clear()

            ' --- DBオープン処理 ---
            If Not Me.pvoComMdb.pufnc_DBOpen(voConnect, PVS_MDB_FILE_NM) Then
                ' The table was already cleared, so a grid still bound to it from an earlier
                ' search shows no rows.
                vbRtn = True
                Exit Try
            End If
            ' --- DB参照 ---
            With voCommand
                ' SQL生成に必要なプロパティー情報の格納
                .Connection = voConnect                         ' Connectionオブジェクト
                ' The FROM clause takes the UNION of the key triples (chosa_nen, kanja_id, eda_no)
                ' from td_Bi, td_Fai and td_Sdl, so a key appears once if any questionnaire
                ' exists. It inner-joins the patient master, dropping keys with no master row, and
                ' left-joins each questionnaire, whose columns are NULL where it was not entered.
                ' The nested parentheses are the form Access SQL needs for more than two joins.
                .CommandType = CommandType.Text                 ' CommandType

                ' SELECT句の作成
                vsSQL = "SELECT "
                '* 調査年月
                vsSQL &= "k.chosa_nen, "
                '* 患者ID
                vsSQL &= "k.kanja_id, "
                '* 枝番号
                vsSQL &= "k.eda_no, "
                '* 患者名
                vsSQL &= "m.kanja_nm, "
                '* 生年月日
                vsSQL &= "m.birth_ymd, "
                '* 性別
                vsSQL &= "m.seibetsu_nm, "
                '* 病名
                vsSQL &= "m.byomei, "
                '* 障害名
                vsSQL &= "m.shogaimei, "
                '* ＢＩＢＩ（1項目目～8項目目）※合計点
                vsSQL &= "(d1.q010 + d1.q020 + d1.q030 + d1.q040 + d1.q050 + d1.q051 + d1.q060 + d1.q070 + d1.q080) AS bi_1, "
                '* ＢＩＢＩ（9項目目～14項目目）※合計点
                vsSQL &= "(d1.q090 + d1.q100 + d1.q110 + d1.q120 + d1.q121 + d1.q130) AS bi_2, "
                '* ＢＩＢＩ（1項目目～14項目目）※合計点
                vsSQL &= "(d1.q010 + d1.q020 + d1.q030 + d1.q040 + d1.q050 + d1.q051 + d1.q060 + d1.q070 + d1.q080 +"
                ' bi_g repeats every item of bi_1 and bi_2. In SQL any NULL operand makes the sum
                ' NULL, so a missing questionnaire or one empty item leaves a total blank rather
                ' than partial.
                vsSQL &= " d1.q090 + d1.q100 + d1.q110 + d1.q120 + d1.q121 + d1.q130) AS bi_g, "
                '* ＦＡＩ（1項目目～5項目目）※合計点
                vsSQL &= "(d2.q010 + d2.q020 + d2.q030 + d2.q040 + d2.q050) AS fai_1, "
                '* ＦＡＩ（6項目目～8項目目）※合計点
                vsSQL &= "(d2.q060 + d2.q070 + d2.q080) AS fai_2, "
                '* ＦＡＩ（9項目目～12項目目）※合計点
                vsSQL &= "(d2.q090 + d2.q100 + d2.q110 + d2.q120) AS fai_3, "
                '* ＦＡＩ（13項目目～14項目目）※合計点
                vsSQL &= "(d2.q130 + d2.q140) AS fai_4, "
                '* ＦＡＩ（15項目目）※合計点
                vsSQL &= "(d2.q150) AS fai_5, "
                '* ＦＡＩ（1項目目～15項目目）※合計点
                vsSQL &= "(d2.q010 + d2.q020 + d2.q030 + d2.q040 + d2.q050 + d2.q060 + d2.q070 + d2.q080 +"
                ' fai_g covers the same items as fai_1 to fai_5: with every item scored 1 they
                ' give 5, 3, 4, 2 and 1, and fai_g is 15.
                vsSQL &= " d2.q090 + d2.q100 + d2.q110 + d2.q120 + d2.q130 + d2.q140 + d2.q150) AS fai_g, "
                '* 重症度（1項目目～4項目目）※合計点
                vsSQL &= "(d3.q010 + d3.q020 + d3.q030 + d3.q040) AS sdl_1, "
                '* 重症度（5項目目～6項目目）※合計点
                vsSQL &= "(d3.q050 + d3.q060) AS sdl_2, "
                '* 重症度（7項目目～8項目目）※合計点
                vsSQL &= "(d3.q070 + d3.q080) AS sdl_3, "
                '* 重症度（9項目目～10項目目）※合計点
                vsSQL &= "(d3.q090 + d3.q100) AS sdl_4, "
                '* 重症度（11項目目）※合計点
                vsSQL &= "(d3.q110) AS sdl_5, "
                '* 重症度（1項目目～11項目目）※合計点
                vsSQL &= "(d3.q010 + d3.q020 + d3.q030 + d3.q040 + d3.q050 + d3.q060 + d3.q070 + d3.q080 +"
                ' sdl_g likewise spans all eleven items of sdl_1 to sdl_5 (4 + 2 + 2 + 2 + 1).
                vsSQL &= " d3.q090 + d3.q100 + d3.q110) AS sdl_g, "
                '*  ＢＩＢＩ・Ｑ010)食事
                vsSQL &= "d1.q010 AS bi_q010, "
                '*  ＢＩＢＩ・Ｑ020)移動
                vsSQL &= "d1.q020 AS bi_q020, "
                '*  ＢＩＢＩ・Ｑ030)整容
                vsSQL &= "d1.q030 AS bi_q030, "
                '*  ＢＩＢＩ・Ｑ040)トイレ動作
                vsSQL &= "d1.q040 AS bi_q040, "
                '*  ＢＩＢＩ・Ｑ050)入浴
                vsSQL &= "d1.q050 AS bi_q050, "
                '*  ＢＩＢＩ・Ｑ051)更衣動作(上半身)
                vsSQL &= "d1.q051 AS bi_q051, "
                '*  ＢＩＢＩ・Ｑ060)更衣動作(下半身)
                vsSQL &= "d1.q060 AS bi_q060, "
                '*  ＢＩＢＩ・Ｑ070)便コントロール
                vsSQL &= "d1.q070 AS bi_q070, "
                '*  ＢＩＢＩ・Ｑ080)尿コントロール
                vsSQL &= "d1.q080 AS bi_q080, "
                '*  ＢＩＢＩ・Ｑ090)いす・ベッド転移
                vsSQL &= "d1.q090 AS bi_q090, "
                '*  ＢＩＢＩ・Ｑ100)平地歩行
                vsSQL &= "d1.q100 AS bi_q100, "
                '*  ＢＩＢＩ・Ｑ110)階段昇降
                vsSQL &= "d1.q110 AS bi_q110, "
                '*  ＢＩＢＩ・Ｑ120)コミュニケーション
                vsSQL &= "d1.q120 AS bi_q120, "
                '*  ＢＩＢＩ・Ｑ121)社会的交流
                vsSQL &= "d1.q121 AS bi_q121, "
                '*  ＢＩＢＩ・Ｑ130)問題解決
                vsSQL &= "d1.q130 AS bi_q130, "
                '*  ＢＩＢＩ・Ｑ051区分)食物を切る・塗る:区分を返す
                vsSQL &= "d1.q051kbn AS bi_q051kbn, "
                '*  ＢＩＢＩ・Ｑ121区分)社会的交流:区分を返す
                vsSQL &= "d1.q121kbn AS bi_q121kbn, "
                vsSQL &= "d2.q010 AS fai_q010, "
                vsSQL &= "d2.q020 AS fai_q020, "
                vsSQL &= "d2.q030 AS fai_q030, "
                vsSQL &= "d2.q040 AS fai_q040, "
                vsSQL &= "d2.q050 AS fai_q050, "
                vsSQL &= "d2.q060 AS fai_q060, "
                vsSQL &= "d2.q070 AS fai_q070, "
                vsSQL &= "d2.q080 AS fai_q080, "
                vsSQL &= "d2.q090 AS fai_q090, "
                vsSQL &= "d2.q100 AS fai_q100, "
                vsSQL &= "d2.q110 AS fai_q110, "
                vsSQL &= "d2.q120 AS fai_q120, "
                vsSQL &= "d2.q130 AS fai_q130, "
                vsSQL &= "d2.q140 AS fai_q140, "
                vsSQL &= "d2.q150 AS fai_q150, "
                '*  重症度・Ｑ010)体の移動
                vsSQL &= "d3.q010 AS sdl_q010, "
                '*  重症度・Ｑ020)手の動作
                vsSQL &= "d3.q020 AS sdl_q020, "
                '*  重症度・Ｑ030)食事や水分補給
                vsSQL &= "d3.q030 AS sdl_q030, "
                '*  重症度・Ｑ040)入浴
                vsSQL &= "d3.q040 AS sdl_q040, "
                '*  重症度・Ｑ050)着替え
                vsSQL &= "d3.q050 AS sdl_q050, "
                '*  重症度・Ｑ060)排泄
                vsSQL &= "d3.q060 AS sdl_q060, "
                '*  重症度・Ｑ070)家事
                vsSQL &= "d3.q070 AS sdl_q070, "
                '*  重症度・Ｑ080)勉強
                vsSQL &= "d3.q080 AS sdl_q080, "
                '*  重症度・Ｑ090)仲間作り)
                vsSQL &= "d3.q090 AS sdl_q090, "
                '*  重症度・Ｑ100)他とうまくつきあうこと)
                vsSQL &= "d3.q100 AS sdl_q100, "
                '*  重症度・Ｑ110)理解と表現)
                vsSQL &= "d3.q110 AS sdl_q110, "
                '*  調査日付(BIBI)
                vsSQL &= "d1.chosa_ymd AS bi_chosa_ymd, "
                '*  調査日付(生活機能総合)
                vsSQL &= "d2.chosa_ymd AS fai_chosa_ymd, "
                '*  調査日付(重症度)
                vsSQL &= "d3.chosa_ymd AS sdl_chosa_ymd "

                ' FROM句の作成
                vsSQL &= "FROM ((((" _
                                & "SELECT chosa_nen, kanja_id, eda_no FROM td_Bi UNION " _
                                & "SELECT chosa_nen, kanja_id, eda_no FROM td_Fai UNION " _
                                & "SELECT chosa_nen, kanja_id, eda_no FROM td_Sdl" _
                                & ") k INNER JOIN tm_KanjaInfo m ON k.kanja_id = m.kanja_id) " _
                                & "LEFT JOIN td_Bi  d1 ON k.chosa_nen = d1.chosa_nen AND k.kanja_id = d1.kanja_id " _
                                & " AND k.eda_no = d1.eda_no) " _
                                & "LEFT JOIN td_Fai d2 ON k.chosa_nen = d2.chosa_nen AND k.kanja_id = d2.kanja_id " _
                                & " AND k.eda_no = d2.eda_no) " _
                                & "LEFT JOIN td_Sdl d3 ON k.chosa_nen = d3.chosa_nen AND k.kanja_id = d3.kanja_id " _
                                & " AND k.eda_no = d3.eda_no "

                ' WHERE句の作成
                If IsNumeric(Me.uctChosaNen.Text.Trim) Then
                    ' A condition is added only when its box is filled: the first opens with
                    ' WHERE, later ones append AND. Non-numeric year text is ignored rather than
                    ' sent as an integer parameter.
                    vsWhere = " WHERE k.chosa_nen = @chosa_nen"
                End If
                If Me.uctKanjaId.Text <> "" Then
                    If vsWhere = "" Then
                        vsWhere = " WHERE m.kanja_id = @kanja_id"
                    Else
                        vsWhere &= " AND m.kanja_id = @kanja_id"
                    End If
                End If
                ' Name and kana match partially with LIKE; the wildcards go into the parameter
                ' values below, not the SQL.
                If Me.uctKanjaNm.Text <> "" Then
                    If vsWhere = "" Then
                        vsWhere = " WHERE m.kanja_nm LIKE @kanja_nm"
                    Else
                        vsWhere &= " AND m.kanja_nm LIKE @kanja_nm"
                    End If
                End If
                If Me.uctKanjaKana.Text <> "" Then
                    If vsWhere = "" Then
                        vsWhere = " WHERE m.kanja_kana LIKE @kanja_kana"
                    Else
                        vsWhere &= " AND m.kanja_kana LIKE @kanja_kana"
                    End If
                End If

                ' ORDER BY句の作成
                vsOrderBy = " ORDER BY k.chosa_nen, k.kanja_id, k.eda_no"

                ' SQL文の格納
                If vsWhere = "" Then
                    .CommandText = vsSQL & vsOrderBy
                Else
                    .CommandText = vsSQL & vsWhere & vsOrderBy
                End If

                ' OLE DB text commands bind parameters by position, not by name. These blocks must
                ' therefore use the same tests, in the same order, as the WHERE clause above. Any
                ' other order would send values to the wrong conditions.
                If IsNumeric(Me.uctChosaNen.Text.Trim) Then
                    .Parameters.Add("@chosa_nen", OleDb.OleDbType.Integer)
                    .Parameters("@chosa_nen").Value = Me.uctChosaNen.Text.Trim
                End If
                If Me.uctKanjaId.Text <> "" Then
                    .Parameters.Add("@kanja_id", OleDb.OleDbType.VarChar, 6)
                    .Parameters("@kanja_id").Value = Me.uctKanjaId.Text.Trim
                End If
                If Me.uctKanjaNm.Text <> "" Then
                    .Parameters.Add("@kanja_nm", OleDb.OleDbType.VarChar, 50)
                    ' Entering 山 sends %山%, matching any name that contains it. This text is not
                    ' trimmed, so surrounding spaces become part of the pattern.
                    .Parameters("@kanja_nm").Value = "%" & Me.uctKanjaNm.Text & "%"
                End If
                If Me.uctKanjaKana.Text <> "" Then
                    .Parameters.Add("@kanja_kana", OleDb.OleDbType.VarChar, 30)
                    .Parameters("@kanja_kana").Value = "%" & Me.uctKanjaKana.Text & "%"
                End If
            End With

            ' Readerインスタンスの生成
            If Not Me.pvoComMdb.pufnc_ExecuteReader(voCommand, "患者情報検索", voOleDbDataReader) Then
                vbRtn = True
                ' Detaching grid and navigator makes them show nothing instead of the cleared
                ' table.
                Me.DetailGrid.DataSource = Nothing
                Me.bnaMeisai.BindingSource = Nothing
                Exit Try
            End If

            ' DBのデータをDATAGRIDVIEWに表示する
            Me.DetailGrid.AutoGenerateColumns = False
            ' With AutoGenerateColumns off, the grid shows only the columns already defined on it,
            ' not every column of the result.
            Me.pvoDataTable.Load(voOleDbDataReader)
            ' The same DataTable is reused on every search, and Clear keeps its columns, so
            ' "sel" may already exist from an earlier load. Adding it again would throw.
            ' It is added before binding, so the grid's check box column is bound to it.
            If Not Me.pvoDataTable.Columns.Contains("sel") Then
                Me.pvoDataTable.Columns.Add("sel", Type.GetType("System.Boolean"))
            End If
            ' Grid and navigator share one BindingSource, so moving with the navigator moves the
            ' grid's current row and the reverse.
            Me.pvoBindingSource.DataSource = Me.pvoDataTable
            Me.DetailGrid.DataSource = Me.pvoBindingSource
            Me.bnaMeisai.BindingSource = Me.pvoBindingSource

            ' Where条件該当なし時の処理
            If Me.pvoDataTable.Rows.Count = 0 Then
                ' No rows counts as a failure: the caller gets False, the year box takes the
                ' focus, and the grid is detached.
                vbRtn = True
                Me.DetailGrid.DataSource = Nothing
                Me.bnaMeisai.BindingSource = Nothing
            Else
                ' The added column is DBNull in each loaded row. Setting False gives every check
                ' box a defined unticked value, and Select("sel = True") in the previews finds
                ' only rows the user ticked.
                For viRow = 0 To Me.pvoDataTable.Rows.Count - 1
                    Me.pvoDataTable.Rows(viRow)("sel") = False
                Next
            End If

        Catch oExcept As Exception
            MsgBox("患者情報検索" & pvoComEx.pufnc_ExceptionEdit(oExcept), MsgBoxStyle.Critical, "System Error")
            vbRtn = True
        End Try

        ' --- DB切断処理 --- 
        If Not voOleDbDataReader Is Nothing Then
            ' The reader is closed before the connection is released. It stays Nothing when the
            ' open or the query failed.
            voOleDbDataReader.Close()
        End If
        voCommand.Dispose()
        Me.pvoComMdb.pusub_DBClose(voConnect)

        ' --- 終了処理 ---
        ' エラー時
        If vbRtn = True Then
            ' After any failure, including no rows, the year box gets the focus with its text
            ' selected for a new search.
            With Me.uctChosaNen
                .Focus()
                .SelectAll()
            End With
            Return False
        End If
        ' 正常終了
        Return True

    End Function
#End Region

#Region "[印刷プレビュー]"

    ''' <summary>
    ''' Previews the detail form for ticked rows on portrait A4, or shows a message and returns
    ''' False when nothing is ticked. pviSelRow gets the number of ticked rows here; the list
    ''' preview stores a page count in the same field.
    ''' </summary>
    Private Function pvfnc_PrintPreviewShosai() As Boolean

        ' ==============================================================================
        '  機能: 調査票詳細の印刷プレビュー
        '  引数: - 
        '  戻値: True  = 印刷プレビュー表示
        '        False = 明細未選択
        ' ==============================================================================

        Dim vasDataDrow() As DataRow
        Dim voPaperSize As PaperSize
        Dim vePaperKind As PaperKind

        ' Moving focus from the grid to the toolbar ends the current cell edit, so a box just
        ' ticked leaves the grid.
        With Me.tbaMenu
            .Focus()
        End With
        ' Mono leaves the current row's edit open after the focus moves; ending it puts the
        ' tick into the table.
        Me.pvoBindingSource.EndEdit()

        ' 選択行の取得
        vasDataDrow = pvoDataTable.Select("sel = True")
        If vasDataDrow.Length > 0 Then
            Me.pviSelRow = vasDataDrow.Length
            ' The counters are zeroed before every preview, so a repeated preview does not
            ' continue from the previous one's values.
            Me.pviPage = 0
            Me.pviRow = 0

            _formName = "調査票詳細"

            ' 印刷オブジェクトの生成
            With prdPrintShosai
                ' フォーム
                .DocumentName = Me._formName
                ' 印刷用紙Ａ４
                vePaperKind = Drawing.Printing.PaperKind.A4
                ' If several entries are A4 the last one wins; if none is, the printer's default
                ' size stays.
                For Each voPaperSize In .PrinterSettings.PaperSizes
                    If voPaperSize.Kind = vePaperKind Then
                        .DefaultPageSettings.PaperSize = voPaperSize
                    End If
                Next
                ' 印刷の向き「縦」
                .DefaultPageSettings.Landscape = False
            End With

            ' 印刷プレビュー表示
            With Me.ppdPrintPreview
                .Document = Me.prdPrintShosai
                .StartPosition = FormStartPosition.CenterParent
                .Width = 500
                .Height = 700
                ' ShowDialog blocks until the preview is closed, and True is returned whatever the
                ' user does there.
                .ShowDialog()
            End With

            Return True

        Else
            MsgBox("明細が選択されていません。", MsgBoxStyle.Critical, "エラーメッセージ")
            Return False
        End If

    End Function

    ''' <summary>
    ''' Previews the list form for ticked rows on landscape A4, sixteen rows to a page, or shows a
    ''' message and returns False when nothing is ticked.
    ''' </summary>
    Private Function pvfnc_PrintPreviewIchiran() As Boolean

        ' ==============================================================================
        '  機能: 調査票一覧の印刷プレビュー
        '  引数: - 
        '  戻値: True  = 印刷プレビュー表示
        '        False = 明細未選択
        ' ==============================================================================

        Dim vasDataDrow() As DataRow
        Dim voPaperSize As PaperSize
        Dim vePaperKind As PaperKind

        With Me.tbaMenu
            .Focus()
        End With
        ' Mono leaves the current row's edit open after the focus moves; ending it puts the
        ' tick into the table.
        Me.pvoBindingSource.EndEdit()

        ' 選択行の取得
        vasDataDrow = pvoDataTable.Select("sel = True")
        If vasDataDrow.Length > 0 Then
            ' pviSelRow becomes the page count, the ceiling of rows / 16. 33 rows give Fix(2.0625)
            ' = 2, and since 2 × 16 ≠ 33 a page is added, making 3. 32 rows give exactly 2.
            Me.pviSelRow = Fix(vasDataDrow.Length / 16)
            If Me.pviSelRow * 16 <> vasDataDrow.Length Then
                Me.pviSelRow = Me.pviSelRow + 1
            End If
            Me.pviPage = 0
            Me.pviRow = 0

            _formName = "調査票一覧"

            ' 印刷オブジェクトの生成
            With prdPrintIchiran
                ' フォーム
                .DocumentName = Me._formName
                ' 印刷用紙Ａ４
                vePaperKind = Drawing.Printing.PaperKind.A4
                For Each voPaperSize In .PrinterSettings.PaperSizes
                    If voPaperSize.Kind = vePaperKind Then
                        .DefaultPageSettings.PaperSize = voPaperSize
                    End If
                Next
                ' 印刷の向き「横」
                .DefaultPageSettings.Landscape = True
            End With

            ' 印刷プレビュー表示
            With Me.ppdPrintPreview
                .Document = Me.prdPrintIchiran
                .StartPosition = FormStartPosition.CenterParent
                ' The dialog is wider than tall to suit the landscape page, the reverse of the
                ' detail preview.
                .Width = 700
                .Height = 500
                .ShowDialog()
            End With

            Return True
        Else
            MsgBox("明細が選択されていません。", MsgBoxStyle.Critical, "エラーメッセージ")
            Return False
        End If

    End Function

#End Region

#End Region

End Class
