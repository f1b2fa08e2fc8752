' Stands in for System.Data.OleDb with the Microsoft Jet 4.0 provider, which Mono does not have.
' Only the members the program calls are here; the work is done by SQLite through
' Mono.Data.Sqlite on the file named by Data Source (made from Mdb/schema.sql).
' As with Jet, parameters bind by position to the @names in the SQL text, each value is
' converted by its OleDbType when the command runs, and a missing file fails to open.
Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        [Integer] = 3
        [Date] = 7
        [Boolean] = 11
        UnsignedTinyInt = 17
        VarChar = 200
    End Enum

    Public Class OleDbConnection
        Public Property ConnectionString As String
        Friend pvoDb As SqliteConnection

        Public Sub Open()
            ' Only Data Source is taken from the connection string, so Provider and every other
            ' keyword are ignored, and backslashes become slashes so the path works under Mono.
            Dim sFile As String = Regex.Match(ConnectionString, "Data Source=""?([^"";]*)").Groups(1).Value.Replace("\", "/")
            pvoDb = New SqliteConnection("Data Source=""" & sFile & """;FailIfMissing=True")
            Try
                pvoDb.Open()
            Catch ex As SqliteException
                ' Any SQLite failure on open is reported with this missing-file message, whereas
                ' Jet gives other messages for other open errors.
                Throw New OleDbException("Could not find file '" & sFile & "'.", ex)
            End Try
        End Sub

        Public Sub Close()
            If pvoDb IsNot Nothing Then pvoDb.Close()
        End Sub
    End Class

    Public Class OleDbParameter
        Public Property ParameterName As String
        Public Property OleDbType As OleDbType
        Public Property Value As Object

        ' The value as the provider sends it; a value of the wrong kind fails here.
        Friend Function pufnc_Send() As Object
            If Value Is Nothing OrElse IsDBNull(Value) Then Return DBNull.Value
            Select Case OleDbType
                Case OleDbType.Integer : Return Convert.ToInt32(Value)
                Case OleDbType.UnsignedTinyInt : Return Convert.ToByte(Value)
                Case OleDbType.Date : Return Convert.ToDateTime(Value)
                Case OleDbType.Boolean : Return Convert.ToBoolean(Value)
                Case Else : Return Convert.ToString(Value)
            End Select
        End Function
    End Class

    Public Class OleDbParameterCollection
        Inherits List(Of OleDbParameter)

        ''' <summary>
        ''' piSize is ignored here, unlike the real Add, which stores it as the parameter's Size.
        ''' </summary>
        Public Overloads Function Add(ByVal psName As String, ByVal piType As OleDbType, Optional ByVal piSize As Integer = 0) As OleDbParameter
            Add(New OleDbParameter With {.ParameterName = psName, .OleDbType = piType})
            Return Me(Count - 1)
        End Function

        Default Public Overloads ReadOnly Property Item(ByVal psName As String) As OleDbParameter
            Get
                ' A name not in the collection gives Nothing in this stub, whereas the real
                ' collection throws IndexOutOfRangeException.
                Return Find(Function(p) p.ParameterName = psName)
            End Get
        End Property
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Public Property Connection As OleDbConnection
        ''' <summary>
        ''' CommandType is stored but never read, so every command runs as SQL text.
        ''' </summary>
        Public Property CommandType As CommandType
        Public Property CommandText As String
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Function ExecuteNonQuery() As Integer
            Return pvfnc_Run(Function(oCmd) oCmd.ExecuteNonQuery())
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return pvfnc_Run(Function(oCmd) New OleDbDataReader(oCmd.ExecuteReader()))
        End Function

        ' Each @name in the SQL text takes the next parameter, whatever its name.
        Private Function pvfnc_Run(Of T)(ByVal poWork As Func(Of SqliteCommand, T)) As T
            Using oCmd As New SqliteCommand(Regex.Replace(CommandText, "@\w+", "?"), Connection.pvoDb)
                For i As Integer = 0 To Regex.Matches(CommandText, "@\w+").Count - 1
                    oCmd.Parameters.Add(New SqliteParameter With {.Value = Parameters(i).pufnc_Send()})
                Next
                Try
                    Return poWork(oCmd)
                Catch ex As SqliteException
                    Throw New OleDbException(ex.Message, ex)
                End Try
            End Using
        End Function

        ''' <summary>
        ''' Does nothing, since each run already disposes its SQLite command through the Using
        ''' block.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ' The rows are read when the command runs, so HasRows, Close and binding do not depend on
    ' the reader's position, and the columns carry no key or unique flags.
    Public Class OleDbDataReader
        Inherits DbDataReader
        Implements ComponentModel.IListSource

        Private ReadOnly pvoTable As New DataTable
        Private ReadOnly pvoRows As DataTableReader

        Friend Sub New(ByVal poReader As SqliteDataReader)
            For i As Integer = 0 To poReader.FieldCount - 1
                pvoTable.Columns.Add(poReader.GetName(i), If(poReader.GetDataTypeName(i) = "", GetType(Object), poReader.GetFieldType(i)))
            Next
            Dim oValues(poReader.FieldCount - 1) As Object
            While poReader.Read()
                poReader.GetValues(oValues)
                pvoTable.Rows.Add(oValues)
            End While
            poReader.Close()
            pvoRows = pvoTable.CreateDataReader()
        End Sub

        ' A grid bound to the reader shows its rows.
        Public Function GetList() As IList Implements ComponentModel.IListSource.GetList
            Return pvoTable.DefaultView
        End Function

        Public ReadOnly Property ContainsListCollection As Boolean Implements ComponentModel.IListSource.ContainsListCollection
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return pvoTable.Rows.Count > 0
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return pvoRows(ordinal)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return pvoRows(name)
            End Get
        End Property

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return 0
            End Get
        End Property

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return pvoRows.FieldCount
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return pvoRows.IsClosed
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return -1
            End Get
        End Property

        Public Overrides Sub Close()
            pvoRows.Close()
        End Sub

        Public Overrides Function Read() As Boolean
            Return pvoRows.Read()
        End Function

        Public Overrides Function NextResult() As Boolean
            Return False
        End Function

        Public Overrides Function GetSchemaTable() As DataTable
            Return pvoRows.GetSchemaTable()
        End Function

        Public Overrides Function GetName(ByVal ordinal As Integer) As String
            Return pvoRows.GetName(ordinal)
        End Function

        Public Overrides Function GetOrdinal(ByVal name As String) As Integer
            Return pvoRows.GetOrdinal(name)
        End Function

        Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
            Return pvoRows.GetFieldType(ordinal)
        End Function

        Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
            Return pvoRows.GetDataTypeName(ordinal)
        End Function

        Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
            Return pvoRows.GetValue(ordinal)
        End Function

        Public Overrides Function GetValues(ByVal values() As Object) As Integer
            Return pvoRows.GetValues(values)
        End Function

        Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return pvoRows.IsDBNull(ordinal)
        End Function

        Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
            Return pvoRows.GetBoolean(ordinal)
        End Function

        Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
            Return pvoRows.GetByte(ordinal)
        End Function

        Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Byte, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return pvoRows.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
            Return pvoRows.GetChar(ordinal)
        End Function

        Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Char, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return pvoRows.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetDateTime(ByVal ordinal As Integer) As Date
            Return pvoRows.GetDateTime(ordinal)
        End Function

        Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
            Return pvoRows.GetDecimal(ordinal)
        End Function

        Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
            Return pvoRows.GetDouble(ordinal)
        End Function

        Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
            Return pvoRows.GetFloat(ordinal)
        End Function

        Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
            Return pvoRows.GetGuid(ordinal)
        End Function

        Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
            Return pvoRows.GetInt16(ordinal)
        End Function

        Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
            Return pvoRows.GetInt32(ordinal)
        End Function

        Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
            Return pvoRows.GetInt64(ordinal)
        End Function

        Public Overrides Function GetString(ByVal ordinal As Integer) As String
            Return pvoRows.GetString(ordinal)
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return pvoRows.GetEnumerator()
        End Function
    End Class

    Public Class OleDbError
        Public Property Message As String
        Public Property NativeError As Integer
        Public Property Source As String
        Public Property SQLState As String
    End Class

    Public Class OleDbException
        Inherits Exception

        Public ReadOnly Property Errors As New List(Of OleDbError)

        Friend Sub New(ByVal psMessage As String, ByVal poInner As SqliteException)
            MyBase.New(psMessage, poInner)
            ' NativeError and SQLState both carry SQLite's error code, not Jet's native error
            ' number or the five-character ANSI state the real OleDbError gives.
            Errors.Add(New OleDbError With {.Message = psMessage, .NativeError = poInner.ErrorCode, .Source = poInner.Source, .SQLState = poInner.ErrorCode.ToString()})
        End Sub
    End Class

End Namespace
