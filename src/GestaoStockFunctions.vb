''' <summary>
''' Reads and records stock movements for the current machine through SQLBaseRepository. The
''' constructor loads the per-position stock view into data once. inserirStockLinha adds a movement
''' row but does not reload data, so callers call getDados again to see the change. Machine and user
''' ids come from GlobalVariables, so login has to happen first.
''' </summary>
Public Class GestaoStockFunctions
    Public data As DataTable
    Private repository As SQLBaseRepository
    Public Sub New()
        repository = New SQLBaseRepository()
        data = getDados()
    End Sub
    Public Function getDados() As DataTable
        Dim condition As String = "intIdMaquina = @idMaquina"
        Dim parameters = New Dictionary(Of String, Object) From {
            {"idMaquina", GlobalVariables._idMaquina}
            }
        Dim tableName As String = "view_Gest_MovimentosMaquina_StockPorPosicao"
        Dim result As DataTable = repository.SelectRecords(tableName, condition, parameters)
        Return result
    End Function
    Public Function inserirStockLinha(posicao As Integer, idArtigo As Integer, qtd As Integer) As Boolean
        Dim tableName As String = "mov_MovimentosMaquina"
        Dim columns = New Dictionary(Of String, Object) From {
            {"dtmDataMovimento", Date.Now},
            {"intIdMaq", GlobalVariables._idMaquina},
            {"intPosicao", posicao},
            {"intIdUser", GlobalVariables.userId},
            {"intQtd", qtd},
            {"intIdArtigo", idArtigo},
            {"intSinal", 1}
        }


        ' intSinal 1 marks stock coming in; MainMenuFunctions.retirarArtigoMaquina writes -1 for a
        ' removal.
        Dim success As Boolean = repository.AddRecord(tableName, columns)
        Return success
    End Function
End Class
