Imports System.Data.SqlClient

Public Class SQLBaseRepository
    ''' <summary>
    ''' Read once when the repository is built and reused by every method, each of which opens and
    ''' disposes its own connection.
    ''' </summary>
    Private ReadOnly connectionString As String

    Public Sub New()
        connectionString = ConnectionHelper.GetConnectionString()
    End Sub

    Public Function AddRecord(tableName As String, columns As Dictionary(Of String, Object)) As Boolean
        ' For columns {Name, Age} this builds "INSERT INTO T (Name,Age) VALUES (@Name,@Age)", so
        ' the dictionary keys serve as both column names and parameter names. An empty dictionary
        ' yields empty lists, which the server rejects with an exception.
        Dim insertQuery As String = String.Format("INSERT INTO {0} ({1}) VALUES ({2})", tableName, String.Join(",", columns.Keys), String.Join(",", columns.Keys.Select(Function(c) "@" & c)))
        Using connection As New SqlConnection(connectionString)
            Using command As New SqlCommand(insertQuery, connection)
                For Each col In columns
                    ' The "@" prefix added here matches the placeholders built above, so callers
                    ' pass bare keys.
                    command.Parameters.AddWithValue("@" & col.Key, col.Value)
                Next

                connection.Open()
                Dim rowsAffected As Integer = command.ExecuteNonQuery()
                ' Returning inside the Using blocks still disposes the command and connection.
                Return rowsAffected > 0
            End Using
        End Using
    End Function
    ''' <summary>
    ''' Fill opens and closes the connection itself, so there is no Open call here. The condition is
    ''' required because WHERE is always emitted.
    ''' </summary>
    Public Function SelectRecords(tableName As String, condition As String, Optional parameters As Dictionary(Of String, Object) = Nothing) As DataTable
        ' The condition text is inserted as written; any values it references should appear as
        ' @name placeholders backed by the parameters dictionary.
        Dim selectQuery As String = String.Format("SELECT * FROM {0} WHERE {1}", tableName, condition)
        Using connection As New SqlConnection(connectionString)
            Using command As New SqlCommand(selectQuery, connection)
                If parameters IsNot Nothing Then
                    For Each param In parameters
                        ' Keys are given without "@", so a condition written as "Id = @Id" pairs
                        ' with the key "Id".
                        command.Parameters.AddWithValue("@" & param.Key, param.Value)
                    Next
                End If

                Dim adapter As New SqlDataAdapter(command)
                Dim dataTable As New DataTable()
                adapter.Fill(dataTable)
                Return dataTable
            End Using
        End Using
    End Function
    ''' <summary>
    ''' fields goes verbatim into the select list, so it may hold expressions and aliases.
    ''' </summary>
    Public Function SelectRecordsPartial(tableName As String, fields As String, condition As String, Optional parameters As Dictionary(Of String, Object) = Nothing) As DataTable
        ' With fields "Name, COUNT(*) AS N", the resulting query is "SELECT Name, COUNT(*) AS N
        ' FROM T WHERE ...".
        Dim selectQuery As String = String.Format("SELECT {0} FROM {1} WHERE {2}", fields, tableName, condition)
        Using connection As New SqlConnection(connectionString)
            Using command As New SqlCommand(selectQuery, connection)
                If parameters IsNot Nothing Then
                    For Each param In parameters
                        command.Parameters.AddWithValue("@" & param.Key, param.Value)
                    Next
                End If

                Dim adapter As New SqlDataAdapter(command)
                Dim dataTable As New DataTable()
                adapter.Fill(dataTable)
                Return dataTable
            End Using
        End Using
    End Function
    Public Function EditRecord(tableName As String, columns As Dictionary(Of String, Object), condition As String, Optional parameters As Dictionary(Of String, Object) = Nothing) As Boolean
        ' For columns {Name, Age} this produces "Name = @Name,Age = @Age", which reuses the same
        ' bare-key-to-"@" naming as AddRecord.
        Dim setClause As String = String.Join(",", columns.Keys.[Select](Function(c) $"{c} = @{c}"))
        ' The WHERE clause is always emitted, so a condition must be supplied even to update every
        ' row.
        Dim updateQuery As String = String.Format("UPDATE {0} SET {1} WHERE {2}", tableName, setClause, condition)

        Using connection As New SqlConnection(connectionString)
            Using command As New SqlCommand(updateQuery, connection)
                For Each col In columns
                    command.Parameters.AddWithValue("@" & col.Key, col.Value)
                Next

                If parameters IsNot Nothing Then
                    For Each param In parameters
                        ' Condition parameters share one parameter collection with the SET values,
                        ' so their names should differ from the column keys.
                        command.Parameters.AddWithValue("@" & param.Key, param.Value)
                    Next
                End If

                connection.Open()
                Dim rowsAffected As Integer = command.ExecuteNonQuery()
                ' This returns True when at least one row changed, whether one row or many
                ' matched, and False when none matched.
                Return rowsAffected > 0
            End Using
        End Using
    End Function
    ''' <summary>
    ''' Returns False when no row matched; only database errors throw.
    ''' </summary>
    Public Function DeleteRecord(tableName As String, condition As String, Optional parameters As Dictionary(Of String, Object) = Nothing) As Boolean
        ' As with SelectRecords, the condition is required here because WHERE is always present in
        ' the statement.
        Dim deleteQuery As String = String.Format("DELETE FROM {0} WHERE {1}", tableName, condition)

        Using connection As New SqlConnection(connectionString)
            Using command As New SqlCommand(deleteQuery, connection)
                If parameters IsNot Nothing Then
                    For Each param In parameters
                        command.Parameters.AddWithValue("@" & param.Key, param.Value)
                    Next
                End If

                connection.Open()
                Dim rowsAffected As Integer = command.ExecuteNonQuery()
                ' ExecuteNonQuery reports the number of rows deleted, so multi-row deletes also
                ' return True.
                Return rowsAffected > 0
            End Using
        End Using
    End Function

End Class
