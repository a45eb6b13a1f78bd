<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class formLevantarMaterialSucesso
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lblMensagem = New System.Windows.Forms.Label()
        Me.btnVoltar = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'lblMensagem
        '
        Me.lblMensagem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMensagem.Font = New System.Drawing.Font("Figtree Light SemiBold", 19.875!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMensagem.Location = New System.Drawing.Point(2, 300)
        Me.lblMensagem.Name = "lblMensagem"
        Me.lblMensagem.Size = New System.Drawing.Size(1436, 130)
        Me.lblMensagem.TabIndex = 0
        Me.lblMensagem.Text = "Material levantado com sucesso"
        Me.lblMensagem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnVoltar
        '
        Me.btnVoltar.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnVoltar.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.btnVoltar.Appearance.Font = New System.Drawing.Font("Figtree Light Light", 20.875!)
        Me.btnVoltar.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnVoltar.Appearance.Options.UseBackColor = True
        Me.btnVoltar.Appearance.Options.UseFont = True
        Me.btnVoltar.Appearance.Options.UseForeColor = True
        Me.btnVoltar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.btnVoltar.Location = New System.Drawing.Point(420, 600)
        Me.btnVoltar.Name = "btnVoltar"
        Me.btnVoltar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnVoltar.Size = New System.Drawing.Size(600, 160)
        Me.btnVoltar.TabIndex = 1
        Me.btnVoltar.Text = "Voltar"
        '
        'formLevantarMaterialSucesso
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1440, 2188)
        Me.Controls.Add(Me.btnVoltar)
        Me.Controls.Add(Me.lblMensagem)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "formLevantarMaterialSucesso"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "formLevantarMaterialSucesso"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblMensagem As Label
    Friend WithEvents btnVoltar As DevExpress.XtraEditors.SimpleButton
End Class
