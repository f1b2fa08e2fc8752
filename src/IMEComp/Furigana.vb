Namespace IMEComp

    ''' <summary>
    ''' Follows the input committed into a text box and raises Converted with its reading. There is
    ''' no IME interface to ask: kana entered is its own reading, given in half-width katakana, and
    ''' input holding anything else has no known reading and raises nothing.
    ''' </summary>
    Public Class Furigana

        Private WithEvents m_TextBox As TextBox
        Private m_LastText As String

        ''' <summary>変換が完了した時に発生します。</summary>
        Public Event Converted(ByVal sender As Object, ByVal e As ConvertedEventArgs)

        ''' <summary>入力を追う有効・無効を取得または設定します。</summary>
        Public Property Enabled As Boolean

        Public Sub New(ByVal target As TextBox)
            m_TextBox = target
            m_LastText = target.Text
        End Sub

        Private Sub m_TextBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles m_TextBox.TextChanged
            Dim sLast As String = m_LastText
            m_LastText = m_TextBox.Text
            If Not Me.Enabled OrElse Not m_LastText.StartsWith(sLast, StringComparison.Ordinal) Then
                Exit Sub
            End If
            Dim sInput As String = m_LastText.Substring(sLast.Length)
            If sInput.Length = 0 OrElse Not IsKana(sInput) Then
                Exit Sub
            End If
            RaiseEvent Converted(Me, New ConvertedEventArgs(StrConv(sInput, VbStrConv.Katakana Or VbStrConv.Narrow, &H411), sInput))
        End Sub

        ''' <summary>全角・半角のかな、長音、空白だけの文字列なら True を返します。</summary>
        Private Shared Function IsKana(ByVal s As String) As Boolean
            For Each c As Char In s
                Select Case AscW(c)
                    Case &H3041 To &H3096, &H309B To &H309C, &H30A1 To &H30FC, &HFF61 To &HFF9F, &H20, &H3000
                    Case Else
                        Return False
                End Select
            Next
            Return True
        End Function

    End Class

End Namespace
