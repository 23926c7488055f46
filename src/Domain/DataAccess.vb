Imports System.Configuration
Imports System.Reflection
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

        Public Shared Sub Execute(ByVal command As SqliteCommand, ByVal sql As String, ByVal ParamArray parameters() As Object)
            command.CommandText = sql
            AddParameters(command, parameters)
            command.ExecuteNonQuery()
        End Sub

        ''' <summary>
        ''' Writes a row of table: the given pairs, then each value of the DTO (its lists aside) in
        ''' the column of the property's name. Returns the new row's id.
        ''' </summary>
        Public Shared Function Insert(ByVal command As SqliteCommand, ByVal table As String, ByVal dto As Object, ByVal ParamArray pairs() As Object) As Long
            Dim values As New List(Of Object)(pairs)
            For Each member As PropertyInfo In dto.GetType().GetProperties()
                If Not member.PropertyType.IsGenericType Then
                    values.Add(member.Name)
                    values.Add(member.GetValue(dto, Nothing))
                End If
            Next
            Dim columns As New List(Of String)
            For i As Integer = 0 To values.Count - 2 Step 2
                columns.Add(CStr(values(i)))
                values(i) = "@" & values(i)
            Next
            Execute(command, "INSERT INTO " & table & " (" & String.Join(", ", columns) & ") VALUES (@" & String.Join(", @", columns) & ")", values.ToArray())
            command.CommandText = "SELECT last_insert_rowid()"
            Return CLng(command.ExecuteScalar())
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
