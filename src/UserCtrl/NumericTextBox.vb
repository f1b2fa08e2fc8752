' A right-aligned TextBox that accepts only a signed whole number within an inclusive minimum and
' maximum and reformats the text after every edit. Each TextChanged rebuilds the text one
' character at a time, keeping a leading minus and the digits that stay in range, then writes it
' back through a mask chosen from the comma and zero-display flags. pvbChangeFlg marks text
' written by the control itself so that TextChanged ignores it, and pvsOldValue holds the last
' accepted digits so a rejected keystroke can be undone. The focus, enabled and read-only
' overrides swap background colour and font.
Namespace UserCtrl
Public Class NumericTextBox
    Inherits TextBox
    'プロパティ
    'カンマ編集フラグ
    Private pvbComma As Boolean 'Default false
    <System.ComponentModel.Category("AxNum")> _
    <System.ComponentModel.Description("ｶﾝﾏ編集を有効にするかどうかを示します。")> _
    Public Property ucComma() As Boolean
        Get
            Return pvbComma
        End Get
        Set(ByVal value As Boolean)
            ' Changing the flag rebuilds the mask, and pvsub_Init also resets the text to zero.
            pvbComma = value
            pvsub_Init()
        End Set
    End Property

    'EmptyからZero変換フラグ
    Private pvbEmptToZero As Boolean 'Default false
    <System.ComponentModel.Category("AxNum")> _
    <System.ComponentModel.Description("Emptyの場合、Zeroの表示を有効にするかどうかを示します。")> _
    Public Property ucEmptToZero() As Boolean
        Get
            Return pvbEmptToZero
        End Get
        Set(ByVal value As Boolean)
            ' Rebuilds the mask and resets the text to zero, the same as ucComma.
            pvbEmptToZero = value
            pvsub_Init()
        End Set
    End Property

    '数値
    Private pvsValue As String
    <System.ComponentModel.Category("AxNum")> _
    <System.ComponentModel.Description("数値のみを返します。")> _
    ReadOnly Property ucValue() As Long '数値のみを返す
        Get
            ' The commas are removed before the numeric test, so "1,234" gives 1234; empty or
            ' non-numeric text gives 0.
            pvsValue = System.Text.RegularExpressions.Regex.Replace(Me.Text, ",", "")
            If Not IsNumeric(pvsValue) Then
                pvsValue = 0
            End If
            Return pvsValue
        End Get
    End Property

    '変換MASK
    Private pvsMask As String

    '編集チェンジフラグ
    Private pvbChangeFlg As Boolean

    '最大値
    Private pvlMin As Long
    <System.ComponentModel.Category("AxNum")> _
    <System.ComponentModel.Description("入力可能最大値")> _
    Public Property ucMax値() As Long
        Get
            ' Reads pvlMax. Both bounds start at 0, so until they are set only zero passes
            ' pvsub_HaniChk and every other digit is rejected.
            Return pvlMax
        End Get
        Set(ByVal value As Long)
            pvlMax = value
        End Set
    End Property

    '最少値
    Private pvlMax As Long
    <System.ComponentModel.Category("AxNum")> _
    <System.ComponentModel.Description("入力可能最小値")> _
    Public Property ucMin値() As Long
        Get
            Return pvlMin
        End Get
        Set(ByVal value As Long)
            pvlMin = value
        End Set
    End Property

    'Old値
    Private pvsOldValue As String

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
    <System.ComponentModel.Category("AxNum")> _
    <System.ComponentModel.Description("フォーカス取得時の背景色です。")> _
    Public Property ucFocusColor() As Color
        Get
            Return pvoFocusColor
        End Get
        Set(ByVal value As Color)
            pvoFocusColor = value
            ' Setting the focus colour also takes the current BackColor as the colour that OnLeave
            ' restores.
            pvoOriginalBackColor = BackColor
        End Set
    End Property

    ''' <summary>
    ''' フォーカス取得時にフォントスタイルをBoldにする
    ''' </summary>
    Private pvbFocusFont As Boolean
    <System.ComponentModel.Category("AxNum")> _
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
    <System.ComponentModel.Category("AxNum")> _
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
            ' When this is False, OnKeyPress swallows Enter, Escape and Tab.
            pvbBeep = value
        End Set
    End Property

    'イベント
    Public Sub New()
        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' Right-aligned, and the caret logic in TextChanged counts digits from the right-hand end.
        Me.TextAlign = HorizontalAlignment.Right
    End Sub

    ''' <summary>
    ''' Holds the value from entry, without commas, so TextChanged can fall back to it when a digit
    ''' would break the range.
    ''' </summary>
    Private Sub NumericTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus
        'このイベントを経由したら常にこの値を通す'
        pvbChangeFlg = False

        'OLD値を保持する'
        pvsOldValue = System.Text.RegularExpressions.Regex.Replace(Me.Text, ",", "")
        If pvsOldValue = "" Then
            ' A field with a blank mask shows empty text; storing "0" keeps the fallback numeric.
            pvsOldValue = "0"
        End If
    End Sub

    ''' <summary>
    ''' Handles text that was never range-checked as a whole, such as a lone "-" or 0 when zero lies
    ''' outside the bounds, by writing a formatted zero. With the "#" or "#,###" masks that zero
    ''' shows as empty text.
    ''' </summary>
    Private Sub NumericTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus
        '範囲外ならZEROにする'
        If Not pvsub_HaniChk(Me.Text) Then
            pvbChangeFlg = True
            Me.Text = String.Format("{0:" + pvsMask + "}", 0)
            pvbChangeFlg = False
        End If
    End Sub

    Private Sub NumericTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.TextChanged
        'CARETPOSの修復をするために必要
        Dim l_DigitsRight As Integer = System.Text.RegularExpressions.Regex.Matches(Me.Text.Substring(Me.SelectionStart), "[0-9]").Count
        Dim l_sStr As String = Me.Text
        Dim l_Chk_sStr As String = ""
        Dim l_Ret_sStr As String = ""
        Dim ii As Integer

        'プログラムの中で文字を変換した時'
        If pvbChangeFlg Then
            ' Text written by the control raises this event again, and this exit keeps that write
            ' from being reprocessed.
            Exit Sub
        End If

        ' Commas and every other non-digit are dropped here, so formatted text is parsed again
        ' cleanly. A minus is kept only as the first character kept.
        For ii = 1 To Len(l_sStr)
            l_Chk_sStr = l_sStr.Substring(ii - 1, 1)

            '先頭の-のみ有効とする'
            If l_Ret_sStr = "" And l_Chk_sStr = "-" Then
                l_Ret_sStr = l_Chk_sStr
                Continue For
            End If

            '数値チェック'
            If Not pvsub_MojiChk(l_Chk_sStr) Then
                Continue For
            End If

            '最小値　最大地チェック'
            If pvsub_HaniChk(l_Ret_sStr + l_Chk_sStr) Then
                ' The digit is kept only if the string built so far stays within the bounds. For
                ' example, with max 500, typing "9" after "50" fails at "509".
                l_Ret_sStr = l_Ret_sStr + l_Chk_sStr
                Continue For
            Else
                '入力を受け付けない'
                pvbChangeFlg = True
                ' Reverts to the last accepted value.
                Me.Text = String.Format("{0:" + pvsMask + "}", pvsOldValue)
                ' Using the old value here means the formatting step below rewrites the text with
                ' the mask and resets the caret.
                l_Ret_sStr = pvsOldValue
                pvbChangeFlg = False
                Exit For
            End If
        Next ii

        If l_Ret_sStr = "" Then
            ' Nothing was kept, so the value becomes zero. It is written with the mask, which is
            ' empty text under "#" or "#,###".
            l_Ret_sStr = "0"
            pvsOldValue = l_Ret_sStr
            pvbChangeFlg = True
            Me.Text = String.Format("{0:" + pvsMask + "}", CLng(l_Ret_sStr))

            'SelectionStart の設定'
            Me.SelectionStart = 1
            pvbChangeFlg = False
        Else
            'MINUS　CHK'
            If l_Ret_sStr = "-" Then
                ' A lone minus is written as it is, because CLng could not parse it, so the user
                ' can go on typing a negative number.
                pvbChangeFlg = True
                Me.Text = l_Ret_sStr
                'SelectionStart の設定'
                Me.SelectionStart = 2
                pvbChangeFlg = False
                Exit Sub
            End If

            'CARETPOSの修復をするために必要'
            'sStrの数値を初期化する'
            If IsNumeric(l_Ret_sStr) Then
                ' Goes through CLng so that leading zeros are removed before formatting, for
                ' example "007" becomes "7".
                l_Ret_sStr = CLng(l_Ret_sStr)
            Else
                l_Ret_sStr = 0
            End If

            l_Ret_sStr = String.Format("{0:" + pvsMask + "}", CLng(l_Ret_sStr))
            pvbChangeFlg = True
            Me.Text = l_Ret_sStr
            ' This becomes the fallback for the next rejected keystroke.
            pvsOldValue = System.Text.RegularExpressions.Regex.Replace(Me.Text, ",", "")
            pvbChangeFlg = False

            'SelectionStart の設定'
            ' The caret keeps the same digits to its right, e.g. typing the fourth
            ' digit of "1234" at the end gives "1,234" with caret 5.
            Me.SelectionStart = pvsub_CaretPos(l_Ret_sStr, l_DigitsRight)
        End If
    End Sub

    'サブルーチン
    Private Sub pvsub_Init()
        ' Comma flag on gives "#,##0" or "#,###", off gives "0" or "#". The zero flag decides
        ' whether zero shows as "0" or as empty text.
        If pvbComma Then
            If pvbEmptToZero Then
                pvsMask = "#,##0"
            Else
                pvsMask = "#,###"
            End If
        Else
            If pvbEmptToZero Then
                pvsMask = "0"
            Else
                pvsMask = "#"
            End If

        End If

        ' Runs through TextChanged with the flag clear, so the text is rebuilt at once under the
        ' new mask.
        Me.Text = String.Format("{0:" + pvsMask + "}", 0)

    End Sub

    Private Function pvsub_MojiChk(ByVal psMoji As String) As Boolean
        ' True only for one or more ASCII digits, so "-", "," and full-width digits return False.
        If System.Text.RegularExpressions.Regex.IsMatch(psMoji, "^[0-9]+$") Then
            pvsub_MojiChk = True
        Else
            pvsub_MojiChk = False
        End If
    End Function

    ''' <summary>
    ''' Caret position in psText that leaves piDigitsRight digits to its right, placed before any separator.
    ''' </summary>
    Private Function pvsub_CaretPos(ByVal psText As String, ByVal piDigitsRight As Integer) As Integer
        ' Walks left from the end, counting digits and stepping past a comma just to the left. For
        ' "1,234" with 3 digits to the right: 5→4→3→2, then past the comma to 1, so the caret sits
        ' before the separator.
        Dim p As Integer = psText.Length
        Do While p > 0 AndAlso (piDigitsRight > 0 OrElse psText.Substring(p - 1, 1) = ",")
            p = p - 1
            If pvsub_MojiChk(psText.Substring(p, 1)) Then
                piDigitsRight = piDigitsRight - 1
            End If
        Loop
        Return p
    End Function

    Private Function pvsub_HaniChk(ByVal psMoji As String) As Boolean
        ' Empty text counts as 0. The bounds are inclusive, and CDec allows the comparison for
        ' text that is longer than a Long can hold.
        If psMoji = "" Then
            psMoji = "0"
        End If

        ' Text that is not numeric, such as a lone "-", is treated as out of range.
        If IsNumeric(psMoji) Then
            If CDec(psMoji) < pvlMin Or CDec(psMoji) > pvlMax Then
                pvsub_HaniChk = False
            Else
                pvsub_HaniChk = True
            End If
        Else
            '数値でない'
            pvsub_HaniChk = False
        End If
    End Function

    ''' <summary>
    ''' enabled && readonly=false のときBackColor変更
    ''' フォントをBoldに変更
    ''' 文字列をSelect
    ''' </summary>
    ''' <param name="e"></param>
    Protected Overrides Sub OnEnter(ByVal e As System.EventArgs)
        ' Nothing compares against Color.Empty, so the original colour is captured only on the
        ' first entry or when ucFocusColor sets it. The focus colour defaults to LightPink if it
        ' was never set.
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

            ' A new bold Font is made on every entry, and OnLeave disposes it.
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
        ' The colour is restored only when the control is editable, which matches the condition
        ' OnEnter uses to change it.
        If Me.Enabled AndAlso Not Me.ReadOnly Then
            'オリジナル背景色への復元
            BackColor = pvoOriginalBackColor
        End If

        ' pvoOriginalFont is non-null only after OnEnter made a bold font, so the dispose and
        ' restore run once for each entry.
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

        ' The colour is captured before the base call, so it is taken before this override changes
        ' BackColor.
        If pvoOriginalBackColor = Nothing Then
            'オリジナル背景色の取得
            pvoOriginalBackColor = BackColor
        End If

        MyBase.OnEnabledChanged(e)

        ' Disabled shows SystemColors.Control. Read-only shows ucReadOnlyColor, or Control when
        ' that colour is unset. Editable shows the captured original colour.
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

        ' With beep off, or while read-only, Enter, Escape and Tab are marked handled so the base
        ' TextBox does not process those characters.
        If pvbBeep = False OrElse Me.ReadOnly Then

            If e.KeyChar = ChrW(Keys.Enter) OrElse e.KeyChar = ChrW(Keys.Escape) OrElse e.KeyChar = ChrW(Keys.Tab) Then
                e.Handled = True
            End If

        End If

        MyBase.OnKeyPress(e)

    End Sub
End Class
End Namespace
