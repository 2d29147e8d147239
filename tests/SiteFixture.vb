Imports System.IO
Imports System.Net.Http
Imports System.Net.Sockets
Imports Microsoft.Data.Sqlite
Imports Xunit

''' <summary>
''' Starts the built site (scripts/start-site) on a free loopback port from a copy of src/ with a fresh
''' database, and stops it afterwards. The tests of the collection share it, one at a time.
''' </summary>
Public Class SiteFixture
    Implements IDisposable

    Public ReadOnly BaseUrl As String
    ''' <summary>
    ''' A new folder per fixture keeps the site copy and its database apart from any other run.
    ''' </summary>
    Public ReadOnly SiteDir As String = Path.Combine(Path.GetTempPath(), "registration-site-" & Guid.NewGuid.ToString("N"))
    Private ReadOnly Server As Process

    Public Sub New()
        Dim Root As String = AppContext.BaseDirectory
        ' Walks up from the test output folder until it finds the folder holding
        ' scripts/start-site, which is then taken as the root.
        Do Until File.Exists(Path.Combine(Root, "scripts", "start-site"))
            Root = Path.GetDirectoryName(Root)
        Loop
        ' The copy leaves out database files, so each run starts from a fresh database.
        CopySite(Path.Combine(Root, "src"), SiteDir)
        ' Port 0 lets the system choose a free port; the listener is stopped at once so the site
        ' can bind that port itself.
        Dim Listener As New TcpListener(Net.IPAddress.Loopback, 0)
        Listener.Start()
        Dim Port As Integer = CType(Listener.LocalEndpoint, Net.IPEndPoint).Port
        Listener.Stop()
        BaseUrl = "http://127.0.0.1:" & Port
        Dim Start As New ProcessStartInfo(Path.Combine(Root, "scripts", "start-site"))
        Start.Environment("PORT") = Port.ToString
        Start.Environment("SITE_DIR") = SiteDir
        Server = Process.Start(Start)
        Using Client As New HttpClient
            ' Polls the login page up to 120 times, 500 ms apart, about a minute; connection
            ' errors while the server starts are swallowed, and the loop ends either way without
            ' failing.
            For Attempt As Integer = 1 To 120
                Try
                    If Client.GetAsync(BaseUrl & "/Login.aspx").Result.IsSuccessStatusCode Then Exit For
                Catch ex As Exception
                End Try
                Threading.Thread.Sleep(500)
            Next
        End Using
        ' The first signed-in visit makes the database.
        OpenSignedInAsync("/EMR/Registration.aspx").Wait()
    End Sub

    Private Shared Sub CopySite(ByVal Source As String, ByVal Target As String)
        Directory.CreateDirectory(Target)
        For Each Entry As String In Directory.GetFileSystemEntries(Source)
            Dim Name As String = Path.GetFileName(Entry)
            ' Skipped at every depth: obj folders, database files and the error log.
            If Name = "obj" OrElse Name.EndsWith(".db") OrElse Name = "ErrorLog.txt" Then Continue For
            If Directory.Exists(Entry) Then
                CopySite(Entry, Path.Combine(Target, Name))
            Else
                File.Copy(Entry, Path.Combine(Target, Name))
            End If
        Next
    End Sub

    Public Function NewBrowser() As Browser
        Return New Browser(BaseUrl)
    End Function

    ''' <summary>A browser signed in as clerk at hospital H1 for doctor D1, on the page at PathAndQuery.</summary>
    Public Async Function OpenSignedInAsync(ByVal PathAndQuery As String) As Task(Of Browser)
        Dim Browser As Browser = NewBrowser()
        Await Browser.SignInAsync("clerk", "H1", "D1")
        Await Browser.OpenAsync(PathAndQuery)
        Return Browser
    End Function

    ''' <summary>Runs SQL on the site's database, values as @p0, @p1, ...; gives the rows it returns.</summary>
    Public Function Sql(ByVal Text As String, ParamArray Values() As Object) As List(Of Dictionary(Of String, Object))
        ' Opens a new connection per call on the copy's database; StorePatient passes several
        ' statements in one text.
        Using Connection As New SqliteConnection("Data Source=" & Path.Combine(SiteDir, "App_Data", "registration.db")), Command As SqliteCommand = Connection.CreateCommand
            Connection.Open()
            Command.CommandText = Text
            For i As Integer = 0 To Values.Length - 1
                ' Nothing becomes DBNull, so a null can be passed as a value.
                Command.Parameters.AddWithValue("@p" & i, If(Values(i), DBNull.Value))
            Next
            Dim Rows As New List(Of Dictionary(Of String, Object))
            Using Reader As SqliteDataReader = Command.ExecuteReader
                While Reader.Read
                    ' Case-insensitive keys let tests read columns without matching their stored
                    ' case; values keep SQLite's own types, which is why tests expect Long and
                    ' Double.
                    Dim Row As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                    For c As Integer = 0 To Reader.FieldCount - 1
                        Row(Reader.GetName(c)) = Reader.GetValue(c)
                    Next
                    Rows.Add(Row)
                End While
            End Using
            Return Rows
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' True kills the whole process tree the script started; the copy is then deleted.
        Server.Kill(True)
        Server.WaitForExit()
        Directory.Delete(SiteDir, True)
    End Sub

End Class

''' <summary>
''' Gives every class marked Collection("Site") one shared SiteFixture, created once and disposed
''' after the last of them.
''' </summary>
<CollectionDefinition("Site")>
Public Class SiteCollection
    Implements ICollectionFixture(Of SiteFixture)
End Class
