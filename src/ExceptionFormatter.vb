' Turns exceptions into multi-line text for display or logging, with property values separated by
' a fixed dash line. The general and XML functions describe the exception itself. The OLE DB
' function instead writes one block for each entry in the exception's Errors collection.
Option Strict On

Imports System.Xml
Imports System.Data.OleDb


Public Class ExceptionFormatter

    '   定数
    Private Const PVS_LINE As String = _
                    "-----------------------------------------------------------------     "   ' 区切り線

    '   例外エラーの整形
    Public Function pufnc_ExceptionEdit(ByVal poException As Exception) As String
        ' The result is two CRLFs, then Message, a dash line, Source, HelpLink and a closing dash
        ' line, with no trailing line break. Inner exceptions and the stack trace are not
        ' included.
        Dim lsException As String
        Dim loException As Exception

        lsException = vbCrLf
        loException = poException

        lsException = lsException & vbCrLf & _
                        "Message = " & loException.Message.ToString & _
                        vbCrLf & PVS_LINE & vbCrLf & _
                        "Source = " & loException.Source & vbCrLf & _
                        "HelpLink = " & loException.HelpLink & vbCrLf & _
                        PVS_LINE

        '   終了処理
        loException = Nothing

        '   呼び出し元への戻り値
        pufnc_ExceptionEdit = lsException

    End Function

    '   XML例外エラーの整形
    Public Function pufnc_XmlExceptionEdit(ByVal poException As XmlException) As String
        Dim lsException As String
        Dim loException As XmlException

        lsException = vbCrLf
        loException = poException

        ' LineNumber and LinePosition locate the failure in the XML input; XmlException reports 0
        ' for them when no position is known.
        lsException = lsException & vbCrLf & _
                        "Message = " & loException.Message & vbCrLf & _
                        PVS_LINE & vbCrLf & _
                        "Source = " & loException.Source & vbCrLf & _
                        "LineNumber = " & loException.LineNumber & vbCrLf & _
                        "LinePosition = " & loException.LinePosition & vbCrLf & _
                        "HelpLink = " & loException.HelpLink & vbCrLf & _
                        PVS_LINE

        '   終了処理
        loException = Nothing

        '   呼び出し元への戻り値
        pufnc_XmlExceptionEdit = lsException

    End Function

    '   MDB例外エラーの整形
    Public Function pufnc_OleDbExceptionEdit(ByVal poException As OleDbException) As String
        Dim lsException As String
        Dim loOleDbError As OleDbError

        lsException = vbCrLf
        ' Unlike the other functions this starts with a single CRLF, so an empty Errors collection
        ' returns just that line break. Each error adds SQLState and message, a dash line, then
        ' source and native error code.
        For Each loOleDbError In poException.Errors
            lsException = lsException & _
                            loOleDbError.SQLState & "  " & loOleDbError.Message & vbCrLf & _
                            PVS_LINE & vbCrLf & _
                            loOleDbError.Source & vbCrLf & _
                            loOleDbError.NativeError & vbCrLf & _
                            PVS_LINE
        Next

        '   呼び出し元への戻り値
        pufnc_OleDbExceptionEdit = lsException

    End Function

End Class
