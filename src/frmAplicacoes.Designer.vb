Partial Class frmAplicacoes
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private components As System.ComponentModel.IContainer

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAplicacoes))
        Me.Command1 = New System.Windows.Forms.Button
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.Line1 = New System.Windows.Forms.Label
        Me.Label_Modelo = New System.Windows.Forms.Label
        Me.Label_Marca = New System.Windows.Forms.Label
        Me.picMotores = New System.Windows.Forms.PictureBox
        Me.picMoto = New System.Windows.Forms.PictureBox
        Me.picBus = New System.Windows.Forms.PictureBox
        Me.picCarro = New System.Windows.Forms.PictureBox
        Me.lstModelos = New System.Windows.Forms.ListBox
        Me.grdAplicacoes = New System.Windows.Forms.DataGrid
        Me.lstMarcas = New System.Windows.Forms.ListBox
        Me.grdFiltros = New System.Windows.Forms.DataGrid
        Me.Logo = New System.Windows.Forms.PictureBox
        CType(Me.grdAplicacoes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdFiltros, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Image = CType(resources.GetObject("Command1.Image"), System.Drawing.Image)
        Me.Command1.Location = New System.Drawing.Point(36, 16)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(104, 33)
        Me.Command1.TabIndex = 9
        Me.Command1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Image1
        '
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
        Me.Image1.Location = New System.Drawing.Point(44, 484)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(713, 28)
        Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1.TabIndex = 18
        Me.Image1.TabStop = False
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.White
        Me.Line1.Location = New System.Drawing.Point(36, 56)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(728, 1)
        Me.Line1.TabIndex = 0
        '
        'Label_Modelo
        '
        Me.Label_Modelo.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Label_Modelo.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Modelo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label_Modelo.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Modelo.ForeColor = System.Drawing.Color.White
        Me.Label_Modelo.Location = New System.Drawing.Point(457, 104)
        Me.Label_Modelo.Name = "Label_Modelo"
        Me.Label_Modelo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Modelo.Size = New System.Drawing.Size(299, 16)
        Me.Label_Modelo.TabIndex = 7
        Me.Label_Modelo.Text = "Modelo"
        Me.Label_Modelo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label_Marca
        '
        Me.Label_Marca.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Label_Marca.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_Marca.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label_Marca.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Marca.ForeColor = System.Drawing.Color.White
        Me.Label_Marca.Location = New System.Drawing.Point(121, 104)
        Me.Label_Marca.Name = "Label_Marca"
        Me.Label_Marca.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_Marca.Size = New System.Drawing.Size(311, 16)
        Me.Label_Marca.TabIndex = 6
        Me.Label_Marca.Text = "Marca"
        Me.Label_Marca.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'picMotores
        '
        Me.picMotores.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMotores.Image = CType(resources.GetObject("picMotores.Image"), System.Drawing.Image)
        Me.picMotores.Location = New System.Drawing.Point(44, 216)
        Me.picMotores.Name = "picMotores"
        Me.picMotores.Size = New System.Drawing.Size(57, 24)
        Me.picMotores.TabIndex = 47
        Me.picMotores.TabStop = False
        '
        'picMoto
        '
        Me.picMoto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picMoto.Image = CType(resources.GetObject("picMoto.Image"), System.Drawing.Image)
        Me.picMoto.Location = New System.Drawing.Point(44, 184)
        Me.picMoto.Name = "picMoto"
        Me.picMoto.Size = New System.Drawing.Size(57, 24)
        Me.picMoto.TabIndex = 46
        Me.picMoto.TabStop = False
        '
        'picBus
        '
        Me.picBus.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picBus.Image = CType(resources.GetObject("picBus.Image"), System.Drawing.Image)
        Me.picBus.Location = New System.Drawing.Point(44, 152)
        Me.picBus.Name = "picBus"
        Me.picBus.Size = New System.Drawing.Size(57, 24)
        Me.picBus.TabIndex = 45
        Me.picBus.TabStop = False
        '
        'picCarro
        '
        Me.picCarro.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picCarro.Image = CType(resources.GetObject("picCarro.Image"), System.Drawing.Image)
        Me.picCarro.Location = New System.Drawing.Point(44, 120)
        Me.picCarro.Name = "picCarro"
        Me.picCarro.Size = New System.Drawing.Size(57, 24)
        Me.picCarro.TabIndex = 44
        Me.picCarro.TabStop = False
        '
        'lstModelos
        '
        Me.lstModelos.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lstModelos.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstModelos.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lstModelos.ItemHeight = 15
        Me.lstModelos.Location = New System.Drawing.Point(456, 120)
        Me.lstModelos.Name = "lstModelos"
        Me.lstModelos.Size = New System.Drawing.Size(300, 124)
        Me.lstModelos.TabIndex = 2
        Me.lstModelos.TabStop = False
        '
        'grdAplicacoes
        '
        Me.grdAplicacoes.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.grdAplicacoes.CaptionBackColor = System.Drawing.SystemColors.ActiveBorder
        Me.grdAplicacoes.CaptionVisible = False
        Me.grdAplicacoes.DataMember = ""
        Me.grdAplicacoes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdAplicacoes.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.grdAplicacoes.HeaderFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdAplicacoes.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdAplicacoes.Location = New System.Drawing.Point(43, 248)
        Me.grdAplicacoes.Name = "grdAplicacoes"
        Me.grdAplicacoes.ReadOnly = True
        Me.grdAplicacoes.Size = New System.Drawing.Size(714, 232)
        Me.grdAplicacoes.TabIndex = 3
        '
        'lstMarcas
        '
        Me.lstMarcas.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lstMarcas.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstMarcas.ForeColor = System.Drawing.Color.Navy
        Me.lstMarcas.ItemHeight = 15
        Me.lstMarcas.Location = New System.Drawing.Point(120, 120)
        Me.lstMarcas.Name = "lstMarcas"
        Me.lstMarcas.Size = New System.Drawing.Size(312, 124)
        Me.lstMarcas.TabIndex = 1
        '
        'grdFiltros
        '
        Me.grdFiltros.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.grdFiltros.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdFiltros.CaptionBackColor = System.Drawing.SystemColors.ActiveBorder
        Me.grdFiltros.CaptionVisible = False
        Me.grdFiltros.ColumnHeadersVisible = False
        Me.grdFiltros.DataMember = ""
        Me.grdFiltros.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdFiltros.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.grdFiltros.HeaderFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdFiltros.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.grdFiltros.LinkColor = System.Drawing.SystemColors.HighlightText
        Me.grdFiltros.Location = New System.Drawing.Point(44, 513)
        Me.grdFiltros.Name = "grdFiltros"
        Me.grdFiltros.ParentRowsVisible = False
        Me.grdFiltros.ReadOnly = True
        Me.grdFiltros.RowHeadersVisible = False
        Me.grdFiltros.RowHeaderWidth = 0
        Me.grdFiltros.SelectionBackColor = System.Drawing.Color.WhiteSmoke
        Me.grdFiltros.Size = New System.Drawing.Size(713, 116)
        Me.grdFiltros.TabIndex = 54
        '
        'Logo
        '
        Me.Logo.Cursor = System.Windows.Forms.Cursors.Default
        Me.Logo.Location = New System.Drawing.Point(772, 8)
        Me.Logo.Name = "Logo"
        Me.Logo.Size = New System.Drawing.Size(113, 120)
        Me.Logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Logo.TabIndex = 63
        Me.Logo.TabStop = False
        '
        'frmAplicacoes
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(898, 653)
        Me.Controls.Add(Me.Logo)
        Me.Controls.Add(Me.grdFiltros)
        Me.Controls.Add(Me.lstMarcas)
        Me.Controls.Add(Me.grdAplicacoes)
        Me.Controls.Add(Me.lstModelos)
        Me.Controls.Add(Me.picMotores)
        Me.Controls.Add(Me.picMoto)
        Me.Controls.Add(Me.picBus)
        Me.Controls.Add(Me.picCarro)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Image1)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.Label_Modelo)
        Me.Controls.Add(Me.Label_Marca)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 3)
        Me.MaximizeBox = False
        Me.Name = "frmAplicacoes"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aplicações"
        CType(Me.grdAplicacoes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFiltros, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Public WithEvents Line1 As System.Windows.Forms.Label
    Public WithEvents Label_Modelo As System.Windows.Forms.Label
    Public WithEvents Label_Marca As System.Windows.Forms.Label
    Public WithEvents picMotores As System.Windows.Forms.PictureBox
    Public WithEvents picMoto As System.Windows.Forms.PictureBox
    Public WithEvents picBus As System.Windows.Forms.PictureBox
    Public WithEvents picCarro As System.Windows.Forms.PictureBox
    Friend WithEvents lstModelos As System.Windows.Forms.ListBox
    Friend WithEvents grdAplicacoes As System.Windows.Forms.DataGrid
    Friend WithEvents lstMarcas As System.Windows.Forms.ListBox
    Friend WithEvents grdFiltros As System.Windows.Forms.DataGrid
    Public WithEvents Logo As System.Windows.Forms.PictureBox
#End Region
End Class
