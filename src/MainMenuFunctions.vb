''' <summary>
''' Serves the main menu after login. It checks whether the logged-in user may use the machine
''' today, verifies the admin pin, lists the user's items for today and, when an item is taken,
''' records the removal and signals the machine. The queries read their ids from GlobalVariables, so
''' the user must already be stored there. checkPosicaoArtigoDisponivel lists positions that still
''' hold an item; retirarArtigoMaquina books one unit out of a given position.
''' </summary>
Public Class MainMenuFunctions
    Private repository As SQLBaseRepository
    Public Sub New()
        repository = New SQLBaseRepository()
    End Sub
    Public Function isAllowedWeekDay() As Boolean

        Dim tableName As String = "tbl_Funcionarios"
        ' Joins the seven access bits, Monday to Sunday, into one seven-character string such as
        ' 1111100, so one column answers for any weekday.
        Dim fields As String = "CONVERT(NVARCHAR(7), 
          CONVERT(NVARCHAR(1), [bitDiasAcessoSegundaFeira]) +
          CONVERT(NVARCHAR(1), [bitDiasAcessoTercaFeira]) +
          CONVERT(NVARCHAR(1), [bitDiasAcessoQuartaFeira]) +
          CONVERT(NVARCHAR(1), [bitDiasAcessoQuintaFeira]) +
          CONVERT(NVARCHAR(1), [bitDiasAcessoSextaFeira]) +
          CONVERT(NVARCHAR(1), [bitDiasAcessoSabado]) +
          CONVERT(NVARCHAR(1), [bitDiasAcessoDomingo])
      ) AS CombinedDiasAcesso"
        Dim condition As String = "intId = @id"
        Dim parameters = New Dictionary(Of String, Object) From {
                {"id", GlobalVariables.userId}
            }
        Dim resultRaw = repository.SelectRecordsPartial(tableName, fields, condition, parameters)

        Dim currentDayOfWeek As Integer = DateTime.Now.DayOfWeek
        ' The combined string starts on Monday and ends on Sunday
        Dim dayIndex As Integer = (currentDayOfWeek + 6) Mod 7
        Dim allowedBit As Char = resultRaw(0)("CombinedDiasAcesso").ToString()(dayIndex)
        ' Only a "0" character denies access; any other character allows it.
        If allowedBit = "0" Then
            Return False
        Else
            Return True
        End If

    End Function
    Public Function checkPinAdministracao(pin As Integer) As Boolean
        Dim tableName As String = "tbl_ConfiguracoesFrontEndMaquina"
        Dim condition As String = "intIdMaquina = @idMaquina"
        Dim parameters = New Dictionary(Of String, Object) From {
                {"idMaquina", GlobalVariables._idMaquina}
            }
        Dim resultRaw = repository.SelectRecords(tableName, condition, parameters)
        ' Only the first configuration row for this machine is compared, and at least one such row
        ' is assumed to exist.
        If resultRaw(0)("intCodigoAdminFrontOffice") = pin Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function getArtigosUtilizador() As DataTable
        ' The date is split into year, month and day to match the view's separate ano, mes and dia
        ' columns, so only today's rows come back.
        Dim currentDate As Date = Date.Now
        Dim ano As Integer = currentDate.Year
        Dim mes As Integer = currentDate.Month
        Dim dia As Integer = currentDate.Day
        Dim condition As String = "intIdUser = @idUser and intIdMaquina = @idMaquina and ano = @ano and mes = @mes and dia = @dia"
        Dim parameters = New Dictionary(Of String, Object) From {
            {"idUser", GlobalVariables.userId},
                {"idMaquina", GlobalVariables._idMaquina},
                {"ano", ano},
                {"mes", mes},
                {"dia", dia}
            }
        Dim tableName As String = "view_Front_QtdDisponivel"
        Dim result As DataTable = repository.SelectRecords(tableName, condition, parameters)
        Return result
    End Function
    Public Function checkPosicaoArtigoDisponivel(idArtigo As Integer) As DataTable
        Dim tableName As String = "view_Gest_MovimentosMaquina_StockPorPosicao"
        ' The ORDER BY travels inside the condition string, so positions with stock left come back
        ' sorted by intSelecao.
        Dim condition As String = "intIdMaquina = @maquina AND intIdArtigo = @artigo and stockAtual > 0
ORDER BY intSelecao"
        Dim parameters = New Dictionary(Of String, Object) From {
            {"maquina", GlobalVariables._idMaquina},
            {"artigo", idArtigo}
        }
        Dim resultRaw As DataTable = repository.SelectRecords(tableName, condition, parameters)
        Return resultRaw
    End Function
    Public Function retirarArtigoMaquina(posicao As Integer, idArtigo As Integer) As Boolean
        Dim tableName As String = "mov_MovimentosMaquina"
        ' One unit leaves the machine, hence intQtd 1 and intSinal -1.
        Dim columns = New Dictionary(Of String, Object) From {
            {"dtmDataMovimento", Date.Now},
            {"intIdMaq", GlobalVariables._idMaquina},
            {"intPosicao", posicao},
            {"intIdUser", GlobalVariables.userId},
            {"intQtd", 1},
            {"intIdArtigo", idArtigo},
            {"intSinal", -1}
        }

        Dim success As Boolean = repository.AddRecord(tableName, columns)
        ' The position goes to the serial port only after the movement is stored; SendNumber
        ' writes it as a text line and only logs to the console if the port is closed or the write
        ' fails.
        If success Then
            MaqComunicacao.SendNumber(posicao)
        End If
        Return success
    End Function
End Class
