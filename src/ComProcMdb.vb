' Shared helpers for form and database code: turning DBNull into a default value, computing age in
' whole years, XOR-masking a string, narrowing full-width text, cutting text to a Shift_JIS byte
' length, finding a table in a DataSet, and converting between Gregorian dates and Japanese-era
' strings. The three era methods share one ja-JP culture whose DateTimeFormat each of them
' switches to the Japanese calendar before use, so the 'g'/'gg' and 'y' patterns mean era name and
' era year. All three read the same mask strings: a leading lower-case 'a' means a one-letter era
' code, 'A' or 'AA' an era name written with the 'g' or 'gg' specifier, and a space after it a
' separated era. The rest of the mask picks the slash or 年月日 layout, and year-month masks leave
' out the day. Results come back either as the return value or through a ByRef argument, with a
' True/False flag for success.
Imports System.Text
Imports System.Globalization

Public Class ComProcMdb

    ''' <summary>
    ''' メッセージダイアログ種類
    ''' </summary>
    ''' <remarks></remarks>
    Public Const PUY_EERR As Byte = 1 'メッセージボックス表示（EERR)
    Public Const PUY_WERR As Byte = 2 'メッセージボックス表示（WERR)
    Public Const PUY_IERR As Byte = 3 'メッセージボックス表示（IERR)
    Public Const PUY_QUEST As Byte = 4 'メッセージボックス表示（QUEST)

    ''' <summary>
    ''' 処理結果ステータス
    ''' </summary>
    ''' <remarks></remarks>
    Public Const PUI_RETOK As Integer = 1 '処理結果ステータス（正常終了）
    Public Const PUI_RETNO As Integer = 0 '処理結果ステータス（メッセージボックス表示）
    Public Const PUI_RETERR As Integer = -9 '処理結果ステータス（異常終了）

    ''' <summary>
    ''' 動作モード
    ''' </summary>
    ''' <remarks></remarks>
    Public Const PVS_ACTIVE_MODE_DEBUG As String = "0" 'デバッグモード
    Public Const PVS_ACTIVE_MODE_RELEASE As String = "1" 'リリースモード

    ''' <summary>
    ''' メッセージ位置
    ''' </summary>
    ''' <remarks></remarks>
    Public Const PUS_LINE As String = _
            "-----------------------------------------------------------------     " '表示メッセージの位置

    ''' <summary>
    ''' 和暦抽出用変数
    ''' </summary>
    ''' <remarks></remarks>
    Private pvsEra As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ"
    ''' <summary>
    ''' Because this is a new instance, its DateTimeFormat is writable; each era method assigns
    ''' pvoCalendar to that format, which changes every later parse or format done with this
    ''' culture.
    ''' </summary>
    Private pvoCulture As New CultureInfo("ja-JP", True) 'カルチャー
    ''' <summary>
    ''' The Japanese calendar whose GetEra supplies the era number that the lower-case 'a' masks
    ''' match against a letter.
    ''' </summary>
    Private pvoCalendar As Calendar = New JapaneseCalendar  '和暦カレンダー

    Private pviJyotaiSw As Integer

    'DBNULL変換（オブジェクト->String)
    Public Function pufnc_DBNullToString(ByVal poValue As Object, _
        Optional ByVal psDefault As String = "") As String

        ' IsDBNull is True only for DBNull.Value, so a Nothing argument goes to the Else branch
        ' and its ToString call.
        If IsDBNull(poValue) Then
            pufnc_DBNullToString = psDefault
        Else
            pufnc_DBNullToString = poValue.ToString
        End If

    End Function

    'DBNULL変換（オブジェクト->Long)
    Public Function pufnc_DBNullToZero(ByVal poValue As Object) As Long

        If IsDBNull(poValue) Then
            pufnc_DBNullToZero = 0
        Else
            ' CType uses VB conversion rules, so a numeric string or a Decimal converts as well,
            ' while a non-numeric value or one outside the Long range throws instead of giving 0.
            pufnc_DBNullToZero = CType(poValue, Long)
        End If

    End Function

    'DBNULL変換（オブジェクト->int)
    Public Function pufnc_DBNullToZeroInt(ByVal poValue As Object) As Integer

        If IsDBNull(poValue) Then
            pufnc_DBNullToZeroInt = 0
        Else
            ' Same as pufnc_DBNullToZero but converts to Integer, so a value that fits a Long but
            ' not an Integer throws here.
            pufnc_DBNullToZeroInt = CType(poValue, Integer)
        End If

    End Function

    '満年齢（生年月日 -> 基準日)
    Public Function pufnc_Nenrei(ByVal pdBirth As Date, ByVal pdKijun As Date) As Integer

        ' The difference in years, less one while the birthday of the base year is still ahead.
        pufnc_Nenrei = pdKijun.Year - pdBirth.Year
        ' Example: born 2000-03-15 with base 2024-03-14 gives 24 at first; 2000-03-15 plus 24
        ' years is 2024-03-15, which is later than the base, so the result is 23. AddYears turns
        ' 29 February into 28 February in non-leap years, so someone born on 29 February is
        ' counted a year older on 28 February.
        If pdBirth.AddYears(pufnc_Nenrei) > pdKijun Then
            pufnc_Nenrei -= 1
        End If

    End Function


    ''' -----------------------------------------------------------
    ''' Function プレースホルダーの初期化
    ''' <summary>
    ''' プレースホルダー初期化 </summary>
    ''' <param name="psStr">マスク対象文字列</param>
    ''' <returns>マスク後文字列</returns>
    ''' <remarks></remarks>
    ''' -----------------------------------------------------------
    Public Function pufnc_StrMask(ByVal psStr As String) As String

        Dim lWk, lLen As Long
        Dim sBit, sWork, sMask As String
        Dim bEncode() As Byte
        Dim bMask() As Byte

        sWork = ""
        sBit = ""
        lWk = 0

        '-- マスクしたい文字列 --
        sMask = ""

        '==== 文字列をマスク ====
        For lWk = 1 To Len(psStr) \ Len(sMask) + 1
            ' Each pass appends one copy of sMask, so the repeated text ends up at least as long
            ' as psStr in characters.
            sBit = sBit & sMask
        Next lWk

        '====　バイト型へ変換 ====
        bMask = System.Text.Encoding.UTF8.GetBytes(Mid(sBit, 1, Len(psStr)))
        bEncode = System.Text.Encoding.UTF8.GetBytes(psStr)

        '=== 対象文字列とマスク文字列のXOR値を求める ====
        For lWk = LBound(bEncode) To UBound(bEncode)
            ' Each input byte is overwritten in place by its XOR with the mask byte at the same
            ' index, so bMask must have at least as many bytes as bEncode.
            bEncode.SetValue(bEncode(lWk) Xor bMask(lWk), lWk)
        Next lWk

        '====　マスク処理された文字列をString型へ変換 ====
        sWork = System.Text.Encoding.UTF8.GetString(bEncode)

        Return sWork

    End Function

    ''' -----------------------------------------------------------
    ''' Function 全角->半角変換し、引数と変換後の値を比較
    ''' <summary>
    ''' 全角->半角変換し、引数と変換後の値を比較
    ''' </summary>
    ''' <param name="sValue">文字列</param>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------
    Public Function pufnc_ZenkakuConv(ByVal sValue As String) As String

        Dim iByteLen As Integer     ' バイト長

        ' In Shift_JIS, ASCII and half-width katakana take one byte and full-width characters take
        ' two, so the byte count differs from Len only when a full-width character is present.
        iByteLen = System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(sValue)  ' 文字列のバイト数を取得

        ' バイト数（iByteLen)が変換前の長さ（Len(value)) と異なる場合、全角を含んでいる。
        ' -> 全角を含んでいる ⇒ 全て半角にできれば、バイト数が減る
        If Len(sValue) <> iByteLen Then
            ' Example: 'ＡＢ1' has Len 3 and 5 bytes, so it is narrowed to 'AB1'; a string with only
            ' single-byte characters is returned unchanged and skips StrConv.
            Return StrConv(sValue, VbStrConv.Narrow)   ' 半角に変換して結果を返す 
        Else
            Return sValue  ' 変換せずそのまま返す
        End If

    End Function

    ''' <summary>
    ''' Scans the tables in collection order and stops at the first one whose TableName equals
    ''' psTableNm under VB string equality; a DataSet with no tables gives False.
    ''' </summary>
    Public Function pufnc_FindTable(ByVal poDataSet As DataSet, _
                                    ByVal psTableNm As String) As Boolean
        Dim blFg As Boolean = False
        Dim dt As DataTable
        Dim blRet As Boolean = False

        For Each dt In poDataSet.Tables
            If dt.TableName = psTableNm Then
                blFg = True
                Exit For
            End If
        Next

        If blFg = True Then
            blRet = True
        Else
            blRet = False
        End If

        Return blRet

    End Function

    ''' <summary>
    ''' Parses an era-dated string laid out as psMask into pdDate. It returns False, leaving pdDate
    ''' untouched, when psDate fails IsDate or the mask is not listed; a string that IsDate accepts
    ''' but that does not fit the chosen pattern makes ParseExact throw instead of returning False.
    ''' </summary>
    Public Function pufnc_WarekiToDatetime(ByVal psMask As String, _
                                           ByVal psDate As String, _
                                           ByRef pdDate As DateTime) As Boolean

        Dim dtInfo As DateTimeFormatInfo 'DateFormatter
        Dim sEra As String = ""         '元号
        Dim sFormat As String = ""      '編集後日付文字列

        dtInfo = pvoCulture.DateTimeFormat
        ' This changes the format object held by pvoCulture, so each ParseExact below reads
        ' 'g'/'gg' as an era name and 'y' as a year within that era.
        dtInfo.Calendar = pvoCalendar

        pufnc_WarekiToDatetime = True

        ' IsDate judges psDate by the current culture's rules, which is a separate test from the
        ' exact pattern used below.
        If IsDate(psDate) Then
            '処理なし
        Else
            Return False
        End If
        Select Case psMask

            Case "a00/00/00"

                ' For lower-case 'a' masks the first character is an era letter: GetEra turns it
                ' into an era number and GetEraName into the full name. Replace then swaps every
                ' occurrence of that character, not only the first, and the result is parsed with
                ' 'gg'.
                sEra = dtInfo.GetEraName(dtInfo.GetEra(psDate.Substring(0, 1)))
                sFormat = psDate.Replace(psDate.Substring(0, 1), sEra)

                pdDate = DateTime.ParseExact(sFormat, "ggy/M/d", pvoCulture)

            Case "a00年00月00日"

                sEra = dtInfo.GetEraName(dtInfo.GetEra(psDate.Substring(0, 1)))
                sFormat = psDate.Replace(psDate.Substring(0, 1), sEra)

                pdDate = DateTime.ParseExact(sFormat, "ggy年M月d日", pvoCulture)

            Case "A00/00/00"

                ' Upper-case masks expect the era already written in psDate, so the text is passed
                ' to ParseExact unchanged; M and d accept one or two digits.
                pdDate = DateTime.ParseExact(psDate, "gy/M/d", pvoCulture)
            Case "A00年00月00日"

                pdDate = DateTime.ParseExact(psDate, "gy年M月d日", pvoCulture)
            Case "AA00/00/00"

                ' 'AA' masks parse with the 'gg' specifier where 'A' masks use 'g'.
                pdDate = DateTime.ParseExact(psDate, "ggy/M/d", pvoCulture)

            Case "AA00年00月00日"

                pdDate = DateTime.ParseExact(psDate, "ggy年M月d日", pvoCulture)

            Case "a 00/00/00"

                sEra = dtInfo.GetEraName(dtInfo.GetEra(psDate.Substring(0, 1)))
                sFormat = psDate.Replace(psDate.Substring(0, 1), sEra)

                ' Masks with a space after the era also have a space in the pattern, so psDate
                ' must have a space right after the era.
                pdDate = DateTime.ParseExact(sFormat, "gg y/M/d", pvoCulture)

            Case "a 00年00月00日"

                sEra = dtInfo.GetEraName(dtInfo.GetEra(psDate.Substring(0, 1)))
                sFormat = psDate.Replace(psDate.Substring(0, 1), sEra)

                pdDate = DateTime.ParseExact(sFormat, "gg y年M月d日", pvoCulture)

            Case "A 00/00/00"

                pdDate = DateTime.ParseExact(psDate, "g y/M/d", pvoCulture)

            Case "A 00年00月00日"

                pdDate = DateTime.ParseExact(psDate, "g y年M月d日", pvoCulture)

            Case "AA 00/00/00"

                pdDate = DateTime.ParseExact(psDate, "gg y/M/d", pvoCulture)

            Case "AA 00年00月00日"

                pdDate = DateTime.ParseExact(psDate, "gg y年M月d日", pvoCulture)

            Case "a00/00"

                ' Year-month masks append day 1 before parsing, so the result is the first of that
                ' month. For an era letter X, 'X31/04' becomes 'X31/04/01'. psDate is ByVal, so
                ' the caller's string does not change.
                psDate = psDate & "/01"

                sEra = dtInfo.GetEraName(dtInfo.GetEra(psDate.Substring(0, 1)))
                sFormat = psDate.Replace(psDate.Substring(0, 1), sEra)

                pdDate = DateTime.ParseExact(sFormat, "ggy/M/d", pvoCulture)

            Case "a00年00月"

                ' Same step for the 年月 layout: 'X31年04月' becomes 'X31年04月01日'.
                psDate = psDate & "01日"

                sEra = dtInfo.GetEraName(dtInfo.GetEra(psDate.Substring(0, 1)))
                sFormat = psDate.Replace(psDate.Substring(0, 1), sEra)

                pdDate = DateTime.ParseExact(sFormat, "ggy年M月d日", pvoCulture)

            Case "A00/00"

                psDate = psDate & "/01"

                pdDate = DateTime.ParseExact(psDate, "gy/M/d", pvoCulture)

            Case "A00年00月"

                psDate = psDate & "01日"

                pdDate = DateTime.ParseExact(psDate, "gy年M月d日", pvoCulture)

            Case "AA00/00"

                psDate = psDate & "/01"

                pdDate = DateTime.ParseExact(psDate, "ggy/M/d", pvoCulture)

            Case "AA00年00月"

                psDate = psDate & "01日"

                pdDate = DateTime.ParseExact(psDate, "ggy年M月d日", pvoCulture)

            Case "a 00/00"

                psDate = psDate & "/01"

                sEra = dtInfo.GetEraName(dtInfo.GetEra(psDate.Substring(0, 1)))
                sFormat = psDate.Replace(psDate.Substring(0, 1), sEra)

                pdDate = DateTime.ParseExact(sFormat, "gg y/M/d", pvoCulture)

            Case "a 00年00月"

                psDate = psDate & "01日"

                sEra = dtInfo.GetEraName(dtInfo.GetEra(psDate.Substring(0, 1)))
                sFormat = psDate.Replace(psDate.Substring(0, 1), sEra)

                pdDate = DateTime.ParseExact(sFormat, "gg y年M月d日", pvoCulture)

            Case "A 00/00"

                psDate = psDate & "/01"

                pdDate = DateTime.ParseExact(psDate, "g y/M/d", pvoCulture)

            Case "A 00年00月"

                psDate = psDate & "01日"

                pdDate = DateTime.ParseExact(psDate, "g y年M月d日", pvoCulture)

            Case "AA 00/00"

                psDate = psDate & "/01"

                pdDate = DateTime.ParseExact(psDate, "gg y/M/d", pvoCulture)

            Case "AA 00年00月"

                psDate = psDate & "01日"

                pdDate = DateTime.ParseExact(psDate, "gg y年M月d日", pvoCulture)

            Case Else

                ' Any other mask returns False before pdDate is assigned.
                Return False

        End Select

        Return True

    End Function

    ''' <summary>
    ''' Formats a Gregorian date string as an era-dated string laid out as psMask and returns it
    ''' through psWDate. It returns False when psSDate fails IsDate or the mask is not listed, and
    ''' in both cases psWDate keeps its incoming value.
    ''' </summary>
    Public Function pufnc_SeirekiToWareki(ByVal psMask As String, _
                                          ByVal psSDate As String, _
                                          ByRef psWDate As String) As Boolean

        Dim dDate As DateTime
        Dim iEra As Integer
        Dim dtInfo As DateTimeFormatInfo
        Dim sEras As String = ""

        pufnc_SeirekiToWareki = True

        If IsDate(psSDate) Then
            ' CDate reads psSDate by the current culture's rules, while the output below is
            ' formatted with pvoCulture.
            dDate = CDate(psSDate)
        Else
            Return False
        End If


        dtInfo = pvoCulture.DateTimeFormat
        dtInfo.Calendar = pvoCalendar

        Select Case psMask

            Case "a00/00/00", "a00年00月00日", "a 00/00/00", "a 00年00月00日", _
                 "a00/00", "a00年00月", "a 00/00", "a 00年00月"

                ' Only lower-case 'a' masks need an era letter. The loop tries each character of
                ' pvsEra and keeps any whose GetEra equals the date's era, so if several match,
                ' the last one wins. When none matches, sEras stays empty and the output has no
                ' era prefix.
                iEra = dtInfo.Calendar.GetEra(dDate)

                For Each c As Integer In Enumerable.Range(0, pvsEra.Length)
                    If iEra = dtInfo.GetEra(pvsEra.Substring(c, 1)) Then
                        sEras = pvsEra.Substring(c, 1).ToUpper
                    End If
                Next

        End Select

        Select Case psMask

            Case "a00/00/00"

                ' Under the Japanese calendar 'yy' is the two-digit era year and MM and dd are
                ' zero-padded, so 1 April of era year 5 gives the era letter followed by
                ' '05/04/01'.
                psWDate = sEras & dDate.ToString("yy/MM/dd", pvoCulture)

            Case "a00年00月00日"

                psWDate = sEras & dDate.ToString("yy年MM月dd日", pvoCulture)

            Case "A00/00/00"

                ' 'g' writes the era name from pvoCulture's Japanese calendar in front of the era
                ' year, so these masks need no letter lookup.
                psWDate = dDate.ToString("gyy/MM/dd", pvoCulture)

            Case "A00年00月00日"

                psWDate = dDate.ToString("gyy年MM月dd日", pvoCulture)

            Case "AA00/00/00"

                psWDate = dDate.ToString("ggyy/MM/dd", pvoCulture)

            Case "AA00年00月00日"

                psWDate = dDate.ToString("ggyy年MM月dd日", pvoCulture)

            Case "a 00/00/00"

                psWDate = sEras & " " & dDate.ToString("yy/MM/dd", pvoCulture)

            Case "a 00年00月00日"

                psWDate = sEras & " " & dDate.ToString("yy年MM月dd日", pvoCulture)

            Case "A 00/00/00"

                psWDate = dDate.ToString("g yy/MM/dd", pvoCulture)

            Case "A 00年00月00日"

                psWDate = dDate.ToString("g yy年MM月dd日", pvoCulture)

            Case "AA 00/00/00"

                psWDate = dDate.ToString("gg yy/MM/dd", pvoCulture)

            Case "AA 00年00月00日"

                psWDate = dDate.ToString("gg yy年MM月dd日", pvoCulture)

            Case "a00/00"

                ' Year-month masks leave out the day, matching the year-month layouts that
                ' pufnc_WarekiToDatetime completes with day 1.
                psWDate = sEras & dDate.ToString("yy/MM", pvoCulture)

            Case "a00年00月"

                psWDate = sEras & dDate.ToString("yy年MM月", pvoCulture)

            Case "A00/00"

                psWDate = dDate.ToString("gyy/MM", pvoCulture)

            Case "A00年00月"

                psWDate = dDate.ToString("gyy年MM月", pvoCulture)

            Case "AA00/00"

                psWDate = dDate.ToString("ggyy/MM", pvoCulture)

            Case "AA00年00月"

                psWDate = dDate.ToString("ggyy年MM月", pvoCulture)

            Case "a 00/00"

                psWDate = sEras & " " & dDate.ToString("yy/MM", pvoCulture)

            Case "a 00年00月"

                psWDate = sEras & " " & dDate.ToString("yy年MM月", pvoCulture)

            Case "A 00/00"

                psWDate = dDate.ToString("g yy/MM", pvoCulture)

            Case "A 00年00月"

                psWDate = dDate.ToString("g yy年MM月", pvoCulture)

            Case "AA 00/00"

                psWDate = dDate.ToString("gg yy/MM", pvoCulture)

            Case "AA 00年00月"

                psWDate = dDate.ToString("gg yy年MM月", pvoCulture)

            Case Else

                ' An unlisted mask returns False without writing psWDate.
                Return False

        End Select

        Return True

    End Function

    ''' <summary>
    ''' Uses the same era-letter lookup and mask table as pufnc_SeirekiToWareki but takes a DateTime
    ''' directly, so there is no IsDate step and only an unlisted mask returns False.
    ''' </summary>
    Public Function pufnc_DatetimeToWareki(ByVal psMask As String, _
                                           ByVal pdDate As DateTime, _
                                           ByRef psDate As String) As Boolean

        Dim iEra As Integer          '元号
        Dim dtInfo As DateTimeFormatInfo 'DateFormatter
        Dim sEras As String = ""         '元号

        dtInfo = pvoCulture.DateTimeFormat
        dtInfo.Calendar = pvoCalendar

        Select Case psMask

            Case "a00/00/00", "a00年00月00日", "a 00/00/00", "a 00年00月00日", _
                 "a00/00", "a00年00月", "a 00/00", "a 00年00月"

                ' The era comes from the Japanese calendar just assigned to dtInfo, so it depends
                ' on that assignment being made first.
                iEra = dtInfo.Calendar.GetEra(pdDate)

                For Each c As Integer In Enumerable.Range(0, pvsEra.Length)
                    If iEra = dtInfo.GetEra(pvsEra.Substring(c, 1)) Then
                        sEras = pvsEra.Substring(c, 1).ToUpper
                    End If
                Next

        End Select

        Select Case psMask

            Case "a00/00/00"

                psDate = sEras & pdDate.ToString("yy/MM/dd", pvoCulture)

            Case "a00年00月00日"

                psDate = sEras & pdDate.ToString("yy年MM月dd日", pvoCulture)

            Case "A00/00/00"

                psDate = pdDate.ToString("gyy/MM/dd", pvoCulture)

            Case "A00年00月00日"

                psDate = pdDate.ToString("gyy年MM月dd日", pvoCulture)

            Case "AA00/00/00"

                psDate = pdDate.ToString("ggyy/MM/dd", pvoCulture)

            Case "AA00年00月00日"

                psDate = pdDate.ToString("ggyy年MM月dd日", pvoCulture)

            Case "a 00/00/00"

                psDate = sEras & " " & pdDate.ToString("yy/MM/dd", pvoCulture)

            Case "a 00年00月00日"

                psDate = sEras & " " & pdDate.ToString("yy年MM月dd日", pvoCulture)

            Case "A 00/00/00"

                psDate = pdDate.ToString("g yy/MM/dd", pvoCulture)

            Case "A 00年00月00日"

                psDate = pdDate.ToString("g yy年MM月dd日", pvoCulture)

            Case "AA 00/00/00"

                psDate = pdDate.ToString("gg yy/MM/dd", pvoCulture)

            Case "AA 00年00月00日"

                psDate = pdDate.ToString("gg yy年MM月dd日", pvoCulture)

            Case "a00/00"

                psDate = sEras & pdDate.ToString("yy/MM", pvoCulture)

            Case "a00年00月"

                psDate = sEras & pdDate.ToString("yy年MM月", pvoCulture)

            Case "A00/00"

                psDate = pdDate.ToString("gyy/MM", pvoCulture)

            Case "A00年00月"

                psDate = pdDate.ToString("gyy年MM月", pvoCulture)

            Case "AA00/00"

                psDate = pdDate.ToString("ggyy/MM", pvoCulture)

            Case "AA00年00月"

                psDate = pdDate.ToString("ggyy年MM月", pvoCulture)

            Case "a 00/00"

                ' In the spaced 'a' masks a space separates the letter from the era year, matching
                ' the layout the spaced masks of pufnc_WarekiToDatetime parse.
                psDate = sEras & " " & pdDate.ToString("yy/MM", pvoCulture)

            Case "a 00年00月"

                psDate = sEras & " " & pdDate.ToString("yy年MM月", pvoCulture)

            Case "A 00/00"

                psDate = pdDate.ToString("g yy/MM", pvoCulture)

            Case "A 00年00月"

                psDate = pdDate.ToString("g yy年MM月", pvoCulture)

            Case "AA 00/00"

                psDate = pdDate.ToString("gg yy/MM", pvoCulture)

            Case "AA 00年00月"

                psDate = pdDate.ToString("gg yy年MM月", pvoCulture)

            Case Else

                ' psDate is written only for listed masks; an unlisted one keeps the caller's
                ' value.
                Return False

        End Select

        Return True

    End Function

    ''' -----------------------------------------------------------
    ''' Function 文字列の切捨て処理
    ''' <summary>
    ''' 文字列の切捨て処理
    ''' </summary>
    ''' <param name="psStr">対象文字列</param>
    ''' <param name="piLenB">
    ''' 文字列バイト数</param>
    ''' <param name="piSpFg">
    ''' 半角スペース追加フラグ（0:追加無 1:追加有）</param>
    ''' <returns>切捨て文字列</returns>
    ''' <remarks>
    ''' [使用例]
    ''' sStr = pufnc_StrCutB(TextBox1.Text, 30) ' <- Text1 の内容を30バイトで切捨て
    ''' sStr = pufnc_StrCutB(TextBox1.Text, 30, 1) ' <- Text1 の内容を30バイトで切捨て、
    '''                                           スペース追加し30バイトに
    ''' </remarks>
    ''' -----------------------------------------------------------
    Public Function pufnc_StrCutB(ByVal psStr As String, _
                                  ByVal piLenB As Integer, _
                      Optional ByVal piSpFg As Integer = 0) As String

        Dim bs() As Byte           ' byte code
        Dim coding As Encoding     ' coding
        Dim sLen As Integer        ' byte size
        Dim wk As String           ' work ste

        ' 引数チェック：取得バイト数の負数・ゼロは処理しない
        coding = System.Text.Encoding.GetEncoding("Shift_JIS")
        ' The byte length is measured in Shift_JIS, where full-width characters take two bytes.
        sLen = coding.GetByteCount(psStr)
        ' A piLenB of zero or less, or an empty string, returns psStr as it is.
        If piLenB < 1 Or psStr.Length < 1 Then Return psStr

        ' 文字列バイト数が取得バイト数以下は処理しない
        If sLen <= piLenB Then Return psStr

        ' 文字切捨て位置確認（半角切捨て）
        bs = coding.GetBytes(psStr)
        ' Decoding exactly piLenB bytes can stop inside a two-byte character. Example: 'あいう' is 6
        ' bytes, and with piLenB 5 the fifth byte is only the lead byte of 'う'.
        wk = coding.GetString(bs, 0, piLenB)

        ' 二バイト目が0x00・0x81の時、２バイト文字の一バイト目から切られている場合
        If wk.EndsWith(Chr(&H0)) Or wk.EndsWith("・") Then
            ' When the decoded text ends in a NUL or '・', it is decoded again one byte shorter,
            ' which gives 'あい' in the example. A nonzero piSpFg then adds one half-width space,
            ' bringing it back to piLenB bytes. A real '・' at the cut point is dropped the same
            ' way.
            If piSpFg = 0 Then
                wk = coding.GetString(bs, 0, piLenB - 1)
            Else
                wk = coding.GetString(bs, 0, piLenB - 1) & " "
            End If
        End If

        ' Without a split, the result is exactly piLenB bytes and piSpFg has no effect.
        Return wk

    End Function

End Class
