' Saves one FAI result as a new td_Fai row, built from the values currently shown on this form.
' The method first calls pvfnc_Execute_KanjaUpd and stops if it fails; only then does it open the
' database and run the insert. One boolean error flag records every failure. Each failing step
' uses Exit Try, so the command is disposed and the connection closed before the method returns. A
' success message is shown, and True returned, only when no step failed.
Option Strict On

Imports System.Data.OleDb


Partial Public Class HyokaInputf02
    Inherits System.Windows.Forms.Form

    '**********************************************************************
    '処 理 名：追加処理
    '関 数 名：pvfnc_Execute_Add
    '書 式    ：pvfnc_Execute_Add()
    '機能説明 ：ＦＡＩ結果を追加する
    '**********************************************************************
    Public Function pvfnc_Execute_Add() As Boolean
        Dim voCmd As OleDbCommand
        Dim voCn As New OleDbConnection
        Dim vlngResult As Integer
        Dim vstrSQL As String
        ' Single failure flag for the whole method; it is set to True on every failing path, and
        ' the final result and success message depend only on it.
        Dim vblnError As Boolean

        ' Created before the Try block so that the Dispose call after End Try always has an
        ' object, even when an early step exits.
        voCmd = New OleDbCommand

        vstrSQL = ""
        vblnError = False

        Try

            ' Runs before the database is opened, and its failure stops the insert. No rollback is
            ' done here, so if the insert fails later, whatever this call already did is left as
            ' is.
            If pvfnc_Execute_KanjaUpd() = False Then
                vblnError = True
                Exit Try
            End If

            ' The relative path is resolved against the process's current directory, not
            ' necessarily the executable's folder.
            If _database.pufnc_DBOpen(voCn, "..\Mdb\Data.Mdb") = False Then
                vblnError = True
                Exit Try
            End If

            With voCmd
                .Connection = voCn
                .CommandType = CommandType.Text
            End With

            'SQL文の設定
            vstrSQL = "INSERT INTO td_Fai " & _
                            "(chosa_nen, kanja_id, eda_no, chosa_ymd, " & _
                            "q010, q020, q030, q040, q050, q060, q070, q080, q090, q100, q110, q120, q130, q140, q150, " & _
                            "q010kbn, q020kbn, q030kbn, q040kbn, q050kbn, q060kbn, q070kbn, q080kbn, q090kbn, q100kbn, " & _
                            "q110kbn, q120kbn, q130kbn, q140kbn, q150kbn, " & _
                            "toroku_ymd, koshin_ymd) " & _
                         "VALUES(@chosa_nen, @kanja_id, @eda_no, @chosa_ymd, " & _
                            "@q010, @q020, @q030, @q040, @q050, @q060, @q070, @q080, @q090, @q100, @q110, @q120, @q130, @q140, @q150, " & _
                            "@q010kbn, @q020kbn, @q030kbn, @q040kbn, @q050kbn, @q060kbn, @q070kbn, @q080kbn, @q090kbn, @q100kbn, " & _
                            "@q110kbn, @q120kbn, @q130kbn, @q140kbn, @q150kbn, " & _
                            "@toroku_ymd, @koshin_ymd)"

            ' OleDb binds parameters by position, not by name, so these Add calls must stay in the
            ' same order as the columns in the VALUES list above. Inserting or reordering one
            ' shifts every value after it into the wrong column.
            With voCmd
                .CommandText = vstrSQL
                ' 追加するレコードの値をパラメータに設定
                .Parameters.Add("@chosa_nen", OleDbType.Integer)
                ' Declared with a length of 6 characters for the ID column.
                .Parameters.Add("@kanja_id", OleDbType.VarChar, 6)
                .Parameters.Add("@eda_no", OleDbType.Integer)
                .Parameters.Add("@chosa_ymd", OleDbType.Date)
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
                ' The kbn parameters are single bytes. The values computed below are 0 when no
                ' option is checked and 1, 2 or 3 when exactly one is.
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

                .Parameters.Add("@toroku_ymd", OleDbType.Date)
                .Parameters.Add("@koshin_ymd", OleDbType.Date)

                ' CInt throws InvalidCastException when the text is empty or not numeric. The
                ' Catch below reports it, and the method returns False without inserting.
                .Parameters("@chosa_nen").Value = CInt(uctChosaNen.Text)
                .Parameters("@kanja_id").Value = uctKanjaId.Text
                .Parameters("@eda_no").Value = CInt(ucnEdaNo.ucValue)
                .Parameters("@chosa_ymd").Value = ucdChosaYmd.ucDateTimeValue
                ' Question scores are taken from the label captions, so each label must hold a
                ' whole number at this point or the conversion throws.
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

                ' In VB, CInt(True) is -1 and CInt(False) is 0, so Math.Abs turns each checked
                ' state into 1 or 0, and the option's number is its weight. Example: only
                ' optQ010_2 checked gives 0*1 + 1*2 + 0*3 = 2; none checked gives 0.
                .Parameters("@q010kbn").Value = _
                    Math.Abs(CInt(ucHyokaInputf021.optQ010_1.Checked)) * 1 _
                    + Math.Abs(CInt(ucHyokaInputf021.optQ010_2.Checked)) * 2 _
                    + Math.Abs(CInt(ucHyokaInputf021.optQ010_3.Checked)) * 3
                .Parameters("@q020kbn").Value = _
                    Math.Abs(CInt(ucHyokaInputf021.optQ020_1.Checked)) * 1 _
                    + Math.Abs(CInt(ucHyokaInputf021.optQ020_2.Checked)) * 2 _
                    + Math.Abs(CInt(ucHyokaInputf021.optQ020_3.Checked)) * 3
                .Parameters("@q030kbn").Value = _
                    Math.Abs(CInt(ucHyokaInputf021.optQ030_1.Checked)) * 1 _
                    + Math.Abs(CInt(ucHyokaInputf021.optQ030_2.Checked)) * 2 _
                    + Math.Abs(CInt(ucHyokaInputf021.optQ030_3.Checked)) * 3
                .Parameters("@q040kbn").Value = _
                    Math.Abs(CInt(ucHyokaInputf021.optQ040_1.Checked)) * 1 _
                    + Math.Abs(CInt(ucHyokaInputf021.optQ040_2.Checked)) * 2 _
                    + Math.Abs(CInt(ucHyokaInputf021.optQ040_3.Checked)) * 3
                .Parameters("@q050kbn").Value = _
                    Math.Abs(CInt(ucHyokaInputf021.optQ050_1.Checked)) * 1 _
                    + Math.Abs(CInt(ucHyokaInputf021.optQ050_2.Checked)) * 2 _
                    + Math.Abs(CInt(ucHyokaInputf021.optQ050_3.Checked)) * 3
                .Parameters("@q060kbn").Value = _
                    Math.Abs(CInt(ucHyokaInputf021.optQ060_1.Checked)) * 1 _
                    + Math.Abs(CInt(ucHyokaInputf021.optQ060_2.Checked)) * 2 _
                    + Math.Abs(CInt(ucHyokaInputf021.optQ060_3.Checked)) * 3
                .Parameters("@q070kbn").Value = _
                    Math.Abs(CInt(ucHyokaInputf021.optQ070_1.Checked)) * 1 _
                    + Math.Abs(CInt(ucHyokaInputf021.optQ070_2.Checked)) * 2 _
                    + Math.Abs(CInt(ucHyokaInputf021.optQ070_3.Checked)) * 3
                .Parameters("@q080kbn").Value = _
                    Math.Abs(CInt(ucHyokaInputf021.optQ080_1.Checked)) * 1 _
                    + Math.Abs(CInt(ucHyokaInputf021.optQ080_2.Checked)) * 2 _
                    + Math.Abs(CInt(ucHyokaInputf021.optQ080_3.Checked)) * 3
                .Parameters("@q090kbn").Value = _
                    Math.Abs(CInt(ucHyokaInputf021.optQ090_1.Checked)) * 1 _
                    + Math.Abs(CInt(ucHyokaInputf021.optQ090_2.Checked)) * 2 _
                    + Math.Abs(CInt(ucHyokaInputf021.optQ090_3.Checked)) * 3
                .Parameters("@q100kbn").Value = _
                    Math.Abs(CInt(ucHyokaInputf021.optQ100_1.Checked)) * 1 _
                    + Math.Abs(CInt(ucHyokaInputf021.optQ100_2.Checked)) * 2 _
                    + Math.Abs(CInt(ucHyokaInputf021.optQ100_3.Checked)) * 3
                .Parameters("@q110kbn").Value = _
                    Math.Abs(CInt(ucHyokaInputf021.optQ110_1.Checked)) * 1 _
                    + Math.Abs(CInt(ucHyokaInputf021.optQ110_2.Checked)) * 2 _
                    + Math.Abs(CInt(ucHyokaInputf021.optQ110_3.Checked)) * 3
                .Parameters("@q120kbn").Value = _
                    Math.Abs(CInt(ucHyokaInputf021.optQ120_1.Checked)) * 1 _
                    + Math.Abs(CInt(ucHyokaInputf021.optQ120_2.Checked)) * 2 _
                    + Math.Abs(CInt(ucHyokaInputf021.optQ120_3.Checked)) * 3
                .Parameters("@q130kbn").Value = _
                    Math.Abs(CInt(ucHyokaInputf021.optQ130_1.Checked)) * 1 _
                    + Math.Abs(CInt(ucHyokaInputf021.optQ130_2.Checked)) * 2 _
                    + Math.Abs(CInt(ucHyokaInputf021.optQ130_3.Checked)) * 3
                .Parameters("@q140kbn").Value = _
                    Math.Abs(CInt(ucHyokaInputf021.optQ140_1.Checked)) * 1 _
                    + Math.Abs(CInt(ucHyokaInputf021.optQ140_2.Checked)) * 2 _
                    + Math.Abs(CInt(ucHyokaInputf021.optQ140_3.Checked)) * 3
                .Parameters("@q150kbn").Value = _
                    Math.Abs(CInt(ucHyokaInputf021.optQ150_1.Checked)) * 1 _
                    + Math.Abs(CInt(ucHyokaInputf021.optQ150_2.Checked)) * 2 _
                    + Math.Abs(CInt(ucHyokaInputf021.optQ150_3.Checked)) * 3

                ' Both the registration and update dates are taken from the current clock at
                ' insert time, so a new row starts with the two set alike.
                .Parameters("@toroku_ymd").Value = Now
                .Parameters("@koshin_ymd").Value = Now

            End With

            '追加処理
            If _database.pufnc_ExecuteNonQuery(voCmd, "FAI結果登録", _
                                               vlngResult) = False Then
                '失敗の場合
                vblnError = True
                ' Exit Try leaves the block and continues at the cleanup after End Try; it does
                ' not return directly.
                Exit Try

            Else
                'レコードの更新の場合
                If vlngResult = 0 Then
                    MsgBox("ＦＡＩ結果は登録できませんでした。", MsgBoxStyle.Critical, "エラーメッセージ")
                    vblnError = True
                    Exit Try
                End If

            End If

        Catch ex As Exception
            ' Any exception in the block, including conversion errors from the form values, ends
            ' up here. The message starts with the operation name and adds the text produced by
            ' the exception editor, and the method then fails.
            MsgBox("FAI結果登録" & _exceptionEditor.pufnc_ExceptionEdit(ex), MsgBoxStyle.Critical, "System Error")
            vblnError = True

        End Try

        'コマンドオブジェクトの破棄
        voCmd.Dispose()

        'Mdbクローズ
        _database.pusub_DBClose(voCn)

        ' Cleanup has already run on every path, so returning here leaves no command or connection
        ' to release.
        If vblnError = True Then
            Return False
        End If

        ' Reached only when every step succeeded; the message names the patient ID currently shown
        ' in the form.
        MsgBox("患者ＩＤ：" & uctKanjaId.Text & " のＦＡＩ結果を登録しました。", MsgBoxStyle.Information, "完了メッセージ")
        Return True

    End Function
End Class
