''' <summary>
''' Checks a pair of numeric pins against tbl_Funcionarios. On a match it stores the pins, user id
''' and name in GlobalVariables for later queries. A failed check leaves the earlier GlobalVariables
''' values as they were.
''' </summary>
Public Class LoginFunctions
    Private repository As SQLBaseRepository
    Public Sub New()
        repository = New SQLBaseRepository()
    End Sub
    Public Function checkLoginCredentials(userPin As Integer, passPin As Integer) As Boolean

        Dim condition As String = "intNumeroInterno = @userPin AND intPin = @passPin"

        Dim parameters = New Dictionary(Of String, Object) From {
                {"userPin", userPin},
                {"passPin", passPin}
            }

        Dim result As DataTable = repository.SelectRecords("tbl_Funcionarios", condition, parameters)
        If result.Rows.Count > 0 Then
            GlobalVariables.userPin = userPin
            GlobalVariables.passPin = passPin
            ' The id comes from the first column and the name from the third column of the first
            ' matching row.
            GlobalVariables.userId = Convert.ToInt32(result.Rows(0)(0))
            GlobalVariables.userName = result.Rows(0)(2)
        End If
        Return result.Rows.Count > 0

    End Function
End Class
