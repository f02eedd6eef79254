Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Security.Permissions
Partial Public Class frmFiltrosSP
	Inherits System.Windows.Forms.Form

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents ValorMedida As System.Windows.Forms.TextBox
	Public WithEvents OpcaoF As System.Windows.Forms.RadioButton
	Public WithEvents OpcaoE As System.Windows.Forms.RadioButton
	Public WithEvents OpcaoD As System.Windows.Forms.RadioButton
	Public WithEvents OpcaoC As System.Windows.Forms.RadioButton
	Public WithEvents OpcaoB As System.Windows.Forms.RadioButton
	Public WithEvents OpcaoA As System.Windows.Forms.RadioButton
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents Tolerancia As System.Windows.Forms.TextBox
	Public WithEvents Line1 As System.Windows.Forms.Label
	Public WithEvents Label14 As System.Windows.Forms.Label
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents txtReferencia As System.Windows.Forms.TextBox
	Public WithEvents Image1 As System.Windows.Forms.PictureBox
	Friend WithEvents grdSpecs As System.Windows.Forms.DataGrid
	Public WithEvents Image2 As System.Windows.Forms.PictureBox
	Friend WithEvents OpcaoG As System.Windows.Forms.RadioButton
	Friend WithEvents OpcaoH As System.Windows.Forms.RadioButton
	Public WithEvents Label15 As System.Windows.Forms.Label
	Friend WithEvents cbTipo As System.Windows.Forms.ComboBox
	Public WithEvents picAr As System.Windows.Forms.PictureBox
	Public WithEvents picOleo As System.Windows.Forms.PictureBox
	Public WithEvents picGas As System.Windows.Forms.PictureBox
	Public WithEvents picHabit As System.Windows.Forms.PictureBox
	Public WithEvents Label16 As System.Windows.Forms.Label
	Public WithEvents Label17 As System.Windows.Forms.Label
	Public WithEvents Label18 As System.Windows.Forms.Label
	Public WithEvents Label19 As System.Windows.Forms.Label
	Public WithEvents Label20 As System.Windows.Forms.Label
	Public WithEvents Label21 As System.Windows.Forms.Label
	Public WithEvents Label22 As System.Windows.Forms.Label
	Public WithEvents Label23 As System.Windows.Forms.Label
	Public WithEvents Label24 As System.Windows.Forms.Label
	Public WithEvents Label25 As System.Windows.Forms.Label
	Public WithEvents Label26 As System.Windows.Forms.Label
	Public WithEvents Label27 As System.Windows.Forms.Label
	Friend WithEvents btnClearTipo As System.Windows.Forms.Button
	Friend WithEvents btnMontagem As System.Windows.Forms.Button
	Friend WithEvents btnAplicacoes As System.Windows.Forms.Button
	Public WithEvents btnDown As System.Windows.Forms.Button
	Public WithEvents btnUP As System.Windows.Forms.Button
	Friend WithEvents Procurar As System.Windows.Forms.PictureBox
	Public WithEvents Logo As System.Windows.Forms.PictureBox
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmFiltrosSP))
		Me.Command2 = New System.Windows.Forms.Button
		Me.ValorMedida = New System.Windows.Forms.TextBox
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.OpcaoH = New System.Windows.Forms.RadioButton
		Me.OpcaoG = New System.Windows.Forms.RadioButton
		Me.OpcaoF = New System.Windows.Forms.RadioButton
		Me.OpcaoE = New System.Windows.Forms.RadioButton
		Me.OpcaoD = New System.Windows.Forms.RadioButton
		Me.OpcaoC = New System.Windows.Forms.RadioButton
		Me.OpcaoB = New System.Windows.Forms.RadioButton
		Me.OpcaoA = New System.Windows.Forms.RadioButton
		Me.Tolerancia = New System.Windows.Forms.TextBox
		Me.Line1 = New System.Windows.Forms.Label
		Me.Label14 = New System.Windows.Forms.Label
		Me.Label13 = New System.Windows.Forms.Label
		Me.Label12 = New System.Windows.Forms.Label
		Me.Label11 = New System.Windows.Forms.Label
		Me.Label10 = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.txtReferencia = New System.Windows.Forms.TextBox
		Me.Image1 = New System.Windows.Forms.PictureBox
		Me.grdSpecs = New System.Windows.Forms.DataGrid
		Me.Image2 = New System.Windows.Forms.PictureBox
		Me.Label15 = New System.Windows.Forms.Label
		Me.cbTipo = New System.Windows.Forms.ComboBox
		Me.picAr = New System.Windows.Forms.PictureBox
		Me.picOleo = New System.Windows.Forms.PictureBox
		Me.picGas = New System.Windows.Forms.PictureBox
		Me.picHabit = New System.Windows.Forms.PictureBox
		Me.Label16 = New System.Windows.Forms.Label
		Me.Label17 = New System.Windows.Forms.Label
		Me.Label18 = New System.Windows.Forms.Label
		Me.Label19 = New System.Windows.Forms.Label
		Me.Label20 = New System.Windows.Forms.Label
		Me.Label21 = New System.Windows.Forms.Label
		Me.Label22 = New System.Windows.Forms.Label
		Me.Label23 = New System.Windows.Forms.Label
		Me.Label24 = New System.Windows.Forms.Label
		Me.Label25 = New System.Windows.Forms.Label
		Me.Label26 = New System.Windows.Forms.Label
		Me.Label27 = New System.Windows.Forms.Label
		Me.btnClearTipo = New System.Windows.Forms.Button
		Me.btnMontagem = New System.Windows.Forms.Button
		Me.btnAplicacoes = New System.Windows.Forms.Button
		Me.btnDown = New System.Windows.Forms.Button
		Me.btnUP = New System.Windows.Forms.Button
		Me.Procurar = New System.Windows.Forms.PictureBox
		Me.Logo = New System.Windows.Forms.PictureBox
		Me.Frame1.SuspendLayout()
		CType(Me.grdSpecs, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Command2
		'
		Me.Command2.BackColor = System.Drawing.Color.WhiteSmoke
		Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command2.Image = CType(resources.GetObject("Command2.Image"), System.Drawing.Image)
		Me.Command2.Location = New System.Drawing.Point(16, 8)
		Me.Command2.Name = "Command2"
		Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command2.Size = New System.Drawing.Size(96, 33)
		Me.Command2.TabIndex = 28
		Me.Command2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'ValorMedida
		'
		Me.ValorMedida.AcceptsReturn = True
		Me.ValorMedida.AutoSize = False
		Me.ValorMedida.BackColor = System.Drawing.SystemColors.Window
		Me.ValorMedida.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.ValorMedida.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ValorMedida.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ValorMedida.Location = New System.Drawing.Point(68, 160)
		Me.ValorMedida.MaxLength = 0
		Me.ValorMedida.Name = "ValorMedida"
		Me.ValorMedida.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ValorMedida.Size = New System.Drawing.Size(92, 19)
		Me.ValorMedida.TabIndex = 2
		Me.ValorMedida.Text = ""
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer))
		Me.Frame1.Controls.Add(Me.OpcaoH)
		Me.Frame1.Controls.Add(Me.OpcaoG)
		Me.Frame1.Controls.Add(Me.OpcaoF)
		Me.Frame1.Controls.Add(Me.OpcaoE)
		Me.Frame1.Controls.Add(Me.OpcaoD)
		Me.Frame1.Controls.Add(Me.OpcaoC)
		Me.Frame1.Controls.Add(Me.OpcaoB)
		Me.Frame1.Controls.Add(Me.OpcaoA)
		Me.Frame1.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Frame1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
		Me.Frame1.ForeColor = System.Drawing.Color.DimGray
		Me.Frame1.Location = New System.Drawing.Point(24, 96)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(276, 48)
		Me.Frame1.TabIndex = 1
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Medida a pesquisar"
		'
		'OpcaoH
		'
		Me.OpcaoH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.OpcaoH.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
		Me.OpcaoH.Location = New System.Drawing.Point(236, 20)
		Me.OpcaoH.Name = "OpcaoH"
		Me.OpcaoH.Size = New System.Drawing.Size(28, 17)
		Me.OpcaoH.TabIndex = 24
		Me.OpcaoH.Text = "H"
		'
		'OpcaoG
		'
		Me.OpcaoG.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.OpcaoG.Location = New System.Drawing.Point(204, 20)
		Me.OpcaoG.Name = "OpcaoG"
		Me.OpcaoG.Size = New System.Drawing.Size(28, 17)
		Me.OpcaoG.TabIndex = 23
		Me.OpcaoG.Text = "G"
		'
		'OpcaoF
		'
		Me.OpcaoF.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer))
		Me.OpcaoF.Cursor = System.Windows.Forms.Cursors.Default
		Me.OpcaoF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.OpcaoF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.OpcaoF.ForeColor = System.Drawing.Color.DimGray
		Me.OpcaoF.Location = New System.Drawing.Point(172, 20)
		Me.OpcaoF.Name = "OpcaoF"
		Me.OpcaoF.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OpcaoF.Size = New System.Drawing.Size(28, 17)
		Me.OpcaoF.TabIndex = 22
		Me.OpcaoF.TabStop = True
		Me.OpcaoF.Text = "F"
		'
		'OpcaoE
		'
		Me.OpcaoE.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer))
		Me.OpcaoE.Cursor = System.Windows.Forms.Cursors.Default
		Me.OpcaoE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.OpcaoE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.OpcaoE.ForeColor = System.Drawing.Color.DimGray
		Me.OpcaoE.Location = New System.Drawing.Point(140, 20)
		Me.OpcaoE.Name = "OpcaoE"
		Me.OpcaoE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OpcaoE.Size = New System.Drawing.Size(28, 17)
		Me.OpcaoE.TabIndex = 21
		Me.OpcaoE.TabStop = True
		Me.OpcaoE.Text = "E"
		'
		'OpcaoD
		'
		Me.OpcaoD.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer))
		Me.OpcaoD.Cursor = System.Windows.Forms.Cursors.Default
		Me.OpcaoD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.OpcaoD.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.OpcaoD.ForeColor = System.Drawing.Color.DimGray
		Me.OpcaoD.Location = New System.Drawing.Point(108, 20)
		Me.OpcaoD.Name = "OpcaoD"
		Me.OpcaoD.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OpcaoD.Size = New System.Drawing.Size(28, 17)
		Me.OpcaoD.TabIndex = 20
		Me.OpcaoD.TabStop = True
		Me.OpcaoD.Text = "D"
		'
		'OpcaoC
		'
		Me.OpcaoC.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer))
		Me.OpcaoC.Cursor = System.Windows.Forms.Cursors.Default
		Me.OpcaoC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.OpcaoC.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.OpcaoC.ForeColor = System.Drawing.Color.DimGray
		Me.OpcaoC.Location = New System.Drawing.Point(76, 20)
		Me.OpcaoC.Name = "OpcaoC"
		Me.OpcaoC.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OpcaoC.Size = New System.Drawing.Size(28, 17)
		Me.OpcaoC.TabIndex = 19
		Me.OpcaoC.TabStop = True
		Me.OpcaoC.Text = "C"
		'
		'OpcaoB
		'
		Me.OpcaoB.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer))
		Me.OpcaoB.Cursor = System.Windows.Forms.Cursors.Default
		Me.OpcaoB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.OpcaoB.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.OpcaoB.ForeColor = System.Drawing.Color.DimGray
		Me.OpcaoB.Location = New System.Drawing.Point(44, 20)
		Me.OpcaoB.Name = "OpcaoB"
		Me.OpcaoB.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OpcaoB.Size = New System.Drawing.Size(28, 17)
		Me.OpcaoB.TabIndex = 18
		Me.OpcaoB.TabStop = True
		Me.OpcaoB.Text = "B"
		'
		'OpcaoA
		'
		Me.OpcaoA.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer))
		Me.OpcaoA.Checked = True
		Me.OpcaoA.Cursor = System.Windows.Forms.Cursors.Default
		Me.OpcaoA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.OpcaoA.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.OpcaoA.ForeColor = System.Drawing.Color.DimGray
		Me.OpcaoA.Location = New System.Drawing.Point(12, 20)
		Me.OpcaoA.Name = "OpcaoA"
		Me.OpcaoA.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OpcaoA.Size = New System.Drawing.Size(28, 17)
		Me.OpcaoA.TabIndex = 17
		Me.OpcaoA.TabStop = True
		Me.OpcaoA.Text = "A"
		'
		'Tolerancia
		'
		Me.Tolerancia.AcceptsReturn = True
		Me.Tolerancia.AutoSize = False
		Me.Tolerancia.BackColor = System.Drawing.SystemColors.Window
		Me.Tolerancia.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Tolerancia.Enabled = False
		Me.Tolerancia.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Tolerancia.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Tolerancia.Location = New System.Drawing.Point(148, 188)
		Me.Tolerancia.MaxLength = 0
		Me.Tolerancia.Name = "Tolerancia"
		Me.Tolerancia.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Tolerancia.Size = New System.Drawing.Size(52, 20)
		Me.Tolerancia.TabIndex = 5
		Me.Tolerancia.Text = "0"
		Me.Tolerancia.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Line1
		'
		Me.Line1.BackColor = System.Drawing.Color.White
		Me.Line1.Location = New System.Drawing.Point(16, 48)
		Me.Line1.Name = "Line1"
		Me.Line1.Size = New System.Drawing.Size(752, 1)
		Me.Line1.TabIndex = 31
		'
		'Label14
		'
		Me.Label14.BackColor = System.Drawing.Color.Transparent
		Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
		Me.Label14.ForeColor = System.Drawing.Color.DimGray
		Me.Label14.Location = New System.Drawing.Point(24, 160)
		Me.Label14.Name = "Label14"
		Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label14.Size = New System.Drawing.Size(40, 17)
		Me.Label14.TabIndex = 26
		Me.Label14.Text = "Valor:"
		Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label13
		'
		Me.Label13.BackColor = System.Drawing.Color.Transparent
		Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
		Me.Label13.ForeColor = System.Drawing.Color.DimGray
		Me.Label13.Location = New System.Drawing.Point(28, 188)
		Me.Label13.Name = "Label13"
		Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label13.Size = New System.Drawing.Size(96, 17)
		Me.Label13.TabIndex = 23
		Me.Label13.Text = "Tolerância (+/-) :"
		Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label12
		'
		Me.Label12.BackColor = System.Drawing.Color.Transparent
		Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12.ForeColor = System.Drawing.Color.DimGray
		Me.Label12.Location = New System.Drawing.Point(524, 264)
		Me.Label12.Name = "Label12"
		Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label12.Size = New System.Drawing.Size(236, 12)
		Me.Label12.TabIndex = 15
		Me.Label12.Text = "- ""draind plug"""
		Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label11
		'
		Me.Label11.BackColor = System.Drawing.Color.Transparent
		Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label11.ForeColor = System.Drawing.Color.DimGray
		Me.Label11.Location = New System.Drawing.Point(524, 248)
		Me.Label11.Name = "Label11"
		Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label11.Size = New System.Drawing.Size(236, 12)
		Me.Label11.TabIndex = 14
		Me.Label11.Text = "- válvula anti-drenagem"
		Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label10
		'
		Me.Label10.BackColor = System.Drawing.Color.Transparent
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.ForeColor = System.Drawing.Color.DimGray
		Me.Label10.Location = New System.Drawing.Point(524, 232)
		Me.Label10.Name = "Label10"
		Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label10.Size = New System.Drawing.Size(236, 12)
		Me.Label10.TabIndex = 13
		Me.Label10.Text = "- válvula anti-retenção"
		Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.Color.Transparent
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.Color.DimGray
		Me.Label9.Location = New System.Drawing.Point(524, 216)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(236, 12)
		Me.Label9.TabIndex = 12
		Me.Label9.Text = "- válvula ""byPass"""
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.Color.Transparent
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.Color.DimGray
		Me.Label8.Location = New System.Drawing.Point(524, 200)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(236, 12)
		Me.Label8.TabIndex = 11
		Me.Label8.Text = "- passo de rosca 2"
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.Color.Transparent
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.Color.DimGray
		Me.Label7.Location = New System.Drawing.Point(524, 184)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(236, 12)
		Me.Label7.TabIndex = 10
		Me.Label7.Text = "- passo de rosca 1"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.Color.Transparent
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.Color.DimGray
		Me.Label6.Location = New System.Drawing.Point(524, 168)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(236, 12)
		Me.Label6.TabIndex = 9
		Me.Label6.Text = "- altura total"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.Color.Transparent
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.Color.DimGray
		Me.Label5.Location = New System.Drawing.Point(524, 152)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(236, 12)
		Me.Label5.TabIndex = 8
		Me.Label5.Text = "- altura "
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.Color.Transparent
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.Color.DimGray
		Me.Label4.Location = New System.Drawing.Point(524, 136)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(236, 12)
		Me.Label4.TabIndex = 7
		Me.Label4.Text = "- diâmetro interior menor/largura menor"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.Color.DimGray
		Me.Label3.Location = New System.Drawing.Point(524, 120)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(236, 12)
		Me.Label3.TabIndex = 6
		Me.Label3.Text = "- diâmetro interior maior/largura maior"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.Color.DimGray
		Me.Label2.Location = New System.Drawing.Point(524, 104)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(236, 12)
		Me.Label2.TabIndex = 5
		Me.Label2.Text = "- diâmetro exterior menor/comprimento menor"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.DimGray
		Me.Label1.Location = New System.Drawing.Point(524, 88)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(236, 12)
		Me.Label1.TabIndex = 4
		Me.Label1.Text = "- diâmetro exterior maior/comprimento maior"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtReferencia
		'
		Me.txtReferencia.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtReferencia.Location = New System.Drawing.Point(72, 64)
		Me.txtReferencia.Name = "txtReferencia"
		Me.txtReferencia.Size = New System.Drawing.Size(164, 26)
		Me.txtReferencia.TabIndex = 0
		Me.txtReferencia.Text = ""
		'
		'Image1
		'
		Me.Image1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1.Location = New System.Drawing.Point(324, 56)
		Me.Image1.Name = "Image1"
		Me.Image1.Size = New System.Drawing.Size(176, 220)
		Me.Image1.TabIndex = 35
		Me.Image1.TabStop = False
		'
		'grdSpecs
		'
		Me.grdSpecs.BackgroundColor = System.Drawing.Color.WhiteSmoke
		Me.grdSpecs.CaptionBackColor = System.Drawing.SystemColors.ActiveBorder
		Me.grdSpecs.CaptionVisible = False
		Me.grdSpecs.DataMember = ""
		Me.grdSpecs.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grdSpecs.ForeColor = System.Drawing.SystemColors.HotTrack
		Me.grdSpecs.HeaderFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grdSpecs.HeaderForeColor = System.Drawing.SystemColors.ControlText
		Me.grdSpecs.Location = New System.Drawing.Point(24, 288)
		Me.grdSpecs.Name = "grdSpecs"
		Me.grdSpecs.ReadOnly = True
		Me.grdSpecs.Size = New System.Drawing.Size(732, 348)
		Me.grdSpecs.TabIndex = 36
		'
		'Image2
		'
		Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image2.Location = New System.Drawing.Point(248, 68)
		Me.Image2.Name = "Image2"
		Me.Image2.Size = New System.Drawing.Size(60, 24)
		Me.Image2.TabIndex = 37
		Me.Image2.TabStop = False
		'
		'Label15
		'
		Me.Label15.BackColor = System.Drawing.Color.Transparent
		Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
		Me.Label15.ForeColor = System.Drawing.Color.DimGray
		Me.Label15.Location = New System.Drawing.Point(32, 68)
		Me.Label15.Name = "Label15"
		Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label15.Size = New System.Drawing.Size(32, 17)
		Me.Label15.TabIndex = 38
		Me.Label15.Text = "REF:"
		Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'cbTipo
		'
		Me.cbTipo.Location = New System.Drawing.Point(284, 12)
		Me.cbTipo.Name = "cbTipo"
		Me.cbTipo.Size = New System.Drawing.Size(121, 22)
		Me.cbTipo.TabIndex = 39
		Me.cbTipo.Text = "Tipo de filtro"
		Me.cbTipo.Visible = False
		'
		'picAr
		'
		Me.picAr.Cursor = System.Windows.Forms.Cursors.Hand
		Me.picAr.Image = CType(resources.GetObject("picAr.Image"), System.Drawing.Image)
		Me.picAr.Location = New System.Drawing.Point(44, 220)
		Me.picAr.Name = "picAr"
		Me.picAr.Size = New System.Drawing.Size(57, 24)
		Me.picAr.TabIndex = 40
		Me.picAr.TabStop = False
		'
		'picOleo
		'
		Me.picOleo.Cursor = System.Windows.Forms.Cursors.Hand
		Me.picOleo.Image = CType(resources.GetObject("picOleo.Image"), System.Drawing.Image)
		Me.picOleo.Location = New System.Drawing.Point(104, 220)
		Me.picOleo.Name = "picOleo"
		Me.picOleo.Size = New System.Drawing.Size(57, 24)
		Me.picOleo.TabIndex = 41
		Me.picOleo.TabStop = False
		'
		'picGas
		'
		Me.picGas.Cursor = System.Windows.Forms.Cursors.Hand
		Me.picGas.Image = CType(resources.GetObject("picGas.Image"), System.Drawing.Image)
		Me.picGas.Location = New System.Drawing.Point(164, 220)
		Me.picGas.Name = "picGas"
		Me.picGas.Size = New System.Drawing.Size(57, 24)
		Me.picGas.TabIndex = 42
		Me.picGas.TabStop = False
		'
		'picHabit
		'
		Me.picHabit.Cursor = System.Windows.Forms.Cursors.Hand
		Me.picHabit.Image = CType(resources.GetObject("picHabit.Image"), System.Drawing.Image)
		Me.picHabit.Location = New System.Drawing.Point(224, 220)
		Me.picHabit.Name = "picHabit"
		Me.picHabit.Size = New System.Drawing.Size(57, 24)
		Me.picHabit.TabIndex = 43
		Me.picHabit.TabStop = False
		'
		'Label16
		'
		Me.Label16.BackColor = System.Drawing.Color.Transparent
		Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label16.ForeColor = System.Drawing.Color.DimGray
		Me.Label16.Location = New System.Drawing.Point(508, 88)
		Me.Label16.Name = "Label16"
		Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label16.Size = New System.Drawing.Size(12, 12)
		Me.Label16.TabIndex = 44
		Me.Label16.Text = "A"
		Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label17
		'
		Me.Label17.BackColor = System.Drawing.Color.Transparent
		Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label17.ForeColor = System.Drawing.Color.DimGray
		Me.Label17.Location = New System.Drawing.Point(508, 104)
		Me.Label17.Name = "Label17"
		Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label17.Size = New System.Drawing.Size(12, 12)
		Me.Label17.TabIndex = 45
		Me.Label17.Text = "B"
		Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label18
		'
		Me.Label18.BackColor = System.Drawing.Color.Transparent
		Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label18.ForeColor = System.Drawing.Color.DimGray
		Me.Label18.Location = New System.Drawing.Point(504, 120)
		Me.Label18.Name = "Label18"
		Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label18.Size = New System.Drawing.Size(16, 12)
		Me.Label18.TabIndex = 46
		Me.Label18.Text = " C"
		Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label19
		'
		Me.Label19.BackColor = System.Drawing.Color.Transparent
		Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label19.ForeColor = System.Drawing.Color.DimGray
		Me.Label19.Location = New System.Drawing.Point(508, 136)
		Me.Label19.Name = "Label19"
		Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label19.Size = New System.Drawing.Size(12, 12)
		Me.Label19.TabIndex = 47
		Me.Label19.Text = "D"
		Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label20
		'
		Me.Label20.BackColor = System.Drawing.Color.Transparent
		Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label20.ForeColor = System.Drawing.Color.DimGray
		Me.Label20.Location = New System.Drawing.Point(508, 152)
		Me.Label20.Name = "Label20"
		Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label20.Size = New System.Drawing.Size(12, 12)
		Me.Label20.TabIndex = 48
		Me.Label20.Text = "E"
		Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label21
		'
		Me.Label21.BackColor = System.Drawing.Color.Transparent
		Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label21.ForeColor = System.Drawing.Color.DimGray
		Me.Label21.Location = New System.Drawing.Point(508, 168)
		Me.Label21.Name = "Label21"
		Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label21.Size = New System.Drawing.Size(12, 12)
		Me.Label21.TabIndex = 49
		Me.Label21.Text = "F"
		Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label22
		'
		Me.Label22.BackColor = System.Drawing.Color.Transparent
		Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label22.ForeColor = System.Drawing.Color.DimGray
		Me.Label22.Location = New System.Drawing.Point(508, 184)
		Me.Label22.Name = "Label22"
		Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label22.Size = New System.Drawing.Size(12, 12)
		Me.Label22.TabIndex = 50
		Me.Label22.Text = "G"
		Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label23
		'
		Me.Label23.BackColor = System.Drawing.Color.Transparent
		Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label23.ForeColor = System.Drawing.Color.DimGray
		Me.Label23.Location = New System.Drawing.Point(508, 200)
		Me.Label23.Name = "Label23"
		Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label23.Size = New System.Drawing.Size(12, 12)
		Me.Label23.TabIndex = 51
		Me.Label23.Text = "H"
		Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label24
		'
		Me.Label24.BackColor = System.Drawing.Color.Transparent
		Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label24.ForeColor = System.Drawing.Color.DimGray
		Me.Label24.Location = New System.Drawing.Point(508, 216)
		Me.Label24.Name = "Label24"
		Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label24.Size = New System.Drawing.Size(12, 12)
		Me.Label24.TabIndex = 52
		Me.Label24.Text = "I"
		Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label25
		'
		Me.Label25.BackColor = System.Drawing.Color.Transparent
		Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label25.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label25.ForeColor = System.Drawing.Color.DimGray
		Me.Label25.Location = New System.Drawing.Point(508, 232)
		Me.Label25.Name = "Label25"
		Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label25.Size = New System.Drawing.Size(12, 12)
		Me.Label25.TabIndex = 53
		Me.Label25.Text = "J"
		Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label26
		'
		Me.Label26.BackColor = System.Drawing.Color.Transparent
		Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label26.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label26.ForeColor = System.Drawing.Color.DimGray
		Me.Label26.Location = New System.Drawing.Point(508, 248)
		Me.Label26.Name = "Label26"
		Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label26.Size = New System.Drawing.Size(12, 12)
		Me.Label26.TabIndex = 54
		Me.Label26.Text = "K"
		Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label27
		'
		Me.Label27.BackColor = System.Drawing.Color.Transparent
		Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label27.ForeColor = System.Drawing.Color.DimGray
		Me.Label27.Location = New System.Drawing.Point(508, 264)
		Me.Label27.Name = "Label27"
		Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label27.Size = New System.Drawing.Size(12, 12)
		Me.Label27.TabIndex = 55
		Me.Label27.Text = "L"
		Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'btnClearTipo
		'
		Me.btnClearTipo.BackColor = System.Drawing.Color.WhiteSmoke
		Me.btnClearTipo.Location = New System.Drawing.Point(28, 220)
		Me.btnClearTipo.Name = "btnClearTipo"
		Me.btnClearTipo.Size = New System.Drawing.Size(12, 24)
		Me.btnClearTipo.TabIndex = 56
		'
		'btnMontagem
		'
		Me.btnMontagem.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(220, Byte), Integer))
		Me.btnMontagem.Enabled = False
		Me.btnMontagem.ForeColor = System.Drawing.Color.White
		Me.btnMontagem.Location = New System.Drawing.Point(192, 256)
		Me.btnMontagem.Name = "btnMontagem"
		Me.btnMontagem.Size = New System.Drawing.Size(88, 28)
		Me.btnMontagem.TabIndex = 57
		Me.btnMontagem.Text = "Montagem"
		'
		'btnAplicacoes
		'
		Me.btnAplicacoes.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(220, Byte), Integer))
		Me.btnAplicacoes.ForeColor = System.Drawing.Color.White
		Me.btnAplicacoes.Location = New System.Drawing.Point(24, 256)
		Me.btnAplicacoes.Name = "btnAplicacoes"
		Me.btnAplicacoes.Size = New System.Drawing.Size(164, 28)
		Me.btnAplicacoes.TabIndex = 58
		Me.btnAplicacoes.Text = "Aplicaçoes por referência"
		'
		'btnDown
		'
		Me.btnDown.BackColor = System.Drawing.Color.WhiteSmoke
		Me.btnDown.Cursor = System.Windows.Forms.Cursors.Default
		Me.btnDown.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnDown.ForeColor = System.Drawing.SystemColors.ControlText
		Me.btnDown.Image = CType(resources.GetObject("btnDown.Image"), System.Drawing.Image)
		Me.btnDown.Location = New System.Drawing.Point(128, 188)
		Me.btnDown.Name = "btnDown"
		Me.btnDown.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.btnDown.Size = New System.Drawing.Size(20, 21)
		Me.btnDown.TabIndex = 60
		Me.btnDown.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'btnUP
		'
		Me.btnUP.BackColor = System.Drawing.Color.WhiteSmoke
		Me.btnUP.Cursor = System.Windows.Forms.Cursors.Default
		Me.btnUP.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnUP.ForeColor = System.Drawing.SystemColors.ControlText
		Me.btnUP.Image = CType(resources.GetObject("btnUP.Image"), System.Drawing.Image)
		Me.btnUP.Location = New System.Drawing.Point(200, 188)
		Me.btnUP.Name = "btnUP"
		Me.btnUP.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.btnUP.Size = New System.Drawing.Size(20, 21)
		Me.btnUP.TabIndex = 59
		Me.btnUP.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Procurar
		'
		Me.Procurar.Cursor = System.Windows.Forms.Cursors.Hand
		Me.Procurar.Image = CType(resources.GetObject("Procurar.Image"), System.Drawing.Image)
		Me.Procurar.Location = New System.Drawing.Point(248, 164)
		Me.Procurar.Name = "Procurar"
		Me.Procurar.Size = New System.Drawing.Size(52, 48)
		Me.Procurar.TabIndex = 61
		Me.Procurar.TabStop = False
		'
		'Logo
		'
		Me.Logo.Cursor = System.Windows.Forms.Cursors.Default
		Me.Logo.Location = New System.Drawing.Point(776, 8)
		Me.Logo.Name = "Logo"
		Me.Logo.Size = New System.Drawing.Size(113, 120)
		Me.Logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Logo.TabIndex = 62
		Me.Logo.TabStop = False
		'
		'frmFiltrosSP
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(900, 655)
		Me.Controls.Add(Me.Logo)
		Me.Controls.Add(Me.Procurar)
		Me.Controls.Add(Me.btnDown)
		Me.Controls.Add(Me.btnUP)
		Me.Controls.Add(Me.btnAplicacoes)
		Me.Controls.Add(Me.btnMontagem)
		Me.Controls.Add(Me.btnClearTipo)
		Me.Controls.Add(Me.Label27)
		Me.Controls.Add(Me.Label26)
		Me.Controls.Add(Me.Label25)
		Me.Controls.Add(Me.Label24)
		Me.Controls.Add(Me.Label23)
		Me.Controls.Add(Me.Label22)
		Me.Controls.Add(Me.Label21)
		Me.Controls.Add(Me.Label20)
		Me.Controls.Add(Me.Label19)
		Me.Controls.Add(Me.Label18)
		Me.Controls.Add(Me.Label17)
		Me.Controls.Add(Me.Label16)
		Me.Controls.Add(Me.picHabit)
		Me.Controls.Add(Me.picGas)
		Me.Controls.Add(Me.picOleo)
		Me.Controls.Add(Me.picAr)
		Me.Controls.Add(Me.cbTipo)
		Me.Controls.Add(Me.Label15)
		Me.Controls.Add(Me.Image2)
		Me.Controls.Add(Me.grdSpecs)
		Me.Controls.Add(Me.Image1)
		Me.Controls.Add(Me.txtReferencia)
		Me.Controls.Add(Me.ValorMedida)
		Me.Controls.Add(Me.Tolerancia)
		Me.Controls.Add(Me.Command2)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.Line1)
		Me.Controls.Add(Me.Label14)
		Me.Controls.Add(Me.Label13)
		Me.Controls.Add(Me.Label12)
		Me.Controls.Add(Me.Label11)
		Me.Controls.Add(Me.Label10)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me.Label8)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(3, 3)
		Me.MaximizeBox = False
		Me.Name = "frmFiltrosSP"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Especificações"
		Me.Frame1.ResumeLayout(False)
		CType(Me.grdSpecs, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
End Class
