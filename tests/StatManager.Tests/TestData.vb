Imports VistaDB.Provider

''' <summary>
''' Team files for the tests: the sample team (src/Schema.sql and data/sample.sql) in a folder of
''' its own, with the program's shared data folder (COMMON_APP_PATH) beside it.
''' </summary>
Public Module TestData

    Public Function RepoPath(ByVal relative As String) As String
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        While Not File.Exists(Path.Combine(dir, "StatManager.sln"))
            dir = Path.GetDirectoryName(dir.TrimEnd("/"c))
        End While
        Return Path.Combine(dir, relative)
    End Function

    Public Function NewFolder() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "smtest-" & Guid.NewGuid().ToString("N"))
        COMMON_APP_PATH = Path.Combine(dir, "app")
        Directory.CreateDirectory(COMMON_APP_PATH)
        Return dir
    End Function

    ''' <summary>
    ''' Runs an action that shows message boxes, answers each with its default button and returns
    ''' their texts.
    ''' </summary>
    Public Function Messages(ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Using closer As New Timer() With {.Interval = 100}
            AddHandler closer.Tick, Sub()
                                        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                            Dim field = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                            If field IsNot Nothing Then
                                                texts.Add(CStr(field.GetValue(f)))
                                                f.Close()
                                            End If
                                        Next
                                    End Sub
            closer.Start()
            action()
        End Using
        Return texts
    End Function

    ''' <summary>
    ''' Writes the sample team file into a new folder and returns its path.
    ''' </summary>
    Public Function NewSampleFile() As String
        Dim fileName As String = Path.Combine(NewFolder(), "sample.vdb3")
        Dim conn As New VistaDBConnection("Data Source=" & fileName)
        VistaDB.DDA.VistaDBEngine.Connections.OpenDDA().CreateDatabase(fileName, False, DB_PASS, 8, 1033, False).Close()
        conn.Open()
        Dim cmd As New VistaDBCommand(File.ReadAllText(RepoPath("src/Schema.sql")) & File.ReadAllText(RepoPath("data/sample.sql")), conn)
        cmd.ExecuteNonQuery()
        conn.Close()
        Return fileName
    End Function

    ''' <summary>
    ''' Opens a new copy of the sample team as the program's open team file.
    ''' </summary>
    Public Function OpenSample() As String
        Dim fileName As String = NewSampleFile()
        DBConnection = OpenDB(fileName)
        getTeamVariables()
        Return fileName
    End Function
End Module
