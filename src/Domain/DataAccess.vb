Imports System.Configuration
Imports Mono.Data.Sqlite

Namespace Cylaza.Mediware.CAS.Domain

    ''' <summary>
    ''' Opens the program's SQLite store (connection string "OPBillTransfer") and runs
    ''' parameterised queries on it. Parameters come as pairs: name, value, name, value.
    ''' </summary>
    Friend Class DataAccess

        Public Shared Function OpenConnection() As SqliteConnection
            Dim connection As New SqliteConnection(ConfigurationManager.ConnectionStrings("OPBillTransfer").ConnectionString)
            connection.Open()
            Return connection
        End Function

        Public Shared Function GetTable(ByVal sql As String, ByVal ParamArray parameters() As Object) As DataTable
            Dim table As New DataTable
            Using connection As SqliteConnection = OpenConnection(), command As New SqliteCommand(sql, connection)
                AddParameters(command, parameters)
                Using adapter As New SqliteDataAdapter(command)
                    adapter.Fill(table)
                End Using
            End Using
            Return table
        End Function

        Public Shared Function GetValue(ByVal sql As String, ByVal ParamArray parameters() As Object) As Object
            Using connection As SqliteConnection = OpenConnection(), command As New SqliteCommand(sql, connection)
                AddParameters(command, parameters)
                Return command.ExecuteScalar()
            End Using
        End Function

        Public Shared Sub AddParameters(ByVal command As SqliteCommand, ByVal parameters() As Object)
            command.Parameters.Clear()
            For i As Integer = 0 To parameters.Length - 2 Step 2
                command.Parameters.AddWithValue(CStr(parameters(i)), If(parameters(i + 1), DBNull.Value))
            Next
        End Sub

        ''' <summary>
        ''' Turns a visit list as the page builds it ('12','13' or '') into one parameter a visit,
        ''' added to parameters, and returns their names for an IN list.
        ''' </summary>
        Public Shared Function VisitParameters(ByVal visits As String, ByVal parameters As List(Of Object)) As String
            Dim names As New List(Of String)
            For Each visit As String In visits.Split(","c)
                names.Add("@visit" & names.Count)
                parameters.Add(names(names.Count - 1))
                parameters.Add(visit.Trim().Trim("'"c))
            Next
            Return String.Join(",", names)
        End Function

    End Class

End Namespace
