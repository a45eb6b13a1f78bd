''' <summary>
''' Shows one button per row of a size table and records which one the user clicks. The constructor
''' fills the flow panel from the DataTable it receives. A click stores the button's id and closes
''' the form. The caller reads GetSelectedID after the form closes.
''' </summary>
Public Class frmTamanhos

    ''' <summary>
    ''' Stays -1 when the form closes without a size being clicked, such as on cancel or with an
    ''' empty table.
    ''' </summary>
    Private selectedId As Integer = -1

    Private Sub frmTamanhos_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Me.Close()

    End Sub

    Private Sub LoadDataTableIntoFlowPanel(table As DataTable)
        Dim rowCount As Integer = table.Rows.Count

        If rowCount = 0 Then
            Exit Sub
        End If

        Dim totalWidth As Integer = CInt(flpTamanhos.ClientSize.Width / 2)
        Dim totalHeight As Integer = CInt(flpTamanhos.ClientSize.Height / 4)

        ' Calculate button width & height
        Dim buttonWidth As Integer = CInt(totalWidth / rowCount)
        ' A panel of 400x200 with 4 rows gives totalWidth 200 and totalHeight 50, so each button
        ' is 50x12 after CInt rounding.
        Dim buttonHeight As Integer = CInt(totalHeight / rowCount)


        ' Load the flowLayoutPanel 
        For Each row As DataRow In table.Rows

            Dim btnTamanho As Button = New Button()

            btnTamanho.Text = row("strTamanho").ToString()

            btnTamanho.FlatStyle = FlatStyle.Flat
            btnTamanho.BackColor = Color.FromArgb(52, 152, 219)
            btnTamanho.ForeColor = Color.White
            btnTamanho.Font = New Font("Arial", 10, FontStyle.Bold)
            btnTamanho.Size = New Size(buttonWidth, buttonHeight)

            Dim idTamanho As Integer = Convert.ToInt32(row("intIdTamanho"))

            ' Store the corresponding ID in button's Tag property
            btnTamanho.Tag = idTamanho

            ' Handle the button click event
            AddHandler btnTamanho.Click, AddressOf Button_Click

            flpTamanhos.Controls.Add(btnTamanho)
        Next

    End Sub

    Private Sub Button_Click(sender As Object, e As EventArgs)

        Dim clickedButton As Button = CType(sender, Button)

        ' The Tag was set to the row's intIdTamanho when the button was built.
        selectedId = Convert.ToInt32(clickedButton.Tag)

        Me.Close()

    End Sub

    Public Function GetSelectedID() As Integer
        Return selectedId
    End Function

    Public Sub New(ByVal data As DataTable)

        InitializeComponent()

        ' This must follow InitializeComponent, because flpTamanhos only exists after that call.
        LoadDataTableIntoFlowPanel(data)

    End Sub
End Class
