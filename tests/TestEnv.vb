Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Lays out a temporary folder as the program expects: the working folder one level below the
''' folder that holds Mdb/Data.Mdb, made from the shipped schema.
''' </summary>
Public Module TestEnv

    Public Function NewWorkFolder(ByVal withDatabase As Boolean) As String
        Dim root As String = Path.Combine(Path.GetTempPath(), "shogai-" & Guid.NewGuid().ToString("N"))
        Dim work As String = Path.Combine(root, "work")
        Directory.CreateDirectory(work)
        Directory.CreateDirectory(Path.Combine(root, "Mdb"))
        If withDatabase Then
            Dim file As String = Path.Combine(root, "Mdb", "Data.Mdb")
            Using cn As New SqliteConnection("Data Source=" & file)
                cn.Open()
                Using cmd As New SqliteCommand(IO.File.ReadAllText(SchemaPath()), cn)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End If
        Environment.CurrentDirectory = work
        Return root
    End Function

    ''' <summary>Runs SQL directly on the test database, to set up or read back rows.</summary>
    Public Function Query(ByVal sql As String) As DataTable
        Dim table As New DataTable
        Using cn As New SqliteConnection("Data Source=" & Path.GetFullPath(Path.Combine("..", "Mdb", "Data.Mdb")))
            cn.Open()
            Using cmd As New SqliteCommand(sql, cn)
                table.Load(cmd.ExecuteReader())
            End Using
        End Using
        Return table
    End Function

    ''' <summary>Raises a control's KeyDown as the window system hands a key over, modifiers included.</summary>
    Public Sub PressKey(ByVal target As Control, ByVal keyData As Keys)
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, {New KeyEventArgs(keyData)})
    End Sub

    Private Function SchemaPath() As String
        Dim dir As String = Path.GetDirectoryName(GetType(Dialogs).Assembly.Location)
        Do Until IO.File.Exists(Path.Combine(dir, "Mdb", "schema.sql"))
            dir = Path.GetDirectoryName(dir.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        Return Path.Combine(dir, "Mdb", "schema.sql")
    End Function

End Module
