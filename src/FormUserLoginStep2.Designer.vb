<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUserLoginStep2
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
        Me.tlpNumpad = New System.Windows.Forms.TableLayoutPanel()
        Me.SimpleButton13 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn00 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.btn09 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn08 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn07 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn06 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn05 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn04 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn03 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn02 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn01 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnReset = New DevExpress.XtraEditors.SimpleButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblPinTwo = New System.Windows.Forms.Label()
        Me.lblPinThree = New System.Windows.Forms.Label()
        Me.lblPinFour = New System.Windows.Forms.Label()
        Me.lblPinOne = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.tlpNumpad.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpNumpad
        '
        Me.tlpNumpad.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpNumpad.ColumnCount = 3
        Me.tlpNumpad.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpNumpad.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.tlpNumpad.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.tlpNumpad.Controls.Add(Me.SimpleButton13, 0, 3)
        Me.tlpNumpad.Controls.Add(Me.btn00, 0, 3)
        Me.tlpNumpad.Controls.Add(Me.btnDelete, 0, 3)
        Me.tlpNumpad.Controls.Add(Me.btn09, 2, 2)
        Me.tlpNumpad.Controls.Add(Me.btn08, 1, 2)
        Me.tlpNumpad.Controls.Add(Me.btn07, 0, 2)
        Me.tlpNumpad.Controls.Add(Me.btn06, 2, 1)
        Me.tlpNumpad.Controls.Add(Me.btn05, 1, 1)
        Me.tlpNumpad.Controls.Add(Me.btn04, 0, 1)
        Me.tlpNumpad.Controls.Add(Me.btn03, 2, 0)
        Me.tlpNumpad.Controls.Add(Me.btn02, 1, 0)
        Me.tlpNumpad.Controls.Add(Me.btn01, 0, 0)
        Me.tlpNumpad.Location = New System.Drawing.Point(22, 1048)
        Me.tlpNumpad.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpNumpad.Name = "tlpNumpad"
        Me.tlpNumpad.RowCount = 4
        Me.tlpNumpad.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpNumpad.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpNumpad.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpNumpad.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpNumpad.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpNumpad.Size = New System.Drawing.Size(1396, 1462)
        Me.tlpNumpad.TabIndex = 15
        '
        'SimpleButton13
        '
        Me.SimpleButton13.Appearance.Font = New System.Drawing.Font("Figtree Light Light", 39.875!)
        Me.SimpleButton13.Appearance.Options.UseFont = True
        Me.SimpleButton13.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.SimpleButton13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SimpleButton13.Location = New System.Drawing.Point(4, 1099)
        Me.SimpleButton13.Margin = New System.Windows.Forms.Padding(4)
        Me.SimpleButton13.Name = "SimpleButton13"
        Me.SimpleButton13.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.SimpleButton13.Size = New System.Drawing.Size(457, 359)
        Me.SimpleButton13.TabIndex = 19
        '
        'btn00
        '
        Me.btn00.Appearance.Font = New System.Drawing.Font("Figtree Light Light", 39.875!)
        Me.btn00.Appearance.Options.UseFont = True
        Me.btn00.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.btn00.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn00.Location = New System.Drawing.Point(469, 1099)
        Me.btn00.Margin = New System.Windows.Forms.Padding(4)
        Me.btn00.Name = "btn00"
        Me.btn00.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btn00.Size = New System.Drawing.Size(457, 359)
        Me.btn00.TabIndex = 18
        Me.btn00.Text = "0"
        '
        'btnDelete
        '
        Me.btnDelete.Appearance.Font = New System.Drawing.Font("Figtree Light Light", 39.875!)
        Me.btnDelete.Appearance.Options.UseFont = True
        Me.btnDelete.BackgroundImage = My.Resources.Resources.seta
        Me.btnDelete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnDelete.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.btnDelete.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDelete.Location = New System.Drawing.Point(934, 1099)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnDelete.Size = New System.Drawing.Size(458, 359)
        Me.btnDelete.TabIndex = 17
        '
        'btn09
        '
        Me.btn09.Appearance.Font = New System.Drawing.Font("Figtree Light Light", 39.875!)
        Me.btn09.Appearance.Options.UseFont = True
        Me.btn09.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.btn09.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn09.Location = New System.Drawing.Point(934, 734)
        Me.btn09.Margin = New System.Windows.Forms.Padding(4)
        Me.btn09.Name = "btn09"
        Me.btn09.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btn09.Size = New System.Drawing.Size(458, 357)
        Me.btn09.TabIndex = 16
        Me.btn09.Text = "9"
        '
        'btn08
        '
        Me.btn08.Appearance.Font = New System.Drawing.Font("Figtree Light Light", 39.875!)
        Me.btn08.Appearance.Options.UseFont = True
        Me.btn08.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.btn08.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn08.Location = New System.Drawing.Point(469, 734)
        Me.btn08.Margin = New System.Windows.Forms.Padding(4)
        Me.btn08.Name = "btn08"
        Me.btn08.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btn08.Size = New System.Drawing.Size(457, 357)
        Me.btn08.TabIndex = 15
        Me.btn08.Text = "8"
        '
        'btn07
        '
        Me.btn07.Appearance.Font = New System.Drawing.Font("Figtree Light Light", 39.875!)
        Me.btn07.Appearance.Options.UseFont = True
        Me.btn07.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.btn07.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn07.Location = New System.Drawing.Point(4, 734)
        Me.btn07.Margin = New System.Windows.Forms.Padding(4)
        Me.btn07.Name = "btn07"
        Me.btn07.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btn07.Size = New System.Drawing.Size(457, 357)
        Me.btn07.TabIndex = 14
        Me.btn07.Text = "7"
        '
        'btn06
        '
        Me.btn06.Appearance.Font = New System.Drawing.Font("Figtree Light Light", 39.875!)
        Me.btn06.Appearance.Options.UseFont = True
        Me.btn06.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.btn06.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn06.Location = New System.Drawing.Point(934, 369)
        Me.btn06.Margin = New System.Windows.Forms.Padding(4)
        Me.btn06.Name = "btn06"
        Me.btn06.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btn06.Size = New System.Drawing.Size(458, 357)
        Me.btn06.TabIndex = 13
        Me.btn06.Text = "6"
        '
        'btn05
        '
        Me.btn05.Appearance.Font = New System.Drawing.Font("Figtree Light Light", 39.875!)
        Me.btn05.Appearance.Options.UseFont = True
        Me.btn05.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.btn05.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn05.Location = New System.Drawing.Point(469, 369)
        Me.btn05.Margin = New System.Windows.Forms.Padding(4)
        Me.btn05.Name = "btn05"
        Me.btn05.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btn05.Size = New System.Drawing.Size(457, 357)
        Me.btn05.TabIndex = 12
        Me.btn05.Text = "5"
        '
        'btn04
        '
        Me.btn04.Appearance.Font = New System.Drawing.Font("Figtree Light Light", 39.875!)
        Me.btn04.Appearance.Options.UseFont = True
        Me.btn04.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.btn04.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn04.Location = New System.Drawing.Point(4, 369)
        Me.btn04.Margin = New System.Windows.Forms.Padding(4)
        Me.btn04.Name = "btn04"
        Me.btn04.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btn04.Size = New System.Drawing.Size(457, 357)
        Me.btn04.TabIndex = 11
        Me.btn04.Text = "4"
        '
        'btn03
        '
        Me.btn03.Appearance.Font = New System.Drawing.Font("Figtree Light Light", 39.875!)
        Me.btn03.Appearance.Options.UseFont = True
        Me.btn03.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.btn03.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn03.Location = New System.Drawing.Point(934, 4)
        Me.btn03.Margin = New System.Windows.Forms.Padding(4)
        Me.btn03.Name = "btn03"
        Me.btn03.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btn03.Size = New System.Drawing.Size(458, 357)
        Me.btn03.TabIndex = 10
        Me.btn03.Text = "3"
        '
        'btn02
        '
        Me.btn02.Appearance.Font = New System.Drawing.Font("Figtree Light Light", 39.875!)
        Me.btn02.Appearance.Options.UseFont = True
        Me.btn02.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.btn02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn02.Location = New System.Drawing.Point(469, 4)
        Me.btn02.Margin = New System.Windows.Forms.Padding(4)
        Me.btn02.Name = "btn02"
        Me.btn02.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btn02.Size = New System.Drawing.Size(457, 357)
        Me.btn02.TabIndex = 9
        Me.btn02.Text = "2"
        '
        'btn01
        '
        Me.btn01.Appearance.Font = New System.Drawing.Font("Figtree Light Light", 39.875!)
        Me.btn01.Appearance.Options.UseFont = True
        Me.btn01.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.btn01.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btn01.Location = New System.Drawing.Point(4, 4)
        Me.btn01.Margin = New System.Windows.Forms.Padding(4)
        Me.btn01.Name = "btn01"
        Me.btn01.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btn01.Size = New System.Drawing.Size(457, 357)
        Me.btn01.TabIndex = 8
        Me.btn01.Text = "1"
        '
        'btnReset
        '
        Me.btnReset.Appearance.Font = New System.Drawing.Font("Figtree Light", 14.875!)
        Me.btnReset.Appearance.ForeColor = System.Drawing.Color.DarkGray
        Me.btnReset.Appearance.Options.UseFont = True
        Me.btnReset.Appearance.Options.UseForeColor = True
        Me.btnReset.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.btnReset.Location = New System.Drawing.Point(660, 678)
        Me.btnReset.Margin = New System.Windows.Forms.Padding(4)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnReset.Size = New System.Drawing.Size(150, 46)
        Me.btnReset.TabIndex = 14
        Me.btnReset.Text = "Reset"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Figtree Light SemiBold", 19.875!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(412, 382)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(633, 64)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Por favor introduza o PIN"
        '
        'lblPinTwo
        '
        Me.lblPinTwo.AutoSize = True
        Me.lblPinTwo.Font = New System.Drawing.Font("Figtree Light", 125.0!)
        Me.lblPinTwo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblPinTwo.Location = New System.Drawing.Point(538, 274)
        Me.lblPinTwo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPinTwo.Name = "lblPinTwo"
        Me.lblPinTwo.Size = New System.Drawing.Size(237, 401)
        Me.lblPinTwo.TabIndex = 11
        Me.lblPinTwo.Text = "."
        '
        'lblPinThree
        '
        Me.lblPinThree.AutoSize = True
        Me.lblPinThree.Font = New System.Drawing.Font("Figtree Light", 125.0!)
        Me.lblPinThree.ForeColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblPinThree.Location = New System.Drawing.Point(716, 274)
        Me.lblPinThree.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPinThree.Name = "lblPinThree"
        Me.lblPinThree.Size = New System.Drawing.Size(237, 401)
        Me.lblPinThree.TabIndex = 12
        Me.lblPinThree.Text = "."
        '
        'lblPinFour
        '
        Me.lblPinFour.AutoSize = True
        Me.lblPinFour.Font = New System.Drawing.Font("Figtree Light", 125.0!)
        Me.lblPinFour.ForeColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblPinFour.Location = New System.Drawing.Point(892, 274)
        Me.lblPinFour.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPinFour.Name = "lblPinFour"
        Me.lblPinFour.Size = New System.Drawing.Size(237, 401)
        Me.lblPinFour.TabIndex = 13
        Me.lblPinFour.Text = "."
        '
        'lblPinOne
        '
        Me.lblPinOne.AutoSize = True
        Me.lblPinOne.Font = New System.Drawing.Font("Figtree Light", 125.0!)
        Me.lblPinOne.ForeColor = System.Drawing.Color.FromArgb(CType(CType(212, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblPinOne.Location = New System.Drawing.Point(360, 274)
        Me.lblPinOne.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPinOne.Name = "lblPinOne"
        Me.lblPinOne.Size = New System.Drawing.Size(237, 401)
        Me.lblPinOne.TabIndex = 16
        Me.lblPinOne.Text = "."
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.user
        Me.PictureBox1.Location = New System.Drawing.Point(628, 102)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(204, 204)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'FormUserLoginStep2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(192.0!, 192.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1440, 2188)
        Me.Controls.Add(Me.tlpNumpad)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblPinTwo)
        Me.Controls.Add(Me.lblPinThree)
        Me.Controls.Add(Me.lblPinFour)
        Me.Controls.Add(Me.lblPinOne)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FormUserLoginStep2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormUserLoginStep2"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tlpNumpad.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tlpNumpad As TableLayoutPanel
    Friend WithEvents SimpleButton13 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn00 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn09 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn08 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn07 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn06 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn05 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn04 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn03 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn02 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn01 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label1 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents lblPinTwo As Label
    Friend WithEvents lblPinThree As Label
    Friend WithEvents lblPinFour As Label
    Friend WithEvents lblPinOne As Label
End Class
