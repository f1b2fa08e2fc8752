' A masked date entry box that reads and writes its text as a Gregorian time, date or timestamp,
' or as a Japanese era date. The era can be shown as a letter, a one-character abbreviated era
' name or a full era name, and the format is chosen by comparing the Mask string against a fixed
' set of literals. User typing flows through TextChanged, which reparses a complete entry and
' rewrites it in canonical form, and through Leave, which clears anything incomplete or invalid.
' The era conversions share the culture and calendar fields. OnEnter, OnLeave, OnEnabledChanged
' and OnReadOnlyChanged share the remembered base back color and font to paint focus, disabled and
' read-only states.
Imports System.ComponentModel
Imports System.Globalization

Namespace UserCtrl
Public Class DateTextBox

    'Declaration
    Private pvsMinimumY As String = "1900"
    Private pvsMinimumM As String = "01"
    Private pvsMinimumD As String = "01"
    Private pvsMaximumY As String = "2999"
    Private pvsMaximumM As String = "12"
    Private pvsMaximumD As String = "31"

    ''' <summary>
    ''' Candidate era letters: the letter masks try each character with GetEra and keep the one
    ''' whose era number matches the date's era.
    ''' </summary>
    Private pvsEra As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ"

    ''' <summary>
    ''' Japanese culture whose DateTimeFormat gets its Calendar replaced by pvoCalendar inside the
    ''' conversion functions, so ToString and ParseExact calls passing this culture read and write
    ''' era names and era-relative years.
    ''' </summary>
    Private pvoCulture As CultureInfo = New CultureInfo("ja-JP", True)
    Private pvoCalendar As Calendar = New JapaneseCalendar()
    ''' <summary>
    ''' Holds the last value given to ucDate; in this class only that setter assigns it.
    ''' </summary>
    Private pvdDateTime As Date

    ''' <summary>
    ''' Set just before the TextChanged handler rewrites Text, so the TextChanged raised by that
    ''' rewrite exits at once instead of recursing; cleared again at the handler's end.
    ''' </summary>
    Private pvbTextChangeSw As Boolean = False

    ''' <summary>
    ''' Back color and font to restore when focus leaves; a Color equal to Nothing (the empty
    ''' default) means not captured yet, and the first enter, enable change or read-only change
    ''' captures it.
    ''' </summary>
    Private pvoOriginalBackColor As Color
    Private pvoOriginalFont As Font

    ''' <summary>
    ''' Backing fields for the designer properties below; an empty focus color falls back to
    ''' LightPink on enter, and an empty read-only color falls back to SystemColors.Control.
    ''' </summary>
    Private pvoFocusColor As Color
    Private pvbFocusFont As Boolean
    Private pvoReadOnlyBackColor As Color
    Private pvbBeep As Boolean

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Returns the text as digits-only Gregorian: HHmm for the time mask, yyyyMMdd for the date and
    ''' every era mask, and yyyyMMddHHmmss otherwise. It returns an empty string when Text is not a
    ''' complete date or when an era position holds a digit. Era masks go through
    ''' pvfnc_WarekiToDatetime first, whose ParseExact uses the Japanese calendar.
    ''' </summary>
    <Category("AxDate"), _
    Description("区切り文字無し西暦で値を返します。")> _
    Public ReadOnly Property ucValue() As String
        Get

            Dim pvdDate As Date

            ' Blanks left in unfilled mask positions become '*', so a partly typed value fails
            ' IsDate.
            If IsDate(Me.Text.Replace(" ", "*")) Then
                Select Case Me.Mask
                    Case "00:00"
                        Return Format(CDate(Me.Text), "HHmm")
                    Case "0000/00/00"
                        Return Format(CDate(Me.Text), "yyyyMMdd")
                    Case "a00/00/00", ">a00/00/00" '元号(A-N)yy/MM/dd
                        ' A digit in the first position means no era letter was typed; Substring
                        ' cannot overrun here because IsDate already accepted a non-empty string.
                        If IsNumeric(Me.Text.Substring(0, 1)) = False Then
                            pvfnc_WarekiToDatetime(Me.Text, pvdDate)
                            Return Format(pvdDate, "yyyyMMdd")
                        Else
                            Return ""
                        End If
                    Case "a00年00月00日", ">a00年00月00日" '元号(A-N)yy年MM月dd日
                        If IsNumeric(Me.Text.Substring(0, 1)) = False Then
                            pvfnc_WarekiToDatetime(Me.Text, pvdDate)
                            Return Format(pvdDate, "yyyyMMdd")
                        Else
                            Return ""
                        End If
                    Case "A00/00/00" '漢字１文字元号(大正・昭和・平成)yy/MM/dd
                        If IsNumeric(Me.Text.Substring(0, 1)) = False Then
                            pvfnc_WarekiToDatetime(Me.Text, pvdDate)
                            Return Format(pvdDate, "yyyyMMdd")
                        Else
                            Return ""
                        End If
                    Case "A00年00月00日" '漢字１文字元号(大正・昭和・平成)yy年MM月dd日
                        If IsNumeric(Me.Text.Substring(0, 1)) = False Then
                            pvfnc_WarekiToDatetime(Me.Text, pvdDate)
                            Return Format(pvdDate, "yyyyMMdd")
                        Else
                            Return ""
                        End If
                    Case "AA00/00/00" '漢字２文字元号(明治・大正・昭和・平成)yy/MM/dd
                        ' A full era name fills two positions, so both must be non-digits.
                        If IsNumeric(Me.Text.Substring(0, 1)) = False AndAlso _
                           IsNumeric(Me.Text.Substring(1, 1)) = False Then
                            pvfnc_WarekiToDatetime(Me.Text, pvdDate)
                            Return Format(pvdDate, "yyyyMMdd")
                        Else
                            Return ""
                        End If
                    Case "AA00年00月00日" '漢字２文字元号(明治・大正・昭和・平成)yy年MM月dd日
                        If IsNumeric(Me.Text.Substring(0, 1)) = False AndAlso _
                           IsNumeric(Me.Text.Substring(1, 1)) = False Then
                            pvfnc_WarekiToDatetime(Me.Text, pvdDate)
                            Return Format(pvdDate, "yyyyMMdd")
                        Else
                            Return ""
                        End If
                    ' Any mask not listed is treated as a full timestamp, so yyyy/MM/dd HH:mm:ss
                    ' becomes the 14-digit yyyyMMddHHmmss.
                    Case Else 'yyyy/MM/dd HH:mm:ss
                        Return Format(CDate(Me.Text), "yyyyMMddHHmmss")
                End Select
            Else
                Return ""
            End If

        End Get
    End Property

    ''' <summary>
    ''' Uses the same mask selection as ucValue but keeps separators: HH:mm, yyyy/MM/dd for the date
    ''' and every era mask, or yyyy/MM/dd HH:mm:ss, and an empty string for invalid text.
    ''' </summary>
    <Category("AxDate"), _
    Description("区切り文字有り西暦で値を返します。")> _
    Public ReadOnly Property ucValueSeireki() As String
        Get

            Dim pvdDate As Date

            If IsDate(Me.Text.Replace(" ", "*")) Then
                Select Case Me.Mask
                    Case "00:00"
                        Return Format(CDate(Me.Text), "HH:mm")
                    Case "0000/00/00"
                        Return Format(CDate(Me.Text), "yyyy/MM/dd")
                    Case "a00/00/00", ">a00/00/00" '元号(A-N)yy/MM/dd
                        If IsNumeric(Me.Text.Substring(0, 1)) = False Then
                            pvfnc_WarekiToDatetime(Me.Text, pvdDate)
                            Return Format(pvdDate, "yyyy/MM/dd")
                        Else
                            Return ""
                        End If
                    Case "a00年00月00日", ">a00年00月00日" '元号(A-N)yy年MM月dd日
                        If IsNumeric(Me.Text.Substring(0, 1)) = False Then
                            pvfnc_WarekiToDatetime(Me.Text, pvdDate)
                            Return Format(pvdDate, "yyyy/MM/dd")
                        Else
                            Return ""
                        End If
                    Case "A00/00/00" '漢字１文字元号(大正・昭和・平成)yy/MM/dd
                        If IsNumeric(Me.Text.Substring(0, 1)) = False Then
                            pvfnc_WarekiToDatetime(Me.Text, pvdDate)
                            Return Format(pvdDate, "yyyy/MM/dd")
                        Else
                            Return ""
                        End If
                    Case "A00年00月00日" '漢字１文字元号(大正・昭和・平成)yy年MM月dd日
                        If IsNumeric(Me.Text.Substring(0, 1)) = False Then
                            pvfnc_WarekiToDatetime(Me.Text, pvdDate)
                            Return Format(pvdDate, "yyyy/MM/dd")
                        Else
                            Return ""
                        End If
                    Case "AA00/00/00" '漢字２文字元号(明治・大正・昭和・平成)yy/MM/dd
                        If IsNumeric(Me.Text.Substring(0, 1)) = False AndAlso _
                           IsNumeric(Me.Text.Substring(1, 1)) = False Then
                            pvfnc_WarekiToDatetime(Me.Text, pvdDate)
                            Return Format(pvdDate, "yyyy/MM/dd")
                        Else
                            Return ""
                        End If
                    Case "AA00年00月00日" '漢字２文字元号(明治・大正・昭和・平成)yy年MM月dd日
                        If IsNumeric(Me.Text.Substring(0, 1)) = False AndAlso _
                           IsNumeric(Me.Text.Substring(1, 1)) = False Then
                            pvfnc_WarekiToDatetime(Me.Text, pvdDate)
                            Return Format(pvdDate, "yyyy/MM/dd")
                        Else
                            Return ""
                        End If
                    Case Else '西暦yyyy/MM/dd HH:mm:ss
                        Return Format(CDate(Me.Text), "yyyy/MM/dd HH:mm:ss")
                End Select
            Else
                Return ""
            End If

        End Get
    End Property

    ''' <summary>
    ''' Returns the parsed Date itself, with Date.MinValue marking invalid or incomplete text or a
    ''' digit where an era is expected.
    ''' </summary>
    <Category("AxDate"), _
    Description("DateTime型で値を返します。")> _
    Public ReadOnly Property ucDateTimeValue() As Date
        Get

            Dim pvdDate As Date

            If IsDate(Me.Text.Replace(" ", "*")) Then
                Select Case Me.Mask
                    Case "00:00"
                        Return CDate(Me.Text)
                    Case "0000/00/00"
                        Return CDate(Me.Text)
                    Case "a00/00/00", ">a00/00/00" '元号(A-N)yy/MM/dd
                        If IsNumeric(Me.Text.Substring(0, 1)) = False Then
                            pvfnc_WarekiToDatetime(Me.Text, pvdDate)
                            Return pvdDate
                        Else
                            ' A digit at position 0 yields MinValue without attempting an era
                            ' parse.
                            Return Date.MinValue
                        End If
                    Case "a00年00月00日", ">a00年00月00日" '元号(A-N)yy年MM月dd日
                        If IsNumeric(Me.Text.Substring(0, 1)) = False Then
                            pvfnc_WarekiToDatetime(Me.Text, pvdDate)
                            Return pvdDate
                        Else
                            Return Date.MinValue
                        End If
                    Case "A00/00/00" '漢字１文字元号(大正・昭和・平成)yy/MM/dd
                        If IsNumeric(Me.Text.Substring(0, 1)) = False Then
                            pvfnc_WarekiToDatetime(Me.Text, pvdDate)
                            Return pvdDate
                        Else
                            Return Date.MinValue
                        End If
                    Case "A00年00月00日" '漢字１文字元号(大正・昭和・平成)yy年MM月dd日
                        If IsNumeric(Me.Text.Substring(0, 1)) = False Then
                            pvfnc_WarekiToDatetime(Me.Text, pvdDate)
                            Return pvdDate
                        Else
                            Return Date.MinValue
                        End If
                    Case "AA00/00/00" '漢字２文字元号(明治・大正・昭和・平成)yy/MM/dd
                        If IsNumeric(Me.Text.Substring(0, 1)) = False AndAlso _
                           IsNumeric(Me.Text.Substring(1, 1)) = False Then
                            pvfnc_WarekiToDatetime(Me.Text, pvdDate)
                            Return pvdDate
                        Else
                            Return Date.MinValue
                        End If
                    Case "AA00年00月00日" '漢字２文字元号(明治・大正・昭和・平成)yy年MM月dd日
                        If IsNumeric(Me.Text.Substring(0, 1)) = False AndAlso _
                           IsNumeric(Me.Text.Substring(1, 1)) = False Then
                            pvfnc_WarekiToDatetime(Me.Text, pvdDate)
                            Return pvdDate
                        Else
                            Return Date.MinValue
                        End If
                    Case Else '西暦yyyy/MM/dd HH:mm:ss
                        Return CDate(Me.Text)
                End Select
            Else
                Return Date.MinValue
            End If

        End Get
    End Property

    ''' <summary>
    ''' Write-only entry point for code: stores Value and writes Text in the layout the current Mask
    ''' expects, converting to an era string for the era masks. The layout is chosen from Mask at
    ''' assignment time, so Mask must already be set.
    ''' </summary>
    Public WriteOnly Property ucDate() As Date
        Set(ByVal Value As Date)
            Dim psSEIREKI As String

            pvdDateTime = Value

            psSEIREKI = ""

            Select Case Me.Mask
                Case "00:00"
                    ' Writing Text raises TextChanged, which reparses a complete value and may
                    ' rewrite it again in canonical form.
                    Me.Text = Format(Value, "HH:mm")
                Case "0000/00/00" '西暦yyyy/MM/dd
                    Me.Text = Format(Value, "yyyy/MM/dd")
                Case "a00/00/00", ">a00/00/00"
                    ' When the era conversion fails, the box is cleared rather than left holding
                    ' its previous text.
                    If pvfnc_DatetimeToWareki(Value, psSEIREKI) = True Then
                        Me.Text = psSEIREKI
                    Else
                        Me.Clear()
                    End If
                Case "a00年00月00日", ">a00年00月00日"
                    If pvfnc_DatetimeToWareki(Value, psSEIREKI) = True Then
                        Me.Text = psSEIREKI
                    Else
                        Me.Clear()
                    End If
                Case "A00/00/00"
                    If pvfnc_DatetimeToWareki(Value, psSEIREKI) = True Then
                        Me.Text = psSEIREKI
                    Else
                        Me.Clear()
                    End If
                Case "A00年00月00日"
                    If pvfnc_DatetimeToWareki(Value, psSEIREKI) = True Then
                        Me.Text = psSEIREKI
                    Else
                        Me.Clear()
                    End If
                Case "AA00/00/00"
                    If pvfnc_DatetimeToWareki(Value, psSEIREKI) = True Then
                        Me.Text = psSEIREKI
                    Else
                        Me.Clear()
                    End If
                Case "AA00年00月00日"
                    If pvfnc_DatetimeToWareki(Value, psSEIREKI) = True Then
                        Me.Text = psSEIREKI
                    Else
                        Me.Clear()
                    End If
                Case Else
                    ' Masks not listed fall through to the 19-character timestamp layout.
                    Me.Text = Format(Value, "yyyy/MM/dd HH:mm:ss")
            End Select

        End Set
    End Property

    ''' <summary>
    ''' The setter also snapshots the current BackColor as the color to restore on leave, so
    ''' assigning this after BackColor keeps that base color.
    ''' </summary>
    <Category("AxDate"), _
    Description("フォーカス取得時の背景色です。")> _
    Public Property ucFocusColor() As System.Drawing.Color
        Get
            Return pvoFocusColor
        End Get
        Set(ByVal Value As Drawing.Color)
            pvoFocusColor = Value
            pvoOriginalBackColor = Me.BackColor
        End Set
    End Property

    ''' <summary>
    ''' When True, OnEnter swaps in a bold copy of the font, and OnLeave disposes that copy and
    ''' restores the saved font.
    ''' </summary>
    <Category("AxDate"), _
    Description("フォーカス取得時にフォントスタイルを太文字にすることを示します。")> _
    Public Property ucFocusFontStyleBold() As Boolean
        Get
            Return pvbFocusFont
        End Get
        Set(ByVal Value As Boolean)
            pvbFocusFont = Value
        End Set
    End Property

    ''' <summary>
    ''' Back color used while the box is ReadOnly; when left empty, SystemColors.Control is used
    ''' instead.
    ''' </summary>
    <Category("AxDate"), _
    Description("ReadOnly時の背景色です。")> _
    Public Property ucReadOnlyColor() As System.Drawing.Color
        Get
            Return pvoReadOnlyBackColor
        End Get
        Set(ByVal Value As Drawing.Color)
            pvoReadOnlyBackColor = Value
        End Set
    End Property

    ''' <summary>
    ''' When False, or whenever the box is ReadOnly, OnKeyPress marks Enter, Escape and Tab
    ''' characters as handled.
    ''' </summary>
    <Category("AxDate"), _
    Description("Enterｷｰ Escｷｰ 押下時のBeep音を鳴らす")> _
    Public Property ucBeep() As Boolean
        Get
            Return pvbBeep
        End Get
        Set(ByVal Value As Boolean)
            pvbBeep = Value
        End Set
    End Property

    ''' <summary>
    ''' Runs on every layout pass and sets ValidatingType, so the masked box's own validation parses
    ''' the text as a DateTime.
    ''' </summary>
    Private Sub DateTextBox_Layout(ByVal sender As Object, _
                           ByVal e As System.Windows.Forms.LayoutEventArgs) _
               Handles Me.Layout

        Me.ValidatingType = GetType(System.DateTime)

    End Sub

    ''' <summary>
    ''' Runs when the base OnLeave raises Leave, after the focus color and font are restored, and
    ''' clears any text that is not a complete date in the current mask's layout.
    ''' </summary>
    Private Sub DateTextBox_Leave(ByVal sender As Object, _
                          ByVal e As System.EventArgs) _
                Handles Me.Leave

        ' IsDate is wrapped in Try, so an exception while checking Text also ends in an empty box.
        Try
            If IsDate(Me.Text.Replace(" ", "*")) = False Then
                Me.Clear()
                Exit Sub
            End If
        Catch ex As Exception
            Me.Clear()
            Exit Sub
        End Try

        ' Required lengths follow the masks' literal widths: 5 for 00:00 and 10 for 0000/00/00.
        ' Era forms with slashes need 9 with one era character and 10 with two. The kanji-suffixed
        ' forms need 10 with one era character (1+2+1+2+1+2+1) and 11 with two, and the timestamp
        ' needs 19.
        Select Case Me.Mask
            Case "00:00"
                If Me.Text.Length <> 5 Then
                    Me.Clear()
                End If
            Case "0000/00/00"
                If Me.Text.Length <> 10 Then
                    Me.Clear()
                End If
            Case "a00/00/00", ">a00/00/00"
                ' A digit in position 0 means the era slot was not filled.
                If Me.Text.Length <> 9 OrElse IsNumeric(Me.Text.Substring(0, 1)) = True Then
                    Me.Clear()
                End If
            Case "a00年00月00日", ">a00年00月00日"
                If Me.Text.Length <> 10 OrElse IsNumeric(Me.Text.Substring(0, 1)) = True Then
                    Me.Clear()
                End If
            Case "A00/00/00"
                If Me.Text.Length <> 9 OrElse IsNumeric(Me.Text.Substring(0, 1)) = True Then
                    Me.Clear()
                End If
            Case "A00年00月00日"
                If Me.Text.Length <> 10 OrElse IsNumeric(Me.Text.Substring(0, 1)) = True Then
                    Me.Clear()
                End If
            Case "AA00/00/00"
                If Me.Text.Length <> 10 OrElse _
                   IsNumeric(Me.Text.Substring(0, 1)) = True OrElse _
                   IsNumeric(Me.Text.Substring(1, 1)) = True Then
                    Me.Clear()
                End If
            Case "AA00年00月00日"
                If Me.Text.Length <> 11 OrElse _
                   IsNumeric(Me.Text.Substring(0, 1)) = True OrElse _
                   IsNumeric(Me.Text.Substring(1, 1)) = True Then
                    Me.Clear()
                End If
            Case Else
                If Me.Text.Length <> 19 Then
                    Me.Clear()
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Normalizes a completely typed value: once the text has the mask's full length and parses, it
    ''' is converted to a Date and back and written into Text. A lowercase era letter therefore
    ''' becomes uppercase, and the era and year are recomputed from the parsed date.
    ''' </summary>
    Private Sub DateTextBox_TextChanged(ByVal sender As Object, _
                                ByVal e As System.EventArgs) _
                Handles Me.TextChanged

        Dim psSTR As String = ""
        Dim pdDate As Date

        ' Re-entry caused by the Text assignments below stops here.
        If pvbTextChangeSw = True Then Exit Sub

        Try
            If IsDate(Me.Text.Replace(" ", "*")) = False Then Exit Sub
        Catch ex As Exception
            Exit Sub
        End Try

        Select Case Me.Mask
            Case "00:00"
                If Me.Text.Length = 5 Then
                    psSTR = Format(CDate(Me.Text), "HH:mm")
                    pvbTextChangeSw = True
                    Me.Text = psSTR
                End If
            Case "0000/00/00"
                If Me.Text.Length = 10 Then
                    psSTR = Format(CDate(Me.Text), "yyyy/MM/dd")
                    pvbTextChangeSw = True
                    Me.Text = psSTR
                End If
            Case "a00/00/00", ">a00/00/00"
                ' Nine characters is one era letter plus yy/MM/dd.
                If Me.Text.Length = 9 AndAlso _
                   IsNumeric(Me.Text.Substring(0, 1)) = False Then
                    ' Spaces are stripped before the exact era parse so unfilled prompt blanks do
                    ' not break the pattern match.
                    If pvfnc_WarekiToDatetime(Me.Text.Replace(" ", ""), pdDate) Then
                        If pvfnc_DatetimeToWareki(pdDate, psSTR) Then
                            pvbTextChangeSw = True
                            ' ToUpper turns a lowercase era letter into its uppercase form; kanji
                            ' are unaffected.
                            Me.Text = psSTR.ToUpper
                        End If
                    End If
                End If
            Case "a00年00月00日", ">a00年00月00日"
                ' The kanji separators are mapped to '/' and the trailing 日 is dropped only to
                ' measure length: a complete letter+yy年MM月dd日 entry shrinks to 9 characters
                ' (1+2+1+2+1+2). The original Text, not psSTR, is what gets parsed.
                psSTR = Me.Text.Replace("年", "/")
                psSTR = psSTR.Replace("月", "/")
                psSTR = psSTR.Replace("日", "").TrimEnd
                If psSTR.Length = 9 AndAlso _
                   IsNumeric(psSTR.Substring(0, 1)) = False Then
                    If pvfnc_WarekiToDatetime(Me.Text.Replace(" ", ""), pdDate) Then
                        If pvfnc_DatetimeToWareki(pdDate, psSTR) Then
                            pvbTextChangeSw = True
                            Me.Text = psSTR.ToUpper
                        End If
                    End If
                End If
            Case "A00/00/00" '漢字１文字元号(大正・昭和・平成)yy/MM/dd
                If Me.Text.Length = 9 AndAlso _
                   IsNumeric(Me.Text.Substring(0, 1)) = False Then
                    If pvfnc_WarekiToDatetime(Me.Text.Replace(" ", ""), pdDate) Then
                        If pvfnc_DatetimeToWareki(pdDate, psSTR) Then
                            pvbTextChangeSw = True
                            Me.Text = psSTR.ToUpper
                        End If
                    End If
                End If
            Case "A00年00月00日"
                psSTR = Me.Text.Replace("年", "/")
                psSTR = psSTR.Replace("月", "/")
                psSTR = psSTR.Replace("日", "").TrimEnd
                If psSTR.Length = 9 AndAlso _
                   IsNumeric(psSTR.Substring(0, 1)) = False Then
                    If pvfnc_WarekiToDatetime(Me.Text.Replace(" ", ""), pdDate) Then
                        If pvfnc_DatetimeToWareki(pdDate, psSTR) Then
                            pvbTextChangeSw = True
                            Me.Text = psSTR.ToUpper
                        End If
                    End If
                End If
            Case "AA00/00/00"
                If Me.Text.Length = 10 AndAlso _
                   IsNumeric(Me.Text.Substring(0, 1)) = False AndAlso _
                   IsNumeric(Me.Text.Substring(1, 1)) = False Then
                    If pvfnc_WarekiToDatetime(Me.Text.Replace(" ", ""), pdDate) Then
                        If pvfnc_DatetimeToWareki(pdDate, psSTR) Then
                            pvbTextChangeSw = True
                            Me.Text = psSTR.ToUpper
                        End If
                    End If
                End If
            Case "AA00年00月00日"
                psSTR = Me.Text.Replace("年", "/")
                psSTR = psSTR.Replace("月", "/")
                psSTR = psSTR.Replace("日", "").TrimEnd
                ' Two era characters make the reduced length 10.
                If psSTR.Length = 10 AndAlso _
                   IsNumeric(psSTR.Substring(0, 1)) = False AndAlso _
                   IsNumeric(psSTR.Substring(1, 1)) = False Then
                    If pvfnc_WarekiToDatetime(Me.Text.Replace(" ", ""), pdDate) Then
                        If pvfnc_DatetimeToWareki(pdDate, psSTR) Then
                            pvbTextChangeSw = True
                            Me.Text = psSTR.ToUpper
                        End If
                    End If
                End If
            Case Else 'yyyy/MM/dd HH:mm:ss
                ' The 19-character timestamp is reformatted through CDate and Format into
                ' yyyy/MM/dd HH:mm:ss.
                If Me.Text.Length = 19 Then
                    psSTR = Format(CDate(Me.Text), "yyyy/MM/dd HH:mm:ss")
                    pvbTextChangeSw = True
                    Me.Text = psSTR
                End If
        End Select

        ' Reached after every branch of the Select, releasing the re-entry guard for the next user
        ' edit.
        pvbTextChangeSw = False

    End Sub

    '和暦文字列から西暦文字列に変換
    Private Function pvfnc_WarekiToSeireki(ByVal psWDate As String, _
                                           ByRef psSDate As String) As Boolean

        Dim pdtDate As Date

        ' Converts an era string to Gregorian text via pvfnc_WarekiToDatetime, then picks a slash
        ' or 年月日 layout to match the mask; every failure path sets psSDate to an empty string.
        If pvfnc_WarekiToDatetime(psWDate, pdtDate) = False Then
            psSDate = ""
            Return False
        End If

        Select Case Me.Mask
            Case "a00/00/00", ">a00/00/00" '元号(A-N)yy/MM/dd
                psSDate = pdtDate.ToString("yyyy/MM/dd")
                Return True
            Case "a00年00月00日", ">a00年00月00日" '元号(A-N)yy年MM月dd日
                psSDate = pdtDate.ToString("yyyy年MM月dd日")
                Return True
            Case "A00/00/00" '漢字１文字元号(大正・昭和・平成)yy/MM/dd
                psSDate = pdtDate.ToString("yyyy/MM/dd")
                Return True
            Case "A00年00月00日" '漢字１文字元号(大正・昭和・平成)yy年MM月dd日
                psSDate = pdtDate.ToString("yyyy年MM月dd日")
                Return True
            Case "AA00/00/00" '漢字２文字元号(明治・大正・昭和・平成)yy/MM/dd
                psSDate = pdtDate.ToString("yyyy/MM/dd")
                Return True
            Case "AA00年00月00日" '漢字２文字元号(明治・大正・昭和・平成)yy年MM月dd日
                psSDate = pdtDate.ToString("yyyy年MM月dd日")
                Return True
            ' Non-era masks are reported as failure.
            Case Else
                psSDate = ""
                Return False
        End Select

    End Function

    '和暦文字列からDate型に変換
    Private Function pvfnc_WarekiToDatetime(ByVal psDate As String, _
                                   ByRef pdDate As Date) As Boolean

        Dim psEra As String = ""
        Dim psWareki As String = ""
        Dim pvoCIF As DateTimeFormatInfo

        ' Takes the culture's format info and assigns the Japanese calendar to it; ParseExact
        ' below passes pvoCulture and relies on this assignment for the g specifier and
        ' era-relative years.
        pvoCIF = pvoCulture.DateTimeFormat
        pvoCIF.Calendar = pvoCalendar

        ' This check runs before any Substring, so an empty or partly typed string returns False
        ' without indexing.
        If IsDate(psDate.Replace(" ", "*")) = False Then
            Return False
        End If

        Select Case Me.Mask
            Case "a00/00/00", ">a00/00/00" '元号(A-N)yy/MM/dd
                If IsNumeric(psDate.Substring(0, 1)) = True Then
                    Return False
                End If
                ' For letter masks, GetEra maps the letter to an era number and GetEraName gives
                ' that era's full name, which replaces the letter so the 'gg' pattern can parse
                ' it.
                psEra = pvoCIF.GetEraName(pvoCIF.GetEra(psDate.Substring(0, 1)))
                psWareki = psDate.Replace(psDate.Substring(0, 1), psEra)
                pdDate = Date.ParseExact(psWareki, "ggy/M/d", pvoCulture)
            Case "a00年00月00日", ">a00年00月00日" '元号(A-N)yy年MM月dd日
                If IsNumeric(psDate.Substring(0, 1)) = True Then
                    Return False
                End If
                psEra = pvoCIF.GetEraName(pvoCIF.GetEra(psDate.Substring(0, 1)))
                psWareki = psDate.Replace(psDate.Substring(0, 1), psEra)
                pdDate = Date.ParseExact(psWareki, "ggy年M月d日", pvoCulture)
            Case "A00/00/00" '漢字１文字元号(大正・昭和・平成)yy/MM/dd
                If IsNumeric(psDate.Substring(0, 1)) = True Then
                    Return False
                End If
                ' One-kanji masks hold the abbreviated era, parsed directly with the single 'g'
                ' specifier.
                pdDate = Date.ParseExact(psDate, "gy/M/d", pvoCulture)
            Case "A00年00月00日" '漢字１文字元号(大正・昭和・平成)yy年MM月dd日
                If IsNumeric(psDate.Substring(0, 1)) = True Then
                    Return False
                End If
                pdDate = Date.ParseExact(psDate, "gy年M月d日", pvoCulture)
            Case "AA00/00/00" '漢字２文字元号(明治・大正・昭和・平成)yy/MM/dd
                If IsNumeric(psDate.Substring(0, 1)) = True OrElse _
                   IsNumeric(psDate.Substring(1, 1)) = True Then
                    Return False
                End If
                ' Two-character masks hold the full era name, parsed with 'gg'.
                pdDate = Date.ParseExact(psDate, "ggy/M/d", pvoCulture)
            Case "AA00年00月00日" '漢字２文字元号(明治・大正・昭和・平成)yy年MM月dd日
                If IsNumeric(psDate.Substring(0, 1)) = True OrElse _
                   IsNumeric(psDate.Substring(1, 1)) = True Then
                    Return False
                End If
                pdDate = Date.ParseExact(psDate, "ggy年M月d日", pvoCulture)
            ' ParseExact throws a FormatException instead of returning False when the text does
            ' not fit the pattern, so that case reaches the caller as an exception.
            Case Else
                Return False
        End Select

        Return True

    End Function

    '西暦文字列から和暦文字列に変換
    Private Function pvfnc_SeirekiToWareki(ByVal psSDate As String, _
                                           ByRef psWDate As String) As Boolean

        Dim pdDate As Date
        Dim piEraEDN As Integer
        Dim pvoCIF As DateTimeFormatInfo
        Dim psEra As String = ""

        ' Accepts Gregorian text, checks it with IsDate, converts it with CDate and formats it in
        ' the mask's era layout. Unlike pvfnc_DatetimeToWareki, its one-kanji branches use the 'g'
        ' specifier directly in ToString.
        If IsDate(psSDate.Replace(" ", "*")) = False Then
            Return False
        End If

        pdDate = CDate(psSDate)
        pvoCIF = pvoCulture.DateTimeFormat
        pvoCIF.Calendar = pvoCalendar

        If Me.Mask = "a00/00/00" OrElse _
           Me.Mask = "a00年00月00日" OrElse _
           Me.Mask = ">a00/00/00" OrElse _
           Me.Mask = ">a00年00月00日" Then
            ' Finds the date's era number under the Japanese calendar. Each letter whose GetEra
            ' matches overwrites psEra, so the last match in A-to-Z order is kept, and psEra stays
            ' empty if none matches.
            piEraEDN = pvoCIF.Calendar.GetEra(pdDate)
            For cnt As Integer = 0 To pvsEra.Length - 1
                If pvoCIF.GetEra(pvsEra.Substring(cnt, 1)) = piEraEDN Then
                    psEra = pvsEra.Substring(cnt, 1).ToUpper
                End If
            Next
        End If

        Select Case Me.Mask
            Case "a00/00/00", ">a00/00/00" '元号(A-N)yy/MM/dd
                psWDate = psEra & pdDate.ToString("yy/MM/dd", pvoCulture)
            Case "a00年00月00日", ">a00年00月00日" '元号(A-N)yy年MM月dd日
                psWDate = psEra & pdDate.ToString("yy年MM月dd日", pvoCulture)
            Case "A00/00/00" '漢字１文字元号(大正・昭和・平成)yy/MM/dd
                psWDate = pdDate.ToString("gyy/MM/dd", pvoCulture)
            Case "A00年00月00日" '漢字１文字元号(大正・昭和・平成)yy年MM月dd日
                psWDate = pdDate.ToString("gyy年MM月dd日", pvoCulture)
            Case "AA00/00/00" '漢字２文字元号(明治・大正・昭和・平成)yy/MM/dd
                psWDate = pdDate.ToString("ggyy/MM/dd", pvoCulture)
            Case "AA00年00月00日" '漢字２文字元号(明治・大正・昭和・平成)yy年MM月dd日
                psWDate = pdDate.ToString("ggyy年MM月dd日", pvoCulture)
            ' Non-era masks leave psWDate unassigned and return False.
            Case Else
                Return False
        End Select

        Return True

    End Function

    'Date型から和暦文字列に変換
    Private Function pvfnc_DatetimeToWareki(ByVal pdDate As Date, _
                                   ByRef psDate As String) As Boolean

        Dim piEraEDN As Integer
        Dim pvoCIF As DateTimeFormatInfo
        Dim psEra As String = ""

        ' Formats a Date as the mask's era string: a letter, an abbreviated era name or a full era
        ' name, followed by the two-digit era year, month and day. Because the Japanese calendar
        ' is assigned first, 'yy' yields the era year.
        pvoCIF = pvoCulture.DateTimeFormat
        pvoCIF.Calendar = pvoCalendar

        If Me.Mask = "a00/00/00" OrElse _
           Me.Mask = "a00年00月00日" OrElse _
           Me.Mask = ">a00/00/00" OrElse _
           Me.Mask = ">a00年00月00日" Then
            ' Uses the same letter search as pvfnc_SeirekiToWareki: the last letter whose era
            ' number matches wins.
            piEraEDN = pvoCIF.Calendar.GetEra(pdDate)
            For cnt As Integer = 0 To pvsEra.Length - 1
                If pvoCIF.GetEra(pvsEra.Substring(cnt, 1)) = piEraEDN Then
                    psEra = pvsEra.Substring(cnt, 1).ToUpper
                End If
            Next
        End If

        Select Case Me.Mask
            Case "a00/00/00", ">a00/00/00" '元号(A-N)yy/MM/dd
                psDate = psEra & pdDate.ToString("yy/MM/dd", pvoCulture)
            Case "a00年00月00日", ">a00年00月00日" '元号(A-N)yy年MM月dd日
                psDate = psEra & pdDate.ToString("yy年MM月dd日", pvoCulture)
            Case "A00/00/00" '漢字１文字元号(大正・昭和・平成)yy/MM/dd
                ' The abbreviated era name for the date's era is prepended, and the rest is
                ' formatted separately.
                psDate = pvoCIF.GetAbbreviatedEraName(pvoCIF.Calendar.GetEra(pdDate)) & pdDate.ToString("yy/MM/dd", pvoCulture)
            Case "A00年00月00日" '漢字１文字元号(大正・昭和・平成)yy年MM月dd日
                psDate = pvoCIF.GetAbbreviatedEraName(pvoCIF.Calendar.GetEra(pdDate)) & pdDate.ToString("yy年MM月dd日", pvoCulture)
            Case "AA00/00/00" '漢字２文字元号(明治・大正・昭和・平成)yy/MM/dd
                psDate = pdDate.ToString("ggyy/MM/dd", pvoCulture)
            Case "AA00年00月00日" '漢字２文字元号(明治・大正・昭和・平成)yy年MM月dd日
                psDate = pdDate.ToString("ggyy年MM月dd日", pvoCulture)
            ' Non-era masks return False, which ucDate turns into Clear.
            Case Else
                Return False
        End Select

        Return True

    End Function

    ''' <summary>
    ''' Applies focus styling only when the box can be edited: captures the base back color the
    ''' first time, defaults the focus color to LightPink, optionally swaps in a bold font copy, and
    ''' selects all text so typing replaces it.
    ''' </summary>
    Protected Overrides Sub OnEnter(ByVal e As EventArgs)

        If Me.Enabled = True AndAlso Me.ReadOnly = False Then

            ' Color has no null; comparing to Nothing tests for the default, empty Color.
            If pvoOriginalBackColor = Nothing Then
                pvoOriginalBackColor = Me.BackColor
            End If
            If pvoFocusColor = Nothing Then
                pvoFocusColor = Color.LightPink
            End If
            Me.BackColor = pvoFocusColor

            If pvbFocusFont = True Then
                ' The original font is saved so OnLeave can dispose the bold copy and put this one
                ' back.
                pvoOriginalFont = Me.Font
                Me.Font = New Font(Me.Font, FontStyle.Bold)
            End If

            Me.SelectAll()

        End If

        MyBase.OnEnter(e)

    End Sub

    ''' <summary>
    ''' Restores the base back color only for editable boxes, but undoes the bold font whenever one
    ''' was saved, even if the box became read-only meanwhile. MyBase.OnLeave runs last and raises
    ''' Leave, so DateTextBox_Leave validates after styling is restored.
    ''' </summary>
    Protected Overrides Sub OnLeave(ByVal e As EventArgs)

        If Me.Enabled = True AndAlso Me.ReadOnly = False Then
            Me.BackColor = pvoOriginalBackColor
        End If
        If pvbFocusFont = True AndAlso pvoOriginalFont IsNot Nothing Then
            ' The bold font was created in OnEnter and belongs to this control, so it is disposed
            ' before the saved font goes back.
            Me.Font.Dispose()
            Me.Font = pvoOriginalFont
            pvoOriginalFont = Nothing
        End If

        MyBase.OnLeave(e)

    End Sub

    ''' <summary>
    ''' Chooses the back color from the new state: a disabled box gets SystemColors.Control, an
    ''' enabled read-only box gets ucReadOnlyColor or Control, and an enabled editable box gets the
    ''' captured base color. The base color is captured before MyBase runs, while BackColor still
    ''' holds its earlier value.
    ''' </summary>
    Protected Overrides Sub OnEnabledChanged(ByVal e As System.EventArgs)
        If pvoOriginalBackColor = Nothing Then
            pvoOriginalBackColor = Me.BackColor
        End If
        MyBase.OnEnabledChanged(e)
        'Enabled -> True
        If Me.Enabled = True Then
            'ReadOnly -> False
            If Me.ReadOnly = False Then
                'OriginalBackColor
                Me.BackColor = pvoOriginalBackColor
            Else
                ' An unset read-only color falls back to the system control color.
                If pvoReadOnlyBackColor = Nothing Then
                    'BackColor -> Control
                    Me.BackColor = SystemColors.Control
                Else
                    'ReadOnlyColor
                    Me.BackColor = pvoReadOnlyBackColor
                End If
            End If
        Else
            'BackColor -> Control
            Me.BackColor = SystemColors.Control
        End If
    End Sub

    ''' <summary>
    ''' Applies the same color rule as OnEnabledChanged but checks only ReadOnly, so it also
    ''' recolors a disabled box.
    ''' </summary>
    Protected Overrides Sub OnReadOnlyChanged(ByVal e As System.EventArgs)
        If pvoOriginalBackColor = Nothing Then
            pvoOriginalBackColor = Me.BackColor
        End If
        MyBase.OnReadOnlyChanged(e)
        'ReadOnly -> False
        If Me.ReadOnly = False Then
            'BackColor -> OriginalBackColor
            Me.BackColor = pvoOriginalBackColor
        Else
            If pvoReadOnlyBackColor = Nothing Then
                'BackColor -> Control
                Me.BackColor = SystemColors.Control
            Else
                'ReadOnlyColor
                Me.BackColor = pvoReadOnlyBackColor
            End If
        End If
    End Sub

    ''' <summary>
    ''' When beeping is off or the box is read-only, the Enter, Escape and Tab characters (Chr of
    ''' 13, 27 and 9) are marked handled before the base class sees them.
    ''' </summary>
    Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If pvbBeep = False OrElse Me.ReadOnly = True Then
            If e.KeyChar = Chr(Keys.Enter) OrElse _
               e.KeyChar = Chr(Keys.Escape) OrElse _
               e.KeyChar = Chr(Keys.Tab) Then
                e.Handled = True
            End If
        End If
        MyBase.OnKeyPress(e)

    End Sub

End Class
End Namespace
