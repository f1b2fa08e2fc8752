' Inserts, rewrites or deletes one assessment row in table td_Bi of an Access database, taking
' every value from this form's controls. The three public functions follow the same path: open a
' connection through _database, build a parameterised text command, run it through
' _database.pufnc_ExecuteNonQuery, and then dispose the command and close the connection on every
' path before reporting. Insert and update first call pvfnc_Execute_KanjaUpd and stop if it
' returns False, while delete does not call it. A row is identified by chosa_nen, kanja_id and
' eda_no, which each function reads from uctChosaNen, uctKanjaId and ucnEdaNo. Each function
' returns True only after showing a completion message, and returns False otherwise.
Option Strict On
Option Explicit On

Imports System.Data.OleDb

Partial Public Class HyokaInputf01
    Inherits System.Windows.Forms.Form

    'Private変数

    Public Function pvfnc_Execute_Add() As Boolean

        ' Receives the affected-row count from pufnc_ExecuteNonQuery. As an Integer it starts at
        ' 0, and the check after execution treats 0 as a failed insert.
        Dim intRowCount As Integer
        Dim oleCon As New OleDbConnection
        Dim oleCmd As New OleDbCommand
        Dim strSQL As String = ""
        ' This single flag is set by every failure branch. Cleanup after the Try runs regardless
        ' of the flag, and only the flag decides between the completion message and returning
        ' False.
        Dim blnErr As Boolean = False

        Try
            'ＢＩ患者情報更新
            If pvfnc_Execute_KanjaUpd() = False Then
                blnErr = True
                Exit Try
            End If

            'ＤＢオープン
            If _database.pufnc_DBOpen(oleCon, "..\Mdb\Data.Mdb") = False Then
                blnErr = True
                Exit Try
            End If

            With oleCmd
                .Connection = oleCon
                .CommandType = CommandType.Text
            End With

            'SQL文
            strSQL = "INSERT INTO td_Bi " _
                   & "(chosa_nen, kanja_id, eda_no, chosa_ymd, " _
                   & "q010, q020, q030, q040, q050, q051, q060, q070, q080, q090, q100, q110, q120, q121, q130, " _
                   & "q010kbn, q020kbn, q030kbn, q040kbn, q050kbn, q051kbn, q060kbn, q070kbn, q080kbn, q090kbn, q100kbn, q110kbn, q120kbn, q121kbn, q130kbn, " _
                   & "toroku_ymd, koshin_ymd) " _
                   & "VALUES(@chosa_nen, @kanja_id, @eda_no, @chosa_ymd, " _
                   & "@q010, @q020, @q030, @q040, @q050, @q051, @q060, @q070, @q080, @q090, @q100, @q110, @q120, @q121, @q130, " _
                   & "@q010kbn, @q020kbn, @q030kbn, @q040kbn, @q050kbn, @q051kbn, @q060kbn, @q070kbn, @q080kbn, @q090kbn, @q100kbn, @q110kbn, @q120kbn, @q121kbn, @q130kbn, " _
                   & "@toroku_ymd, @koshin_ymd)"

            ' With CommandType.Text, OleDb binds parameters by position, not by name. The Add
            ' calls must therefore follow the column order in VALUES exactly. The names are only
            ' used to find each parameter when its Value is set below. There are 36 parameters: 4
            ' keys, 15 scores, 15 kbn values and 2 timestamps.
            With oleCmd
                .CommandText = strSQL
                .Parameters.Add("@chosa_nen", OleDbType.Integer)
                ' kanja_id is bound as VarChar with size 6, matching the length this command
                ' expects for the patient id.
                .Parameters.Add("@kanja_id", OleDbType.VarChar, 6)
                .Parameters.Add("@eda_no", OleDbType.Integer)
                .Parameters.Add("@chosa_ymd", OleDbType.Date)
                .Parameters.Add("@q010", OleDbType.Integer)
                .Parameters.Add("@q020", OleDbType.Integer)
                .Parameters.Add("@q030", OleDbType.Integer)
                .Parameters.Add("@q040", OleDbType.Integer)
                .Parameters.Add("@q050", OleDbType.Integer)
                .Parameters.Add("@q051", OleDbType.Integer)
                .Parameters.Add("@q060", OleDbType.Integer)
                .Parameters.Add("@q070", OleDbType.Integer)
                .Parameters.Add("@q080", OleDbType.Integer)
                .Parameters.Add("@q090", OleDbType.Integer)
                .Parameters.Add("@q100", OleDbType.Integer)
                .Parameters.Add("@q110", OleDbType.Integer)
                .Parameters.Add("@q120", OleDbType.Integer)
                .Parameters.Add("@q121", OleDbType.Integer)
                .Parameters.Add("@q130", OleDbType.Integer)
                .Parameters.Add("@q010kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q020kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q030kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q040kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q050kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q051kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q060kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q070kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q080kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q090kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q100kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q110kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q120kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q121kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q130kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@toroku_ymd", OleDbType.Date)
                .Parameters.Add("@koshin_ymd", OleDbType.Date)
                ' CInt on control text throws InvalidCastException when the text is empty or not
                ' numeric. That exception reaches the Catch below, so no row is written.
                .Parameters("@chosa_nen").Value = CInt(Me.uctChosaNen.Text)
                .Parameters("@kanja_id").Value = Me.uctKanjaId.Text
                .Parameters("@eda_no").Value = CInt(Me.ucnEdaNo.ucValue)
                .Parameters("@chosa_ymd").Value = Me.ucdChosaYmd.ucDateTimeValue
                ' Score labels are converted with CInt and no guard. A blank label makes the whole
                ' insert fail with a System Error message rather than storing a default.
                .Parameters("@q010").Value = CInt(Me.QuestionLabelQ010.Text)
                .Parameters("@q020").Value = CInt(Me.QuestionLabelQ020.Text)
                .Parameters("@q030").Value = CInt(Me.QuestionLabelQ030.Text)
                .Parameters("@q040").Value = CInt(Me.QuestionLabelQ040.Text)
                .Parameters("@q050").Value = CInt(Me.QuestionLabelQ050.Text)
                ' Only Q051 and Q121 are guarded. Non-numeric text stores 0 instead of failing.
                ' Text that IsNumeric accepts, such as "2.5", is rounded by CInt using banker's
                ' rounding, so it becomes 2.
                If IsNumeric(Me.QuestionLabelQ051.Text) Then
                    .Parameters("@q051").Value = CInt(Me.QuestionLabelQ051.Text)
                Else
                    .Parameters("@q051").Value = 0
                End If
                .Parameters("@q060").Value = CInt(Me.QuestionLabelQ060.Text)
                .Parameters("@q070").Value = CInt(Me.QuestionLabelQ070.Text)
                .Parameters("@q080").Value = CInt(Me.lblQ080.Text)
                .Parameters("@q090").Value = CInt(Me.lblQ090.Text)
                .Parameters("@q100").Value = CInt(Me.QuestionLabelQ100.Text)
                .Parameters("@q110").Value = CInt(Me.lblQ110.Text)
                .Parameters("@q120").Value = CInt(Me.QuestionLabelQ120.Text)
                If IsNumeric(Me.QuestionLabelQ121.Text) Then
                    .Parameters("@q121").Value = CInt(Me.QuestionLabelQ121.Text)
                Else
                    .Parameters("@q121").Value = 0
                End If
                .Parameters("@q130").Value = CInt(Me.lblQ130.Text)
                ' In Visual Basic, CInt(True) is -1 and CInt(False) is 0, so Math.Abs turns each
                ' Checked flag into 1 or 0. If option _1 is checked, the result is 1*1 + 0*2 = 1.
                ' If option _2 is checked, it is 0 + 1*2 = 2. If neither is checked, it is 0. The
                ' value is stored as UnsignedTinyInt.
                .Parameters("@q010kbn").Value = Math.Abs(CInt(Me.ucHyokaInputf011.optQ010_1.Checked)) * 1 + Math.Abs(CInt(Me.ucHyokaInputf011.optQ010_2.Checked)) * 2
                .Parameters("@q020kbn").Value = Math.Abs(CInt(Me.ucHyokaInputf011.optQ020_1.Checked)) * 1 + Math.Abs(CInt(Me.ucHyokaInputf011.optQ020_2.Checked)) * 2
                .Parameters("@q030kbn").Value = Math.Abs(CInt(Me.ucHyokaInputf011.optQ030_1.Checked)) * 1 + Math.Abs(CInt(Me.ucHyokaInputf011.optQ030_2.Checked)) * 2
                .Parameters("@q040kbn").Value = Math.Abs(CInt(Me.ucHyokaInputf011.optQ040_1.Checked)) * 1 + Math.Abs(CInt(Me.ucHyokaInputf011.optQ040_2.Checked)) * 2
                .Parameters("@q050kbn").Value = Math.Abs(CInt(Me.ucHyokaInputf011.optQ050_1.Checked)) * 1 + Math.Abs(CInt(Me.ucHyokaInputf011.optQ050_2.Checked)) * 2
                .Parameters("@q051kbn").Value = Math.Abs(CInt(Me.ucHyokaInputf011.optQ051_1.Checked)) * 1 + Math.Abs(CInt(Me.ucHyokaInputf011.optQ051_2.Checked)) * 2
                .Parameters("@q060kbn").Value = Math.Abs(CInt(Me.ucHyokaInputf011.optQ060_1.Checked)) * 1 + Math.Abs(CInt(Me.ucHyokaInputf011.optQ060_2.Checked)) * 2
                .Parameters("@q070kbn").Value = Math.Abs(CInt(Me.ucHyokaInputf011.optQ070_1.Checked)) * 1 + Math.Abs(CInt(Me.ucHyokaInputf011.optQ070_2.Checked)) * 2
                .Parameters("@q080kbn").Value = Math.Abs(CInt(Me.ucHyokaInputf011.optQ080_1.Checked)) * 1 + Math.Abs(CInt(Me.ucHyokaInputf011.optQ080_2.Checked)) * 2
                .Parameters("@q090kbn").Value = Math.Abs(CInt(Me.ucHyokaInputf011.optQ090_1.Checked)) * 1 + Math.Abs(CInt(Me.ucHyokaInputf011.optQ090_2.Checked)) * 2
                .Parameters("@q100kbn").Value = Math.Abs(CInt(Me.ucHyokaInputf011.optQ100_1.Checked)) * 1 + Math.Abs(CInt(Me.ucHyokaInputf011.optQ100_2.Checked)) * 2
                .Parameters("@q110kbn").Value = Math.Abs(CInt(Me.ucHyokaInputf011.optQ110_1.Checked)) * 1 + Math.Abs(CInt(Me.ucHyokaInputf011.optQ110_2.Checked)) * 2
                .Parameters("@q120kbn").Value = Math.Abs(CInt(Me.ucHyokaInputf011.optQ120_1.Checked)) * 1 + Math.Abs(CInt(Me.ucHyokaInputf011.optQ120_2.Checked)) * 2
                .Parameters("@q121kbn").Value = Math.Abs(CInt(Me.ucHyokaInputf011.optQ121_1.Checked)) * 1 + Math.Abs(CInt(Me.ucHyokaInputf011.optQ121_2.Checked)) * 2
                .Parameters("@q130kbn").Value = Math.Abs(CInt(Me.ucHyokaInputf011.optQ130_1.Checked)) * 1 + Math.Abs(CInt(Me.ucHyokaInputf011.optQ130_2.Checked)) * 2
                ' Both timestamps come from the local clock at insert time. The update method
                ' rewrites only koshin_ymd, so toroku_ymd keeps this first value. The two separate
                ' calls to Now may differ by a few ticks.
                .Parameters("@toroku_ymd").Value = Now
                .Parameters("@koshin_ymd").Value = Now

            End With

            'SQL実行
            If _database.pufnc_ExecuteNonQuery(oleCmd, "BI結果登録", intRowCount) = False Then
                ' No message is shown on this branch when the helper reports failure; only the
                ' flag is set.
                blnErr = True
            Else
                ' Zero affected rows counts as a failure with its own message, so the completion
                ' message below cannot appear when nothing was written.
                If intRowCount = 0 Then
                    MsgBox("ＢＩ結果は登録できませんでした。", MsgBoxStyle.Critical, "エラーメッセージ")
                    blnErr = True
                End If
            End If

        Catch ex As Exception
            ' Catches conversion errors from the CInt calls above as well as errors from building
            ' or executing the command. The operation name is prefixed to the text built by
            ' _exceptionFormatter.
            MsgBox("BI結果登録" & _exceptionFormatter.pufnc_ExceptionEdit(ex), MsgBoxStyle.Critical, "System Error")
            blnErr = True
        End Try

        ' Runs after End Try on every path, including Exit Try and caught exceptions. The command
        ' is therefore released before any message is shown.
        oleCmd.Dispose()

        ' Closes the connection on every path, including the one where the open call above
        ' returned False.
        _database.pusub_DBClose(oleCon)

        If blnErr = True Then
            Return False
        Else
            ' Shown only when no branch set the flag, that is, after the patient step, the open
            ' and a non-zero insert count all succeeded.
            MsgBox("患者ＩＤ：" & Me.uctKanjaId.Text & " のＢＩ結果を登録しました。", MsgBoxStyle.Information, "完了メッセージ")
            Return True
        End If
    End Function

    ''' <summary>
    ''' Rewrites the 15 scores, the 15 kbn values and koshin_ymd of the row matching the three keys.
    ''' chosa_ymd and toroku_ymd are left as stored.
    ''' </summary>
    Public Function pvfnc_Execute_Upd() As Boolean

        Dim intRowCount As Integer
        Dim oleCon As New OleDbConnection
        Dim oleCmd As New OleDbCommand
        Dim strSQL As String = ""
        Dim blnErr As Boolean = False

        Try
            'ＢＩ患者情報更新
            If pvfnc_Execute_KanjaUpd = False Then
                blnErr = True
                Exit Try
            End If

            'ＤＢオープン
            If _database.pufnc_DBOpen(oleCon, "..\Mdb\Data.Mdb") = False Then
                blnErr = True
                Exit Try
            End If

            With oleCmd
                .Connection = oleCon
                .CommandType = CommandType.Text
            End With

            'ＳＱＬ文
            strSQL = "UPDATE td_Bi " _
                   & "SET q010 = @q010, q020 = @q020, q030 = @q030, q040 = @q040, q050 = @q050, q051 = @q051, q060 = @q060, q070 = @q070, q080 = @q080, q090 = @q090, q100 = @q100, q110 = @q110, q120 = @q120, q121 = @q121, q130 = @q130, " _
                   & "q010kbn = @q010kbn, q020kbn = @q020kbn, q030kbn = @q030kbn, q040kbn = @q040kbn, q050kbn = @q050kbn, q051kbn = @q051kbn, " _
                   & "q060kbn = @q060kbn, q070kbn = @q070kbn, q080kbn = @q080kbn, q090kbn = @q090kbn, q100kbn = @q100kbn, q110kbn = @q110kbn, " _
                   & "q120kbn = @q120kbn, q121kbn = @q121kbn, q130kbn = @q130kbn, " _
                   & "koshin_ymd = @koshin_ymd " _
                   & "WHERE chosa_nen = @chosa_nen  AND kanja_id = @kanja_id  AND eda_no = @eda_no"

            ' Binding is positional here as well. The SET values come first, then koshin_ymd, then
            ' the WHERE keys in the order chosa_nen, kanja_id, eda_no. Moving the key Adds to the
            ' front would shift every value into the wrong column.
            With oleCmd
                .CommandText = strSQL
                .Parameters.Add("@q010", OleDbType.Integer)
                .Parameters.Add("@q020", OleDbType.Integer)
                .Parameters.Add("@q030", OleDbType.Integer)
                .Parameters.Add("@q040", OleDbType.Integer)
                .Parameters.Add("@q050", OleDbType.Integer)
                .Parameters.Add("@q051", OleDbType.Integer)
                .Parameters.Add("@q060", OleDbType.Integer)
                .Parameters.Add("@q070", OleDbType.Integer)
                .Parameters.Add("@q080", OleDbType.Integer)
                .Parameters.Add("@q090", OleDbType.Integer)
                .Parameters.Add("@q100", OleDbType.Integer)
                .Parameters.Add("@q110", OleDbType.Integer)
                .Parameters.Add("@q120", OleDbType.Integer)
                .Parameters.Add("@q121", OleDbType.Integer)
                .Parameters.Add("@q130", OleDbType.Integer)
                .Parameters.Add("@q010kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q020kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q030kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q040kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q050kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q051kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q060kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q070kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q080kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q090kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q100kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q110kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q120kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q121kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q130kbn", OleDbType.UnsignedTinyInt)
                .Parameters.Add("@koshin_ymd", OleDbType.Date)
                .Parameters.Add("@chosa_nen", OleDbType.Integer)
                .Parameters.Add("@kanja_id", OleDbType.VarChar, 6)
                .Parameters.Add("@eda_no", OleDbType.Integer)
                .Parameters("@q010").Value = CInt(Me.QuestionLabelQ010.Text)
                .Parameters("@q020").Value = CInt(Me.QuestionLabelQ020.Text)
                .Parameters("@q030").Value = CInt(Me.QuestionLabelQ030.Text)
                .Parameters("@q040").Value = CInt(Me.QuestionLabelQ040.Text)
                .Parameters("@q050").Value = CInt(Me.QuestionLabelQ050.Text)
                ' Q051 and Q121 get the same fallback to 0 as in the insert, so a blank label
                ' never blocks the update.
                If IsNumeric(Me.QuestionLabelQ051.Text) Then
                    .Parameters("@q051").Value = CInt(Me.QuestionLabelQ051.Text)
                Else
                    .Parameters("@q051").Value = 0
                End If
                .Parameters("@q060").Value = CInt(Me.QuestionLabelQ060.Text)
                .Parameters("@q070").Value = CInt(Me.QuestionLabelQ070.Text)
                .Parameters("@q080").Value = CInt(Me.lblQ080.Text)
                .Parameters("@q090").Value = CInt(Me.lblQ090.Text)
                .Parameters("@q100").Value = CInt(Me.QuestionLabelQ100.Text)
                .Parameters("@q110").Value = CInt(Me.lblQ110.Text)
                .Parameters("@q120").Value = CInt(Me.QuestionLabelQ120.Text)
                If IsNumeric(Me.QuestionLabelQ121.Text) Then
                    .Parameters("@q121").Value = CInt(Me.QuestionLabelQ121.Text)
                Else
                    .Parameters("@q121").Value = 0
                End If
                .Parameters("@q130").Value = CInt(Me.lblQ130.Text)
                ' The kbn encoding must stay identical to the insert's, so that 0, 1 and 2 mean
                ' the same thing whichever path wrote the row.
                .Parameters("@q010kbn").Value = Math.Abs(CInt(Me.ucHyokaInputf011.optQ010_1.Checked)) * 1 + Math.Abs(CInt(Me.ucHyokaInputf011.optQ010_2.Checked)) * 2
                .Parameters("@q020kbn").Value = Math.Abs(CInt(Me.ucHyokaInputf011.optQ020_1.Checked)) * 1 + Math.Abs(CInt(Me.ucHyokaInputf011.optQ020_2.Checked)) * 2
                .Parameters("@q030kbn").Value = Math.Abs(CInt(Me.ucHyokaInputf011.optQ030_1.Checked)) * 1 + Math.Abs(CInt(Me.ucHyokaInputf011.optQ030_2.Checked)) * 2
                .Parameters("@q040kbn").Value = Math.Abs(CInt(Me.ucHyokaInputf011.optQ040_1.Checked)) * 1 + Math.Abs(CInt(Me.ucHyokaInputf011.optQ040_2.Checked)) * 2
                .Parameters("@q050kbn").Value = Math.Abs(CInt(Me.ucHyokaInputf011.optQ050_1.Checked)) * 1 + Math.Abs(CInt(Me.ucHyokaInputf011.optQ050_2.Checked)) * 2
                .Parameters("@q051kbn").Value = Math.Abs(CInt(Me.ucHyokaInputf011.optQ051_1.Checked)) * 1 + Math.Abs(CInt(Me.ucHyokaInputf011.optQ051_2.Checked)) * 2
                .Parameters("@q060kbn").Value = Math.Abs(CInt(Me.ucHyokaInputf011.optQ060_1.Checked)) * 1 + Math.Abs(CInt(Me.ucHyokaInputf011.optQ060_2.Checked)) * 2
                .Parameters("@q070kbn").Value = Math.Abs(CInt(Me.ucHyokaInputf011.optQ070_1.Checked)) * 1 + Math.Abs(CInt(Me.ucHyokaInputf011.optQ070_2.Checked)) * 2
                .Parameters("@q080kbn").Value = Math.Abs(CInt(Me.ucHyokaInputf011.optQ080_1.Checked)) * 1 + Math.Abs(CInt(Me.ucHyokaInputf011.optQ080_2.Checked)) * 2
                .Parameters("@q090kbn").Value = Math.Abs(CInt(Me.ucHyokaInputf011.optQ090_1.Checked)) * 1 + Math.Abs(CInt(Me.ucHyokaInputf011.optQ090_2.Checked)) * 2
                .Parameters("@q100kbn").Value = Math.Abs(CInt(Me.ucHyokaInputf011.optQ100_1.Checked)) * 1 + Math.Abs(CInt(Me.ucHyokaInputf011.optQ100_2.Checked)) * 2
                .Parameters("@q110kbn").Value = Math.Abs(CInt(Me.ucHyokaInputf011.optQ110_1.Checked)) * 1 + Math.Abs(CInt(Me.ucHyokaInputf011.optQ110_2.Checked)) * 2
                .Parameters("@q120kbn").Value = Math.Abs(CInt(Me.ucHyokaInputf011.optQ120_1.Checked)) * 1 + Math.Abs(CInt(Me.ucHyokaInputf011.optQ120_2.Checked)) * 2
                .Parameters("@q121kbn").Value = Math.Abs(CInt(Me.ucHyokaInputf011.optQ121_1.Checked)) * 1 + Math.Abs(CInt(Me.ucHyokaInputf011.optQ121_2.Checked)) * 2
                .Parameters("@q130kbn").Value = Math.Abs(CInt(Me.ucHyokaInputf011.optQ130_1.Checked)) * 1 + Math.Abs(CInt(Me.ucHyokaInputf011.optQ130_2.Checked)) * 2
                ' Only koshin_ymd is refreshed; the insert timestamp in toroku_ymd is not part of
                ' the SET list.
                .Parameters("@koshin_ymd").Value = Now
                ' The keys are read from the same controls as in the insert. If the user has
                ' edited them, the WHERE clause targets a different row or no row at all.
                .Parameters("@chosa_nen").Value = CInt(Me.uctChosaNen.Text)
                .Parameters("@kanja_id").Value = Me.uctKanjaId.Text
                .Parameters("@eda_no").Value = CInt(Me.ucnEdaNo.ucValue)
            End With

            'SQL実行
            If _database.pufnc_ExecuteNonQuery(oleCmd, "BI結果更新", intRowCount) = False Then
                blnErr = True
            Else
                ' Zero rows means no row matched the three keys. This is reported as a failed
                ' update rather than treated as success.
                If intRowCount = 0 Then
                    MsgBox("ＢＩ結果は更新できませんでした。", MsgBoxStyle.Critical, "エラーメッセージ")
                    blnErr = True
                End If
            End If

        Catch ex As Exception
            ' Conversion and execution errors are handled as in the insert, with the update's
            ' operation name as prefix.
            MsgBox("BI結果更新" & _exceptionFormatter.pufnc_ExceptionEdit(ex), MsgBoxStyle.Critical, "System Error")
            blnErr = True
        End Try

        ' The same unconditional cleanup as in the insert: dispose the command, then close the
        ' connection.
        oleCmd.Dispose()

        _database.pusub_DBClose(oleCon)

        If blnErr = True Then
            Return False
        Else
            ' Shown only when the patient step, the open and a non-zero update count all
            ' succeeded.
            MsgBox("患者ＩＤ：" & Me.uctKanjaId.Text & " のＢＩ結果を更新しました。", MsgBoxStyle.Information, "完了メッセージ")
            Return True
        End If
    End Function

    ''' <summary>
    ''' Removes the td_Bi row matching the three keys. Unlike insert and update, it does not call
    ''' pvfnc_Execute_KanjaUpd, so only this table changes here.
    ''' </summary>
    Public Function pvfnc_Execute_Del() As Boolean

        Dim intRowCount As Integer
        Dim oleCon As New OleDbConnection
        Dim oleCmd As New OleDbCommand
        Dim strSQL As String = ""
        Dim blnErr As Boolean = False

        Try
            'ＤＢオープン
            If _database.pufnc_DBOpen(oleCon, "..\Mdb\Data.Mdb") = False Then
                blnErr = True
                Exit Try
            End If

            With oleCmd
                .Connection = oleCon
                .CommandType = CommandType.Text
            End With

            'ＳＱＬ文
            strSQL = "DELETE FROM td_Bi " _
                   & "WHERE chosa_nen = @chosa_nen  AND kanja_id = @kanja_id  AND eda_no = @eda_no"

            ' The three key parameters are added in the same order as they appear in the WHERE
            ' clause, because OleDb binds them by position.
            With oleCmd
                .CommandText = strSQL
                .Parameters.Add("@chosa_nen", OleDbType.Integer)
                .Parameters.Add("@kanja_id", OleDbType.VarChar, 6)
                .Parameters.Add("@eda_no", OleDbType.Integer)
                ' A non-numeric year or branch number makes CInt throw before execution, and the
                ' Catch reports it.
                .Parameters("@chosa_nen").Value = CInt(Me.uctChosaNen.Text)
                .Parameters("@kanja_id").Value = Me.uctKanjaId.Text
                .Parameters("@eda_no").Value = CInt(Me.ucnEdaNo.ucValue)
            End With

            'SQL実行
            If _database.pufnc_ExecuteNonQuery(oleCmd, "BI結果削除", intRowCount) = False Then
                blnErr = True
            Else
                ' A missing key, for example a row already deleted, yields zero rows and is
                ' reported as a failed delete.
                If intRowCount = 0 Then
                    MsgBox("ＢＩ結果は削除できませんでした。", MsgBoxStyle.Critical, "エラーメッセージ")
                    blnErr = True
                End If
            End If

        Catch ex As Exception
            ' The delete's operation name prefixes the formatted exception text.
            MsgBox("BI結果削除" & _exceptionFormatter.pufnc_ExceptionEdit(ex), MsgBoxStyle.Critical, "System Error")
            blnErr = True
        End Try

        ' Dispose and close run on every path, as in the other two functions.
        oleCmd.Dispose()

        _database.pusub_DBClose(oleCon)

        If blnErr = True Then
            Return False
        Else
            ' Shown only after a delete that removed at least one row.
            MsgBox("患者ＩＤ：" & Me.uctKanjaId.Text & " のＢＩ結果を削除しました。", MsgBoxStyle.Information, "完了メッセージ")
            Return True
        End If
    End Function

End Class
