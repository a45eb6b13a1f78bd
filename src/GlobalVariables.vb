''' <summary>
''' Holds process-wide shared state: the machine id that scopes the stock, configuration and
''' movement queries, and the logged-in user's pins, id and name. LoginFunctions writes the user
''' fields after a successful check, and the query classes read them. Only ClearAllVariables resets
''' them; it leaves _idMaquina, isStart, IpImagem and portaCOM unchanged.
''' </summary>
Public NotInheritable Class GlobalVariables
    ''' <summary>
    ''' Defaults to 1 and is never changed by the shown code.
    ''' </summary>
    Public Shared _idMaquina As Integer = 1
    Public Shared isStart As Boolean = True

    Private Shared _userPin As Integer
    Private Shared _passPin As Integer
    Private Shared _userId As Integer
    Private Shared _userName As String

    ' Make the constructor private to prevent instantiation
    Private Sub New()
    End Sub

    ' Properties for global variables
    Public Shared Property userName As String
        Get
            Return _userName
        End Get
        Set(value As String)
            _userName = value
        End Set
    End Property
    Public Shared Property userId As Integer
        Get
            Return _userId
        End Get
        Set(value As Integer)
            _userId = value
        End Set
    End Property
    Public Shared Property userPin As Integer
        Get
            Return _userPin
        End Get
        Set(value As Integer)
            _userPin = value
        End Set
    End Property
    Public Shared Property passPin As Integer
        Get
            Return _passPin
        End Get
        Set(value As Integer)
            _passPin = value
        End Set
    End Property
    Public Shared Sub ClearAllVariables()
        _userPin = 0
        _passPin = 0
        _userId = 0
        ' userName becomes an empty string, not Nothing.
        _userName = ""
    End Sub
    Public Shared IpImagem As String
    Public Shared portaCOM As String
End Class
