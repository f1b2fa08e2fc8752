' Carries the reading and the converted text of a finished string conversion to event handlers;
' both are fixed when the object is built and exposed only through read-only properties.
Imports System.ComponentModel

Namespace IMEComp

    ''' <summary>文字列変換処理が完了した時のイベントです。</summary>
    Public Class ConvertedEventArgs : Inherits EventArgs

        Private m_Furigana As String
        Private m_Result As String

        ''' <summary>
        ''' f becomes FuriganaString and r becomes ResultString; neither is checked, so Nothing
        ''' passes straight through.
        ''' </summary>
        Public Sub New(ByVal f As String, ByVal r As String)

            m_Furigana = f
            m_Result = r

        End Sub

        ''' <summary>ふりがなの文字列を取得します。</summary>
        Public ReadOnly Property FuriganaString() As String

            Get
                Return Me.m_Furigana
            End Get

        End Property

        ''' <summary>変換結果の文字列を取得します。</summary>
        Public ReadOnly Property ResultString() As String

            Get
                Return Me.m_Result
            End Get

        End Property

    End Class

End Namespace
