' Shows an information dialog filled on load from shared company settings such as name, address,
' contacts and a brand image. When the shared language value is "I", some labels are switched to
' English. Clicking the website or email label passes its trimmed text to the system shell and
' shows an error box if that fails. Another button opens frmBelneLin, and Command6 closes the
' dialog.
Option Strict Off
Option Explicit On
Friend Class frmInfo
	Inherits System.Windows.Forms.Form

	Public Sub New()
		InitializeComponent()
	End Sub

	Private Sub Command6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command6.Click
		Me.Close()
	End Sub

    Private Sub frmInfo_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Any failing statement below is skipped and the next one runs, so a missing image file
        ' leaves Logo empty while the language switch still happens.
        On Error Resume Next
        Empresa.Text = PubNomeEmpresa
        Morada.Text = PubMoradaEmpresa
        Localidade.Text = PubLocalidadeEmpresa
        CodigoPostal.Text = PubCodigoPostalEmpresa
        Telefones.Text = PubTelefones
        Fax.Text = PubFax
        lblEmail.Text = PubEmail
        lblWebsite.Text = PubWebsite
        GPS.Text = PubGPS
        Logo.Image = Nothing
        ' The parts are joined as plain text, so PubImagemMarca must carry its own leading
        ' separator, e.g. "C:\App" + "\logo.png".
        Dim PathImagem As String = CurDir() + PubImagemMarca
        Logo.Image = Image.FromFile(PathImagem)
        ' Only "I" changes the text; any other value keeps the labels set in the designer.
        If PubIdioma = "I" Then 'em ingles
            lblEndereco.Text = "Address:"
            lblTelefone.Text = "Telephone:"
            lblHomePage.Text = "Website:"
            btnBelneLin.Text = "BELNELIN References Codification"
        End If

    End Sub

    Private Sub lblCynofen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCynofen.Click
        Me.Cursor = Cursors.WaitCursor
        Dim Endereco As String = "www.developer.example"
        Process.Start(Endereco)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub lblWebsite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblWebsite.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Process.Start(Trim(lblWebsite.Text))
        Catch ex As Exception
            MsgBox("Endereço " & Trim(lblWebsite.Text) & " não é válido!", MsgBoxStyle.Critical)
        End Try

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub lblEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblEmail.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The "mailto:" prefix makes the shell open the default mail client rather than a
            ' browser.
            Process.Start("mailto:" & Trim(lblEmail.Text))
        Catch ex As Exception
            MsgBox("Endereço " & Trim(lblEmail.Text) & " não é válido!", MsgBoxStyle.Critical)
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnBelneLin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBelneLin.Click
        Me.Cursor = Cursors.WaitCursor
        Dim frmMF As New frmBelneLin
        ' Show does not block, and each click creates another window.
        frmMF.Show()
        Me.Cursor = Cursors.Default
    End Sub
End Class
