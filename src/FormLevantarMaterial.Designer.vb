<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLevantarMaterial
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblArtigoSelecionadoNome = New System.Windows.Forms.Label()
        Me.pbArtigoSelecionadoImagem = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtNum01 = New System.Windows.Forms.TextBox()
        Me.txtNum02 = New System.Windows.Forms.TextBox()
        Me.btnReset = New DevExpress.XtraEditors.SimpleButton()
        Me.tlpNumpad = New System.Windows.Forms.TableLayoutPanel()
        Me.btnSair = New DevExpress.XtraEditors.SimpleButton()
        Me.btn00 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.btn09 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn08 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn07 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn06 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn05 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn04 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn03 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn02 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn01 = New DevExpress.XtraEditors.SimpleButton()
        Me.Panel1.SuspendLayout()
        CType(Me.pbArtigoSelecionadoImagem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpNumpad.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Panel1.Controls.Add(Me.lblArtigoSelecionadoNome)
        Me.Panel1.Controls.Add(Me.pbArtigoSelecionadoImagem)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(26, 48)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1388, 164)
        Me.Panel1.TabIndex = 0
        '
        'lblArtigoSelecionadoNome
        '
        Me.lblArtigoSelecionadoNome.AutoSize = True
        Me.lblArtigoSelecionadoNome.Font = New System.Drawing.Font("Figtree Light Light", 14.125!)
        Me.lblArtigoSelecionadoNome.ForeColor = System.Drawing.Color.White
        Me.lblArtigoSelecionadoNome.Location = New System.Drawing.Point(156, 76)
        Me.lblArtigoSelecionadoNome.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblArtigoSelecionadoNome.Name = "lblArtigoSelecionadoNome"
        Me.lblArtigoSelecionadoNome.Size = New System.Drawing.Size(329, 45)
        Me.lblArtigoSelecionadoNome.TabIndex = 3
        Me.lblArtigoSelecionadoNome.Text = "Luvas de Proteção"
        '
        'pbArtigoSelecionadoImagem
        '
        Me.pbArtigoSelecionadoImagem.Image = Global.FrontEndMaquinasVending.My.Resources.Resources.user
        Me.pbArtigoSelecionadoImagem.Location = New System.Drawing.Point(26, 64)
        Me.pbArtigoSelecionadoImagem.Margin = New System.Windows.Forms.Padding(4)
        Me.pbArtigoSelecionadoImagem.Name = "pbArtigoSelecionadoImagem"
        Me.pbArtigoSelecionadoImagem.Size = New System.Drawing.Size(86, 74)
        Me.pbArtigoSelecionadoImagem.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbArtigoSelecionadoImagem.TabIndex = 2
        Me.pbArtigoSelecionadoImagem.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Figtree Light Medium", 9.874999!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(20, 20)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(256, 32)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Artigo Selecionado:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Figtree Light Medium", 16.875!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(648, 442)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(171, 54)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Código"
        '
        'txtNum01
        '
        Me.txtNum01.BackColor = System.Drawing.Color.White
        Me.txtNum01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNum01.Font = New System.Drawing.Font("Figtree Light Light", 40.875!)
        Me.txtNum01.Location = New System.Drawing.Point(598, 530)
        Me.txtNum01.Margin = New System.Windows.Forms.Padding(4)
        Me.txtNum01.Multiline = True
        Me.txtNum01.Name = "txtNum01"
        Me.txtNum01.ReadOnly = True
        Me.txtNum01.Size = New System.Drawing.Size(100, 138)
        Me.txtNum01.TabIndex = 5
        Me.txtNum01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNum02
        '
        Me.txtNum02.BackColor = System.Drawing.Color.White
        Me.txtNum02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNum02.Font = New System.Drawing.Font("Figtree Light Light", 40.875!)
        Me.txtNum02.Location = New System.Drawing.Point(766, 530)
        Me.txtNum02.Margin = New System.Windows.Forms.Padding(4)
        Me.txtNum02.Multiline = True
        Me.txtNum02.Name = "txtNum02"
        Me.txtNum02.ReadOnly = True
        Me.txtNum02.Size = New System.Drawing.Size(100, 138)
        Me.txtNum02.TabIndex = 6
        Me.txtNum02.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnReset
        '
        Me.btnReset.Appearance.Font = New System.Drawing.Font("Figtree Light", 14.875!)
        Me.btnReset.Appearance.ForeColor = System.Drawing.Color.DarkGray
        Me.btnReset.Appearance.Options.UseFont = True
        Me.btnReset.Appearance.Options.UseForeColor = True
        Me.btnReset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnReset.Location = New System.Drawing.Point(656, 718)
        Me.btnReset.Margin = New System.Windows.Forms.Padding(4)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnReset.Size = New System.Drawing.Size(150, 46)
        Me.btnReset.TabIndex = 15
        Me.btnReset.Text = "Reset"
        '
        'tlpNumpad
        '
        Me.tlpNumpad.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpNumpad.ColumnCount = 3
        Me.tlpNumpad.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpNumpad.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.tlpNumpad.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.tlpNumpad.Controls.Add(Me.btnSair, 0, 3)
        Me.tlpNumpad.Controls.Add(Me.btn00, 0, 3)
        Me.tlpNumpad.Controls.Add(Me.btnOK, 0, 3)
        Me.tlpNumpad.Controls.Add(Me.btn09, 2, 2)
        Me.tlpNumpad.Controls.Add(Me.btn08, 1, 2)
        Me.tlpNumpad.Controls.Add(Me.btn07, 0, 2)
        Me.tlpNumpad.Controls.Add(Me.btn06, 2, 1)
        Me.tlpNumpad.Controls.Add(Me.btn05, 1, 1)
        Me.tlpNumpad.Controls.Add(Me.btn04, 0, 1)
        Me.tlpNumpad.Controls.Add(Me.btn03, 2, 0)
        Me.tlpNumpad.Controls.Add(Me.btn02, 1, 0)
        Me.tlpNumpad.Controls.Add(Me.btn01, 0, 0)
        Me.tlpNumpad.Location = New System.Drawing.Point(22, 1182)
        Me.tlpNumpad.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpNumpad.Name = "tlpNumpad"
        Me.tlpNumpad.RowCount = 4
        Me.tlpNumpad.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpNumpad.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpNumpad.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpNumpad.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpNumpad.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpNumpad.Size = New System.Drawing.Size(1396, 1356)
        Me.tlpNumpad.TabIndex = 16
        '
        'btnSair
        '
        Me.btnSair.Appearance.Font = New System.Drawing.Font("Figtree Light Light", 39.875!)
        Me.btnSair.Appearance.Options.UseFont = True
        Me.btnSair.BackgroundImage = Global.FrontEndMaquinasVending.My.Resources.Resources.unnamed__1_
        Me.btnSair.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnSair.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnSair.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSair.Location = New System.Drawing.Point(4, 1021)
        Me.btnSair.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnSair.Size = New System.Drawing.Size(457, 331)
        Me.btnSair.TabIndex = 19
        '
        'btn00
        '
        Me.btn00.Appearance.Font = New System.Drawing.Font("Figtree Light Light", 39.875!)
        Me.btn00.Appearance.Options.UseFont = True
        Me.btn00.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn00.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn00.Location = New System.Drawing.Point(469, 1021)
        Me.btn00.Margin = New System.Windows.Forms.Padding(4)
        Me.btn00.Name = "btn00"
        Me.btn00.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btn00.Size = New System.Drawing.Size(457, 331)
        Me.btn00.TabIndex = 18
        Me.btn00.Text = "0"
        '
        'btnOK
        '
        Me.btnOK.Appearance.Font = New System.Drawing.Font("Figtree Light Light", 39.875!)
        Me.btnOK.Appearance.Options.UseFont = True
        Me.btnOK.BackgroundImage = Global.FrontEndMaquinasVending.My.Resources.Resources.unnamed
        Me.btnOK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnOK.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnOK.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnOK.Enabled = False
        Me.btnOK.Location = New System.Drawing.Point(934, 1021)
        Me.btnOK.Margin = New System.Windows.Forms.Padding(4)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnOK.Size = New System.Drawing.Size(458, 331)
        Me.btnOK.TabIndex = 17
        '
        'btn09
        '
        Me.btn09.Appearance.Font = New System.Drawing.Font("Figtree Light Light", 39.875!)
        Me.btn09.Appearance.Options.UseFont = True
        Me.btn09.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn09.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn09.Location = New System.Drawing.Point(934, 682)
        Me.btn09.Margin = New System.Windows.Forms.Padding(4)
        Me.btn09.Name = "btn09"
        Me.btn09.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btn09.Size = New System.Drawing.Size(458, 331)
        Me.btn09.TabIndex = 16
        Me.btn09.Text = "9"
        '
        'btn08
        '
        Me.btn08.Appearance.Font = New System.Drawing.Font("Figtree Light Light", 39.875!)
        Me.btn08.Appearance.Options.UseFont = True
        Me.btn08.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn08.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn08.Location = New System.Drawing.Point(469, 682)
        Me.btn08.Margin = New System.Windows.Forms.Padding(4)
        Me.btn08.Name = "btn08"
        Me.btn08.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btn08.Size = New System.Drawing.Size(457, 331)
        Me.btn08.TabIndex = 15
        Me.btn08.Text = "8"
        '
        'btn07
        '
        Me.btn07.Appearance.Font = New System.Drawing.Font("Figtree Light Light", 39.875!)
        Me.btn07.Appearance.Options.UseFont = True
        Me.btn07.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn07.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn07.Location = New System.Drawing.Point(4, 682)
        Me.btn07.Margin = New System.Windows.Forms.Padding(4)
        Me.btn07.Name = "btn07"
        Me.btn07.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btn07.Size = New System.Drawing.Size(457, 331)
        Me.btn07.TabIndex = 14
        Me.btn07.Text = "7"
        '
        'btn06
        '
        Me.btn06.Appearance.Font = New System.Drawing.Font("Figtree Light Light", 39.875!)
        Me.btn06.Appearance.Options.UseFont = True
        Me.btn06.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn06.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn06.Location = New System.Drawing.Point(934, 343)
        Me.btn06.Margin = New System.Windows.Forms.Padding(4)
        Me.btn06.Name = "btn06"
        Me.btn06.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btn06.Size = New System.Drawing.Size(458, 331)
        Me.btn06.TabIndex = 13
        Me.btn06.Text = "6"
        '
        'btn05
        '
        Me.btn05.Appearance.Font = New System.Drawing.Font("Figtree Light Light", 39.875!)
        Me.btn05.Appearance.Options.UseFont = True
        Me.btn05.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn05.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn05.Location = New System.Drawing.Point(469, 343)
        Me.btn05.Margin = New System.Windows.Forms.Padding(4)
        Me.btn05.Name = "btn05"
        Me.btn05.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btn05.Size = New System.Drawing.Size(457, 331)
        Me.btn05.TabIndex = 12
        Me.btn05.Text = "5"
        '
        'btn04
        '
        Me.btn04.Appearance.Font = New System.Drawing.Font("Figtree Light Light", 39.875!)
        Me.btn04.Appearance.Options.UseFont = True
        Me.btn04.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn04.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn04.Location = New System.Drawing.Point(4, 343)
        Me.btn04.Margin = New System.Windows.Forms.Padding(4)
        Me.btn04.Name = "btn04"
        Me.btn04.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btn04.Size = New System.Drawing.Size(457, 331)
        Me.btn04.TabIndex = 11
        Me.btn04.Text = "4"
        '
        'btn03
        '
        Me.btn03.Appearance.Font = New System.Drawing.Font("Figtree Light Light", 39.875!)
        Me.btn03.Appearance.Options.UseFont = True
        Me.btn03.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn03.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn03.Location = New System.Drawing.Point(934, 4)
        Me.btn03.Margin = New System.Windows.Forms.Padding(4)
        Me.btn03.Name = "btn03"
        Me.btn03.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btn03.Size = New System.Drawing.Size(458, 331)
        Me.btn03.TabIndex = 10
        Me.btn03.Text = "3"
        '
        'btn02
        '
        Me.btn02.Appearance.Font = New System.Drawing.Font("Figtree Light Light", 39.875!)
        Me.btn02.Appearance.Options.UseFont = True
        Me.btn02.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn02.Location = New System.Drawing.Point(469, 4)
        Me.btn02.Margin = New System.Windows.Forms.Padding(4)
        Me.btn02.Name = "btn02"
        Me.btn02.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btn02.Size = New System.Drawing.Size(457, 331)
        Me.btn02.TabIndex = 9
        Me.btn02.Text = "2"
        '
        'btn01
        '
        Me.btn01.Appearance.Font = New System.Drawing.Font("Figtree Light Light", 39.875!)
        Me.btn01.Appearance.Options.UseFont = True
        Me.btn01.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn01.Location = New System.Drawing.Point(4, 4)
        Me.btn01.Margin = New System.Windows.Forms.Padding(4)
        Me.btn01.Name = "btn01"
        Me.btn01.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btn01.Size = New System.Drawing.Size(457, 331)
        Me.btn01.TabIndex = 8
        Me.btn01.Text = "1"
        '
        'FormLevantarMaterial
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(192.0!, 192.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1440, 2188)
        Me.Controls.Add(Me.tlpNumpad)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.txtNum02)
        Me.Controls.Add(Me.txtNum01)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimumSize = New System.Drawing.Size(1080, 1408)
        Me.Name = "FormLevantarMaterial"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormLevantarMaterial"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.pbArtigoSelecionadoImagem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpNumpad.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents pbArtigoSelecionadoImagem As PictureBox
    Friend WithEvents lblArtigoSelecionadoNome As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txtNum01 As TextBox
    Friend WithEvents txtNum02 As TextBox
    Friend WithEvents btnReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tlpNumpad As TableLayoutPanel
    Friend WithEvents btnSair As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn00 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn09 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn08 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn07 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn06 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn05 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn04 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn03 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn02 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn01 As DevExpress.XtraEditors.SimpleButton
End Class
