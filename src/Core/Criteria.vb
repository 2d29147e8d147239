Imports Mono.Data.Sqlite

Namespace Cylaza.Mediware.CAS.Core

    ''' <summary>A filter handed to the BLLs' Retrieve methods: field, operator, value and the conjunction to the next condition.</summary>
    Public Class Criteria

        Private ReadOnly Conditions As New List(Of String())
        Private ReadOnly Values As New List(Of Object)

        Public Sub Clear()
            Conditions.Clear()
            Values.Clear()
        End Sub

        Public Sub Add(ByVal Field As String, ByVal Operation As String, ByVal Value As Object, ByVal Conjunction As String)
            Conditions.Add(New String() {Field, Operation, Conjunction})
            Values.Add(Value)
        End Sub

        ''' <summary>The conditions as a WHERE clause whose values are parameters of the command.</summary>
        Friend Function ToWhere(ByVal Command As SqliteCommand) As String
            Dim Sql As New System.Text.StringBuilder
            For i As Integer = 0 To Conditions.Count - 1
                If i > 0 Then
                    Dim Conjunction As String = Conditions(i - 1)(2).Trim
                    Sql.Append(" " & If(Conjunction = "", "AND", Conjunction) & " ")
                End If
                Sql.Append(Conditions(i)(0) & " " & Conditions(i)(1) & " @c" & i)
                Command.Parameters.AddWithValue("@c" & i, If(Values(i), DBNull.Value))
            Next
            Return If(Sql.Length = 0, "", " WHERE " & Sql.ToString)
        End Function

    End Class

End Namespace
