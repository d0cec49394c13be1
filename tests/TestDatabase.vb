Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test works on a fresh copy of the shipped database, |DataDirectory| pointed at it.
''' </summary>
Friend Module TestDatabase

    Function FreshCopy() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "customers_03.db"), Path.Combine(folder, "customers_03.db"))
        AppDomain.CurrentDomain.SetData("DataDirectory", folder & Path.DirectorySeparatorChar)
        Return Path.Combine(folder, "customers_03.db")
    End Function

    ''' <summary>Runs SQL on the copy as another program would; returns the first column of the rows.</summary>
    Function Sql(ByVal file As String, ByVal text As String) As List(Of String)
        Dim values As New List(Of String)
        Using connection As New SqliteConnection("Data Source=" & file), command As New SqliteCommand(text, connection)
            connection.Open()
            Using reader = command.ExecuteReader()
                While reader.Read()
                    values.Add(If(reader.IsDBNull(0), Nothing, reader.GetValue(0).ToString()))
                End While
            End Using
        End Using
        Return values
    End Function

End Module
