Partial Class frmBelneLin
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents Command6 As System.Windows.Forms.Button
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Public WithEvents Line1 As System.Windows.Forms.Label
    Public WithEvents Logo As System.Windows.Forms.PictureBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmBelneLin))
		Me.Command6 = New System.Windows.Forms.Button
		Me.Image1 = New System.Windows.Forms.PictureBox
		Me.Line1 = New System.Windows.Forms.Label
		Me.Logo = New System.Windows.Forms.PictureBox
		Me.SuspendLayout()
		Me.Command6.BackColor = System.Drawing.Color.WhiteSmoke
		Me.Command6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command6.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Command6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command6.Image = CType(resources.GetObject("Command6.Image"), System.Drawing.Image)
		Me.Command6.Location = New System.Drawing.Point(32, 8)
		Me.Command6.Name = "Command6"
		Me.Command6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command6.Size = New System.Drawing.Size(100, 33)
		Me.Command6.TabIndex = 1
		Me.Command6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
		Me.Image1.Location = New System.Drawing.Point(196, 136)
		Me.Image1.Name = "Image1"
		Me.Image1.Size = New System.Drawing.Size(520, 449)
		Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Image1.TabIndex = 2
		Me.Image1.TabStop = False
		Me.Line1.BackColor = System.Drawing.Color.White
		Me.Line1.Location = New System.Drawing.Point(32, 48)
		Me.Line1.Name = "Line1"
		Me.Line1.Size = New System.Drawing.Size(752, 1)
		Me.Line1.TabIndex = 3
		Me.Logo.Cursor = System.Windows.Forms.Cursors.Default
		Me.Logo.Location = New System.Drawing.Point(788, 8)
		Me.Logo.Name = "Logo"
		Me.Logo.Size = New System.Drawing.Size(105, 121)
		Me.Logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Logo.TabIndex = 4
		Me.Logo.TabStop = False
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.Color.FromARGB(CType(206, Byte), CType(206, Byte), CType(206, Byte))
		Me.ClientSize = New System.Drawing.Size(900, 655)
		Me.Controls.Add(Command6)
		Me.Controls.Add(Image1)
		Me.Controls.Add(Line1)
		Me.Controls.Add(Logo)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(10, -9)
		Me.MaximizeBox = False
		Me.Name = "frmBelneLin"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Informação"
		Me.ResumeLayout(False)
	End Sub
#End Region 
End Class
