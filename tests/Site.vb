Imports System.IO
Imports System.Net.Http
Imports System.Net.Sockets
Imports Xunit

''' <summary>
''' Serves the built site with the README's start command (serve.sh) on a free loopback port, in a
''' site folder of its own, for every test of the "Site" collection.
''' </summary>
Public Class Site
    Implements IDisposable

    Public ReadOnly Root As String
    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "opbt-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly BaseUrl As String
    Private ReadOnly server As Process

    Public Sub New()
        Root = AppContext.BaseDirectory
        While Not File.Exists(Path.Combine(Root, "serve.sh"))
            Root = Path.GetDirectoryName(Root)
        End While
        Dim listener As New TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        Dim port As Integer = CType(listener.LocalEndpoint, Net.IPEndPoint).Port
        listener.Stop()
        Dim start As New ProcessStartInfo("bash", "serve.sh " & port) With {.WorkingDirectory = Root, .RedirectStandardOutput = True}
        start.Environment("SITE_DIR") = Folder
        server = Process.Start(start)
        Dim line As String = server.StandardOutput.ReadLine()
        While line IsNot Nothing AndAlso Not line.StartsWith("http://")
            line = server.StandardOutput.ReadLine()
        End While
        BaseUrl = "http://127.0.0.1:" & port
        Using client As New HttpClient()
            For attempt As Integer = 1 To 120
                Try
                    If client.GetAsync(BaseUrl & "/Login.aspx").Result.IsSuccessStatusCode Then Exit For
                Catch ex As AggregateException
                End Try
                Threading.Thread.Sleep(500)
            Next
        End Using
    End Sub

    ''' <summary>A new database from the schema, as the start command creates it.</summary>
    Public Sub ResetDatabase()
        File.Delete(Path.Combine(Folder, "App_Data", "OPBillTransfer.db"))
        Sql(File.ReadAllText(Path.Combine(Root, "src", "schema.sql")))
    End Sub

    Public Sub LoadExample()
        Sql(File.ReadAllText(Path.Combine(Root, "example-data.sql")))
    End Sub

    ''' <summary>Runs SQL on the site's database with the sqlite3 shell and returns what it prints.</summary>
    Public Function Sql(ByVal statements As String) As String
        Dim start As New ProcessStartInfo("sqlite3", Path.Combine(Folder, "App_Data", "OPBillTransfer.db")) With {.RedirectStandardInput = True, .RedirectStandardOutput = True}
        Using shell As Process = Process.Start(start)
            shell.StandardInput.Write(statements)
            shell.StandardInput.Close()
            Dim output As String = shell.StandardOutput.ReadToEnd()
            shell.WaitForExit()
            Return output.Trim()
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        server.Kill(True)
        server.WaitForExit()
        Directory.Delete(Folder, True)
    End Sub

End Class

<CollectionDefinition("Site")>
Public Class SiteCollection
    Implements ICollectionFixture(Of Site)
End Class
