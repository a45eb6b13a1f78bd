<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGestaoStock
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblMaquina = New System.Windows.Forms.Label()
        Me.txtPosicao = New System.Windows.Forms.TextBox()
        Me.txtQtd = New System.Windows.Forms.TextBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnReporMaquinaCompleta = New System.Windows.Forms.Button()
        Me.btnGuardarStock = New System.Windows.Forms.Button()
        Me.listViewDados = New System.Windows.Forms.ListView()
        Me.btnVoltar = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.lblMensagem = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblMaquina
        '
        Me.lblMaquina.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMaquina.Font = New System.Drawing.Font("Microsoft Sans Serif", 19.875!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMaquina.Location = New System.Drawing.Point(12, 19)
        Me.lblMaquina.Name = "lblMaquina"
        Me.lblMaquina.Size = New System.Drawing.Size(478, 58)
        Me.lblMaquina.TabIndex = 0
        Me.lblMaquina.Text = "M 252"
        Me.lblMaquina.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPosicao
        '
        Me.txtPosicao.BackColor = System.Drawing.Color.White
        Me.txtPosicao.Font = New System.Drawing.Font("Microsoft Sans Serif", 22.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPosicao.Location = New System.Drawing.Point(23, 67)
        Me.txtPosicao.Name = "txtPosicao"
        Me.txtPosicao.ReadOnly = True
        Me.txtPosicao.Size = New System.Drawing.Size(229, 74)
        Me.txtPosicao.TabIndex = 1
        '
        'txtQtd
        '
        Me.txtQtd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtQtd.BackColor = System.Drawing.Color.White
        Me.txtQtd.Font = New System.Drawing.Font("Microsoft Sans Serif", 22.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQtd.Location = New System.Drawing.Point(316, 67)
        Me.txtQtd.Name = "txtQtd"
        Me.txtQtd.ReadOnly = True
        Me.txtQtd.Size = New System.Drawing.Size(236, 74)
        Me.txtQtd.TabIndex = 2
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.875!)
        Me.btnOK.Location = New System.Drawing.Point(579, 8)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(166, 133)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'btnReporMaquinaCompleta
        '
        Me.btnReporMaquinaCompleta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReporMaquinaCompleta.BackColor = System.Drawing.Color.White
        Me.btnReporMaquinaCompleta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReporMaquinaCompleta.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReporMaquinaCompleta.Location = New System.Drawing.Point(496, 12)
        Me.btnReporMaquinaCompleta.Name = "btnReporMaquinaCompleta"
        Me.btnReporMaquinaCompleta.Size = New System.Drawing.Size(258, 80)
        Me.btnReporMaquinaCompleta.TabIndex = 4
        Me.btnReporMaquinaCompleta.Text = "Repor" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Máquina Completa"
        Me.btnReporMaquinaCompleta.UseVisualStyleBackColor = False
        '
        'btnGuardarStock
        '
        Me.btnGuardarStock.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGuardarStock.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnGuardarStock.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGuardarStock.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.875!)
        Me.btnGuardarStock.ForeColor = System.Drawing.Color.Black
        Me.btnGuardarStock.Location = New System.Drawing.Point(431, 899)
        Me.btnGuardarStock.Name = "btnGuardarStock"
        Me.btnGuardarStock.Size = New System.Drawing.Size(320, 113)
        Me.btnGuardarStock.TabIndex = 5
        Me.btnGuardarStock.Text = "Guardar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Stock"
        Me.btnGuardarStock.UseVisualStyleBackColor = False
        '
        'listViewDados
        '
        Me.listViewDados.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.listViewDados.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.875!)
        Me.listViewDados.FullRowSelect = True
        Me.listViewDados.Location = New System.Drawing.Point(6, 147)
        Me.listViewDados.Name = "listViewDados"
        Me.listViewDados.OwnerDraw = True
        Me.listViewDados.Size = New System.Drawing.Size(742, 647)
        Me.listViewDados.TabIndex = 6
        Me.listViewDados.UseCompatibleStateImageBehavior = False
        Me.listViewDados.View = System.Windows.Forms.View.Details
        '
        'btnVoltar
        '
        Me.btnVoltar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnVoltar.BackColor = System.Drawing.Color.White
        Me.btnVoltar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVoltar.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.875!)
        Me.btnVoltar.Location = New System.Drawing.Point(23, 899)
        Me.btnVoltar.Name = "btnVoltar"
        Me.btnVoltar.Size = New System.Drawing.Size(318, 113)
        Me.btnVoltar.TabIndex = 7
        Me.btnVoltar.Text = "Voltar"
        Me.btnVoltar.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.125!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(27, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(175, 47)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Posição"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.125!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(308, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(244, 47)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Quantidade"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupControl1
        '
        Me.GroupControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl1.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.Controls.Add(Me.lblMensagem)
        Me.GroupControl1.Controls.Add(Me.Label2)
        Me.GroupControl1.Controls.Add(Me.listViewDados)
        Me.GroupControl1.Controls.Add(Me.btnOK)
        Me.GroupControl1.Controls.Add(Me.txtPosicao)
        Me.GroupControl1.Controls.Add(Me.Label1)
        Me.GroupControl1.Controls.Add(Me.txtQtd)
        Me.GroupControl1.Location = New System.Drawing.Point(6, 98)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.ShowCaption = False
        Me.GroupControl1.Size = New System.Drawing.Size(754, 790)
        Me.GroupControl1.TabIndex = 10
        '
        'lblMensagem
        '
        Me.lblMensagem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMensagem.AutoSize = True
        Me.lblMensagem.BackColor = System.Drawing.Color.Transparent
        Me.lblMensagem.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.125!, System.Drawing.FontStyle.Bold)
        Me.lblMensagem.ForeColor = System.Drawing.Color.Green
        Me.lblMensagem.Location = New System.Drawing.Point(73, 446)
        Me.lblMensagem.Name = "lblMensagem"
        Me.lblMensagem.Size = New System.Drawing.Size(617, 47)
        Me.lblMensagem.TabIndex = 10
        Me.lblMensagem.Text = "Stock atualizado com sucesso!"
        Me.lblMensagem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMensagem.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 3000
        '
        'FormGestaoStock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(768, 1024)
        Me.Controls.Add(Me.btnVoltar)
        Me.Controls.Add(Me.btnGuardarStock)
        Me.Controls.Add(Me.lblMaquina)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.btnReporMaquinaCompleta)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormGestaoStock"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormGestaoStock"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblMaquina As Label
    Friend WithEvents txtPosicao As TextBox
    Friend WithEvents txtQtd As TextBox
    Friend WithEvents btnOK As Button
    Friend WithEvents btnReporMaquinaCompleta As Button
    Friend WithEvents btnGuardarStock As Button
    Friend WithEvents listViewDados As ListView
    Friend WithEvents btnVoltar As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lblMensagem As Label
    Friend WithEvents Timer1 As Timer
End Class
