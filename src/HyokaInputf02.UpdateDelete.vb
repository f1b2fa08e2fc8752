' Writes the FAI result shown on this form back to the td_Fai table, deletes it, and proposes the
' next eda_no for a new entry. Each of the three routines opens its own connection through
' _database and builds a parameterised OleDb command from the screen controls. That command is
' keyed by chosa_nen and kanja_id, and for update and delete also by eda_no. Each routine then
' runs the command and disposes the command and closes the connection before deciding its return
' value. The update first calls pvfnc_Execute_KanjaUpd and goes no further if that returns False.
' Failures are shown in message boxes and reported as a False return instead of reaching the
' caller as exceptions.
Imports System.Data.OleDb
Partial Public Class HyokaInputf02
    Inherits System.Windows.Forms.Form

    ''********************************************************************************
    ''機能      :FAI結果データの更新処理
    ''返り値    :True - 正常終了, False - エラー終了
    ''機能説明  :エラーが発生した場合はメッセージボックスを表示する
    ''********************************************************************************
    Public Function pvfnc_Execute_Upd() As Boolean
        ' Receives the affected-row count through pufnc_ExecuteNonQuery and is checked after
        ' execution, where zero means no row matched the key.
        Dim intRet As Integer                                                   ''//SQLレスポンス
        ' Every failing step only sets this flag, so the shared cleanup after End Try runs once
        ' and the return value is chosen afterwards.
        Dim blnErr As Boolean
        Dim cnMain As OleDbConnection = New OleDbConnection()                   ''//コネクト
        Dim cmdMain As OleDbCommand = New OleDbCommand()                        ''//コマンド
        Dim tmpSql As String = ""

        blnErr = False

        Try
            ''//患者データの更新処理
            If pvfnc_Execute_KanjaUpd() = False Then
                ' The patient step runs before the FAI connection is opened, and when it reports
                ' failure nothing below runs and no completion message appears.
                blnErr = True
                ' Exit Try jumps to the line after End Try, so Dispose and DBClose still run even
                ' though no connection was opened here.
                Exit Try
            End If

            ''データベース接続
            If _database.pufnc_DBOpen(cnMain, "..\Mdb\Data.Mdb") = False Then
                blnErr = True
                Exit Try
            End If

            ''コマンドの設定
            With cmdMain
                .Connection = cnMain                                            ''//接続
                .CommandType = CommandType.Text                                 ''//テキスト設定
            End With

            ' Overwrites all fifteen q values, their fifteen kbn values and koshin_ymd on the one
            ' row matching the key triple; an absent row is never inserted, it just leaves intRet
            ' at zero.
            tmpSql = "" _
                  & "UPDATE td_Fai " _
                  & "SET q010 = @q010" _
                  & ", q020 = @q020" _
                  & ", q030 = @q030" _
                  & ", q040 = @q040" _
                  & ", q050 = @q050" _
                  & ", q060 = @q060" _
                  & ", q070 = @q070" _
                  & ", q080 = @q080" _
                  & ", q090 = @q090" _
                  & ", q100 = @q100" _
                  & ", q110 = @q110" _
                  & ", q120 = @q120" _
                  & ", q130 = @q130" _
                  & ", q140 = @q140" _
                  & ", q150 = @q150" _
                  & ", q010kbn = @q010kbn" _
                  & ", q020kbn = @q020kbn" _
                  & ", q030kbn = @q030kbn" _
                  & ", q040kbn = @q040kbn" _
                  & ", q050kbn = @q050kbn" _
                  & ", q060kbn = @q060kbn" _
                  & ", q070kbn = @q070kbn" _
                  & ", q080kbn = @q080kbn" _
                  & ", q090kbn = @q090kbn" _
                  & ", q100kbn = @q100kbn" _
                  & ", q110kbn = @q110kbn" _
                  & ", q120kbn = @q120kbn" _
                  & ", q130kbn = @q130kbn" _
                  & ", q140kbn = @q140kbn" _
                  & ", q150kbn = @q150kbn" _
                  & ", koshin_ymd = @koshin_ymd" _
                  & " WHERE chosa_nen = @chosa_nen " _
                  & " AND kanja_id = @kanja_id " _
                  & " AND eda_no = @eda_no"
            With cmdMain
                .CommandText = tmpSql
                ' With CommandType.Text, OleDb binds placeholders by position rather than by name,
                ' so these 34 Add calls must follow the placeholder order in tmpSql. That order is
                ' the fifteen q values, the fifteen kbn values, koshin_ymd, then chosa_nen,
                ' kanja_id and eda_no. Adding a column to the SQL without a parameter at the same
                ' position shifts every later value into the wrong column.
                .Parameters.Add("@q010", OleDbType.Integer)
                .Parameters.Add("@q020", OleDbType.Integer)
                .Parameters.Add("@q030", OleDbType.Integer)
                .Parameters.Add("@q040", OleDbType.Integer)
                .Parameters.Add("@q050", OleDbType.Integer)
                .Parameters.Add("@q060", OleDbType.Integer)
                .Parameters.Add("@q070", OleDbType.Integer)
                .Parameters.Add("@q080", OleDbType.Integer)
                .Parameters.Add("@q090", OleDbType.Integer)
                .Parameters.Add("@q100", OleDbType.Integer)
                .Parameters.Add("@q110", OleDbType.Integer)
                .Parameters.Add("@q120", OleDbType.Integer)
                .Parameters.Add("@q130", OleDbType.Integer)
                .Parameters.Add("@q140", OleDbType.Integer)
                .Parameters.Add("@q150", OleDbType.Integer)
                .Parameters.Add("@q010kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q020kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q030kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q040kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q050kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q060kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q070kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q080kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q090kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q100kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q110kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q120kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q130kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q140kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q150kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@koshin_ymd", OleDbType.Date)
                .Parameters.Add("@chosa_nen", OleDbType.Integer)
                ' kanja_id is sent as a VarChar of size 6, matching the same declaration in the
                ' delete and count queries.
                .Parameters.Add("@kanja_id", OleDbType.VarChar, 6)
                .Parameters.Add("@eda_no", OleDbType.Integer)

                ' CInt throws on empty or non-numeric label text, and the Catch below then shows a
                ' System Error and returns False with nothing written.
                .Parameters("@q010").Value = CInt(lblQ010.Text)
                .Parameters("@q020").Value = CInt(lblQ020.Text)
                .Parameters("@q030").Value = CInt(lblQ030.Text)
                .Parameters("@q040").Value = CInt(lblQ040.Text)
                .Parameters("@q050").Value = CInt(lblQ050.Text)
                .Parameters("@q060").Value = CInt(lblQ060.Text)
                .Parameters("@q070").Value = CInt(lblQ070.Text)
                .Parameters("@q080").Value = CInt(lblQ080.Text)
                .Parameters("@q090").Value = CInt(lblQ090.Text)
                .Parameters("@q100").Value = CInt(lblQ100.Text)
                .Parameters("@q110").Value = CInt(lblQ110.Text)
                .Parameters("@q120").Value = CInt(lblQ120.Text)
                .Parameters("@q130").Value = CInt(lblQ130.Text)
                .Parameters("@q140").Value = CInt(lblQ140.Text)
                .Parameters("@q150").Value = CInt(lblQ150.Text)
                ' CInt(True) is -1 in Visual Basic, so Math.Abs makes a checked option 1 and an
                ' unchecked one 0, and the weighted sum yields the number of the checked option.
                ' For example, only optQ010_2 checked gives 0*1 + 1*2 + 0*3 = 2, and none checked
                ' gives 0.
                .Parameters("@q010kbn").Value = Math.Abs(CInt(ucHyokaInputf021.optQ010_1.Checked)) * 1 + Math.Abs(CInt(ucHyokaInputf021.optQ010_2.Checked)) * 2 + Math.Abs(CInt(ucHyokaInputf021.optQ010_3.Checked)) * 3
                .Parameters("@q020kbn").Value = Math.Abs(CInt(ucHyokaInputf021.optQ020_1.Checked)) * 1 + Math.Abs(CInt(ucHyokaInputf021.optQ020_2.Checked)) * 2 + Math.Abs(CInt(ucHyokaInputf021.optQ020_3.Checked)) * 3
                .Parameters("@q030kbn").Value = Math.Abs(CInt(ucHyokaInputf021.optQ030_1.Checked)) * 1 + Math.Abs(CInt(ucHyokaInputf021.optQ030_2.Checked)) * 2 + Math.Abs(CInt(ucHyokaInputf021.optQ030_3.Checked)) * 3
                .Parameters("@q040kbn").Value = Math.Abs(CInt(ucHyokaInputf021.optQ040_1.Checked)) * 1 + Math.Abs(CInt(ucHyokaInputf021.optQ040_2.Checked)) * 2 + Math.Abs(CInt(ucHyokaInputf021.optQ040_3.Checked)) * 3
                .Parameters("@q050kbn").Value = Math.Abs(CInt(ucHyokaInputf021.optQ050_1.Checked)) * 1 + Math.Abs(CInt(ucHyokaInputf021.optQ050_2.Checked)) * 2 + Math.Abs(CInt(ucHyokaInputf021.optQ050_3.Checked)) * 3
                .Parameters("@q060kbn").Value = Math.Abs(CInt(ucHyokaInputf021.optQ060_1.Checked)) * 1 + Math.Abs(CInt(ucHyokaInputf021.optQ060_2.Checked)) * 2 + Math.Abs(CInt(ucHyokaInputf021.optQ060_3.Checked)) * 3
                .Parameters("@q070kbn").Value = Math.Abs(CInt(ucHyokaInputf021.optQ070_1.Checked)) * 1 + Math.Abs(CInt(ucHyokaInputf021.optQ070_2.Checked)) * 2 + Math.Abs(CInt(ucHyokaInputf021.optQ070_3.Checked)) * 3
                .Parameters("@q080kbn").Value = Math.Abs(CInt(ucHyokaInputf021.optQ080_1.Checked)) * 1 + Math.Abs(CInt(ucHyokaInputf021.optQ080_2.Checked)) * 2 + Math.Abs(CInt(ucHyokaInputf021.optQ080_3.Checked)) * 3
                .Parameters("@q090kbn").Value = Math.Abs(CInt(ucHyokaInputf021.optQ090_1.Checked)) * 1 + Math.Abs(CInt(ucHyokaInputf021.optQ090_2.Checked)) * 2 + Math.Abs(CInt(ucHyokaInputf021.optQ090_3.Checked)) * 3
                .Parameters("@q100kbn").Value = Math.Abs(CInt(ucHyokaInputf021.optQ100_1.Checked)) * 1 + Math.Abs(CInt(ucHyokaInputf021.optQ100_2.Checked)) * 2 + Math.Abs(CInt(ucHyokaInputf021.optQ100_3.Checked)) * 3
                .Parameters("@q110kbn").Value = Math.Abs(CInt(ucHyokaInputf021.optQ110_1.Checked)) * 1 + Math.Abs(CInt(ucHyokaInputf021.optQ110_2.Checked)) * 2 + Math.Abs(CInt(ucHyokaInputf021.optQ110_3.Checked)) * 3
                .Parameters("@q120kbn").Value = Math.Abs(CInt(ucHyokaInputf021.optQ120_1.Checked)) * 1 + Math.Abs(CInt(ucHyokaInputf021.optQ120_2.Checked)) * 2 + Math.Abs(CInt(ucHyokaInputf021.optQ120_3.Checked)) * 3
                .Parameters("@q130kbn").Value = Math.Abs(CInt(ucHyokaInputf021.optQ130_1.Checked)) * 1 + Math.Abs(CInt(ucHyokaInputf021.optQ130_2.Checked)) * 2 + Math.Abs(CInt(ucHyokaInputf021.optQ130_3.Checked)) * 3
                .Parameters("@q140kbn").Value = Math.Abs(CInt(ucHyokaInputf021.optQ140_1.Checked)) * 1 + Math.Abs(CInt(ucHyokaInputf021.optQ140_2.Checked)) * 2 + Math.Abs(CInt(ucHyokaInputf021.optQ140_3.Checked)) * 3
                .Parameters("@q150kbn").Value = Math.Abs(CInt(ucHyokaInputf021.optQ150_1.Checked)) * 1 + Math.Abs(CInt(ucHyokaInputf021.optQ150_2.Checked)) * 2 + Math.Abs(CInt(ucHyokaInputf021.optQ150_3.Checked)) * 3
                ' Stamps the row with the local date and time of this save.
                .Parameters("@koshin_ymd").Value = Now()
                ' The key values come straight from the screen, and a non-numeric year or branch
                ' value throws here and is handled by the Catch.
                .Parameters("@chosa_nen").Value = CInt(uctChosaNen.Text)
                .Parameters("@kanja_id").Value = uctKanjaId.Text
                .Parameters("@eda_no").Value = CInt(ucnEdaNo.ucValue)
            End With

            ''SQL実行
            If _database.pufnc_ExecuteNonQuery(cmdMain, "FAI結果更新", intRet) = False Then
                ' A False result from the helper ends the update without reaching the zero-row
                ' check.
                blnErr = True
                Exit Try
            End If

            ''処理可否チェック
            If intRet = 0 Then
                ' Zero affected rows means no td_Fai row has this chosa_nen, kanja_id and eda_no,
                ' so the method reports failure instead of a completion message for nothing
                ' written.
                MsgBox("ＦＡＩ結果は更新できませんでした。", MsgBoxStyle.Critical, "エラーメッセージ")
                blnErr = True
                Exit Try
            End If
        Catch ex As Exception
            ' Any exception in the block, conversion errors included, lands here, and the
            ' operation name is prefixed to the edited exception text.
            MsgBox("FAI結果更新" & _exceptionEditor.pufnc_ExceptionEdit(ex), MsgBoxStyle.Critical, "System Error")
            blnErr = True
        End Try

        ' Reached on every path, so the command is disposed before the connection is closed
        ' whether or not the update ran.
        cmdMain.Dispose()

        ''データベース切断
        _database.pusub_DBClose(cnMain)

        ' The result is returned only after cleanup, so the connection is already closed when the
        ' caller gets False.
        If blnErr = True Then
            Return False
        End If

        ''完了メッセージ
        MsgBox("患者ＩＤ：" & uctKanjaId.Text & " のＦＡＩ結果を更新しました。", MsgBoxStyle.Information, "完了メッセージ")
        ' True is returned only after the update touched at least one row and the completion
        ' message was shown.
        Return True
    End Function

    ''********************************************************************************
    ''機能      :FAI結果データの削除処理
    ''返り値    :True - 正常終了, False - エラー終了
    ''機能説明  :エラーが発生した場合はメッセージボックスを表示する
    ''********************************************************************************
    Public Function pvfnc_Execute_Del() As Boolean
        Dim intRet As Integer                                                   ''//SQLレスポンス
        Dim blnErr As Boolean
        Dim cnMain As OleDbConnection = New OleDbConnection()                   ''//コネクト
        Dim cmdMain As OleDbCommand = New OleDbCommand()                        ''//コマンド
        Dim tmpSql As String = ""

        blnErr = False

        Try
            ''データベース接続
            If _database.pufnc_DBOpen(cnMain, "..\Mdb\Data.Mdb") = False Then
                blnErr = True
                Exit Try
            End If

            ''コマンドの設定
            With cmdMain
                .Connection = cnMain                                            ''//接続
                .CommandType = CommandType.Text                                 ''//テキスト設定
            End With

            ' Removes only the entry with this exact eda_no, leaving the other numbered entries
            ' for the same year and patient in place.
            tmpSql = "" _
                  & "DELETE FROM td_Fai" _
                  & " WHERE chosa_nen = @chosa_nen " _
                  & " AND kanja_id = @kanja_id " _
                  & " AND eda_no = @eda_no"
            With cmdMain
                .CommandText = tmpSql
                ' Positional binding again applies: chosa_nen, kanja_id and eda_no must be added
                ' in the order they appear in the WHERE clause.
                .Parameters.Add("@chosa_nen", OleDbType.Integer)
                .Parameters.Add("@kanja_id", OleDbType.VarChar, 6)
                .Parameters.Add("@eda_no", OleDbType.Integer)

                ' Non-numeric year or branch text throws here, and the Catch reports it with
                ' nothing deleted.
                .Parameters("@chosa_nen").Value = CInt(uctChosaNen.Text)
                .Parameters("@kanja_id").Value = uctKanjaId.Text
                .Parameters("@eda_no").Value = CInt(ucnEdaNo.ucValue)
            End With

            ''SQL実行
            If _database.pufnc_ExecuteNonQuery(cmdMain, "FAI結果削除", intRet) = False Then
                ' A helper failure skips the zero-row check and goes straight to cleanup.
                blnErr = True
                Exit Try
            End If

            ''処理可否チェック
            If intRet = 0 Then
                ' Zero deleted rows means the key matched nothing, which is treated as an error
                ' rather than a silent success.
                MsgBox("ＦＡＩ結果は削除できませんでした。", MsgBoxStyle.Critical, "エラーメッセージ")
                blnErr = True
                Exit Try
            End If
        Catch ex As Exception
            MsgBox("FAI結果削除" & _exceptionEditor.pufnc_ExceptionEdit(ex), MsgBoxStyle.Critical, "System Error")
            blnErr = True
        End Try

        ' Cleanup runs on every path before the result is chosen, just as in the update.
        cmdMain.Dispose()

        ''データベース切断
        _database.pusub_DBClose(cnMain)

        If blnErr = True Then
            Return False
        End If

        ''完了メッセージ
        MsgBox("患者ＩＤ：" & uctKanjaId.Text & " のＦＡＩ結果を削除しました。", MsgBoxStyle.Information, "完了メッセージ")
        Return True
    End Function

    ''********************************************************************************
    ''機能      :FAI結果データの件数取得処理
    ''返り値    :True - 正常終了, False - エラー終了
    ''機能説明  :エラーが発生した場合はメッセージボックスを表示する
    '           :枝番にデータ件数＋１を設定する
    ''********************************************************************************
    Private Function pvfnc_FaiCountRead() As Boolean
        ' Proposes the next entry number for the year and patient on screen and writes it into
        ' ucnEdaNo.
        Dim rdMain As OleDbDataReader = Nothing                                 ''//リーダー
        Dim blnErr As Boolean
        Dim cnMain As OleDbConnection = New OleDbConnection()                   ''//コネクト
        Dim cmdMain As OleDbCommand = New OleDbCommand()                        ''//コマンド
        ' The same flag-then-cleanup pattern as the update and delete routines applies here.
        blnErr = False
        Dim tmpSql As String = ""

        Try
            ''データベース接続
            If _database.pufnc_DBOpen(cnMain, "..\Mdb\Data.Mdb") = False Then
                blnErr = True
                Exit Try
            End If

            ''コマンドの設定
            With cmdMain
                .Connection = cnMain                                            ''//接続
                .CommandType = CommandType.Text                                 ''//テキスト設定
            End With

            ''Fai枝番数取得
            tmpSql = "" _
                  & "SELECT " _
                  & "MAX(eda_no) as eda_no " _
                  & "FROM td_Fai " _
                  & "GROUP BY chosa_nen, kanja_id " _
                  & "HAVING chosa_nen = @chosa_nen AND kanja_id = @kanja_id"
            ' HAVING keeps only the group for this chosa_nen and kanja_id, so the reader returns
            ' at most one row holding the largest eda_no. The proposed number is that maximum plus
            ' one, not a count: entries 1, 2 and 4 give 4 + 1 = 5.
            With cmdMain
                .CommandText = tmpSql
                ' Added in the same order as the HAVING conditions, because OleDb binds by
                ' position.
                .Parameters.Add("@chosa_nen", OleDbType.Integer)
                .Parameters.Add("@kanja_id", OleDbType.VarChar, 6)

                ' Unlike the update and delete, the year is passed as raw text here and left for
                ' the Integer parameter to convert at execution.
                .Parameters("@chosa_nen").Value = uctChosaNen.Text
                .Parameters("@kanja_id").Value = uctKanjaId.Text
            End With

            ''SQL実行
            If _database.pufnc_ExecuteReader(cmdMain, "FAIﾃﾞｰﾀ件数取得", rdMain) = False Then
                ' When the helper fails, rdMain may still be Nothing, which is why the close
                ' further down tests for it.
                blnErr = True
                Exit Try
            End If

            ''データ件数取得可否チェック
            If rdMain.HasRows = True Then
                ' Read moves onto the single grouped row, and pufnc_DBNullToZero maps a null
                ' maximum to 0, so such a group yields 1.
                rdMain.Read()
                ucnEdaNo.Text = pvoComProc.pufnc_DBNullToZero(rdMain("eda_no")) + 1
            Else
                ' No group for this year and patient means no entries exist yet, so numbering
                ' starts at 1.
                ucnEdaNo.Text = 1
            End If
        Catch ex As Exception
            ' Any exception, for example a conversion failure on the year text, is reported here
            ' and leaves ucnEdaNo unchanged.
            MsgBox("FAIﾃﾞｰﾀ件数取得" & _exceptionEditor.pufnc_ExceptionEdit(ex), MsgBoxStyle.Critical, "System Error")
            blnErr = True
        End Try

        ''データリーダーを閉じる
        If rdMain Is Nothing = False Then rdMain.Close()
        ' The reader is closed just before this line, ahead of the command and the connection; the
        ' Nothing test skips that close when opening or executing failed before a reader was
        ' assigned.
        cmdMain.Dispose()

        ''データベース切断
        _database.pusub_DBClose(cnMain)

        If blnErr = True Then
            ' On failure, focus returns to the patient ID box with its text selected, so the key
            ' that drove the lookup can be corrected at once.
            With uctKanjaId
                .Focus()
                .SelectAll()
            End With
            Return False
        End If

        ' True means ucnEdaNo now holds the proposed eda_no for the year and patient on screen.
        Return True
    End Function


End Class
