' Opens and closes a Jet OLE DB connection to an MDB file and runs commands on it, turning any
' exception into a message box and a False return. Callers open with pufnc_DBOpen, build an
' OleDbCommand on that connection, run it through pufnc_ExecuteNonQuery or pufnc_ExecuteReader,
' then release it with pusub_DBClose. Results come back through ByRef parameters, and one shared
' ExceptionFormatter builds the error text.
Option Explicit Off
Imports Microsoft.VisualBasic
Imports System
Imports System.Data.OleDb

Public Class MdbAccess

    Private pvoComEx As New ExceptionFormatter
    '-----------------------------------------------------
    'MDB接続
    'MDB接続
    Function pufnc_DBOpen(ByRef poMdbCon As OleDbConnection, ByVal psFileNm As String) As Boolean

        Try
            ' The new connection goes into the caller's variable before Open, so even on a False
            ' return the caller holds an unopened connection object.
            poMdbCon = New OleDbConnection()

            Dim sConnectionString As String
            sConnectionString = "Provider=""Microsoft.Jet.OLEDB.4.0"";"
            ' Quoting keeps spaces and semicolons inside the path, e.g. C:\a b\x.mdb gives Data
            ' Source="C:\a b\x.mdb";.
            sConnectionString = sConnectionString & _
                                "Data Source=""" & psFileNm & """;"


            'DBとのｺﾈｸｼｮﾝ設定               
            poMdbCon.ConnectionString = sConnectionString

            poMdbCon.Open()

            Return True

        Catch oOleDbEx As System.Data.OleDb.OleDbException
            MsgBox("データベース接続" & pvoComEx.pufnc_OleDbExceptionEdit(oOleDbEx), MsgBoxStyle.Critical, "Mdbﾌｧｲﾙ Error")
            Return False

        Catch oEx As System.Exception
            MsgBox("データベース接続" & pvoComEx.pufnc_ExceptionEdit(oEx), MsgBoxStyle.Critical, "System Error")
            Return False

        End Try

    End Function

    '-----------------------------------------------------
    'MDB切断
    'MDB切断
    Sub pusub_DBClose(ByRef poMdbCon As OleDbConnection)

        'ｺﾈｸｼｮﾝがあればクローズ
        If Not poMdbCon Is Nothing Then
            poMdbCon.Close()
            ' Clearing the caller's reference makes a second close call do nothing.
            poMdbCon = Nothing
        End If

        System.GC.Collect()

    End Sub

    '-----------------------------------------------------
    'SQL実行（Update,Delete,Insert用）
    'SQL実行（Update,Delete,Insert用）
    Function pufnc_ExecuteNonQuery(ByRef poMdbCmd As OleDbCommand, ByVal psMsg As String, ByRef piCount As Integer) As Boolean
        Try
            With poMdbCmd
                ' On failure piCount keeps whatever value the caller passed in.
                piCount = .ExecuteNonQuery()
            End With

            Return True

        Catch oOleDbEx As System.Data.OleDb.OleDbException
            ' psMsg is the prefix that tells the user which operation failed.
            MsgBox(psMsg & pvoComEx.pufnc_OleDbExceptionEdit(oOleDbEx), MsgBoxStyle.Critical, "Mdbﾌｧｲﾙ Error")
            Return False

        Catch oEx As System.Exception
            MsgBox(psMsg & pvoComEx.pufnc_ExceptionEdit(oEx), MsgBoxStyle.Critical, "System Error")
            Return False

        End Try


    End Function

    '-----------------------------------------------------
    'SQL実行 データリーダー
    'SQL実行 データリーダー
    Function pufnc_ExecuteReader(ByRef poMdbCmd As OleDbCommand, ByVal psMsg As String, ByRef poDataReader As OleDbDataReader) As Boolean
        Try
            With poMdbCmd
                ' The caller owns the returned reader; on failure poDataReader keeps its previous
                ' value.
                poDataReader = .ExecuteReader()
            End With

            Return True

        Catch oOleDbEx As System.Data.OleDb.OleDbException
            MsgBox(psMsg & pvoComEx.pufnc_OleDbExceptionEdit(oOleDbEx), MsgBoxStyle.Critical, "Mdbﾌｧｲﾙ Error")
            Return False

        Catch oEx As System.Exception
            MsgBox(psMsg & pvoComEx.pufnc_ExceptionEdit(oEx), MsgBoxStyle.Critical, "System Error")
            Return False

        End Try

    End Function

End Class
