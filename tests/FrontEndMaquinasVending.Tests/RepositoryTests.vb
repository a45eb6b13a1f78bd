Imports System.Data.SqlClient

Public Class RepositoryTests
    <Fact>
    Public Sub RecordsAreAddedReadEditedAndDeletedWithParameters()
        Dim repository As New SQLBaseRepository()
        Dim id = New Dictionary(Of String, Object) From {{"id", 90}}
        Assert.True(repository.AddRecord("tbl_Artigos", New Dictionary(Of String, Object) From {{"intId", 90}, {"stringNome", "Capacete"}, {"stringCaminhoImagem", "capacete.png"}}))
        Assert.Equal("Capacete", repository.SelectRecords("tbl_Artigos", "intId = @id", id).Rows(0)("stringNome"))
        Assert.True(repository.EditRecord("tbl_Artigos", New Dictionary(Of String, Object) From {{"stringNome", "Capacete Branco"}}, "intId = @id", id))
        Dim selected = repository.SelectRecordsPartial("tbl_Artigos", "stringNome AS nome", "intId = @id", id)
        Assert.Equal("Capacete Branco", selected.Rows(0)("nome"))
        ' DeleteRecord and EditRecord return False when no row matches, as the second delete and
        ' the edit after it show.
        Assert.True(repository.DeleteRecord("tbl_Artigos", "intId = @id", id))
        Assert.False(repository.DeleteRecord("tbl_Artigos", "intId = @id", id))
        Assert.False(repository.EditRecord("tbl_Artigos", New Dictionary(Of String, Object) From {{"stringNome", "x"}}, "intId = @id", id))
    End Sub

    <Fact>
    Public Sub AFailingStatementReachesTheCallerAsSqlException()
        Dim repository As New SQLBaseRepository()
        ' Errors are not turned into False or Nothing. A missing table and an insert reusing intId
        ' 1, which must already exist for this test, both throw to the caller.
        Assert.Throws(Of SqlException)(Function() repository.SelectRecords("tbl_Inexistente", "1 = 1"))
        Assert.Throws(Of SqlException)(Function() repository.AddRecord("tbl_Artigos", New Dictionary(Of String, Object) From {{"intId", 1}, {"stringNome", "Duplicado"}, {"stringCaminhoImagem", "x.png"}}))
    End Sub
End Class
