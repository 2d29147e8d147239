Imports System.Configuration
Imports System.IO
Imports System.Web
Imports Mono.Data.Sqlite

Namespace Cylaza.Mediware.CAS.Core

    ''' <summary>
    ''' The site's SQLite database (connection string "Registration" in web.config). The first time it is
    ''' opened and its file is missing, it is made from App_Data/schema.sql.
    ''' Values are handed as an object whose public properties become the parameters @Name.
    ''' </summary>
    Friend Module Database

        ''' <summary>
        ''' Serializes the file check, the open and the schema run across requests, so two first
        ''' requests cannot both see the file missing and both run schema.sql.
        ''' </summary>
        Private ReadOnly CreateLock As New Object

        ''' <summary>
        ''' Each call opens a new connection that the caller owns and must dispose; when the
        ''' database file was missing, the schema script runs on this same connection before it is
        ''' returned.
        ''' </summary>
        Private Function Open() As SqliteConnection
            Dim ConnectionString As String = ConfigurationManager.ConnectionStrings("Registration").ConnectionString
            Dim Connection As New SqliteConnection(ConnectionString)
            Dim AppData As String = Path.Combine(HttpRuntime.AppDomainAppPath, "App_Data")
            SyncLock CreateLock
                ' The |DataDirectory| token is replaced by App_Data plus a separator so
                ' File.Exists tests the real path; the test is made before Open so it reflects the
                ' file as it was before this connection touched it.
                Dim IsNew As Boolean = Not File.Exists(New SqliteConnectionStringBuilder(ConnectionString).DataSource.Replace("|DataDirectory|", AppData & Path.DirectorySeparatorChar))
                Connection.Open()
                If IsNew Then
                    ' The whole schema file goes in as one command text and is run with a single
                    ' ExecuteNonQuery.
                    Using Command As New SqliteCommand(File.ReadAllText(Path.Combine(AppData, "schema.sql")), Connection)
                        Command.ExecuteNonQuery()
                    End Using
                End If
            End SyncLock
            Return Connection
        End Function

        Private Function NewCommand(ByVal Connection As SqliteConnection, ByVal Sql As String, ByVal Values As Object) As SqliteCommand
            Dim Command As New SqliteCommand(Sql, Connection)
            If Values IsNot Nothing Then
                For Each Prop As Reflection.PropertyInfo In Values.GetType.GetProperties
                    If Sql.Contains("@" & Prop.Name) Then
                        Command.Parameters.AddWithValue("@" & Prop.Name, If(Prop.GetValue(Values, Nothing), DBNull.Value))
                    End If
                Next
            End If
            Return Command
        End Function

        Public Function Query(ByVal Sql As String, Optional ByVal Values As Object = Nothing, Optional ByVal Filter As Criteria = Nothing) As DataTable
            Using Connection As SqliteConnection = Open(), Command As SqliteCommand = NewCommand(Connection, Sql, Values)
                ' The filter's WHERE and its @c0, @c1… parameters are appended after the base SQL,
                ' so a filtered query must have no WHERE or ORDER BY of its own.
                If Filter IsNot Nothing Then Command.CommandText &= Filter.ToWhere(Command)
                Dim Table As New DataTable
                Using Adapter As New SqliteDataAdapter(Command)
                    Adapter.Fill(Table)
                End Using
                Return Table
            End Using
        End Function

        ''' <summary>
        ''' Returns the first column of the first row of the result, or Nothing when no row comes
        ''' back; for "INSERT…; SELECT last_insert_rowid()" that is the new row's id.
        ''' </summary>
        Public Function Execute(ByVal Sql As String, ByVal Values As Object) As Object
            Using Connection As SqliteConnection = Open(), Command As SqliteCommand = NewCommand(Connection, Sql, Values)
                Return Command.ExecuteScalar()
            End Using
        End Function

    End Module

End Namespace
