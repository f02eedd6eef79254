Partial Class frmInfo
#Region "Windows Form Designer generated code "
	Private components As System.ComponentModel.IContainer
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmInfo))
		Me.HomePage = New System.Windows.Forms.TextBox
		Me.Email = New System.Windows.Forms.TextBox
		Me.Command6 = New System.Windows.Forms.Button
		Me.Label6 = New System.Windows.Forms.Label
		Me.Line2 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Logo = New System.Windows.Forms.PictureBox
		Me.Line1 = New System.Windows.Forms.Label
		Me.PictureBox1 = New System.Windows.Forms.PictureBox
		Me.lblCynofen = New System.Windows.Forms.Label
		Me.Localidade = New System.Windows.Forms.TextBox
		Me.lblEndereco = New System.Windows.Forms.Label
		Me.Morada = New System.Windows.Forms.TextBox
		Me.CodigoPostal = New System.Windows.Forms.TextBox
		Me.Empresa = New System.Windows.Forms.TextBox
		Me.lblHomePage = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.Fax = New System.Windows.Forms.TextBox
		Me.lblTelefone = New System.Windows.Forms.Label
		Me.Telefones = New System.Windows.Forms.TextBox
		Me.Label7 = New System.Windows.Forms.Label
		Me.lblWebsite = New System.Windows.Forms.Label
		Me.GPS = New System.Windows.Forms.TextBox
		Me.lblEmail = New System.Windows.Forms.Label
		Me.btnBelneLin = New System.Windows.Forms.Button
		Me.SuspendLayout()
		Me.HomePage.AcceptsReturn = True
		Me.HomePage.AutoSize = False
		Me.HomePage.BackColor = System.Drawing.Color.FromARGB(192, 192, 255)
		Me.HomePage.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.HomePage.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.HomePage.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.HomePage.ForeColor = System.Drawing.Color.White
		Me.HomePage.Location = New System.Drawing.Point(12, 600)
		Me.HomePage.MaxLength = 0
		Me.HomePage.Name = "HomePage"
		Me.HomePage.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.HomePage.Size = New System.Drawing.Size(108, 20)
		Me.HomePage.TabIndex = 2
		Me.HomePage.Text = "HomePage"
		Me.HomePage.Visible = False
		Me.Email.AcceptsReturn = True
		Me.Email.AutoSize = False
		Me.Email.BackColor = System.Drawing.Color.FromARGB(192, 192, 255)
		Me.Email.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Email.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Email.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Email.ForeColor = System.Drawing.Color.White
		Me.Email.Location = New System.Drawing.Point(12, 620)
		Me.Email.MaxLength = 0
		Me.Email.Name = "Email"
		Me.Email.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Email.Size = New System.Drawing.Size(108, 24)
		Me.Email.TabIndex = 1
		Me.Email.Text = "Email"
		Me.Email.Visible = False
		Me.Command6.BackColor = System.Drawing.Color.WhiteSmoke
		Me.Command6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Command6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command6.Image = CType(resources.GetObject("Command6.Image"), System.Drawing.Image)
		Me.Command6.Location = New System.Drawing.Point(12, 12)
		Me.Command6.Name = "Command6"
		Me.Command6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command6.Size = New System.Drawing.Size(97, 36)
		Me.Command6.TabIndex = 0
		Me.Command6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.Label6.BackColor = System.Drawing.Color.Transparent
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.Color.White
		Me.Label6.Location = New System.Drawing.Point(564, 620)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(81, 17)
		Me.Label6.TabIndex = 15
		Me.Label6.Text = "Ver. 2.0-9264"
		Me.Line2.BackColor = System.Drawing.Color.White
		Me.Line2.Location = New System.Drawing.Point(12, 496)
		Me.Line2.Name = "Line2"
		Me.Line2.Size = New System.Drawing.Size(876, 2)
		Me.Line2.TabIndex = 16
		Me.Label4.BackColor = System.Drawing.Color.Transparent
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.Color.White
		Me.Label4.Location = New System.Drawing.Point(648, 620)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(96, 17)
		Me.Label4.TabIndex = 13
		Me.Label4.Text = "Desenvolvido por:"
		Me.Logo.Cursor = System.Windows.Forms.Cursors.Default
		Me.Logo.Location = New System.Drawing.Point(784, 8)
		Me.Logo.Name = "Logo"
		Me.Logo.Size = New System.Drawing.Size(105, 121)
		Me.Logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Logo.TabIndex = 18
		Me.Logo.TabStop = False
		Me.Line1.BackColor = System.Drawing.Color.White
		Me.Line1.Location = New System.Drawing.Point(12, 56)
		Me.Line1.Name = "Line1"
		Me.Line1.Size = New System.Drawing.Size(760, 1)
		Me.Line1.TabIndex = 19
		Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
		Me.PictureBox1.Location = New System.Drawing.Point(748, 612)
		Me.PictureBox1.Name = "PictureBox1"
		Me.PictureBox1.Size = New System.Drawing.Size(44, 36)
		Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.PictureBox1.TabIndex = 22
		Me.PictureBox1.TabStop = False
		Me.lblCynofen.BackColor = System.Drawing.Color.Transparent
		Me.lblCynofen.Cursor = System.Windows.Forms.Cursors.Hand
		Me.lblCynofen.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCynofen.ForeColor = System.Drawing.Color.White
		Me.lblCynofen.Location = New System.Drawing.Point(796, 620)
		Me.lblCynofen.Name = "lblCynofen"
		Me.lblCynofen.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblCynofen.Size = New System.Drawing.Size(96, 17)
		Me.lblCynofen.TabIndex = 25
		Me.lblCynofen.Text = "www.developer.example"
		Me.Localidade.AcceptsReturn = True
		Me.Localidade.AutoSize = False
		Me.Localidade.BackColor = System.Drawing.Color.FromARGB(206, 206, 206)
		Me.Localidade.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Localidade.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Localidade.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Localidade.ForeColor = System.Drawing.Color.White
		Me.Localidade.Location = New System.Drawing.Point(204, 188)
		Me.Localidade.MaxLength = 0
		Me.Localidade.Name = "Localidade"
		Me.Localidade.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Localidade.Size = New System.Drawing.Size(284, 19)
		Me.Localidade.TabIndex = 46
		Me.Localidade.Text = ""
		Me.lblEndereco.BackColor = System.Drawing.Color.Transparent
		Me.lblEndereco.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblEndereco.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblEndereco.ForeColor = System.Drawing.Color.FromARGB(1, 168, 220)
		Me.lblEndereco.Location = New System.Drawing.Point(60, 164)
		Me.lblEndereco.Name = "lblEndereco"
		Me.lblEndereco.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblEndereco.Size = New System.Drawing.Size(116, 24)
		Me.lblEndereco.TabIndex = 51
		Me.lblEndereco.Text = "Endereço:"
		Me.Morada.AcceptsReturn = True
		Me.Morada.AutoSize = False
		Me.Morada.BackColor = System.Drawing.Color.FromARGB(206, 206, 206)
		Me.Morada.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Morada.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Morada.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Morada.ForeColor = System.Drawing.Color.White
		Me.Morada.Location = New System.Drawing.Point(204, 164)
		Me.Morada.MaxLength = 0
		Me.Morada.Name = "Morada"
		Me.Morada.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Morada.Size = New System.Drawing.Size(281, 19)
		Me.Morada.TabIndex = 47
		Me.Morada.Text = ""
		Me.CodigoPostal.AcceptsReturn = True
		Me.CodigoPostal.AutoSize = False
		Me.CodigoPostal.BackColor = System.Drawing.Color.FromARGB(206, 206, 206)
		Me.CodigoPostal.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.CodigoPostal.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.CodigoPostal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CodigoPostal.ForeColor = System.Drawing.Color.White
		Me.CodigoPostal.Location = New System.Drawing.Point(204, 212)
		Me.CodigoPostal.MaxLength = 0
		Me.CodigoPostal.Name = "CodigoPostal"
		Me.CodigoPostal.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CodigoPostal.Size = New System.Drawing.Size(284, 19)
		Me.CodigoPostal.TabIndex = 45
		Me.CodigoPostal.Text = ""
		Me.Empresa.AcceptsReturn = True
		Me.Empresa.AutoSize = False
		Me.Empresa.BackColor = System.Drawing.Color.FromARGB(206, 206, 206)
		Me.Empresa.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Empresa.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Empresa.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Empresa.ForeColor = System.Drawing.Color.FromARGB(1, 168, 220)
		Me.Empresa.Location = New System.Drawing.Point(60, 128)
		Me.Empresa.MaxLength = 0
		Me.Empresa.Name = "Empresa"
		Me.Empresa.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Empresa.Size = New System.Drawing.Size(428, 27)
		Me.Empresa.TabIndex = 48
		Me.Empresa.Text = ""
		Me.lblHomePage.BackColor = System.Drawing.Color.Transparent
		Me.lblHomePage.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblHomePage.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblHomePage.ForeColor = System.Drawing.Color.White
		Me.lblHomePage.Location = New System.Drawing.Point(60, 336)
		Me.lblHomePage.Name = "lblHomePage"
		Me.lblHomePage.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblHomePage.Size = New System.Drawing.Size(124, 20)
		Me.lblHomePage.TabIndex = 49
		Me.lblHomePage.Text = "Endereço WEB:"
		Me.Label9.BackColor = System.Drawing.Color.Transparent
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.Color.FromARGB(1, 168, 220)
		Me.Label9.Location = New System.Drawing.Point(60, 384)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(128, 20)
		Me.Label9.TabIndex = 55
		Me.Label9.Text = "GPS:"
		Me.Label8.BackColor = System.Drawing.Color.Transparent
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.Color.White
		Me.Label8.Location = New System.Drawing.Point(60, 360)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(128, 20)
		Me.Label8.TabIndex = 53
		Me.Label8.Text = "Email:"
		Me.Fax.AcceptsReturn = True
		Me.Fax.AutoSize = False
		Me.Fax.BackColor = System.Drawing.Color.FromARGB(206, 206, 206)
		Me.Fax.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Fax.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Fax.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Fax.ForeColor = System.Drawing.Color.White
		Me.Fax.Location = New System.Drawing.Point(200, 304)
		Me.Fax.MaxLength = 0
		Me.Fax.Name = "Fax"
		Me.Fax.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Fax.Size = New System.Drawing.Size(281, 20)
		Me.Fax.TabIndex = 43
		Me.Fax.Text = ""
		Me.lblTelefone.BackColor = System.Drawing.Color.Transparent
		Me.lblTelefone.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTelefone.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTelefone.ForeColor = System.Drawing.Color.FromARGB(1, 168, 220)
		Me.lblTelefone.Location = New System.Drawing.Point(60, 284)
		Me.lblTelefone.Name = "lblTelefone"
		Me.lblTelefone.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTelefone.Size = New System.Drawing.Size(136, 17)
		Me.lblTelefone.TabIndex = 50
		Me.lblTelefone.Text = "Telefone:"
		Me.Telefones.AcceptsReturn = True
		Me.Telefones.AutoSize = False
		Me.Telefones.BackColor = System.Drawing.Color.FromARGB(206, 206, 206)
		Me.Telefones.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.Telefones.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Telefones.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Telefones.ForeColor = System.Drawing.Color.White
		Me.Telefones.Location = New System.Drawing.Point(200, 284)
		Me.Telefones.MaxLength = 0
		Me.Telefones.Name = "Telefones"
		Me.Telefones.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Telefones.Size = New System.Drawing.Size(281, 20)
		Me.Telefones.TabIndex = 44
		Me.Telefones.Text = ""
		Me.Label7.BackColor = System.Drawing.Color.Transparent
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.Color.FromARGB(1, 168, 220)
		Me.Label7.Location = New System.Drawing.Point(60, 304)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(128, 20)
		Me.Label7.TabIndex = 52
		Me.Label7.Text = "Fax:"
		Me.lblWebsite.BackColor = System.Drawing.Color.Transparent
		Me.lblWebsite.Cursor = System.Windows.Forms.Cursors.Hand
		Me.lblWebsite.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblWebsite.ForeColor = System.Drawing.Color.FromARGB(1, 168, 220)
		Me.lblWebsite.Location = New System.Drawing.Point(200, 332)
		Me.lblWebsite.Name = "lblWebsite"
		Me.lblWebsite.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblWebsite.Size = New System.Drawing.Size(384, 20)
		Me.lblWebsite.TabIndex = 56
		Me.GPS.AcceptsReturn = True
		Me.GPS.AutoSize = False
		Me.GPS.BackColor = System.Drawing.Color.FromARGB(206, 206, 206)
		Me.GPS.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.GPS.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.GPS.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GPS.ForeColor = System.Drawing.Color.White
		Me.GPS.Location = New System.Drawing.Point(200, 384)
		Me.GPS.MaxLength = 0
		Me.GPS.Name = "GPS"
		Me.GPS.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GPS.Size = New System.Drawing.Size(392, 24)
		Me.GPS.TabIndex = 54
		Me.GPS.Text = ""
		Me.lblEmail.BackColor = System.Drawing.Color.Transparent
		Me.lblEmail.Cursor = System.Windows.Forms.Cursors.Hand
		Me.lblEmail.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblEmail.ForeColor = System.Drawing.Color.FromARGB(1, 168, 220)
		Me.lblEmail.Location = New System.Drawing.Point(200, 360)
		Me.lblEmail.Name = "lblEmail"
		Me.lblEmail.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblEmail.Size = New System.Drawing.Size(388, 20)
		Me.lblEmail.TabIndex = 57
		Me.btnBelneLin.BackColor = System.Drawing.Color.FromARGB(1, 168, 220)
		Me.btnBelneLin.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnBelneLin.ForeColor = System.Drawing.Color.White
		Me.btnBelneLin.Location = New System.Drawing.Point(320, 452)
		Me.btnBelneLin.Name = "btnBelneLin"
		Me.btnBelneLin.Size = New System.Drawing.Size(276, 40)
		Me.btnBelneLin.TabIndex = 58
		Me.btnBelneLin.Text = "Codificação de referências BELNELIN"
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.Color.FromARGB(206, 206, 206)
		Me.ClientSize = New System.Drawing.Size(898, 653)
		Me.Controls.Add(btnBelneLin)
		Me.Controls.Add(Localidade)
		Me.Controls.Add(lblEndereco)
		Me.Controls.Add(Morada)
		Me.Controls.Add(CodigoPostal)
		Me.Controls.Add(Empresa)
		Me.Controls.Add(lblHomePage)
		Me.Controls.Add(Label9)
		Me.Controls.Add(Label8)
		Me.Controls.Add(Fax)
		Me.Controls.Add(lblTelefone)
		Me.Controls.Add(Telefones)
		Me.Controls.Add(Label7)
		Me.Controls.Add(lblWebsite)
		Me.Controls.Add(GPS)
		Me.Controls.Add(lblEmail)
		Me.Controls.Add(lblCynofen)
		Me.Controls.Add(PictureBox1)
		Me.Controls.Add(HomePage)
		Me.Controls.Add(Email)
		Me.Controls.Add(Command6)
		Me.Controls.Add(Label6)
		Me.Controls.Add(Line2)
		Me.Controls.Add(Label4)
		Me.Controls.Add(Logo)
		Me.Controls.Add(Line1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(3, 3)
		Me.MaximizeBox = False
		Me.Name = "frmInfo"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Empresa"
		Me.ResumeLayout(False)
	End Sub
	Public WithEvents HomePage As System.Windows.Forms.TextBox
	Public WithEvents Email As System.Windows.Forms.TextBox
	Public WithEvents Command6 As System.Windows.Forms.Button
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Line2 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Line1 As System.Windows.Forms.Label
	Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
	Public WithEvents lblCynofen As System.Windows.Forms.Label
	Public WithEvents Logo As System.Windows.Forms.PictureBox
	Public WithEvents Localidade As System.Windows.Forms.TextBox
	Public WithEvents Morada As System.Windows.Forms.TextBox
	Public WithEvents CodigoPostal As System.Windows.Forms.TextBox
	Public WithEvents Empresa As System.Windows.Forms.TextBox
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Fax As System.Windows.Forms.TextBox
	Public WithEvents Telefones As System.Windows.Forms.TextBox
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents lblWebsite As System.Windows.Forms.Label
	Public WithEvents GPS As System.Windows.Forms.TextBox
	Public WithEvents lblEmail As System.Windows.Forms.Label
	Friend WithEvents btnBelneLin As System.Windows.Forms.Button
	Public WithEvents lblEndereco As System.Windows.Forms.Label
	Public WithEvents lblTelefone As System.Windows.Forms.Label
	Public WithEvents lblHomePage As System.Windows.Forms.Label
#End Region
End Class
