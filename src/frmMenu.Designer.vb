Option Strict Off
Option Explicit On
Partial Class frmMenu
    Inherits System.Windows.Forms.Form

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMenu))
        Me.btnNovidades = New System.Windows.Forms.Button
        Me.btnEspecificacoes = New System.Windows.Forms.Button
        Me.btnEquivalencias = New System.Windows.Forms.Button
        Me.btnAplicarefer = New System.Windows.Forms.Button
        Me.btnAplicacoes = New System.Windows.Forms.Button
        Me.Line1 = New System.Windows.Forms.Label
        Me.Ingles = New System.Windows.Forms.PictureBox
        Me.btnSair = New System.Windows.Forms.Button
        Me.lblDataProducao = New System.Windows.Forms.Label
        Me.btnInformacao = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnNovidades
        '
        Me.btnNovidades.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnNovidades.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnNovidades.Font = New System.Drawing.Font("Bitstream Vera Sans", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnNovidades.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnNovidades.Location = New System.Drawing.Point(356, 392)
        Me.btnNovidades.Name = "btnNovidades"
        Me.btnNovidades.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnNovidades.Size = New System.Drawing.Size(185, 49)
        Me.btnNovidades.TabIndex = 5
        Me.btnNovidades.Text = "Novidades"
        '
        'btnEspecificacoes
        '
        Me.btnEspecificacoes.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnEspecificacoes.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnEspecificacoes.Font = New System.Drawing.Font("Bitstream Vera Sans", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnEspecificacoes.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnEspecificacoes.Location = New System.Drawing.Point(356, 336)
        Me.btnEspecificacoes.Name = "btnEspecificacoes"
        Me.btnEspecificacoes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnEspecificacoes.Size = New System.Drawing.Size(185, 49)
        Me.btnEspecificacoes.TabIndex = 3
        Me.btnEspecificacoes.Text = "Especificação"
        '
        'btnEquivalencias
        '
        Me.btnEquivalencias.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnEquivalencias.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnEquivalencias.Font = New System.Drawing.Font("Bitstream Vera Sans", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnEquivalencias.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnEquivalencias.Location = New System.Drawing.Point(356, 280)
        Me.btnEquivalencias.Name = "btnEquivalencias"
        Me.btnEquivalencias.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnEquivalencias.Size = New System.Drawing.Size(185, 49)
        Me.btnEquivalencias.TabIndex = 2
        Me.btnEquivalencias.Text = "Equivalências"
        '
        'btnAplicarefer
        '
        Me.btnAplicarefer.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnAplicarefer.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnAplicarefer.Font = New System.Drawing.Font("Bitstream Vera Sans", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnAplicarefer.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnAplicarefer.Location = New System.Drawing.Point(356, 224)
        Me.btnAplicarefer.Name = "btnAplicarefer"
        Me.btnAplicarefer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnAplicarefer.Size = New System.Drawing.Size(185, 49)
        Me.btnAplicarefer.TabIndex = 1
        Me.btnAplicarefer.Text = "Aplicações por referência"
        '
        'btnAplicacoes
        '
        Me.btnAplicacoes.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnAplicacoes.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnAplicacoes.Font = New System.Drawing.Font("Bitstream Vera Sans", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnAplicacoes.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnAplicacoes.Location = New System.Drawing.Point(356, 168)
        Me.btnAplicacoes.Name = "btnAplicacoes"
        Me.btnAplicacoes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnAplicacoes.Size = New System.Drawing.Size(185, 49)
        Me.btnAplicacoes.TabIndex = 0
        Me.btnAplicacoes.Text = "Aplicações"
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.White
        Me.Line1.Location = New System.Drawing.Point(28, 56)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(856, 2)
        Me.Line1.TabIndex = 8
        '
        'Ingles
        '
        Me.Ingles.BackColor = System.Drawing.Color.Transparent
        Me.Ingles.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ingles.Image = CType(resources.GetObject("Ingles.Image"), System.Drawing.Image)
        Me.Ingles.Location = New System.Drawing.Point(844, 68)
        Me.Ingles.Name = "Ingles"
        Me.Ingles.Size = New System.Drawing.Size(40, 40)
        Me.Ingles.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Ingles.TabIndex = 11
        Me.Ingles.TabStop = False
        '
        'btnSair
        '
        Me.btnSair.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnSair.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnSair.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSair.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSair.Image = CType(resources.GetObject("btnSair.Image"), System.Drawing.Image)
        Me.btnSair.Location = New System.Drawing.Point(28, 8)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnSair.Size = New System.Drawing.Size(112, 41)
        Me.btnSair.TabIndex = 13
        Me.btnSair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDataProducao
        '
        Me.lblDataProducao.BackColor = System.Drawing.Color.Transparent
        Me.lblDataProducao.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataProducao.ForeColor = System.Drawing.Color.White
        Me.lblDataProducao.Location = New System.Drawing.Point(24, 72)
        Me.lblDataProducao.Name = "lblDataProducao"
        Me.lblDataProducao.Size = New System.Drawing.Size(220, 23)
        Me.lblDataProducao.TabIndex = 14
        Me.lblDataProducao.Text = "Versão"
        '
        'btnInformacao
        '
        Me.btnInformacao.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnInformacao.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnInformacao.Font = New System.Drawing.Font("Bitstream Vera Sans", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btnInformacao.ForeColor = System.Drawing.Color.DarkBlue
        Me.btnInformacao.Location = New System.Drawing.Point(356, 448)
        Me.btnInformacao.Name = "btnInformacao"
        Me.btnInformacao.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnInformacao.Size = New System.Drawing.Size(185, 49)
        Me.btnInformacao.TabIndex = 15
        Me.btnInformacao.Text = "Informação"
        '
        'frmMenu
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(898, 653)
        Me.Controls.Add(Me.btnInformacao)
        Me.Controls.Add(Me.lblDataProducao)
        Me.Controls.Add(Me.btnSair)
        Me.Controls.Add(Me.Ingles)
        Me.Controls.Add(Me.btnNovidades)
        Me.Controls.Add(Me.btnEspecificacoes)
        Me.Controls.Add(Me.btnEquivalencias)
        Me.Controls.Add(Me.btnAplicarefer)
        Me.Controls.Add(Me.btnAplicacoes)
        Me.Controls.Add(Me.Line1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(10, -9)
        Me.MaximizeBox = False
        Me.Name = "frmMenu"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Catálogo"
        Me.ResumeLayout(False)

    End Sub
	Public WithEvents btnAplicacoes As System.Windows.Forms.Button
    Public WithEvents btnAplicarefer As System.Windows.Forms.Button
    Public WithEvents btnInformacao As System.Windows.Forms.Button
    Friend WithEvents lblDataProducao As System.Windows.Forms.Label
    Public WithEvents btnNovidades As System.Windows.Forms.Button
    Public WithEvents btnEspecificacoes As System.Windows.Forms.Button
    Public WithEvents Line1 As System.Windows.Forms.Label
    Public WithEvents btnEquivalencias As System.Windows.Forms.Button
    Public WithEvents btnSair As System.Windows.Forms.Button
   	Public WithEvents Ingles As System.Windows.Forms.PictureBox

    End Class
