' Validates the entry fields of the evaluation input form and loads the data they refer to. It
' checks the survey date or year first, then the patient ID, whose master row fills the patient
' fields and, in mode 2, the reference ranges for that sex and age. The value from pvfnc_SelSwGet
' steers most steps: whether the answer options are editable, whether a full date or only a year
' is required, and which add, update or delete routine pvfnc_Execute calls. pvfnc_ExecuteChk gates
' saving on the disease, disorder and question checks, and pvfnc_Execute_KanjaUpd writes the
' edited disease and disorder names back to the patient master.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Partial Public Class HyokaInputf02
    Inherits System.Windows.Forms.Form

    '共有定数
    Private Const FaiKbnCode As String = "FAI"

    '共有変数

    '----------------------------------------------------------------------
    'ｻﾌﾞﾙｰﾁﾝ名：pvsub_InitDisp
    '
    '機能：項目初期表示
    '返り値：なし
    '----------------------------------------------------------------------
    Private Sub pvsub_InitDisp()
        ' Returns the form to a blank state: options cleared, score labels zeroed, reference-range
        ' labels blanked, question highlights reset and focus back on the first question.
        ucHyokaInputf021.pusub_OptClear()
        ' Answers stay editable only in modes 4 and 6; every other value from pvfnc_SelSwGet makes
        ' them read-only.
        If pvfnc_SelSwGet() <> 4 AndAlso pvfnc_SelSwGet() <> 6 Then
            ucHyokaInputf021.pusub_OptReadOnly(True)
        Else
            ucHyokaInputf021.pusub_OptReadOnly(False)
        End If
        ' With Option Strict Off the integer 0 is converted to the text "0" for each score label.
        lblP1.Text = 0
        lblP2.Text = 0
        lblP3.Text = 0
        lblP4.Text = 0
        lblP5.Text = 0
        lblPG.Text = 0
        StandardLabel1.Text = ""
        StandardHighLabel1.Text = ""
        StandardLabel2.Text = ""
        StandardHighLabel2.Text = ""
        StandardLabel3.Text = ""
        StandardHighLabel3.Text = ""
        StandardLabel4.Text = ""
        StandardHighLabel4.Text = ""
        StandardLabel5.Text = ""
        StandardHighLabel5.Text = ""
        StandardLabelGroup.Text = ""
        StandardHighLabelGroup.Text = ""
        ' pvsQNext holds the button name of the current question, so resetting it makes focus and
        ' navigation start again at question 010.
        pvsQNext = "cmdQ010"
        ucHyokaInputf021.KaiQuestion000Panel.Focus()
        ' Characters 3 to 6 of the button name pick the panel: "cmdQ010".Substring(3, 4) is
        ' "Q010", so the panel focused is "pnlKaiQ010" inside the user control.
        CType(ucHyokaInputf021.Controls("pnlKai" & pvsQNext.Substring(3, 4)), Panel).Focus()
        ' Background colours go back to the window colour so no question stays highlighted from
        ' the previous record.
        lblQ010.BackColor = SystemColors.Window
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
        lblQ120.BackColor = SystemColors.Window
        lblQ130.BackColor = SystemColors.Window
        lblQ140.BackColor = SystemColors.Window
        lblQ150.BackColor = SystemColors.Window
    End Sub

    '----------------------------------------------------------------------
    '関数名 : pvfnc_ChosaYmdChk()
    '
    '機能 : 調査年月日ﾁｪｯｸ
    '返る値 : True(ﾁｪｯｸOK) False(ﾁｪｯｸNG)
    '----------------------------------------------------------------------
    Private Function pvfnc_ChosaYmdChk() As Boolean
        '--調査年月日ﾁｪｯｸ
        If ucdChosaYmd.ucValue = "" Then
            ' An empty ucValue with text different from the bare mask "    /  /" means something
            ' was typed that is not a valid date; text equal to the mask means the field was left
            ' blank.
            If ucdChosaYmd.Text <> "    /  /" Then
                MsgBox("日付が正しくありません。", _
                    MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "エラーメッセージ")
            Else
                MsgBox("調査年月日は省略不可です。", _
                    MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "エラーメッセージ")
            End If

            ' Focus and selection return to the date so the user can retype it at once.
            With ucdChosaYmd
                .Focus()
                .SelectAll()
            End With

            ' The derived year is cleared on failure so it never keeps a year from an earlier
            ' valid date.
            uctChosaNen.Text = ""

            Return False
        Else
            ' On success the year is taken from the parsed date, so in this path the year field
            ' always follows the date.
            uctChosaNen.Text = DatePart(DateInterval.Year, ucdChosaYmd.ucDateTimeValue)
        End If
        Return True
    End Function

    '----------------------------------------------------------------------
    '関数名 : pvfnc_ChosaNenChk()
    '
    '機能 : 調査年ﾁｪｯｸ
    '返る値 : True(ﾁｪｯｸOK) False(ﾁｪｯｸNG)
    '----------------------------------------------------------------------
    Private Function pvfnc_ChosaNenChk() As Boolean
        '--調査年ﾁｪｯｸ
        If uctChosaNen.Text = "" Then
            ' Only emptiness is checked here; the year text itself is not parsed.
            MsgBox("調査年は省略不可です。", _
                MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "エラーメッセージ")
            With uctChosaNen
                .Focus()
                .SelectAll()
            End With
            Return False
        End If
        Return True
    End Function

    '----------------------------------------------------------------------
    '関数名 : pvfnc_KanjaIdChk()
    '
    '機能 : 患者ＩＤﾁｪｯｸ
    '返る値 : True(ﾁｪｯｸOK) False(ﾁｪｯｸNG)
    '----------------------------------------------------------------------
    Private Function pvfnc_KanjaIdChk() As Boolean
        ' Runs the date or year check for the current mode, then requires a patient ID, reads that
        ' patient's master row into the form and, in mode 2, loads the reference ranges for the
        ' patient's sex and age. bln collects any failure; the cleanup after End Try always runs,
        ' and on failure focus returns to the patient ID.
        Dim odrData As OleDbDataReader
        Dim ocnDB As New OleDbConnection
        Dim ocmDB As New OleDbCommand
        Dim bln As Boolean = False
        Dim strSQL As String = ""
        Dim strSeibetsu As String = ""
        '--調査年月日ﾁｪｯｸ
        If pvfnc_SelSwGet() = 2 Then
            ' Mode 2 requires a valid full survey date, which also refreshes the year; other modes
            ' require only the year field.
            If Not pvfnc_ChosaYmdChk() Then
                bln = True
            End If
        Else
            '--調査年ﾁｪｯｸ
            If Not pvfnc_ChosaNenChk() Then
                bln = True
            End If
        End If
        ' The patient lookup is skipped entirely if the date or year check failed; bln stays True
        ' and the shared cleanup handles the rest.
        If Not bln Then
            '--患者ＩＤﾁｪｯｸ
            If uctKanjaId.Text = "" Then
                MsgBox("患者ＩＤは省略不可です。", _
                    MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "エラーメッセージ")
                bln = True
            Else
                ' Exit Try jumps past the remaining queries to the cleanup after End Try, so an
                ' early failure still reaches the reader and connection close.
                Try
                    'ＤＢオープン
                    If Not _database.pufnc_DBOpen(ocnDB, "..\Mdb\Data.Mdb") Then
                        bln = True
                        Exit Try
                    End If
                    With ocmDB
                        .Connection = ocnDB
                        .CommandType = CommandType.Text
                    End With

                    '検索条件設定
                    strSQL = "SELECT * FROM tm_KanjaInfo WHERE kanja_id = @kanja_id"

                    With ocmDB
                        .Parameters.Clear()
                        .CommandText = strSQL
                        ' OleDb binds parameters by position rather than by name, so the order of
                        ' Add calls must match the order of the placeholders in the SQL.
                        .Parameters.Add("@kanja_id", OleDbType.VarChar, 6)
                        .Parameters("@kanja_id").Value = uctKanjaId.Text
                    End With

                    '検索実行
                    If Not _database.pufnc_ExecuteReader(ocmDB, "患者IDﾁｪｯｸ", odrData) Then
                        bln = True
                    Else
                        ' An unknown ID shows a message and marks failure, but execution still
                        ' continues to the mode 2 reference lookup below.
                        If odrData.HasRows Then
                            '項目データセット
                            odrData.Read()

                            uctKanjaNm.Text = pvoComProc.pufnc_DBNullToString(odrData("kanja_nm"), "")
                            uctKanjaKana.Text = pvoComProc.pufnc_DBNullToString(odrData("kanja_kana"), "")
                            ' The birth date is shown only when the stored value parses as a date;
                            ' otherwise the field is blanked rather than left with a previous
                            ' value.
                            If IsDate(odrData("birth_ymd").ToString) Then
                                ucdBirthYmd.ucDate = CDate(odrData("birth_ymd").ToString)
                            Else
                                ucdBirthYmd.Text = ""
                            End If
                            ' Sex code "1" checks the male option and "2" the female option; any
                            ' other code, including the empty string returned for NULL, leaves
                            ' both options as they were. The raw code is kept in strSeibetsu for
                            ' the reference-range query.
                            Select Case pvoComProc.pufnc_DBNullToString(odrData("seibetsu"), "")
                                Case "1"
                                    optMan.Checked = True
                                Case "2"
                                    optWoman.Checked = True
                            End Select
                            strSeibetsu = pvoComProc.pufnc_DBNullToString(odrData("seibetsu"), "")

                            '年齢計算
                            If IsDate(ucdBirthYmd.ucValueSeireki) AndAlso CDate(ucdBirthYmd.ucValueSeireki) < ucdChosaYmd.ucDateTimeValue Then
                                ucnNenrei.Text = pvoComProc.pufnc_Nenrei(ucdBirthYmd.ucDateTimeValue, ucdChosaYmd.ucDateTimeValue)
                            Else
                                ucnNenrei.Text = 0
                            End If

                            '死亡時年齢
                            If odrData("end_kbn") = True Then
                                If IsDate(odrData("end_ymd").ToString) Then
                                    ucdEndYmd.ucDate = CDate(odrData("end_ymd").ToString)
                                Else
                                    ucdEndYmd.Text = ""
                                End If
                                ucnEndNenrei.Text = pvoComProc.pufnc_DBNullToZero(odrData("end_age"))
                            End If

                            uctByomei.Text = pvoComProc.pufnc_DBNullToString(odrData("byomei"), "")
                            uctShogaimei.Text = pvoComProc.pufnc_DBNullToString(odrData("shogaimei"), "")
                        Else
                            MsgBox("患者ＩＤ：" & uctKanjaId.Text & " は未登録です。", _
                                MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "エラーメッセージ")
                            bln = True
                        End If
                    End If
                    ' Only mode 2 loads reference ranges. The patient reader is closed first
                    ' because the same command and connection are reused for the second query.
                    If pvfnc_SelSwGet() = 2 Then
                        If Not odrData Is Nothing Then
                            odrData.Close()
                        End If
                        '検索条件設定
                        strSQL = "SELECT * FROM tm_Standard WHERE kbn = @kbn AND seibetsu = @seibetsu AND @age Between age_min AND age_max"
                        With ocmDB
                            .Parameters.Clear()
                            .CommandText = strSQL
                            ' As with the patient query, kbn, seibetsu and age must be added in
                            ' the same order their placeholders appear in the SQL.
                            .Parameters.Add("@kbn", OleDbType.VarChar, 10)
                            .Parameters.Add("@seibetsu", OleDbType.VarChar, 1)
                            .Parameters.Add("@age", OleDbType.Integer)
                            .Parameters("@kbn").Value = FaiKbnCode
                            .Parameters("@seibetsu").Value = strSeibetsu
                            ' The age computed above is used, so an unknown or later birth date
                            ' looks up the band that contains 0.
                            .Parameters("@age").Value = CInt(ucnNenrei.ucValue)
                        End With

                        '検索実行
                        If Not _database.pufnc_ExecuteReader(ocmDB, "標準値取得", odrData) Then
                            bln = True
                            Exit Try
                        Else

                            If odrData.HasRows Then
                                odrData.Read()
                                ' "#0.0" keeps one decimal and at least one integer digit: 5 shows
                                ' as "5.0" and 12.34 as "12.3".
                                StandardLabel1.Text = Format(odrData("st1"), "#0.0")
                                StandardHighLabel1.Text = Format(odrData("sth1"), "#0.0")
                                StandardLabel2.Text = Format(odrData("st2"), "#0.0")
                                StandardHighLabel2.Text = Format(odrData("sth2"), "#0.0")
                                StandardLabel3.Text = Format(odrData("st3"), "#0.0")
                                StandardHighLabel3.Text = Format(odrData("sth3"), "#0.0")
                                StandardLabel4.Text = Format(odrData("st4"), "#0.0")
                                StandardHighLabel4.Text = Format(odrData("sth4"), "#0.0")
                                StandardLabel5.Text = Format(odrData("st5"), "#0.0")
                                StandardHighLabel5.Text = Format(odrData("sth5"), "#0.0")
                                StandardLabelGroup.Text = Format(odrData("st6"), "#0.0")
                                StandardHighLabelGroup.Text = Format(odrData("sth6"), "#0.0")
                            Else
                                ' When no band matches, every reference label is blanked so none
                                ' keeps a previous patient's range.
                                StandardLabel1.Text = ""
                                StandardHighLabel1.Text = ""
                                StandardLabel2.Text = ""
                                StandardHighLabel2.Text = ""
                                StandardLabel3.Text = ""
                                StandardHighLabel3.Text = ""
                                StandardLabel4.Text = ""
                                StandardHighLabel4.Text = ""
                                StandardLabel5.Text = ""
                                StandardHighLabel5.Text = ""
                                StandardLabelGroup.Text = ""
                                StandardHighLabelGroup.Text = ""
                            End If
                        End If
                    End If
                Catch ex As Exception
                    ' Any exception ends the check as a failure after showing the edited exception
                    ' text.
                    MsgBox("患者IDﾁｪｯｸ" & _exceptionEditor.pufnc_ExceptionEdit(ex), _
                                   MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "System Error")
                    bln = True
                End Try
            End If
        End If
        ' Cleanup runs on every path, including those that never opened the connection or a
        ' reader.
        If Not odrData Is Nothing Then
            odrData.Close()
        End If
        ocmDB.Dispose()
        _database.pusub_DBClose(ocnDB)
        If bln Then
            ' Any failure, including a failed date or year check, ends with focus and selection on
            ' the patient ID, overriding the focus those checks set.
            With uctKanjaId
                .Focus()
                .SelectAll()
            End With
            Return False
        Else
            Return True
        End If
    End Function

    '----------------------------------------------------------------------
    '関数名 : pvfnc_EdaNoChk()
    '
    '機能 :  小番号ﾁｪｯｸ
    '返る値 : True(ﾁｪｯｸOK) False(ﾁｪｯｸNG)
    '----------------------------------------------------------------------
    Private Function pvfnc_EdaNoChk() As Boolean
        ' Repeats the mode-dependent date or year check and the patient ID requirement, then
        ' delegates to pvfnc_FaiCountRead or pvfnc_FaiRead, whose result decides the outcome.
        Dim bln As Boolean = False

        '--調査年月日ﾁｪｯｸ
        If pvfnc_SelSwGet() = 2 Then
            If Not pvfnc_ChosaYmdChk() Then
                bln = True
            End If
        Else
            '--調査年ﾁｪｯｸ
            If Not pvfnc_ChosaNenChk() Then
                bln = True
            End If
        End If
        If Not bln Then
            '--患者ＩＤﾁｪｯｸ
            If uctKanjaId.Text = "" Then
                MsgBox("患者ＩＤは省略不可です。", _
                    MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "エラーメッセージ")
                bln = True
            Else
                ' In mode 2 outside a hand-over (pvsShoriMode empty), the count is read. Every other
                ' case reads the record itself.
                If pvfnc_SelSwGet() = 2 AndAlso pvsShoriMode = "" Then
                    If Not pvfnc_FaiCountRead() Then
                        bln = True
                    End If
                Else
                    If Not pvfnc_FaiRead() Then
                        bln = True
                    End If
                End If
            End If
        End If

        If bln Then
            Return False
        Else
            Return True
        End If
    End Function

    '----------------------------------------------------------------------
    '関数名 : pvfnc_ByomeiChk()
    '
    '機能 : 病名ﾁｪｯｸ
    '返る値 : True(ﾁｪｯｸOK) False(ﾁｪｯｸNG)
    '----------------------------------------------------------------------
    Private Function pvfnc_ByomeiChk() As Boolean
        If uctByomei.ReadOnly = True Then
            Return True
        End If
        Return True
    End Function

    '----------------------------------------------------------------------
    '関数名 : pvfnc_ShogaimeiChk()
    '
    '機能 : 障害名ﾁｪｯｸ
    '返る値 : True(ﾁｪｯｸOK) False(ﾁｪｯｸNG)
    '----------------------------------------------------------------------
    Private Function pvfnc_ShogaimeiChk() As Boolean
        If uctShogaimei.ReadOnly = True Then
            Return True
        End If
        Return True
    End Function

    '----------------------------------------------------------------------
    '関数名 : pvfnc_QChk()
    '
    '機能 : 質問項目ﾁｪｯｸ
    '返る値 : True(ﾁｪｯｸOK) False(ﾁｪｯｸNG)
    '----------------------------------------------------------------------
    Private Function pvfnc_QChk() As Boolean
        ' objCtl is untyped, so with Option Strict Off its Name and Text are resolved at run time
        ' for whatever control type the panel holds.
        Dim objCtl
        Dim bln As Boolean = False
        Dim strA As String = ""

        '質問項目に選択なしがあった場合
        For Each objCtl In tlpQPoint.Controls
            ' Only controls whose fourth character is "Q" count as answers: "lblQ010" qualifies,
            ' while a name such as "lblP1" is skipped.
            If objCtl.Name.ToString.Substring(3, 1) = "Q" Then
                ' An answer counts as missing when its text is not numeric, such as an empty
                ' label; the first missing one stops the scan after a single message.
                If Not IsNumeric(objCtl.text) Then
                    bln = True
                    MsgBox("未回答があります", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "エラーメッセージ")
                    Exit For
                End If
            End If
        Next


        If bln Then
            Return False
        Else
            Return True
        End If
    End Function

    '----------------------------------------------------------------------
    '関数名 : pvfnc_ExecuteChk()
    '
    '機能 : 項目ﾁｪｯｸ
    '返る値 : True(ﾁｪｯｸOK) False(ﾁｪｯｸNG)
    '----------------------------------------------------------------------
    Private Function pvfnc_ExecuteChk() As Boolean
        '--病名ﾁｪｯｸ
        If Not pvfnc_ByomeiChk() Then
            ' Checks run in order and the first failure returns at once, so later checks and their
            ' messages are skipped.
            Return False
        End If

        '--障害名ﾁｪｯｸ
        If Not pvfnc_ShogaimeiChk() Then
            Return False
        End If

        '--問診ﾁｪｯｸ
        If Not pvfnc_QChk() Then
            Return False
        End If
        Return True
    End Function

    '----------------------------------------------------------------------
    '関数名 : pvfnc_Execute()
    '
    '機能 : データ更新処理
    '返る値 : True(ｾｯﾄOK) False(ｾｯﾄNG)
    '----------------------------------------------------------------------
    Private Function pvfnc_Execute() As Boolean
        ' Dispatches on the mode: 2 adds, 3 updates, 4 deletes. bln becomes True only when the
        ' chosen routine succeeds, so any other mode, such as 6, returns False without writing
        ' anything.
        Dim bln As Boolean = False

        Select Case pvfnc_SelSwGet()
            Case 2
                If pvfnc_Execute_Add() Then
                    bln = True
                End If
            Case 3
                If pvfnc_Execute_Upd() Then
                    bln = True
                End If
            Case 4
                If pvfnc_Execute_Del() Then
                    bln = True
                End If
        End Select

        Return bln
    End Function

    '----------------------------------------------------------------------
    '関数名 : pvfnc_Execute_KanjaUpd()
    '
    '機能 : 患者情報更新処理
    '返る値 : True(ｾｯﾄOK) False(ｾｯﾄNG)
    '----------------------------------------------------------------------
    Public Function pvfnc_Execute_KanjaUpd() As Boolean
        ' Writes the disease and disorder names from the form back to the patient's master row and
        ' stamps koshin_ymd with the current time. blnLockFlg marks any failure here, from failing
        ' to open the database to an update that touched no row.
        Dim ocnDB As New OleDbConnection
        Dim ocmDB As New OleDbCommand
        Dim intRow As Integer
        '--ＤＢ排他エラｰＦＬＧ（True:ｴﾗｰ）
        Dim blnLockFlg As Boolean = False
        Dim strSQL As String = ""

        Try
            '--ＤＢオープン
            If Not _database.pufnc_DBOpen(ocnDB, "..\Mdb\Data.Mdb") Then
                blnLockFlg = True
                Exit Try
            End If
            With ocmDB
                .Connection = ocnDB                 '接続先情報
                .CommandType = CommandType.Text     'Property Proc Text(CommandText)で受ける前にセット
            End With

            'ＳＱＬ文字列
            strSQL = "UPDATE tm_KanjaInfo SET byomei = @byomei,shogaimei = @shogaimei,koshin_ymd = @koshin_ymd " & _
                     "WHERE kanja_id = @kanja_id"
            With ocmDB
                .CommandText = strSQL
                ' The four parameters are added in the same order as their placeholders in the
                ' SQL, since OleDb matches them by position.
                .Parameters.Add("@byomei", OleDbType.VarChar, 100)
                .Parameters.Add("@shogaimei", OleDbType.VarChar, 100)
                .Parameters.Add("@koshin_ymd", OleDbType.Date)
                .Parameters.Add("@kanja_id", OleDbType.VarChar, 6)
                .Parameters("@byomei").Value = uctByomei.Text
                .Parameters("@shogaimei").Value = uctShogaimei.Text
                ' Now includes the time of day, not only the date.
                .Parameters("@koshin_ymd").Value = Now
                .Parameters("@kanja_id").Value = uctKanjaId.Text
            End With

            'データ更新処理実行
            If Not _database.pufnc_ExecuteNonQuery(ocmDB, "患者情報更新", intRow) Then
                blnLockFlg = True
                Exit Try
            Else
                ' Zero affected rows means no row matched the patient ID, so it is reported as a
                ' failure even though the statement ran.
                If intRow = 0 Then
                    '--データベース更新エラーメッセージ
                    MsgBox("患者情報は更新できませんでした。", _
                        MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "エラーメッセージ")
                    blnLockFlg = True
                    Exit Try
                End If
            End If

        Catch ex As Exception
            MsgBox("患者情報更新" & _exceptionEditor.pufnc_ExceptionEdit(ex), _
                   MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "System Error")
            blnLockFlg = True
        End Try
        ' Dispose and close sit after the Try, so they run whether or not the update succeeded.
        ocmDB.Dispose()
        _database.pusub_DBClose(ocnDB)

        If blnLockFlg Then
            Return False
        Else
            Return True
        End If
    End Function
End Class
