''' <summary>
''' Collects a four-digit PIN from keypad buttons for the user id passed in by the previous form and
''' lights one indicator label per digit entered. The digit, delete and reset handlers all edit the
''' shared codUser string and then call StoreValueAndChangeLabelColors, which repaints the labels
''' and, at four digits, checks the credentials. On success the main menu opens, otherwise a new
''' login form opens, and either way this form closes.
''' </summary>
Public Class FormUserLoginStep2
    Private _userId As String
    Private codUser As String = ""

    ' Constructor that accepts the userId from the previous form
    Public Sub New(userId As String)
        InitializeComponent()
        ' _userId must be numeric, since it goes through Convert.ToInt32 when the credentials are
        ' checked.
        _userId = userId
    End Sub

    Private Sub FormUserLoginStep2_Load(sender As Object, e As EventArgs) Handles Me.Load
    End Sub

    Public Sub Button_Click(sender As Object, e As EventArgs) Handles btn00.Click, btn09.Click, btn08.Click, btn07.Click, btn06.Click, btn05.Click, btn04.Click, btn03.Click, btn02.Click, btn01.Click
        Dim btn As DevExpress.XtraEditors.SimpleButton = TryCast(sender, DevExpress.XtraEditors.SimpleButton)
        Dim valor As String = btn.Text
        ' Caps entry at four digits, e.g. with "123" a click on "7" gives "1237" and starts the
        ' check.
        If codUser.Length < 4 Then
            codUser += valor
            StoreValueAndChangeLabelColors(codUser)
        End If
    End Sub
    Private Sub StoreValueAndChangeLabelColors(value As String)
        Dim str As String = value.Trim()
        ' Each threshold block lights the label at its position and greys those after it, e.g.
        ' length 2 lights one and two and greys three and four.
        If (str.Length < 1) Then
            lblPinOne.ForeColor = ColorTranslator.FromHtml("#D4D8E2")
            lblPinThree.ForeColor = ColorTranslator.FromHtml("#D4D8E2")
            lblPinTwo.ForeColor = ColorTranslator.FromHtml("#D4D8E2")
            lblPinFour.ForeColor = ColorTranslator.FromHtml("#D4D8E2")
        Else
            lblPinOne.ForeColor = ColorTranslator.FromHtml("#0088D0")
        End If
        If (str.Length < 2) Then
            lblPinThree.ForeColor = ColorTranslator.FromHtml("#D4D8E2")
            lblPinTwo.ForeColor = ColorTranslator.FromHtml("#D4D8E2")
            lblPinFour.ForeColor = ColorTranslator.FromHtml("#D4D8E2")
        Else
            lblPinTwo.ForeColor = ColorTranslator.FromHtml("#0088D0")
        End If
        If (str.Length < 3) Then
            lblPinThree.ForeColor = ColorTranslator.FromHtml("#D4D8E2")
            lblPinFour.ForeColor = ColorTranslator.FromHtml("#D4D8E2")
        Else
            lblPinThree.ForeColor = ColorTranslator.FromHtml("#0088D0")
        End If
        If (str.Length < 4) Then
            lblPinFour.ForeColor = ColorTranslator.FromHtml("#D4D8E2")
        Else
            lblPinFour.ForeColor = ColorTranslator.FromHtml("#0088D0")
            Dim login As New LoginFunctions
            ' Convert.ToInt32 drops leading zeros, so "0042" is checked as 42.
            Dim result As Boolean = login.checkLoginCredentials(Convert.ToInt32(_userId), Convert.ToInt32(value))
            If (result = True) Then
                Dim mainMenuForm As New FormMainMenu()
                mainMenuForm.Show()
                Me.Close()
            Else
                Dim newLoginForm As New frmLogin()
                newLoginForm.Show()
                Me.Close()
            End If
        End If
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Try
            ' On an empty codUser, Remove(-1) throws and the empty Catch swallows it, so delete
            ' does nothing.
            codUser = codUser.Remove(codUser.Length - 1)
            StoreValueAndChangeLabelColors(codUser)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        codUser = ""
        StoreValueAndChangeLabelColors(codUser)
    End Sub
End Class
