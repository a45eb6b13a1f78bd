Imports System.IO.Ports

''' <summary>
''' Holds the single shared serial port used to tell the machine which slot to dispense.
''' </summary>
Public NotInheritable Class MaqComunicacao
    Private Shared serialPort As SerialPort

    Private Sub New()
        ' Private constructor to prevent instantiation
    End Sub

    ' Function to open the serial port
    Public Shared Function OpenSerialPort(portName As String, baudRate As Integer, dataBits As Integer, parity As Parity, stopBits As StopBits) As Boolean
        ' Any failure, such as a port already in use or invalid settings, returns False instead of
        ' throwing.
        Try
            serialPort = New SerialPort(portName)
            serialPort.BaudRate = baudRate
            serialPort.DataBits = dataBits
            serialPort.Parity = parity
            serialPort.StopBits = stopBits
            serialPort.Open()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ' Shared method to send numbers as characters
    Public Shared Sub SendNumber(numberToSend As Integer)
        ' Never throws: a closed port or a write error is only written to the console.
        If serialPort IsNot Nothing AndAlso serialPort.IsOpen Then
            Try
                ' Write the number as text to the serial port followed by a newline character
                serialPort.WriteLine(numberToSend.ToString())
            Catch ex As Exception
                Console.WriteLine("Error sending number: " & ex.Message)
            End Try
        Else
            Console.WriteLine("Serial port is not open.")
        End If
    End Sub
End Class
