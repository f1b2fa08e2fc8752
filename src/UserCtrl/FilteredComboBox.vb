' Extends the ComboBox with per-character input filtering, an optional Shift_JIS byte limit, zero
' padding, focus and read-only colouring, and multi-column owner-drawn list items. Every text
' change passes through uccbo_TextChanged, which first trims excess bytes and then rebuilds the
' text from the characters pvsub_MojiChk accepts, moving the caret to match. Zero padding runs
' when focus leaves the control or on Enter without Shift. Read-only is a flag, not a disabled
' state: OnKeyDown records in keyPressHandled which keys the following OnKeyPress must swallow,
' the wheel is blocked, and the background switches among the saved original, focus and read-only
' colours.
Imports System.ComponentModel
Imports System.Text
Imports System.Text.RegularExpressions

Namespace UserCtrl
Public Class FilteredComboBox : Inherits ComboBox

    ''文字列バイト数取得用オブジェクト
    Private pvoEncoding As Encoding = Encoding.GetEncoding("Shift_JIS")

    ''' <summary>
    ''' These filter flags all start False and pvsKigou starts as Nothing, so until one is set
    ''' pvsub_MojiChk rejects every character and uccbo_TextChanged clears anything typed.
    ''' </summary>
    Private pvbAlphaB As Boolean
    Private pvbAlphaS As Boolean
    Private pvbNum As Boolean
    Private pvsKigou As String
    Private pvbKana As Boolean
    Private pvbKanji As Boolean
    Private pvbZeroFill As Boolean
    ''' <summary>
    ''' When True, uccbo_TextChanged also compares MaxLength against the Shift_JIS byte count and
    ''' trims the text until it fits.
    ''' </summary>
    Private pvbMaxLengthB As Boolean
    Private pviDropDownCols As Integer   'DropDownリストの列数
    Private pviDropDownColWidth As New List(Of Integer)     'DropDownリストの列ごとの幅
    Private pvsDropDownColItem As String() = {}    'DropDownリストの列ごとの項目

    ''' <summary>
    ''' Read directly by the key, wheel and drawing handlers; assign it through ucReadOnly so that
    ''' colours, styles and the event follow.
    ''' </summary>
    Private pvbReadOnly As Boolean                      '読み取り専用かどうか
    Private pviMarginLeft As Integer                    'リストの左余白幅(ListBoxのCellMargin的な？)
    Private pvoListColor As Color                       'リストの背景色
    ''' <summary>
    ''' Stays empty until first captured by the ucFocusColor setter, OnEnter, OnEnabledChanged or
    ''' OnReadOnlyChanged; restored on leave and whenever the control becomes editable.
    ''' </summary>
    Private pvoOriginalBackColor As Color          '通常の背景色
    ''' <summary>
    ''' Holds the normal font only between OnEnter and OnLeave while ucFocusFontStyleBold is set.
    ''' </summary>
    Private pvoOriginalFont As Font              'フォントデフォルト値

    Private pvoFocusColor As Color              'フォーカス取得時の背景色
    Private pvbFocusFont As Boolean             'フォーカス取得時にフォントを太字にする
    Private pvoReadOnlyBackColor As Color       'リードオンリー時の色
    Private pvbBeep As Boolean                  'エラー時のBeep音を鳴らす

    ''' <summary>
    ''' Set by OnKeyDown in read-only mode to tell the next OnKeyPress to discard its character;
    ''' OnKeyPress resets it after use.
    ''' </summary>
    Private keyPressHandled As Boolean

    Private Const WM_MOUSEWHEEL As Int32 = &H20A

    Public Event ucReadOnlyChanged(sender As Object, e As EventArgs)

    '-------------------------
    ' Property FilteredComboBox::　半角大英文字の入力を有効にするかどうかを示します。　/　FalseかつucAlphaSがTrueの場合、半角小英文字に自動変換
    '-------------------------
    <Description("半角大英文字の入力を有効にするかどうかを示します。　FalseかつucAlphaSがTrueの場合、半角小英文字に自動変換"), Category("AxCombo")> _
    Public Property ucAlphaB() As Boolean
        Get
            ucAlphaB = pvbAlphaB
        End Get
        Set(ByVal value As Boolean)
            pvbAlphaB = value
        End Set
    End Property

    '-------------------------
    ' Property FilteredComboBox::　半角小英文字の入力を有効にするかどうかを示します。　/　FalseかつucAlphaBがTrueの場合、半角大英文字に自動変換
    '-------------------------
    <Description("半角小英文字の入力を有効にするかどうかを示します。　FalseかつucAlphaBがTrueの場合、半角大英文字に自動変換"), Category("AxCombo")> _
    Public Property ucAlphaS() As Boolean
        Get
            ucAlphaS = pvbAlphaS
        End Get
        Set(ByVal value As Boolean)
            pvbAlphaS = value
        End Set
    End Property

    '-------------------------
    ' Property FilteredComboBox::　半角数字の入力を有効にするかどうかを示します。
    '-------------------------
    <Description("半角数字の入力を有効にするかどうかを示します。"), Category("AxCombo")> _
    Public Property ucNum() As Boolean
        Get
            ucNum = pvbNum
        End Get
        Set(ByVal value As Boolean)
            pvbNum = value
        End Set
    End Property

    '-------------------------
    ' Property FilteredComboBox::　入力を有効にする記号を示します。
    '-------------------------
    <Description("入力を有効にする記号を示します。"), Category("AxCombo")> _
    Public Property ucKigou() As String
        Get
            ucKigou = pvsKigou
        End Get
        Set(ByVal value As String)
            pvsKigou = value
        End Set
    End Property

    '-------------------------
    ' Property FilteredComboBox::　半角ｶﾀｶﾅ文字の入力を有効にするかどうかを示します。
    '-------------------------
    <Description("半角ｶﾀｶﾅ文字の入力を有効にするかどうかを示します。"), Category("AxCombo")> _
    Public Property ucKana() As Boolean
        Get
            ucKana = pvbKana
        End Get
        Set(ByVal value As Boolean)
            pvbKana = value
        End Set
    End Property

    '-------------------------
    ' Property FilteredComboBox::　全角文字の入力を有効にするかどうかを示します。
    '-------------------------
    <Description("全角文字の入力を有効にするかどうかを示します。"), Category("AxCombo")> _
    Public Property AllowFullWidth() As Boolean
        Get
            AllowFullWidth = pvbKanji
        End Get
        Set(ByVal value As Boolean)
            pvbKanji = value
        End Set
    End Property

    '-------------------------
    ' Property FilteredComboBox::　Zero埋めを有効にするかどうかを示します。
    '-------------------------
    <Description("Zero埋めを有効にするかどうかを示します。"), Category("AxCombo")> _
    Public Property ucZeroFill() As Boolean
        Get
            ucZeroFill = pvbZeroFill
        End Get
        Set(ByVal value As Boolean)
            pvbZeroFill = value
        End Set
    End Property


    '-------------------------
    ' Property FilteredComboBox::　MaxLengthをﾊﾞｲﾄ数とするかを示します。
    '-------------------------
    <Description("MaxLengthをﾊﾞｲﾄ数とするかを示します。"), Category("AxCombo")> _
    Public Property ucMaxLengthB() As Boolean
        Get
            ucMaxLengthB = pvbMaxLengthB
        End Get
        Set(ByVal value As Boolean)
            pvbMaxLengthB = value
        End Set
    End Property


    '-------------------------
    ' Property FilteredComboBox:: フォーカス取得時の背景色を指定します。
    '-------------------------
    <Description("フォーカス取得時の背景色です。"), Category("AxCombo")> _
    Public Property ucFocusColor() As System.Drawing.Color
        Get
            ucFocusColor = pvoFocusColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            pvoFocusColor = value
            ' Snapshots the current BackColor as the colour to restore on leave, so setting this
            ' after changing BackColor keeps the newer colour.
            pvoOriginalBackColor = Me.BackColor
        End Set
    End Property

    '-------------------------
    ' Property FilteredComboBox:: フォーカス設定時にフォントを太字にすることを示します。
    '-------------------------
    <Description("フォーカス取得時にフォントスタイルを太文字にすることを示します。"), Category("AxCombo")> _
    Public Property ucFocusFontStyleBold() As Boolean
        Get
            ucFocusFontStyleBold = pvbFocusFont
        End Get
        Set(ByVal value As Boolean)
            pvbFocusFont = value
        End Set
    End Property


    '-------------------------
    ' Property FilteredComboBox:: ReadOnly時の背景色を指定します。
    '-------------------------
    <Description("ReadOnly時の背景色です。"), Category("AxCombo")> _
    Public Property ucReadOnlyColor() As System.Drawing.Color
        Get
            ucReadOnlyColor = pvoReadOnlyBackColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            pvoReadOnlyBackColor = value
        End Set
    End Property

    '-------------------------
    ' Property FilteredComboBox::　DropDownリストに表示する列数
    '-------------------------
    <Description("DropDownリストに表示する列数です。"), Category("AxCombo")> _
    Public Property ucDropDownCols() As Integer
        Get
            ucDropDownCols = pviDropDownCols
        End Get
        Set(ByVal value As Integer)
            pviDropDownCols = value
        End Set
    End Property


    '-------------------------
    ' Property FilteredComboBox::　DropDownリストに表示する列幅
    '-------------------------
    <Description("DropDownリストに表示する列幅です。"), Category("AxCombo")> _
    Public Property ucDropDownColWidth() As List(Of Integer)
        Get
            ' Returns the live list rather than a copy; uccbo_DrawItem may clear and refill it
            ' when no column count is configured.
            ucDropDownColWidth = pviDropDownColWidth
        End Get
        Set(ByVal value As List(Of Integer))
            pviDropDownColWidth = value
        End Set
    End Property


    '-------------------------
    ' Property FilteredComboBox::　DropDownリストに表示する項目
    '-------------------------
    <Description("DropDownリストに表示する列項目です。"), Category("AxCombo")> _
    Public Property ucDropDownColItem() As String()
        Get
            ucDropDownColItem = pvsDropDownColItem
        End Get
        Set(ByVal value As String())
            pvsDropDownColItem = value
        End Set
    End Property

    ''' <summary>読み取り専用かどうかを設定します</summary>
    <Description("読み取り専用かどうかを設定します。"), Category("AxCombo"), DefaultValue(False)> _
    Public Property ucReadOnly() As Boolean
        Get
            Return pvbReadOnly
        End Get
        Set(value As Boolean)
            ' Every assignment, even of the same value, reapplies colours and styles and raises
            ' ucReadOnlyChanged.
            pvbReadOnly = value
            OnReadOnlyChanged(New System.EventArgs())
        End Set
    End Property

    ''' <summary>
    ''' DefaultValue only guides the designer; the field itself starts at 0 until assigned.
    ''' </summary>
    <Description("リスト左余白を設定します。"), Category("AxCombo"), DefaultValue(2)> _
    Public Property ucMarginLeft() As Integer
        Get
            Return pviMarginLeft
        End Get
        Set(value As Integer)
            pviMarginLeft = value
        End Set
    End Property

    <Description("リストの背景色です。"), Category("AxCombo")> _
    Public Property ucListColor() As System.Drawing.Color
        Get
            Return pvoListColor
        End Get
        Set(value As System.Drawing.Color)
            pvoListColor = value
        End Set
    End Property

    <Description("Enterｷｰ Escｷｰ 押下時のBeep音を鳴らす"), DefaultValue(False), Category("AxCombo")> _
    Public Property ucBeep() As Boolean
        Get
            Return pvbBeep
        End Get
        Set(value As Boolean)
            pvbBeep = value
        End Set
    End Property

    '-------------------------
    ' Sub FilteredComboBox::　Constructor
    '-------------------------
    Public Sub New()

        ''ｺﾝﾎﾟｰﾈﾝﾄの初期化
        Me.InitializeComponent()

    End Sub

    Private Sub uccob_MouseWheel(sender As Object, e As MouseEventArgs) Handles Me.MouseWheel
        If pvbReadOnly Then
            ' The DirectCast relies on wheel events arriving as HandledMouseEventArgs; marking
            ' them handled keeps the wheel from changing the selection while read-only.
            DirectCast(e, HandledMouseEventArgs).Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Runs only when DrawMode is an owner-draw mode. Chooses brushes by selection and read-only
    ''' state, paints the background, then draws either the plain item text or one text cell per
    ''' configured column, separated by brown lines.
    ''' </summary>
    Private Sub uccbo_DrawItem(sender As Object, e As System.Windows.Forms.DrawItemEventArgs) Handles Me.DrawItem

        'オーナードローコンボボックスに表示する項目をフォント・色付きで描画

        Dim cbx As ComboBox = DirectCast(sender, ComboBox)
        Dim i, intColX As Integer
        Dim fontBrush As Brush
        Dim boxBrush As Brush
        ' Tracks a SolidBrush created here so that only it is disposed at the end; system brushes
        ' are shared and are not disposed.
        Dim newBrush As Brush = Nothing
        Dim pen As Pen = New Pen(Color.Brown)

        Dim rect As Rectangle = New Rectangle( _
              e.Bounds.X, _
              e.Bounds.Y, _
              e.Bounds.Width, _
              e.Bounds.Height _
              )

        '項目選択状況により背景を設定
        If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
            '選択された項目は選択状態の色で描画する
            fontBrush = SystemBrushes.HighlightText
            boxBrush = SystemBrushes.Highlight
        Else
            If ucReadOnly = False Then
                fontBrush = SystemBrushes.WindowText
                ' Color.Empty means no list colour was assigned, so the system window brush is
                ' used.
                If pvoListColor = Color.Empty Then
                    boxBrush = SystemBrushes.Window
                Else
                    boxBrush = New SolidBrush(pvoListColor)
                    newBrush = boxBrush
                End If
            Else
                fontBrush = SystemBrushes.WindowText
                If ucReadOnlyColor = Color.Empty Then
                    boxBrush = SystemBrushes.Control
                Else
                    boxBrush = New SolidBrush(ucReadOnlyColor)
                    newBrush = boxBrush
                End If
            End If
        End If

        ' With no list colour, DrawBackground paints the default background and boxBrush goes
        ' unused, so a read-only colour only shows in the list once ucListColor is also set.
        If pvoListColor = Color.Empty Then
            ' 背景を描画
            e.DrawBackground()
        Else
            e.Graphics.FillRectangle(boxBrush, rect)
        End If

        Dim sCellValue As String

        ' A negative index means there is no item to draw, so only the background is painted.
        If e.Index < 0 Then
        ElseIf cbx.DataSource Is Nothing Then
            ' Without a DataSource the item text is drawn at X 0, since intColX is still
            ' unassigned on this path, and ucMarginLeft is not applied.
            If cbx.Items(e.Index) <> "" Then
                ' 文字列を描画
                With e.Graphics
                    .DrawString( _
                        CType(cbx.Items(e.Index), String), _
                        e.Font, _
                        fontBrush, _
                        intColX, _
                        e.Bounds.Y _
                    )
                End With
            End If
        Else
            ' DataSource がセットされている
            If Me.DisplayMember.ToString <> "" Then

                'Rowを取り出す
                Dim drv As DataRowView = DirectCast(cbx.Items(e.Index), DataRowView)

                'DropDown設定列がなかったら設定する
                If pvsDropDownColItem.Length = 0 Then
                    ' With no column items configured, a single column showing DisplayMember at
                    ' the full control width is written into the fields themselves, so later draws
                    ' and the public properties see it.
                    ReDim pvsDropDownColItem(0)
                    pvsDropDownColItem(0) = Me.DisplayMember.ToString
                    pviDropDownCols = 1
                    pviDropDownColWidth.Clear()
                    pviDropDownColWidth.Add(cbx.Width)
                ElseIf pviDropDownCols = 0 Then
                    ' Column items exist but the count is 0: one column is shown using the control
                    ' width, while the configured item names are kept.
                    pviDropDownCols = 1
                    pviDropDownColWidth.Clear()
                    pviDropDownColWidth.Add(cbx.Width)
                End If

                'DropDown設定列ループ制御変数(i)決定
                Dim lp As Integer
                ' The number of columns drawn is the smallest of the column count, the width count
                ' and the item count. Example: ucDropDownCols 3, widths {80, 60} and items {"CD",
                ' "NAME", "KANA"} give lp 2.
                If pviDropDownCols < pviDropDownColWidth.Count Then
                    lp = pviDropDownCols
                Else
                    lp = pviDropDownColWidth.Count
                End If
                '定義されている列項目より指定されている列数が多い場合
                If lp > pvsDropDownColItem.Length Then
                    lp = pvsDropDownColItem.Length
                End If

                'Loop内でDrawStringする列のX座標開始位置を決定する変数intMargin
                Dim intMargin As Integer = pviMarginLeft
                intColX = 0

                '列をループしながらタイトルを設定
                With e.Graphics
                    ' Trace with ucMarginLeft 2 and widths {80, 60}: column 0 text starts at X 2;
                    ' for column 1 the separator is drawn at X 80 and the text at X 82. Separators
                    ' follow cumulative widths, text follows them plus the margin.
                    For i = 0 To lp - 1

                        '1列目以外は区切り線を描画
                        If i > 0 Then
                            intColX = intColX + pviDropDownColWidth(i - 1)
                            .DrawLine(pen, intColX, e.Bounds.Top, intColX, e.Bounds.Bottom)
                        End If

                        ' The DataRowView is indexed by column name, so each entry of
                        ' ucDropDownColItem must name a column of the bound rows.
                        sCellValue = CType(drv(pvsDropDownColItem(i)), String)

                        ' 文字列を描画
                        .DrawString(sCellValue, e.Font, fontBrush, intMargin, e.Bounds.Y)
                        intMargin = intMargin + pviDropDownColWidth(i)

                    Next i
                End With
            End If
        End If

        ' The pen is created on every draw and released here together with any brush created
        ' above.
        pen.Dispose()
        If newBrush IsNot Nothing Then newBrush.Dispose()
    End Sub

    '-------------------------
    '  Event FilteredComboBox::Leave
    '-------------------------
    Private Sub uccbo_Leave(ByVal sender As Object, _
                            ByVal e As System.EventArgs) Handles Me.Leave

        '入力中Text状態
        Me.pvsub_ZeroFill()

    End Sub

    '-------------------------
    '  Event FilteredComboBox::KeyDown
    '-------------------------
    Private Sub uccbo_KeyDown(ByVal sender As Object, _
                              ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ''Enterキー押下かつShiftキー未押下時
        If e.KeyCode = Keys.Enter And e.Shift = False Then

            '入力中Text状態
            Me.pvsub_ZeroFill()

            ''上下キー入力無効
        ElseIf e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            If pvbReadOnly = True Then
                e.Handled = True
            End If
        End If

    End Sub

    '-------------------------
    '  Event FilteredComboBox::Change
    '-------------------------
    Private Sub uccbo_TextChanged(ByVal sender As Object, _
                                ByVal e As System.EventArgs) Handles Me.TextChanged

        ' Assigning Me.Text below raises TextChanged again when the value changes, so this handler
        ' re-enters with the already filtered text.
        Dim setMoji As String = Me.Text()          'Text全体
        Dim onMoji As String = ""                'Text1文字
        Dim setText As String = ""               '設定Text
        Dim curPos As Integer                    'Cursor位置
        Dim bytSuu As Integer                    '文字列のバイト数

        ''Max Length超え対応
        If Me.pvbMaxLengthB = True Then

            ' Byte trimming happens before the character filter, so the filter works on text that
            ' already fits.
            bytSuu = pvoEncoding.GetByteCount(setMoji)

            If bytSuu > Me.MaxLength Then

                'Max Length超えたらCursorを後ろから１つ前に移動
                If Me.SelectionStart > 0 Then
                    ' Characters are removed leftwards from just before the caret. Example:
                    ' MaxLength 4 and "ab漢字" (6 Shift_JIS bytes) with the caret at 4: curPos 3
                    ' removes 字, leaving "ab漢" at 4 bytes, and the caret is set to 3.
                    curPos = Me.SelectionStart - 1
                Else
                    ' A caret at 0 falls back to trimming from the end of the text.
                    curPos = CType(Len(setMoji) - 1, Integer)
                End If

                'あまりバイト分の文字を除去
                Do While bytSuu > Me.MaxLength

                    setMoji = setMoji.Remove(curPos, 1)
                    bytSuu = pvoEncoding.GetByteCount(setMoji)
                    curPos = curPos - 1

                Loop

                Me.Text = setMoji
                Me.SelectionStart = curPos + 1

            End If
        End If

        '1文字ずつ設定
        curPos = Me.SelectionStart
        ' Mid is 1-based, so i runs from 1 to the length. Each rejected character is dropped and
        ' moves the saved caret one place left, whether it stood before or after the caret.
        For i As Integer = 1 To Len(setMoji)

            onMoji = Mid(setMoji, i, 1)

            'Textに1文字設定
            If Me.pvsub_MojiChk(onMoji) = True Then
                ' onMoji is passed ByRef, so any case conversion made by pvsub_MojiChk is what
                ' gets appended here.
                setText = setText & onMoji
                Continue For
            End If

            curPos = curPos - 1
        Next i

        ' When nothing survives, the text is emptied and the caret set to 0; otherwise a caret
        ' pushed below 0 by many rejections is clamped to 0.
        If setText = "" Then
            Me.Text = ""
            Me.SelectionStart = 0
        Else
            Me.Text = setText

            If curPos < 0 Then curPos = 0

            Me.SelectionStart = curPos
        End If

    End Sub

    ''' <summary>
    ''' Classifies one character in this order: A-Z, a-z, 0-9, the ucKigou list, then the Shift_JIS
    ''' byte count. The first matching class decides, so letters and digits never reach the symbol
    ''' list. ByRef lets it hand a case-converted character back to the caller.
    ''' </summary>
    Private Function pvsub_MojiChk(ByRef psMoji As String) As Boolean

        ' Regex.IsMatchメソッドを使う
        ' 引数の左が対象文字列、右が正規表現
        ' 半角大文字が指定された場合
        If Regex.IsMatch(psMoji, "^[A-Z]+$") = True Then

            ' Uppercase with only lowercase allowed is lowered and accepted, e.g. "A" becomes "a";
            ' otherwise ucAlphaB alone decides and the character is kept as typed.
            If Me.pvbAlphaB = False And Me.pvbAlphaS = True Then
                psMoji = LCase(psMoji)
                Return Me.pvbAlphaS
            End If

            Return Me.pvbAlphaB
        End If

        ' 半角小文字が指定された場合
        If Regex.IsMatch(psMoji, "^[a-z]+$") = True Then

            ' Lowercase with only uppercase allowed is raised and accepted; otherwise ucAlphaS
            ' alone decides.
            If Me.pvbAlphaB = True And Me.pvbAlphaS = False Then
                psMoji = UCase(psMoji)
                Return Me.pvbAlphaB
            End If

            Return Me.pvbAlphaS
        End If

        ' 半角数字が指定された場合
        If Regex.IsMatch(psMoji, "^[0-9]+$") = True Then

            Return Me.pvbNum
        End If

        ' 指定されている記号か
        If Me.pvsKigou <> "" Then

            ' Each listed symbol is escaped and tested as a one-character class. In VB a Nothing
            ' string compares equal to "", so an unset ucKigou skips this loop.
            For i As Integer = 1 To Len(Me.pvsKigou)

                If Regex.IsMatch(psMoji, "^[" & Regex.Escape(Mid(Me.pvsKigou, i, 1)) & "]+$") = True Then
                    Return True
                End If
            Next i

        End If

        ' 半角カタカナ？
        If Me.pvoEncoding.GetByteCount(psMoji) = 1 Then
            ' Any character not matched above that takes one Shift_JIS byte, half-width katakana
            ' and unlisted ASCII symbols or spaces alike, follows ucKana.
            Return Me.pvbKana

            ' 全角文字？
        ElseIf Me.pvoEncoding.GetByteCount(psMoji) = 2 Then
            ' Two-byte characters follow AllowFullWidth; characters of any other byte length are
            ' rejected.
            Return Me.pvbKanji
        End If

        Return False

    End Function

    '-------------------------
    ' Sub FilteredComboBox::　Zero埋め
    '-------------------------
    Private Sub pvsub_ZeroFill()

        ''Zero埋めする
        If Me.pvbZeroFill = True Then

            Dim sMoji As String              '入力Text
            Dim intLen As Integer            '入力文字数

            ' Pads the trimmed text on the left with zeros up to MaxLength. Example: MaxLength 5
            ' turns " 42 " into "00042". Empty text, text already at MaxLength or longer, and any
            ' text when MaxLength is 0 are left unchanged.
            sMoji = Trim(Me.Text)
            intLen = Len(sMoji)

            If intLen > 0 And intLen < Me.MaxLength Then

                Me.Text = New String("0"c, Me.MaxLength - intLen) & sMoji

            End If

        End If

    End Sub

    '-------------------------
    ' Sub FilteredComboBox::　コントロールがフォーカスを得たときに発生します。
    '-------------------------
    Protected Overrides Sub OnEnter(ByVal e As System.EventArgs)

        ' Focus styling applies only to enabled, editable controls; MyBase.OnEnter runs last in
        ' every case, so Enter subscribers see the new colours.
        If Me.Enabled = True Then

            If pvbReadOnly = True Then
            Else

                '元の色設定（未設定なら背景色）
                If Me.pvoOriginalBackColor = Nothing Then
                    ' Comparing a Color with Nothing tests against the default empty Color, so the
                    ' colour is captured only if nothing captured one earlier.
                    Me.pvoOriginalBackColor = Me.BackColor
                End If

                ''ﾌｫｰｶｽ時の色設定
                If Me.pvoFocusColor = Nothing Then Me.pvoFocusColor = Color.LightPink
                Me.BackColor = Me.pvoFocusColor

                ''ﾌｫｰｶｽ時にフォント太字
                If Me.pvbFocusFont = True Then

                    ' The normal font is kept so that OnLeave can dispose the bold copy and put
                    ' the normal font back.
                    Me.pvoOriginalFont = Me.Font
                    Me.Font = New System.Drawing.Font(Me.Font, FontStyle.Bold)

                End If

                ''入力中文字列を全選択
                Me.SelectAll()

            End If

        End If

        MyBase.OnEnter(e)

    End Sub

    '-------------------------
    ' Sub FilteredComboBox::　コントロールからフォーカスがなくなるときに発生します。
    '-------------------------
    Protected Overrides Sub OnLeave(ByVal e As System.EventArgs)

        If Me.Enabled = True Then

            ''フォーカス喪失時色変更
            If pvbReadOnly = True Then
            Else
                Me.BackColor = Me.pvoOriginalBackColor
            End If

        End If

        ''フォント太字解除
        If Me.pvbFocusFont = True AndAlso Me.pvoOriginalFont IsNot Nothing Then
            ' The bold font was created in OnEnter, so it is disposed before the saved font is
            ' restored and the slot cleared.
            Me.Font.Dispose()
            Me.Font = Me.pvoOriginalFont
            Me.pvoOriginalFont = Nothing
        End If

        ' Calling the base last raises Leave, so uccbo_Leave's zero padding runs after the colours
        ' and font are restored.
        MyBase.OnLeave(e)

    End Sub

    '-------------------------
    ' Sub FilteredComboBox::　Enabledの値が変わったときに発生します。
    '-------------------------
    Protected Overrides Sub OnEnabledChanged(ByVal e As System.EventArgs)

        ''初期backgroundcolor設定
        If Me.pvoOriginalBackColor = Nothing Then
            Me.pvoOriginalBackColor = Me.BackColor
        End If

        MyBase.OnEnabledChanged(e)

        ''Enabled更新時色変更
        If Me.Enabled = True Then

            ' Enabled and editable gets the original colour; enabled and read-only gets
            ' ucReadOnlyColor, or the system Control colour if unset; disabled always gets the
            ' Control colour.
            If Not pvbReadOnly = True Then
                Me.BackColor = Me.pvoOriginalBackColor
            ElseIf pvoReadOnlyBackColor = Nothing Then
                Me.BackColor = SystemColors.Control
            Else
                Me.BackColor = pvoReadOnlyBackColor
            End If
        Else
            Me.BackColor = SystemColors.Control
        End If

    End Sub

    ''' <summary>
    ''' Raised from every ucReadOnly assignment; the original colour is captured first, so leaving
    ''' read-only can restore it.
    ''' </summary>
    Protected Sub OnReadOnlyChanged(ByVal e As System.EventArgs)

        ''初期backgroundcolor設定
        If Me.pvoOriginalBackColor = Nothing Then
            Me.pvoOriginalBackColor = Me.BackColor
        End If

        If Not ucReadOnly = True Then
            Me.BackColor = Me.pvoOriginalBackColor
            ' Editable: the default context menu returns, the control can be selected again and
            ' the native control resumes its own mouse handling.
            Me.ContextMenu = Nothing
            SetStyle(ControlStyles.Selectable, True)
            SetStyle(ControlStyles.UserMouse, False)
        Else
            ''リードオンリー時の背景指定があるか？
            If pvoReadOnlyBackColor = Nothing Then
                Me.BackColor = SystemColors.Control
            Else
                Me.BackColor = pvoReadOnlyBackColor
            End If
            ' Read-only: an empty ContextMenu replaces the default edit menu, Selectable False
            ' stops the control being selected, and UserMouse True makes the control process mouse
            ' input itself instead of the native combo box.
            Me.ContextMenu = New ContextMenu
            SetStyle(ControlStyles.Selectable, False)
            SetStyle(ControlStyles.UserMouse, True)
        End If

        ' Raised after colours and styles are applied, so subscribers see the final state.
        RaiseEvent ucReadOnlyChanged(Me, e)

    End Sub

    ''' <summary>
    ''' When read-only, only Tab and Enter reach MyBase.OnKeyDown, so KeyDown subscribers,
    ''' uccbo_KeyDown included, never see other keys. Delete, Up and Down are swallowed here, while
    ''' Backspace, Ctrl+V and Ctrl+X set keyPressHandled so the following KeyPress drops their
    ''' characters.
    ''' </summary>
    Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
        If pvbReadOnly = False Then
            MyBase.OnKeyDown(e)
            Exit Sub
        End If

        If e.KeyCode = Keys.Tab OrElse e.KeyCode = Keys.Enter Then
            MyBase.OnKeyDown(e)
        ElseIf e.KeyCode = Keys.[Delete] Then
            e.Handled = True
        ElseIf e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            e.Handled = True
        ElseIf e.KeyCode = Keys.Back Then
            keyPressHandled = True
        ElseIf e.Control Then
            Select Case e.KeyCode
                Case Keys.V, Keys.X
                    keyPressHandled = True
                Case Else
                    keyPressHandled = False
            End Select
        Else
            keyPressHandled = False
        End If
    End Sub

    Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
        ' Enter, Escape and Tab characters are marked handled unless ucBeep is True and the
        ' control is editable; this runs before the read-only branch, so it applies in both modes.
        If e.KeyChar = ChrW(Keys.Enter) OrElse e.KeyChar = ChrW(Keys.Escape) OrElse e.KeyChar = ChrW(Keys.Tab) Then
            If pvbBeep = False OrElse ucReadOnly = True Then
                e.Handled = True
            End If
        End If
        ' Editable: any leftover flag is cleared and the key goes to the base class unchanged
        ' apart from the marking above.
        If pvbReadOnly = False Then
            keyPressHandled = False
            MyBase.OnKeyPress(e)
            Exit Sub
        End If

        ' Read-only: a flagged key is swallowed and the flag reset, and any other printable
        ' character is swallowed too; remaining control characters still reach the base class.
        If keyPressHandled Then
            e.Handled = True
            keyPressHandled = False
            Exit Sub
        ElseIf Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
            keyPressHandled = False
        End If

        MyBase.OnKeyPress(e)
    End Sub

End Class
End Namespace
