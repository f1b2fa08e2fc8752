' Loads a patient by ID, checks the evaluation entry, and saves an SDL result row in the Access
' file ..\Mdb\Data.Mdb. The mode from pvfnc_SelSwGet drives most of the work. Mode 2 checks the
' survey date, loads standard values, and leads to an insert, while modes 3 and 4 lead to the
' update and delete routines. pvfnc_Execute_Add first writes the disease and disability names
' through pvfnc_Execute_KanjaUpd and then inserts into td_Sdl. Each database routine opens its own
' connection, binds its parameters in SQL order, and closes the connection before returning.
Option Strict Off
Option Explicit On

'------------------------------------------------------------------------------
' System       : 障害者総合支援法における医療型短期入所施設に係る運営事例
' Program Name : HyokaInputf03.vb
' Explanation  : 評価入力_Form部品
'==============================================================================

Partial Public Class HyokaInputf03
    Inherits System.Windows.Forms.Form

#Region "Private関数"

    '------------------------------------------------------------------------------
    ' Module Name  : pvfnc_KanjaIdChk
    ' Description  : 患者情報を取得する
    '------------------------------------------------------------------------------
    Private Function pvfnc_KanjaIdChk() As Boolean

        Dim wcnn As New OleDb.OleDbConnection()
        Dim wcmd As New OleDb.OleDbCommand()
        ' The reader is not created here, so it stays Nothing unless a query runs; the cleanup at
        ' the end relies on this.
        Dim wrdr As OleDb.OleDbDataReader
        Dim wintRsNum As Integer
        Dim wstrSeibetsu As String
        Dim wstrJitaiSQL As String
        Dim wstrJoken As String

        ' The function's own name works as an error flag. It starts False, and any failed step
        ' sets it True. At the end the flag is inverted, so the caller gets False on failure and
        ' True on success.
        pvfnc_KanjaIdChk = False

        wstrJitaiSQL = ""
        wstrJoken = ""
        wstrSeibetsu = ""

        ' Mode 2 checks the survey date; every other mode checks the survey year. If that check
        ' fails, the lookup is skipped, but the cleanup below still runs.
        If pvfnc_SelSwGet() = 2 Then
            If pvfnc_ChosaYmdChk() = False Then
                pvfnc_KanjaIdChk = True
            End If
        Else
            If pvfnc_ChosaNenChk() = False Then
                pvfnc_KanjaIdChk = True
            End If
        End If

        If pvfnc_KanjaIdChk = False Then

            ' An empty patient ID is rejected before any connection is opened.
            If uctKanjaId.Text = "" Then
                Call MsgBox("患者ＩＤは省略不可です。", MsgBoxStyle.Critical, "エラーメッセージ")
                pvfnc_KanjaIdChk = True
            Else

                Try

                    ' A failed open sets the flag and leaves the Try. The command is still
                    ' disposed, and the connection still goes to pusub_DBClose below.
                    If _comDatabase.pufnc_DBOpen(wcnn, "..\Mdb\Data.Mdb") = False Then
                        pvfnc_KanjaIdChk = True
                        Exit Try
                    End If

                    With wcmd
                        .Connection = wcnn
                        .CommandType = CommandType.Text
                    End With

                    '患者マスタチェック　Read
                    '列名        型     桁数  NULL  内容                               
                    '----------- ------ ----- ----- -----------------------------------
                    'kanja_id    Text	   6	       
                    'kanja_nm    Text	   20      
                    'kanja_kana  Text	   30        
                    'birth_ymd   Date	   8         
                    'seibetsu    Text    1          
                    'end_kbn     YesNo        0:未契約 -1:契約済 
                    'end_ymd     Date         
                    'byomei     Text    100        
                    'shogaimei   Text    100        
                    'shisetsu_kbn Number Int 		  
                    '                            1:医療型障害児入所施設
                    '                            2:医療型短期入所施設
                    '                            3:医療機関
                    'end_age     Number Int		 

                    wstrJitaiSQL = "SELECT * FROM tm_KanjaInfo WHERE kanja_id = @kanja_id"
                    With wcmd
                        .Parameters.Clear()
                        .CommandText = wstrJitaiSQL
                        ' OleDb binds parameters by position, not by name, so each Add must match
                        ' the order of its placeholder in the SQL text.
                        .Parameters.Add("@kanja_id", OleDb.OleDbType.VarChar, 6)
                        .Parameters("@kanja_id").Value = uctKanjaId.Text
                    End With

                    ' A failed query sets the flag. A found row is copied into the form. No row
                    ' shows the "not registered" message. In every one of these cases, mode 2
                    ' still goes on to the standard-value query below.
                    If _comDatabase.pufnc_ExecuteReader(wcmd, "患者IDﾁｪｯｸ", wrdr) = False Then
                        pvfnc_KanjaIdChk = True
                    ElseIf wrdr.HasRows = True Then
                        Call wrdr.Read()
                        uctKanjaNm.Text = pvoComProc.pufnc_DBNullToString(wrdr("kanja_nm"), "")
                        uctKanjaKana.Text = pvoComProc.pufnc_DBNullToString(wrdr("kanja_kana"), "")
                        ' The value is tested as text with IsDate, so a null or malformed birth
                        ' date clears the control instead of throwing.
                        If IsDate(wrdr("birth_ymd").ToString()) = True Then
                            ucdBirthYmd.ucDate = wrdr("birth_ymd").ToString()
                        Else
                            ucdBirthYmd.Text = ""
                        End If

                        ' Code 1 checks the man option and code 2 the woman option; any other
                        ' value leaves both options as they were. The raw code is also kept in
                        ' wstrSeibetsu, because the standard-value lookup needs it.
                        Select Case pvoComProc.pufnc_DBNullToString(wrdr("seibetsu"), "")
                            Case "1"
                                optMan.Checked = True
                            Case "2"
                                optWoman.Checked = True
                        End Select
                        wstrSeibetsu = pvoComProc.pufnc_DBNullToString(wrdr("seibetsu"), "")

                        ' Age is computed only when the birth date parses and falls before the
                        ' survey date. A missing birth date, or one on or after the survey date,
                        ' gives 0. In mode 2 this age picks the standard-value row, so a 0 here
                        ' selects the row whose range contains 0.
                        If IsDate(ucdBirthYmd.ucValueSeireki) = True AndAlso ucdBirthYmd.ucValueSeireki < ucdChosaYmd.ucDateTimeValue Then
                            ucnNenrei.Text = pvoComProc.pufnc_Nenrei(ucdBirthYmd.ucDateTimeValue, ucdChosaYmd.ucDateTimeValue)
                        Else
                            ucnNenrei.Text = 0
                        End If

                        ' The end date and end age are loaded only when the Yes/No column end_kbn
                        ' is set. When it is not set, ucdEndYmd and ucnEndNenrei keep whatever
                        ' they already held.
                        If wrdr("end_kbn") = True Then
                            If IsDate(wrdr("end_ymd").ToString()) = True Then
                                ucdEndYmd.ucDate = wrdr("end_ymd").ToString()
                            Else
                                ucdEndYmd.Text = ""
                            End If
                            ucnEndNenrei.Text = pvoComProc.pufnc_DBNullToZero(wrdr("end_age"))
                        End If

                        uctByomei.Text = pvoComProc.pufnc_DBNullToString(wrdr("byomei"), "")
                        uctShogaimei.Text = pvoComProc.pufnc_DBNullToString(wrdr("shogaimei"), "")

                    Else
                        Call MsgBox("患者ＩＤ：" & uctKanjaId.Text & " は未登録です。", MsgBoxStyle.Critical, "エラーメッセージ")
                        pvfnc_KanjaIdChk = True
                    End If

                    ' Standard values depend on the sex code and the age derived above, and only
                    ' mode 2 reads them.
                    If pvfnc_SelSwGet() = 2 Then

                        ' The patient reader must be closed before the same command and connection
                        ' run another query, because the connection cannot serve a second command
                        ' while a reader is open on it.
                        If Not wrdr Is Nothing Then
                            Call wrdr.Close()
                        End If

                        ' The chosen row is the one whose age_min to age_max range contains the
                        ' age. For example, age 7 matches a row with age_min 6 and age_max 11 but
                        ' not one with 12 and 17. Rows must also match the kbn and seibetsu
                        ' values.
                        wstrJitaiSQL = "SELECT * FROM tm_Standard WHERE kbn = @kbn AND " _
                                        & "seibetsu = @seibetsu AND " _
                                        & "@age Between age_min AND age_max"
                        ' Parameters are added in the order kbn, seibetsu, age, which is the order
                        ' the placeholders appear in the SQL.
                        With wcmd
                            .Parameters.Clear()
                            .CommandText = wstrJitaiSQL
                            .Parameters.Add("@kbn", OleDb.OleDbType.VarChar, 10)
                            .Parameters.Add("@seibetsu", OleDb.OleDbType.VarChar, 1)
                            .Parameters.Add("@age", OleDb.OleDbType.Integer)
                            .Parameters("@kbn").Value = SelectDataKind
                            .Parameters("@seibetsu").Value = wstrSeibetsu
                            .Parameters("@age").Value = CInt(ucnNenrei.ucValue)
                        End With

                        If _comDatabase.pufnc_ExecuteReader(wcmd, "標準値取得", wrdr) = False Then
                            pvfnc_KanjaIdChk = True
                            Exit Try
                        End If

                        ' Only the first matching row is used. Each value is shown with one
                        ' decimal place, so 12.34 shows as 12.3 and 5 shows as 5.0. When nothing
                        ' matches, all twelve labels are cleared so figures from an earlier
                        ' patient do not stay on screen.
                        If wrdr.HasRows = True Then
                            Call wrdr.Read()
                            StandardValue1Label.Text = Format(wrdr("st1"), "#0.0")
                            StandardHighValue1Label.Text = Format(wrdr("sth1"), "#0.0")
                            StandardValue2Label.Text = Format(wrdr("st2"), "#0.0")
                            StandardHighValue2Label.Text = Format(wrdr("sth2"), "#0.0")
                            StandardValue3Label.Text = Format(wrdr("st3"), "#0.0")
                            StandardHighValue3Label.Text = Format(wrdr("sth3"), "#0.0")
                            StandardValue4Label.Text = Format(wrdr("st4"), "#0.0")
                            StandardHighValue4Label.Text = Format(wrdr("sth4"), "#0.0")
                            StandardValue5Label.Text = Format(wrdr("st5"), "#0.0")
                            StandardHighValue5Label.Text = Format(wrdr("sth5"), "#0.0")
                            StandardValue6Label.Text = Format(wrdr("st6"), "#0.0")
                            StandardHighValue6Label.Text = Format(wrdr("sth6"), "#0.0")
                        Else
                            StandardValue1Label.Text = ""
                            StandardHighValue1Label.Text = ""
                            StandardValue2Label.Text = ""
                            StandardHighValue2Label.Text = ""
                            StandardValue3Label.Text = ""
                            StandardHighValue3Label.Text = ""
                            StandardValue4Label.Text = ""
                            StandardHighValue4Label.Text = ""
                            StandardValue5Label.Text = ""
                            StandardHighValue5Label.Text = ""
                            StandardValue6Label.Text = ""
                            StandardHighValue6Label.Text = ""
                        End If

                    End If

                Catch wex As Exception
                    ' Any exception, including a failed conversion such as CInt on the age, is
                    ' shown with the check's name as a prefix and counted as a failure.
                    Call MsgBox("患者IDﾁｪｯｸ" & _comExecutor.pufnc_ExceptionEdit(wex), MsgBoxStyle.Critical, "System Error")
                    pvfnc_KanjaIdChk = True
                End Try

            End If

        End If

        ' This cleanup runs on every path: after success, after an early exit from the Try, and
        ' after a failed date or ID check.
        If Not wrdr Is Nothing Then
            Call wrdr.Close()
        End If
        Call wcmd.Dispose()

        Call _comDatabase.pusub_DBClose(wcnn)

        ' On failure, focus returns to the ID box with its text selected, so the user can retype
        ' it at once.
        If pvfnc_KanjaIdChk = True Then
            With uctKanjaId
                .Focus()
                .SelectAll()
            End With
            Return False
        End If

        Return True

    End Function

    '------------------------------------------------------------------------------
    ' Module Name  : pvfnc_EdaNoChk
    ' Description  : SDL行番号存在チェック
    '------------------------------------------------------------------------------
    Private Function pvfnc_EdaNoChk() As Boolean
        ' The same survey date or year check and empty-ID check as in pvfnc_KanjaIdChk, followed
        ' by an SDL read. The flag logic is the same: True marks a failure and is inverted at the
        ' end.
        pvfnc_EdaNoChk = False

        If pvfnc_SelSwGet() = 2 Then
            If Not pvfnc_ChosaYmdChk() Then
                pvfnc_EdaNoChk = True
            End If
        Else
            If Not pvfnc_ChosaNenChk() Then
                pvfnc_EdaNoChk = True
            End If
        End If

        If pvfnc_EdaNoChk = False Then
            If uctKanjaId.Text = "" Then
                MsgBox("患者ＩＤは省略不可です。", MsgBoxStyle.Critical, "エラーメッセージ")
                pvfnc_EdaNoChk = True
            ElseIf pvfnc_SelSwGet() = 2 AndAlso pvsShoriMode = "" Then
                If Not pvfnc_SdlCountRead() Then
                    pvfnc_EdaNoChk = True
                End If
            Else
                If Not pvfnc_SdlRead() Then
                    pvfnc_EdaNoChk = True
                End If
            End If
        End If

        If pvfnc_EdaNoChk Then
            Return False
        Else
            Return True
        End If

    End Function

    '------------------------------------------------------------------------------
    ' Module Name  : pvfnc_ByomeiChk
    ' Description  : 病名チェック
    '------------------------------------------------------------------------------
    Private Function pvfnc_ByomeiChk() As Boolean
        ' Returns True in every case, so it never stops pvfnc_ExecuteChk.
        Dim wtxtCtrl As ShogaiHyoka.UserCtrl.RestrictedTextBox

        pvfnc_ByomeiChk = False
        wtxtCtrl = uctByomei

        Return True

    End Function

    '------------------------------------------------------------------------------
    ' Module Name  : pvfnc_ShogaimeiChk
    ' Description  : 障害名チェック
    '------------------------------------------------------------------------------
    Private Function pvfnc_ShogaimeiChk() As Boolean
        ' Returns True in every case, so it never stops pvfnc_ExecuteChk.
        Dim wtxtCtrl As ShogaiHyoka.UserCtrl.RestrictedTextBox

        pvfnc_ShogaimeiChk = False
        wtxtCtrl = uctShogaimei

        Return True

    End Function

    '------------------------------------------------------------------------------
    ' Module Name  : pvfnc_QChk
    ' Description  : SDL設問点数チェック
    '------------------------------------------------------------------------------
    Private Function pvfnc_QChk() As Boolean
        Dim wLevelName As String
        ' wctrl is typed as Object, so Name and text are resolved at run time, which Option Strict
        ' Off allows.
        Dim wctrl As Object

        pvfnc_QChk = False
        wLevelName = ""

        ' Only controls whose name has Q as its fourth character are checked. For example, lblQ010
        ' has "lbl" and then "Q". A blank or non-numeric text in any of them counts as an
        ' unanswered question. The first one found shows a single message and ends the scan.
        For Each wctrl In tlpQPoint.Controls
            If wctrl.Name.ToString.Substring(3, 1) = "Q" AndAlso Not IsNumeric(wctrl.text) Then
                pvfnc_QChk = True
                Call MsgBox("未回答があります", MsgBoxStyle.Critical, "エラーメッセージ")
                Exit For
            End If
        Next

        If pvfnc_QChk Then
            Return False
        End If

        Return True

    End Function

    '------------------------------------------------------------------------------
    ' Module Name  : pvfnc_ExecuteChk
    ' Description  : 登録・更新・削除を実行する前にチェックする項目
    '------------------------------------------------------------------------------
    Private Function pvfnc_ExecuteChk() As Boolean

        ' The checks run in a fixed order (disease name, disability name, answers), and the first
        ' failure returns False without running the rest.
        If pvfnc_ByomeiChk() = False Then
            Return False
        End If

        If pvfnc_ShogaimeiChk() = False Then
            Return False
        End If

        If pvfnc_QChk() = False Then
            Return False
        End If

        Return True

    End Function

    '------------------------------------------------------------------------------
    ' Module Name  : pvfnc_Execute
    ' Description  : 登録・更新・削除の実行
    '------------------------------------------------------------------------------
    Private Function pvfnc_Execute() As Boolean

        ' Here the name works as a success flag instead of an error flag. It becomes True only
        ' when the routine chosen by the mode succeeds. Any mode other than 2, 3 or 4 returns
        ' False without doing anything.
        pvfnc_Execute = False

        Select Case pvfnc_SelSwGet()
            Case 2
                If pvfnc_Execute_Add() Then
                    pvfnc_Execute = True
                End If
            Case 3
                If pvfnc_Execute_Upd() Then
                    pvfnc_Execute = True
                End If
            Case 4
                If pvfnc_Execute_Del() Then
                    pvfnc_Execute = True
                End If
        End Select

    End Function

    ''' <summary>
    ''' Writes the disease and disability names from the form to the patient row with the entered
    ''' ID, and stamps koshin_ymd with the current date and time. It uses its own connection and the
    ''' same inverted error flag as the checks.
    ''' </summary>
    Public Function pvfnc_Execute_KanjaUpd() As Boolean
        Dim wcnn As New OleDb.OleDbConnection()
        Dim wcmd As New OleDb.OleDbCommand()
        Dim wintRsNum As Integer
        Dim wstrJitaiSQL As String

        wstrJitaiSQL = ""
        pvfnc_Execute_KanjaUpd = False

        Try

            ' A failed open sets the flag and exits the Try; the command and connection are still
            ' released below.
            If _comDatabase.pufnc_DBOpen(wcnn, "..\Mdb\Data.Mdb") = False Then
                pvfnc_Execute_KanjaUpd = True
                Exit Try
            End If

            With wcmd
                .Connection = wcnn
                .CommandType = CommandType.Text
            End With

            '患者情報テーブル（tm_KanjaInfo）のDB Update実行　Execute
            '	列名        型     桁数  内容                               
            '----------- ------ ----- -----------------------------------
            'byomei      Text    100        
            'shogaimei   Text    100        
            'koshin_ymd  Date

            wstrJitaiSQL = "UPDATE tm_KanjaInfo SET " _
                & "byomei = @byomei," _
                & "shogaimei = @shogaimei," _
                & "koshin_ymd = @koshin_ymd " _
                & "WHERE kanja_id = @kanja_id"

            ' The parameters are added in the order byomei, shogaimei, koshin_ymd, kanja_id, which
            ' is the order of the placeholders in the UPDATE text, because OleDb binds by
            ' position.
            With wcmd
                .CommandText = wstrJitaiSQL
                .Parameters.Add("@byomei", OleDb.OleDbType.VarChar, 100)
                .Parameters.Add("@shogaimei", OleDb.OleDbType.VarChar, 100)
                .Parameters.Add("@koshin_ymd", OleDb.OleDbType.Date)
                .Parameters.Add("@kanja_id", OleDb.OleDbType.VarChar, 6)
                .Parameters("@byomei").Value = uctByomei.Text
                .Parameters("@shogaimei").Value = uctShogaimei.Text
                .Parameters("@koshin_ymd").Value = Now
                .Parameters("@kanja_id").Value = uctKanjaId.Text
            End With

            If _comDatabase.pufnc_ExecuteNonQuery(wcmd, "患者情報更新", wintRsNum) = False Then
                pvfnc_Execute_KanjaUpd = True
            Else
                ' Zero affected rows means no patient has this ID. That is treated as a failure
                ' and gets its own message.
                If wintRsNum = 0 Then
                    Call MsgBox("患者情報は更新できませんでした。", MsgBoxStyle.Critical, "エラーメッセージ")
                    pvfnc_Execute_KanjaUpd = True
                    Exit Try
                End If
            End If

        Catch wex As Exception
            ' Exceptions are shown with an update-specific prefix and counted as failures, just
            ' like the error paths above.
            Call MsgBox("患者情報更新" & _comExecutor.pufnc_ExceptionEdit(wex), MsgBoxStyle.Critical, "System Error")
            pvfnc_Execute_KanjaUpd = True
        End Try

        Call wcmd.Dispose()
        Call _comDatabase.pusub_DBClose(wcnn)

        If pvfnc_Execute_KanjaUpd = True Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Inserts a new td_Sdl row for the patient. If the patient update fails, the insert is never
    ''' attempted. The insert uses a second connection, so if it fails, the patient row already
    ''' holds the new names.
    ''' </summary>
    Public Function pvfnc_Execute_Add() As Boolean
        Dim wcnn As New OleDb.OleDbConnection()
        Dim wcmd As New OleDb.OleDbCommand()
        Dim wintRsNum As Integer
        Dim wstrJitaiSQL As String

        wstrJitaiSQL = ""
        pvfnc_Execute_Add = False

        Try

            If Not pvfnc_Execute_KanjaUpd() Then
                pvfnc_Execute_Add = True
                Exit Try
            End If

            ' The patient update has already closed its own connection, so a fresh one is opened
            ' here for the insert.
            If _comDatabase.pufnc_DBOpen(wcnn, "..\Mdb\Data.Mdb") = False Then
                pvfnc_Execute_Add = True
                Exit Try
            End If

            With wcmd
                .Connection = wcnn
                .CommandType = CommandType.Text
            End With

            'SDL入力テーブル（td_SDL）のDB InsertExecute　Execute
            '	列名        型     桁数  内容                               
            '----------- ------ ----- -----------------------------------
            'chosa_nen int 2
            'kanja_id  string 6
            'eda_no   int 9
            'chosa_ymd   Date	
            'q010   int 9
            'q020   int 9
            'q030   int 9
            'q040   int 9
            'q050   int 9
            'q060   int 9
            'q070   int 9
            'q080   int 9
            'q090   int 9
            'q100   int 9
            'q110   int 9
            'q010kbn   byte 1
            'q020kbn   byte 1
            'q030kbn   byte 1
            'q040kbn   byte 1
            'q050kbn   byte 1
            'q060kbn   byte 1
            'q070kbn   byte 1
            'q080kbn   byte 1
            'q090kbn   byte 1
            'q100kbn   byte 1
            'q110kbn   byte 1
            'toroku_ymd   Date	
            'koshin_ymd  Date

            wstrJitaiSQL = "INSERT INTO td_Sdl " _
            & "(chosa_nen, kanja_id, eda_no, chosa_ymd, " _
            & "q010, q020, q030, q040, " _
            & "q050, q060, q070, q080, " _
            & "q090, q100, q110, " _
            & "q010kbn, q020kbn, q030kbn, q040kbn, " _
            & "q050kbn, q060kbn, q070kbn, q080kbn, " _
            & "q090kbn, q100kbn, q110kbn, " _
            & "toroku_ymd, koshin_ymd) " _
            & "VALUES" _
            & "(@chosa_nen, @kanja_id, @eda_no, @chosa_ymd, " _
            & "@q010, @q020, @q030, @q040, " _
            & "@q050, @q060, @q070, @q080, " _
            & "@q090, @q100, @q110, " _
            & "@q010kbn, @q020kbn, @q030kbn, @q040kbn, " _
            & "@q050kbn, @q060kbn, @q070kbn, @q080kbn, " _
            & "@q090kbn, @q100kbn, @q110kbn, " _
            & "@toroku_ymd, @koshin_ymd)"

            ' The parameters are added in the same order as the column and placeholder lists of
            ' the INSERT. Moving one would shift every value after it into the wrong column.
            With wcmd
                .CommandText = wstrJitaiSQL
                .Parameters.Add("@chosa_nen", OleDb.OleDbType.Integer)
                .Parameters.Add("@kanja_id", OleDb.OleDbType.VarChar, 6)
                .Parameters.Add("@eda_no", OleDb.OleDbType.Integer)
                .Parameters.Add("@chosa_ymd", OleDb.OleDbType.Date)
                .Parameters.Add("@q010", OleDb.OleDbType.Integer)
                .Parameters.Add("@q020", OleDb.OleDbType.Integer)
                .Parameters.Add("@q030", OleDb.OleDbType.Integer)
                .Parameters.Add("@q040", OleDb.OleDbType.Integer)
                .Parameters.Add("@q050", OleDb.OleDbType.Integer)
                .Parameters.Add("@q060", OleDb.OleDbType.Integer)
                .Parameters.Add("@q070", OleDb.OleDbType.Integer)
                .Parameters.Add("@q080", OleDb.OleDbType.Integer)
                .Parameters.Add("@q090", OleDb.OleDbType.Integer)
                .Parameters.Add("@q100", OleDb.OleDbType.Integer)
                .Parameters.Add("@q110", OleDb.OleDbType.Integer)
                .Parameters.Add("@q010kbn", OleDb.OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q020kbn", OleDb.OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q030kbn", OleDb.OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q040kbn", OleDb.OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q050kbn", OleDb.OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q060kbn", OleDb.OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q070kbn", OleDb.OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q080kbn", OleDb.OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q090kbn", OleDb.OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q100kbn", OleDb.OleDbType.UnsignedTinyInt)
                .Parameters.Add("@q110kbn", OleDb.OleDbType.UnsignedTinyInt)
                .Parameters.Add("@toroku_ymd", OleDb.OleDbType.Date)
                .Parameters.Add("@koshin_ymd", OleDb.OleDbType.Date)

                ' CInt on the year, the branch number and the answer labels throws on non-numeric
                ' text. The Catch below turns that into a message and a failed result.
                .Parameters("@chosa_nen").Value = CInt(uctChosaNen.Text)
                .Parameters("@kanja_id").Value = uctKanjaId.Text
                .Parameters("@eda_no").Value = CInt(ucnEdaNo.ucValue)
                .Parameters("@chosa_ymd").Value = ucdChosaYmd.ucDateTimeValue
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
                ' Each kbn value records which of the four options is checked. CInt(True) is -1 in
                ' VB, so Abs gives 1 for a checked option and 0 otherwise, and that is multiplied
                ' by the option's position. With option 3 checked the value is 0+0+3+0 = 3; with
                ' no option checked it is 0.
                .Parameters("@q010kbn").Value = Math.Abs(CInt(ucHyokaInputf031.optQ010_1.Checked)) * 1 + Math.Abs(CInt(ucHyokaInputf031.optQ010_2.Checked)) * 2 + Math.Abs(CInt(ucHyokaInputf031.optQ010_3.Checked)) * 3 + Math.Abs(CInt(ucHyokaInputf031.optQ010_4.Checked)) * 4
                .Parameters("@q020kbn").Value = Math.Abs(CInt(ucHyokaInputf031.optQ020_1.Checked)) * 1 + Math.Abs(CInt(ucHyokaInputf031.optQ020_2.Checked)) * 2 + Math.Abs(CInt(ucHyokaInputf031.optQ020_3.Checked)) * 3 + Math.Abs(CInt(ucHyokaInputf031.optQ020_4.Checked)) * 4
                .Parameters("@q030kbn").Value = Math.Abs(CInt(ucHyokaInputf031.optQ030_1.Checked)) * 1 + Math.Abs(CInt(ucHyokaInputf031.optQ030_2.Checked)) * 2 + Math.Abs(CInt(ucHyokaInputf031.optQ030_3.Checked)) * 3 + Math.Abs(CInt(ucHyokaInputf031.optQ030_4.Checked)) * 4
                .Parameters("@q040kbn").Value = Math.Abs(CInt(ucHyokaInputf031.optQ040_1.Checked)) * 1 + Math.Abs(CInt(ucHyokaInputf031.optQ040_2.Checked)) * 2 + Math.Abs(CInt(ucHyokaInputf031.optQ040_3.Checked)) * 3 + Math.Abs(CInt(ucHyokaInputf031.optQ040_4.Checked)) * 4
                .Parameters("@q050kbn").Value = Math.Abs(CInt(ucHyokaInputf031.optQ050_1.Checked)) * 1 + Math.Abs(CInt(ucHyokaInputf031.optQ050_2.Checked)) * 2 + Math.Abs(CInt(ucHyokaInputf031.optQ050_3.Checked)) * 3 + Math.Abs(CInt(ucHyokaInputf031.optQ050_4.Checked)) * 4
                .Parameters("@q060kbn").Value = Math.Abs(CInt(ucHyokaInputf031.optQ060_1.Checked)) * 1 + Math.Abs(CInt(ucHyokaInputf031.optQ060_2.Checked)) * 2 + Math.Abs(CInt(ucHyokaInputf031.optQ060_3.Checked)) * 3 + Math.Abs(CInt(ucHyokaInputf031.optQ060_4.Checked)) * 4
                .Parameters("@q070kbn").Value = Math.Abs(CInt(ucHyokaInputf031.optQ070_1.Checked)) * 1 + Math.Abs(CInt(ucHyokaInputf031.optQ070_2.Checked)) * 2 + Math.Abs(CInt(ucHyokaInputf031.optQ070_3.Checked)) * 3 + Math.Abs(CInt(ucHyokaInputf031.optQ070_4.Checked)) * 4
                .Parameters("@q080kbn").Value = Math.Abs(CInt(ucHyokaInputf031.optQ080_1.Checked)) * 1 + Math.Abs(CInt(ucHyokaInputf031.optQ080_2.Checked)) * 2 + Math.Abs(CInt(ucHyokaInputf031.optQ080_3.Checked)) * 3 + Math.Abs(CInt(ucHyokaInputf031.optQ080_4.Checked)) * 4
                .Parameters("@q090kbn").Value = Math.Abs(CInt(ucHyokaInputf031.optQ090_1.Checked)) * 1 + Math.Abs(CInt(ucHyokaInputf031.optQ090_2.Checked)) * 2 + Math.Abs(CInt(ucHyokaInputf031.optQ090_3.Checked)) * 3 + Math.Abs(CInt(ucHyokaInputf031.optQ090_4.Checked)) * 4
                .Parameters("@q100kbn").Value = Math.Abs(CInt(ucHyokaInputf031.optQ100_1.Checked)) * 1 + Math.Abs(CInt(ucHyokaInputf031.optQ100_2.Checked)) * 2 + Math.Abs(CInt(ucHyokaInputf031.optQ100_3.Checked)) * 3 + Math.Abs(CInt(ucHyokaInputf031.optQ100_4.Checked)) * 4
                .Parameters("@q110kbn").Value = Math.Abs(CInt(ucHyokaInputf031.optQ110_1.Checked)) * 1 + Math.Abs(CInt(ucHyokaInputf031.optQ110_2.Checked)) * 2 + Math.Abs(CInt(ucHyokaInputf031.optQ110_3.Checked)) * 3 + Math.Abs(CInt(ucHyokaInputf031.optQ110_4.Checked)) * 4

                ' Both timestamps take the current time when the row is inserted.
                .Parameters("@toroku_ymd").Value = Now
                .Parameters("@koshin_ymd").Value = Now
            End With

            If _comDatabase.pufnc_ExecuteNonQuery(wcmd, "SDL結果登録", wintRsNum) = False Then
                pvfnc_Execute_Add = True
            Else
                ' Zero affected rows is reported as a registration failure with its own message,
                ' separate from errors that the helper reports.
                If wintRsNum = 0 Then
                    Call MsgBox("ＳＤＬ結果は登録できませんでした。", MsgBoxStyle.Critical, "エラーメッセージ")
                    pvfnc_Execute_Add = True
                    Exit Try
                End If
            End If

        Catch wex As Exception
            ' Exceptions from this routine, including conversion errors in the parameter values,
            ' are shown with a registration prefix and counted as failures.
            Call MsgBox("SDL結果登録" & _comExecutor.pufnc_ExceptionEdit(wex), MsgBoxStyle.Critical, "System Error")
            pvfnc_Execute_Add = True
        End Try

        Call wcmd.Dispose()
        Call _comDatabase.pusub_DBClose(wcnn)

        If pvfnc_Execute_Add = True Then
            Return False
        End If

        ' The success message appears only after the command and connection have been released,
        ' and only when neither the patient update nor the insert failed.
        Call MsgBox("患者ＩＤ：" & uctKanjaId.Text & " のＳＤＬ結果を登録しました。", MsgBoxStyle.Information, "完了メッセージ")

        Return True

    End Function

#End Region

End Class
