Option Strict Off
Option Explicit On
Partial Friend Class frmFiltrosWU
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmFiltrosWU))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.btnEspecificacoes = New System.Windows.Forms.Button
        Me.Command2 = New System.Windows.Forms.Button
        Me.Line1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Image2 = New System.Windows.Forms.PictureBox
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.lstReferencias = New System.Windows.Forms.ListBox
        Me.grdAplicacoes = New System.Windows.Forms.DataGrid
        Me.txtReferencia = New System.Windows.Forms.TextBox
        Me.grdNotas = New System.Windows.Forms.DataGrid
        Me.btnAplicacoes = New System.Windows.Forms.Button
        Me.Logo = New System.Windows.Forms.PictureBox
        CType(Me.grdAplicacoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdNotas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnEspecificacoes
        '
        Me.btnEspecificacoes.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnEspecificacoes.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnEspecificacoes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEspecificacoes.ForeColor = System.Drawing.Color.White
        Me.btnEspecificacoes.Location = New System.Drawing.Point(428, 616)
        Me.btnEspecificacoes.Name = "btnEspecificacoes"
        Me.btnEspecificacoes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnEspecificacoes.Size = New System.Drawing.Size(204, 30)
        Me.btnEspecificacoes.TabIndex = 6
        Me.btnEspecificacoes.TabStop = False
        Me.btnEspecificacoes.Text = "Especificações"
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Image = CType(resources.GetObject("Command2.Image"), System.Drawing.Image)
        Me.Command2.Location = New System.Drawing.Point(20, 16)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(96, 33)
        Me.Command2.TabIndex = 5
        Me.Command2.TabStop = False
        Me.Command2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.White
        Me.Line1.Location = New System.Drawing.Point(20, 52)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(760, 1)
        Me.Line1.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(324, 116)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(112, 17)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Aplicações:"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(36, 84)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(100, 17)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Referência:"
        '
        'Image2
        '
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Location = New System.Drawing.Point(256, 104)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(57, 25)
        Me.Image2.TabIndex = 11
        Me.Image2.TabStop = False
        '
        'Image1
        '
        Me.Image1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Location = New System.Drawing.Point(252, 420)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(172, 224)
        Me.Image1.TabIndex = 12
        Me.Image1.TabStop = False
        '
        'lstReferencias
        '
        Me.lstReferencias.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lstReferencias.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstReferencias.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lstReferencias.ItemHeight = 18
        Me.lstReferencias.Location = New System.Drawing.Point(32, 136)
        Me.lstReferencias.Name = "lstReferencias"
        Me.lstReferencias.Size = New System.Drawing.Size(172, 508)
        Me.lstReferencias.TabIndex = 1
        Me.lstReferencias.TabStop = False
        '
        'grdAplicacoes
        '
        Me.grdAplicacoes.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.grdAplicacoes.CaptionBackColor = System.Drawing.SystemColors.ActiveBorder
        Me.grdAplicacoes.CaptionVisible = False
        Me.grdAplicacoes.DataMember = ""
        Me.grdAplicacoes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdAplicacoes.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.grdAplicacoes.HeaderFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdAplicacoes.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdAplicacoes.Location = New System.Drawing.Point(252, 136)
        Me.grdAplicacoes.Name = "grdAplicacoes"
        Me.grdAplicacoes.ReadOnly = True
        Me.grdAplicacoes.Size = New System.Drawing.Size(584, 276)
        Me.grdAplicacoes.TabIndex = 2
        Me.grdAplicacoes.TabStop = False
        '
        'txtReferencia
        '
        Me.txtReferencia.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReferencia.Location = New System.Drawing.Point(32, 104)
        Me.txtReferencia.Name = "txtReferencia"
        Me.txtReferencia.Size = New System.Drawing.Size(172, 26)
        Me.txtReferencia.TabIndex = 0
        Me.txtReferencia.Text = ""
        '
        'grdNotas
        '
        Me.grdNotas.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.grdNotas.CaptionBackColor = System.Drawing.SystemColors.ActiveBorder
        Me.grdNotas.CaptionVisible = False
        Me.grdNotas.DataMember = ""
        Me.grdNotas.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdNotas.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.grdNotas.HeaderFont = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdNotas.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdNotas.Location = New System.Drawing.Point(428, 420)
        Me.grdNotas.Name = "grdNotas"
        Me.grdNotas.ReadOnly = True
        Me.grdNotas.Size = New System.Drawing.Size(408, 188)
        Me.grdNotas.TabIndex = 3
        Me.grdNotas.TabStop = False
        '
        'btnAplicacoes
        '
        Me.btnAplicacoes.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.btnAplicacoes.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnAplicacoes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAplicacoes.ForeColor = System.Drawing.Color.White
        Me.btnAplicacoes.Location = New System.Drawing.Point(636, 616)
        Me.btnAplicacoes.Name = "btnAplicacoes"
        Me.btnAplicacoes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnAplicacoes.Size = New System.Drawing.Size(202, 30)
        Me.btnAplicacoes.TabIndex = 13
        Me.btnAplicacoes.TabStop = False
        Me.btnAplicacoes.Text = "Veículo"
        '
        'Logo
        '
        Me.Logo.Cursor = System.Windows.Forms.Cursors.Default
        Me.Logo.Location = New System.Drawing.Point(784, 4)
        Me.Logo.Name = "Logo"
        Me.Logo.Size = New System.Drawing.Size(113, 120)
        Me.Logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Logo.TabIndex = 17
        Me.Logo.TabStop = False
        '
        'frmFiltrosWU
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(900, 655)
        Me.Controls.Add(Me.Logo)
        Me.Controls.Add(Me.btnAplicacoes)
        Me.Controls.Add(Me.grdNotas)
        Me.Controls.Add(Me.txtReferencia)
        Me.Controls.Add(Me.grdAplicacoes)
        Me.Controls.Add(Me.lstReferencias)
        Me.Controls.Add(Me.btnEspecificacoes)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Image2)
        Me.Controls.Add(Me.Image1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 3)
        Me.MaximizeBox = False
        Me.Name = "frmFiltrosWU"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aplicações por Referência"
        Me.TopMost = True
        CType(Me.grdAplicacoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdNotas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
	Public WithEvents btnEspecificacoes As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents Line1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Friend WithEvents lstReferencias As System.Windows.Forms.ListBox
    Friend WithEvents grdAplicacoes As System.Windows.Forms.DataGrid
    Friend WithEvents txtReferencia As System.Windows.Forms.TextBox
    Friend WithEvents grdNotas As System.Windows.Forms.DataGrid
    Public WithEvents btnAplicacoes As System.Windows.Forms.Button
    Public WithEvents Logo As System.Windows.Forms.PictureBox
#End Region
End Class
