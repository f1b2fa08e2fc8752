' A TextBox that keeps only the character classes switched on by its flags and can limit length by
' Shift_JIS byte count instead of character count. Each TextChanged first trims the text to fit
' the byte limit when that mode is on, then passes each character through pvsub_MojiChk, which can
' also change the case of a letter. Zero-fill pads the text to MaxLength on Leave or when Enter is
' pressed. The focus, enabled, read-only and key-press handling is the same as the numeric box.
Namespace UserCtrl
Public Class RestrictedTextBox
    Inherits TextBox
    'プロパティ
    Private pvoEncoding As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")

    '半角大英字有効
    Private pvbAlphaB As Boolean 'Default false
    ''' <summary>
    ''' Uppercase letters follow this flag, unless it is False and ucAlphaS is True, in which case
    ''' they are turned into lowercase.
    ''' </summary>
    <System.ComponentModel.Category("AxText")> _
    <System.ComponentModel.Description("半角大英文字の入力を有効にするかどうかを示します。　FalseかつucAlphaSがTrueの場合、半角小英文字に自動変換")> _
    Public Property ucAlphaB() As Boolean
        Get
            Return pvbAlphaB
        End Get
        Set(ByVal value As Boolean)
            pvbAlphaB = value
        End Set
    End Property

    '半角小英字有効
    Private pvbAlphaS As Boolean 'Default false
    <System.ComponentModel.Category("AxText")> _
    <System.ComponentModel.Description("半角小英文字の入力を有効にするかどうかを示します。　FalseかつucAlphaBがTrueの場合、半角大英文字に自動変換")> _
    Public Property ucAlphaS() As Boolean
        Get
            Return pvbAlphaS
        End Get
        Set(ByVal value As Boolean)
            pvbAlphaS = value
        End Set
    End Property

    '半角数字有効
    Private pvbNum As Boolean 'Default false
    <System.ComponentModel.Category("AxText")> _
    <System.ComponentModel.Description("半角数字の入力を有効にするかどうかを示します。")> _
    Public Property ucNum() As Boolean
        Get
            Return pvbNum
        End Get
        Set(ByVal value As Boolean)
            pvbNum = value
        End Set
    End Property

    '記号有効
    Private pvsKigou As String 'Default ""
    ''' <summary>
    ''' Every character in this string is allowed, whatever the other flags say. An empty or unset
    ''' string allows none.
    ''' </summary>
    <System.ComponentModel.Category("AxText")> _
    <System.ComponentModel.Description("入力を有効にする記号を示します。")> _
    Public Property ucKigou() As String
        Get
            Return pvsKigou
        End Get
        Set(ByVal value As String)
            pvsKigou = value
        End Set
    End Property

    '半角ｶﾀｶﾅ有効
    Private pvbKana As Boolean 'Default false
    <System.ComponentModel.Category("AxText")> _
    <System.ComponentModel.Description("半角ｶﾀｶﾅ文字の入力を有効にするかどうかを示します。")> _
    Public Property ucKana() As Boolean
        Get
            Return pvbKana
        End Get
        Set(ByVal value As Boolean)
            pvbKana = value
        End Set
    End Property

    '全角有効
    Private pvbKanji As Boolean 'Default false
    ''' <summary>
    ''' Decides characters that take two bytes in Shift_JIS.
    ''' </summary>
    <System.ComponentModel.Category("AxText")> _
    <System.ComponentModel.Description("全角文字の入力を有効にするかどうかを示します。")> _
    Public Property FullWidthAllowed() As Boolean
        Get
            Return pvbKanji
        End Get
        Set(ByVal value As Boolean)
            pvbKanji = value
        End Set
    End Property

    'ZeroFillフラグ
    Private pvbZeroFill As Boolean
    ''' <summary>
    ''' Zero-fill applies only to text that is not blank and shorter than MaxLength.
    ''' </summary>
    <System.ComponentModel.Category("AxText")> _
    <System.ComponentModel.Description("Zero埋めを有効にするかどうかを示します。")> _
    Public Property ucZeroFill() As Boolean
        Get
            Return pvbZeroFill
        End Get
        Set(ByVal value As Boolean)
            pvbZeroFill = value
        End Set
    End Property

    'マックレングス＝バイトカウント
    Private pvbMaxLengthB As Boolean
    ''' <summary>
    ''' When True, MaxLength is compared against the Shift_JIS byte count of the text.
    ''' </summary>
    <System.ComponentModel.Category("AxText")> _
    <System.ComponentModel.Description("MaxLengthをﾊﾞｲﾄ数とするかを示します。")> _
    Public Property ucMaxLengthB() As Boolean
        Get
            Return pvbMaxLengthB
        End Get
        Set(ByVal value As Boolean)
            pvbMaxLengthB = value
        End Set
    End Property

    ''' <summary>
    ''' Get、Lost時背景色のオリジナル
    ''' </summary>
    Private pvoOriginalBackColor As Color

    ''' <summary>
    ''' Get、Lost時フォントのオリジナル
    ''' </summary>
    Private pvoOriginalFont As Font

    ''' <summary>
    ''' フォーカス取得時の背景色
    ''' </summary>
    Private pvoFocusColor As Color
    <System.ComponentModel.Category("AxText")> _
    <System.ComponentModel.Description("フォーカス取得時の背景色です。")> _
    Public Property ucFocusColor() As Color
        Get
            Return pvoFocusColor
        End Get
        Set(ByVal value As Color)
            ' Also takes the current BackColor as the colour that OnLeave restores.
            pvoFocusColor = value
            pvoOriginalBackColor = BackColor
        End Set
    End Property

    ''' <summary>
    ''' フォーカス取得時にフォントスタイルをBoldにする
    ''' </summary>
    Private pvbFocusFont As Boolean
    <System.ComponentModel.Category("AxText")> _
    <System.ComponentModel.Description("フォーカス取得時にフォントスタイルを太文字にすることを示します。")> _
    Public Property ucFocusFontStyleBold() As Boolean
        Get
            Return pvbFocusFont
        End Get
        Set(ByVal value As Boolean)
            pvbFocusFont = value
        End Set
    End Property

    ''' <summary>
    ''' ReadOnly時の背景色
    ''' </summary>
    Private pvoReadOnlyBackColor As Color
    <System.ComponentModel.Category("AxText")> _
    <System.ComponentModel.Description("ReadOnly時の背景色です。")> _
    Public Property ucReadOnlyColor() As Color
        Get
            Return pvoReadOnlyBackColor
        End Get
        Set(ByVal value As Color)
            pvoReadOnlyBackColor = value
        End Set
    End Property

    ''' <summary>
    ''' Beep使用フラグ
    ''' </summary>
    Private pvbBeep As Boolean 'Default false
    <System.ComponentModel.Category("AxText")> _
    <System.ComponentModel.Description("Enterｷｰ Escｷｰ 押下時のBeep音を鳴らす")> _
    Public Property ucBeep() As Boolean
        Get
            Return pvbBeep
        End Get
        Set(ByVal value As Boolean)
            pvbBeep = value
        End Set
    End Property

    'イベント
    Private Sub RestrictedTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Leave
        ' Runs from the Leave event, which the base OnLeave raises after the override has restored
        ' colour and font.
        pvsub_ZeroFill()
    End Sub

    Private Sub RestrictedTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Shift+Enter does not pad; plain Enter pads the same way as leaving.
        If e.KeyCode = Keys.Enter And e.Shift = False Then
            pvsub_ZeroFill()
        End If

    End Sub

    Private Sub RestrictedTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.TextChanged
        Dim ii As Integer
        Dim l_sStr As String = Me.Text
        Dim l_Chk_sStr As String = ""
        Dim l_Ret_sStr As String = ""
        Dim l_LenB As Integer

        Dim l_SelectMin As Integer

        If pvbMaxLengthB Then
            'バイト数に基づいて
            l_LenB = pvoEncoding.GetByteCount(l_sStr)

            If l_LenB > Me.MaxLength Then
                '大きい場合カーソルのとなりから削減
                l_SelectMin = Me.SelectionStart

                ' Removal starts just left of the caret, which is normally the character just
                ' typed. With the caret at 0 it starts from the end.
                If l_SelectMin > 0 Then
                    l_SelectMin = l_SelectMin - 1
                Else
                    l_SelectMin = Len(l_sStr) - 1
                End If

                ' Removes characters leftward until the text fits. For example, with MaxLength 4,
                ' "ab" followed by two double-byte characters is 6 bytes; the caret is at 4, so
                ' index 3 goes, leaving 4 bytes and the caret at 3.
                While l_LenB > Me.MaxLength
                    l_sStr = l_sStr.Remove(l_SelectMin, 1)

                    l_LenB = pvoEncoding.GetByteCount(l_sStr)
                    l_SelectMin = l_SelectMin - 1
                End While

                ' This write raises TextChanged again, which filters the trimmed text. The code
                ' below then filters l_sStr too.
                Me.Text = l_sStr
                Me.SelectionStart = l_SelectMin + 1
            End If
        End If

        l_SelectMin = Me.SelectionStart

        ' pvsub_MojiChk takes the character ByRef, so the case-converted form is what gets
        ' appended.
        For ii = 1 To Len(l_sStr)
            l_Chk_sStr = Mid(l_sStr, ii, 1)
            If pvsub_MojiChk(l_Chk_sStr) Then
                l_Ret_sStr = l_Ret_sStr & l_Chk_sStr
            Else
                ' Each rejected character moves the caret one place left, wherever it was in the
                ' text, and the result is clamped at 0 below.
                l_SelectMin = l_SelectMin - 1
            End If
        Next ii

        ' Everything was rejected, so the box is cleared.
        If l_Ret_sStr = "" Then
            Me.Text = ""
            Me.SelectionStart = 0
        Else
            Me.Text = l_Ret_sStr
            If l_SelectMin < 0 Then
                l_SelectMin = 0
            End If
            Me.SelectionStart = l_SelectMin
        End If

    End Sub

    Private Function pvsub_MojiChk(ByRef psMoji As String) As Boolean
        ' Each letter test matches a single ASCII letter. The ByRef argument is rewritten when
        ' only the other case is allowed.
        If System.Text.RegularExpressions.Regex.IsMatch(psMoji, "^[A-Z]+$") Then
            ' Uppercase not allowed but lowercase allowed: the letter is turned to lowercase and
            ' accepted.
            If Not pvbAlphaB And pvbAlphaS Then
                psMoji = LCase(psMoji)
                pvsub_MojiChk = pvbAlphaS
            Else
                pvsub_MojiChk = pvbAlphaB
            End If
        ElseIf System.Text.RegularExpressions.Regex.IsMatch(psMoji, "^[a-z]+$") Then
            ' Mirrors the rule above: the letter is turned to uppercase when only uppercase is
            ' allowed.
            If pvbAlphaB And Not pvbAlphaS Then
                psMoji = UCase(psMoji)
                pvsub_MojiChk = pvbAlphaB
            Else
                pvsub_MojiChk = pvbAlphaS
            End If

        ElseIf System.Text.RegularExpressions.Regex.IsMatch(psMoji, "^[0-9]+$") Then
            pvsub_MojiChk = pvbNum
        Else
            If pvsKigou <> "" Then
                Dim ii As Integer
                For ii = 1 To Len(pvsKigou)
                    ' Each allowed character is escaped in a regex character class, so characters
                    ' such as "]" or "-" match literally.
                    If System.Text.RegularExpressions.Regex.IsMatch(psMoji, "^[" & System.Text.RegularExpressions.Regex.Escape(Mid(pvsKigou, ii, 1)) & "]+$") Then
                        pvsub_MojiChk = True
                        Exit Function
                    End If
                Next
            End If

            ' Any other character that is 1 byte in Shift_JIS, such as half-width katakana, a
            ' space or an unlisted ASCII symbol, follows ucKana. Two-byte characters follow
            ' FullWidthAllowed, and any other length is rejected.
            If pvoEncoding.GetByteCount(psMoji) = 1 Then
                pvsub_MojiChk = pvbKana
            ElseIf pvoEncoding.GetByteCount(psMoji) = 2 Then
                pvsub_MojiChk = pvbKanji
            Else
                pvsub_MojiChk = False
            End If
        End If
    End Function

    Private Sub pvsub_ZeroFill()
        ' Pads with leading zeros up to MaxLength characters. For example, MaxLength 5 and "42"
        ' give "00042". Padding counts characters, not bytes.
        If pvbZeroFill Then
            Dim l_st As String
            Dim l_si As Integer

            l_st = Trim(Me.Text)
            l_si = Len(l_st)

            If l_si > 0 And l_si < Me.MaxLength Then
                ' The padded text passes back through TextChanged, so the zeros stay only when
                ' ucNum allows digits.
                Me.Text = New String("0"c, Me.MaxLength - l_si) & l_st
            End If
        End If
    End Sub

    ''' <summary>
    ''' enabled && readonly=false のときBackColor変更
    ''' フォントをBoldに変更
    ''' 文字列をSelect
    ''' </summary>
    ''' <param name="e"></param>
    Protected Overrides Sub OnEnter(ByVal e As System.EventArgs)
        ' The focus colour defaults to LightPink when unset, and the original colour is captured
        ' only when it is still Color.Empty.
        If Me.Enabled AndAlso Not Me.ReadOnly Then
            'オリジナル背景色の取得（初回のみ）
            If pvoOriginalBackColor = Nothing Then
                pvoOriginalBackColor = BackColor
            End If

            'フォーカス取得時の背景色の設定
            If pvoFocusColor = Nothing Then
                pvoFocusColor = Drawing.Color.LightPink
            End If
            BackColor = pvoFocusColor

            ' A new bold Font is made on each entry, and OnLeave disposes it and puts back the
            ' saved font.
            If pvbFocusFont Then
                'オリジナルフォントの取得（初回のみ）
                pvoOriginalFont = Font
                'フォントを太文字にする
                Font = New Font(Font, FontStyle.Bold)
            End If

            'テキストの全選択
            SelectAll()
        End If
        MyBase.OnEnter(e)
    End Sub
    Protected Overrides Sub OnLeave(ByVal e As System.EventArgs)
        If Me.Enabled AndAlso Not Me.ReadOnly Then
            'オリジナル背景色への復元
            BackColor = pvoOriginalBackColor
        End If

        ' Runs only after OnEnter saved a font, and clears it so that a second Leave does nothing.
        If pvbFocusFont AndAlso pvoOriginalFont IsNot Nothing Then
            'フォントのDispose
            Font.Dispose()
            'オリジナルフォントへの復元
            Font = pvoOriginalFont
            pvoOriginalFont = Nothing
        End If
        MyBase.OnLeave(e)
    End Sub

    Protected Overrides Sub OnEnabledChanged(ByVal e As System.EventArgs)

        ' The colour is captured before the base call and before this override changes BackColor.
        If pvoOriginalBackColor = Nothing Then
            'オリジナル背景色の取得
            pvoOriginalBackColor = BackColor
        End If

        MyBase.OnEnabledChanged(e)

        ' Disabled gives SystemColors.Control, read-only gives ucReadOnlyColor or Control, and
        ' editable gives the captured original colour.
        If Me.Enabled Then
            If Not Me.ReadOnly Then
                'オリジナル背景色への復元
                BackColor = pvoOriginalBackColor
            Else
                If pvoReadOnlyBackColor = Nothing Then
                    BackColor = SystemColors.Control
                Else
                    BackColor = pvoReadOnlyBackColor
                End If

            End If
        Else
            BackColor = SystemColors.Control
        End If
    End Sub

    Protected Overrides Sub OnReadOnlyChanged(ByVal e As System.EventArgs)

        ' Same colour rules as OnEnabledChanged, without the disabled case.
        If pvoOriginalBackColor = Nothing Then
            'オリジナル背景色の取得
            pvoOriginalBackColor = BackColor
        End If

        MyBase.OnReadOnlyChanged(e)

        If Not Me.ReadOnly Then
            'オリジナル背景色への復元
            BackColor = pvoOriginalBackColor
        Else
            If pvoReadOnlyBackColor = Nothing Then
                BackColor = SystemColors.Control
            Else
                BackColor = pvoReadOnlyBackColor
            End If

        End If
    End Sub

    Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)

        ' With beep off, or while read-only, Enter, Escape and Tab are marked handled before the
        ' base TextBox sees them.
        If pvbBeep = False OrElse Me.ReadOnly Then

            If e.KeyChar = ChrW(Keys.Enter) OrElse e.KeyChar = ChrW(Keys.Escape) OrElse e.KeyChar = ChrW(Keys.Tab) Then
                e.Handled = True
            End If

        End If

        MyBase.OnKeyPress(e)

    End Sub

End Class
End Namespace
