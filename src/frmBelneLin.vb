''' <summary>
''' Form that loads a logo image and, when PubIdioma is "I", an English image and title; its button
''' closes it.
''' </summary>
Friend Class frmBelneLin
	Inherits System.Windows.Forms.Form

    Private Sub Command6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command6.Click

        Me.Close()

    End Sub

    Private Sub frmBelneLin_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Dim Directorio As String

        ' A failed image load is skipped so the form still opens; clearing Logo first leaves it
        ' blank, not stale.
        On Error Resume Next

        Me.Logo.Image = Nothing

        ' Image paths depend on the current working directory.
        Directorio = CurDir() & PubImagemMarca

        Me.Logo.Image = Image.FromFile(Directorio)

        If PubIdioma = "I" Then

            Directorio = CurDir() & "\imagens\ref_en.jpg"

            Me.Image1.Image = Image.FromFile(Directorio)

            Me.Text = "Information"

        End If

    End Sub

End Class
