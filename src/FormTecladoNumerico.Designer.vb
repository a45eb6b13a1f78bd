<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormTecladoNumerico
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
        Me.txtInput = New System.Windows.Forms.TextBox()
        Me.tlpNumpad = New System.Windows.Forms.TableLayoutPanel()
        Me.btn01 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn02 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn03 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn04 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn05 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn06 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn07 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn08 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn09 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.btn00 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancelar = New DevExpress.XtraEditors.SimpleButton()
        Me.tlpNumpad.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtInput
        '
        Me.txtInput.Font = New System.Drawing.Font("Microsoft Sans Serif", 40.875!)
        Me.txtInput.Location = New System.Drawing.Point(129, 40)
        Me.txtInput.Name = "txtInput"
        Me.txtInput.ReadOnly = True
        Me.txtInput.Size = New System.Drawing.Size(510, 131)
        Me.txtInput.TabIndex = 0
        Me.txtInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tlpNumpad
        '
        Me.tlpNumpad.ColumnCount = 3
        Me.tlpNumpad.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpNumpad.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.tlpNumpad.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.tlpNumpad.Controls.Add(Me.btn01, 0, 0)
        Me.tlpNumpad.Controls.Add(Me.btn02, 1, 0)
        Me.tlpNumpad.Controls.Add(Me.btn03, 2, 0)
        Me.tlpNumpad.Controls.Add(Me.btn04, 0, 1)
        Me.tlpNumpad.Controls.Add(Me.btn05, 1, 1)
        Me.tlpNumpad.Controls.Add(Me.btn06, 2, 1)
        Me.tlpNumpad.Controls.Add(Me.btn07, 0, 2)
        Me.tlpNumpad.Controls.Add(Me.btn08, 1, 2)
        Me.tlpNumpad.Controls.Add(Me.btn09, 2, 2)
        Me.tlpNumpad.Controls.Add(Me.btnDelete, 0, 3)
        Me.tlpNumpad.Controls.Add(Me.btn00, 1, 3)
        Me.tlpNumpad.Controls.Add(Me.btnOK, 2, 3)
        Me.tlpNumpad.Location = New System.Drawing.Point(24, 200)
        Me.tlpNumpad.Name = "tlpNumpad"
        Me.tlpNumpad.RowCount = 4
        Me.tlpNumpad.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpNumpad.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpNumpad.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpNumpad.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpNumpad.Size = New System.Drawing.Size(720, 680)
        Me.tlpNumpad.TabIndex = 1
        '
        'btn01
        '
        Me.btn01.Appearance.Font = New System.Drawing.Font("Figtree Light Light", 39.875!)
        Me.btn01.Appearance.Options.UseFont = True
        Me.btn01.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn01.Name = "btn01"
        Me.btn01.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btn01.TabIndex = 2
        Me.btn01.Text = "1"
        '
        'btn02
        '
        Me.btn02.Appearance.Font = New System.Drawing.Font("Figtree Light Light", 39.875!)
        Me.btn02.Appearance.Options.UseFont = True
        Me.btn02.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn02.Name = "btn02"
        Me.btn02.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btn02.TabIndex = 3
        Me.btn02.Text = "2"
        '
        'btn03
        '
        Me.btn03.Appearance.Font = New System.Drawing.Font("Figtree Light Light", 39.875!)
        Me.btn03.Appearance.Options.UseFont = True
        Me.btn03.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn03.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn03.Name = "btn03"
        Me.btn03.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btn03.TabIndex = 4
        Me.btn03.Text = "3"
        '
        'btn04
        '
        Me.btn04.Appearance.Font = New System.Drawing.Font("Figtree Light Light", 39.875!)
        Me.btn04.Appearance.Options.UseFont = True
        Me.btn04.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn04.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn04.Name = "btn04"
        Me.btn04.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btn04.TabIndex = 5
        Me.btn04.Text = "4"
        '
        'btn05
        '
        Me.btn05.Appearance.Font = New System.Drawing.Font("Figtree Light Light", 39.875!)
        Me.btn05.Appearance.Options.UseFont = True
        Me.btn05.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn05.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn05.Name = "btn05"
        Me.btn05.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btn05.TabIndex = 6
        Me.btn05.Text = "5"
        '
        'btn06
        '
        Me.btn06.Appearance.Font = New System.Drawing.Font("Figtree Light Light", 39.875!)
        Me.btn06.Appearance.Options.UseFont = True
        Me.btn06.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn06.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn06.Name = "btn06"
        Me.btn06.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btn06.TabIndex = 7
        Me.btn06.Text = "6"
        '
        'btn07
        '
        Me.btn07.Appearance.Font = New System.Drawing.Font("Figtree Light Light", 39.875!)
        Me.btn07.Appearance.Options.UseFont = True
        Me.btn07.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn07.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn07.Name = "btn07"
        Me.btn07.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btn07.TabIndex = 8
        Me.btn07.Text = "7"
        '
        'btn08
        '
        Me.btn08.Appearance.Font = New System.Drawing.Font("Figtree Light Light", 39.875!)
        Me.btn08.Appearance.Options.UseFont = True
        Me.btn08.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn08.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn08.Name = "btn08"
        Me.btn08.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btn08.TabIndex = 9
        Me.btn08.Text = "8"
        '
        'btn09
        '
        Me.btn09.Appearance.Font = New System.Drawing.Font("Figtree Light Light", 39.875!)
        Me.btn09.Appearance.Options.UseFont = True
        Me.btn09.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn09.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn09.Name = "btn09"
        Me.btn09.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btn09.TabIndex = 10
        Me.btn09.Text = "9"
        '
        'btnDelete
        '
        Me.btnDelete.Appearance.Font = New System.Drawing.Font("Figtree Light Light", 39.875!)
        Me.btnDelete.Appearance.Options.UseFont = True
        Me.btnDelete.BackgroundImage = My.Resources.Resources.seta
        Me.btnDelete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnDelete.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnDelete.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnDelete.TabIndex = 11
        '
        'btn00
        '
        Me.btn00.Appearance.Font = New System.Drawing.Font("Figtree Light Light", 39.875!)
        Me.btn00.Appearance.Options.UseFont = True
        Me.btn00.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btn00.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn00.Name = "btn00"
        Me.btn00.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btn00.TabIndex = 12
        Me.btn00.Text = "0"
        '
        'btnOK
        '
        Me.btnOK.Appearance.Font = New System.Drawing.Font("Figtree Light Light", 39.875!)
        Me.btnOK.Appearance.Options.UseFont = True
        Me.btnOK.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnOK.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnOK.Name = "btnOK"
        Me.btnOK.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnOK.TabIndex = 13
        Me.btnOK.Text = "OK"
        '
        'btnCancelar
        '
        Me.btnCancelar.Appearance.Font = New System.Drawing.Font("Figtree Light", 14.875!)
        Me.btnCancelar.Appearance.ForeColor = System.Drawing.Color.DarkGray
        Me.btnCancelar.Appearance.Options.UseFont = True
        Me.btnCancelar.Appearance.Options.UseForeColor = True
        Me.btnCancelar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.btnCancelar.Location = New System.Drawing.Point(300, 920)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnCancelar.Size = New System.Drawing.Size(168, 60)
        Me.btnCancelar.TabIndex = 14
        Me.btnCancelar.Text = "Cancelar"
        '
        'FormTecladoNumerico
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(768, 1024)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.tlpNumpad)
        Me.Controls.Add(Me.txtInput)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormTecladoNumerico"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormTecladoNumerico"
        Me.tlpNumpad.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtInput As TextBox
    Friend WithEvents tlpNumpad As TableLayoutPanel
    Friend WithEvents btn01 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn02 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn03 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn04 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn05 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn06 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn07 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn08 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn09 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn00 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancelar As DevExpress.XtraEditors.SimpleButton
End Class
