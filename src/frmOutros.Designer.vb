Partial Class frmOutros
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents Ano As System.Windows.Forms.TextBox
    Public WithEvents Line2 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Line1 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lstNovidades As System.Windows.Forms.ListBox
    Friend WithEvents grdAbolidos As System.Windows.Forms.DataGrid
    Public WithEvents btnEspecificacoes As System.Windows.Forms.Button
    Public WithEvents btnUP As System.Windows.Forms.Button
    Public WithEvents btnDown As System.Windows.Forms.Button
    Public WithEvents Logo As System.Windows.Forms.PictureBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmOutros))
        Me.Command2 = New System.Windows.Forms.Button
        Me.Ano = New System.Windows.Forms.TextBox
        Me.Line2 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Line1 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.lstNovidades = New System.Windows.Forms.ListBox
        Me.grdAbolidos = New System.Windows.Forms.DataGrid
        Me.btnEspecificacoes = New System.Windows.Forms.Button
        Me.btnUP = New System.Windows.Forms.Button
        Me.btnDown = New System.Windows.Forms.Button
        Me.Logo = New System.Windows.Forms.PictureBox
        CType(Me.grdAbolidos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Image = CType(resources.GetObject("Command2.Image"), System.Drawing.Image)
        Me.Command2.Location = New System.Drawing.Point(24, 8)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(100, 33)
        Me.Command2.TabIndex = 8
        Me.Command2.TabStop = False
        Me.Command2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Ano
        '
        Me.Ano.AcceptsReturn = True
        Me.Ano.AutoSize = False
        Me.Ano.BackColor = System.Drawing.SystemColors.Window
        Me.Ano.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ano.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ano.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ano.Location = New System.Drawing.Point(96, 64)
        Me.Ano.MaxLength = 0
        Me.Ano.Name = "Ano"
        Me.Ano.ReadOnly = True
        Me.Ano.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ano.Size = New System.Drawing.Size(57, 28)
        Me.Ano.TabIndex = 0
        Me.Ano.Text = "0"
        Me.Ano.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.Color.White
        Me.Line2.Location = New System.Drawing.Point(24, 44)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(756, 1)
        Me.Line2.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(356, 116)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(169, 17)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Abolidos ou substituídos:"
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.White
        Me.Line1.Location = New System.Drawing.Point(292, 144)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(1, 476)
        Me.Line1.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(28, 120)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(108, 17)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Novo:"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(28, 68)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(48, 17)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Ano:"
        '
        'lstNovidades
        '
        Me.lstNovidades.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lstNovidades.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstNovidades.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lstNovidades.ItemHeight = 19
        Me.lstNovidades.Location = New System.Drawing.Point(28, 140)
        Me.lstNovidades.Name = "lstNovidades"
        Me.lstNovidades.Size = New System.Drawing.Size(204, 441)
        Me.lstNovidades.TabIndex = 1
        Me.lstNovidades.TabStop = False
        '
        'grdAbolidos
        '
        Me.grdAbolidos.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.grdAbolidos.CaptionBackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.grdAbolidos.CaptionVisible = False
        Me.grdAbolidos.DataMember = ""
        Me.grdAbolidos.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdAbolidos.ForeColor = System.Drawing.SystemColors.WindowText
        Me.grdAbolidos.HeaderBackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.grdAbolidos.HeaderFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdAbolidos.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdAbolidos.Location = New System.Drawing.Point(356, 140)
        Me.grdAbolidos.Name = "grdAbolidos"
        Me.grdAbolidos.ReadOnly = True
        Me.grdAbolidos.Size = New System.Drawing.Size(472, 480)
        Me.grdAbolidos.TabIndex = 3
        '
        'btnEspecificacoes
        '
        Me.btnEspecificacoes.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnEspecificacoes.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnEspecificacoes.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEspecificacoes.ForeColor = System.Drawing.Color.White
        Me.btnEspecificacoes.Location = New System.Drawing.Point(28, 584)
        Me.btnEspecificacoes.Name = "btnEspecificacoes"
        Me.btnEspecificacoes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnEspecificacoes.Size = New System.Drawing.Size(204, 36)
        Me.btnEspecificacoes.TabIndex = 13
        Me.btnEspecificacoes.TabStop = False
        Me.btnEspecificacoes.Text = "Especificações"
        '
        'btnUP
        '
        Me.btnUP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnUP.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnUP.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnUP.Image = CType(resources.GetObject("btnUP.Image"), System.Drawing.Image)
        Me.btnUP.Location = New System.Drawing.Point(154, 65)
        Me.btnUP.Name = "btnUP"
        Me.btnUP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnUP.Size = New System.Drawing.Size(20, 28)
        Me.btnUP.TabIndex = 14
        Me.btnUP.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnDown
        '
        Me.btnDown.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnDown.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnDown.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDown.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnDown.Image = CType(resources.GetObject("btnDown.Image"), System.Drawing.Image)
        Me.btnDown.Location = New System.Drawing.Point(76, 65)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnDown.Size = New System.Drawing.Size(20, 28)
        Me.btnDown.TabIndex = 15
        Me.btnDown.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Logo
        '
        Me.Logo.Cursor = System.Windows.Forms.Cursors.Default
        Me.Logo.Location = New System.Drawing.Point(784, 4)
        Me.Logo.Name = "Logo"
        Me.Logo.Size = New System.Drawing.Size(113, 129)
        Me.Logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Logo.TabIndex = 16
        Me.Logo.TabStop = False
        '
        'frmOutros
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(900, 655)
        Me.Controls.Add(Me.Logo)
        Me.Controls.Add(Me.btnDown)
        Me.Controls.Add(Me.btnUP)
        Me.Controls.Add(Me.btnEspecificacoes)
        Me.Controls.Add(Me.grdAbolidos)
        Me.Controls.Add(Me.lstNovidades)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Ano)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label13)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 3)
        Me.MaximizeBox = False
        Me.Name = "frmOutros"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Novidades"
        CType(Me.grdAbolidos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
