''' <summary>
''' Checks the information window opened from the menu: the company fields it displays, the
''' addresses its labels pass on when clicked, the message shown when an address cannot be opened,
''' its English texts and the exit button. Entregues returns what the clicked labels passed on, in
''' click order.
''' </summary>
Public Class InfoTests

    <Fact>
    Public Sub ShowsTheCompanyAndHandsItsAddressesToTheSystem()
        AbreMenu().btnInformacao.PerformClick()
        Dim Form As frmInfo = Aberto(Of frmInfo)()
        Assert.Equal({"Filtros Exemplo, Lda.", "Rua das Flores, 10", "Lisboa", "1000-001", "+351 210 000 000", "+351 210 000 001", "38.7223 N, 9.1393 W"},
                     {Form.Empresa.Text, Form.Morada.Text, Form.Localidade.Text, Form.CodigoPostal.Text, Form.Telefones.Text, Form.Fax.Text, Form.GPS.Text})
        Clica(Form.lblWebsite)
        Clica(Form.lblEmail)
        Clica(Form.lblCynofen)
        ' The e-mail address is passed with a mailto: prefix, while the web addresses have no
        ' scheme.
        Assert.Equal({"www.example.com", "mailto:info@example.com", "www.developer.example"}, Entregues())
        Assert.Empty(Mensagens)
    End Sub

    <Fact>
    Public Sub AnAddressThatCannotBeOpenedIsReportedNotValid()
        AbreMenu().btnInformacao.PerformClick()
        Dim Form As frmInfo = Aberto(Of frmInfo)()
        Dim Caminho As String = Environment.GetEnvironmentVariable("PATH")
        ' Pointing PATH at a missing folder makes the launch fail, which drives the window's error
        ' branch. Finally restores PATH even if the click throws, so later tests are unaffected.
        Environment.SetEnvironmentVariable("PATH", "/nenhum")
        Try
            Clica(Form.lblEmail)
        Finally
            Environment.SetEnvironmentVariable("PATH", Caminho)
        End Try
        ' The message names the bare address, without the mailto: prefix.
        Assert.Equal({"TELDATOR: Endereço info@example.com não é válido!"}, Mensagens)
    End Sub

    <Fact>
    Public Sub TheCodificationOpensAndTheEnglishSwitchReachesBothWindows()
        Dim Menu As frmMenu = AbreMenu()
        ' Switching language before opening means the window is built with English texts, and the
        ' window opened from it is titled in English too.
        Clica(Menu.Ingles)
        Menu.btnInformacao.PerformClick()
        Dim Form As frmInfo = Aberto(Of frmInfo)()
        Assert.Equal({"Address:", "Telephone:", "Website:"}, {Form.lblEndereco.Text, Form.lblTelefone.Text, Form.lblHomePage.Text})
        Form.btnBelneLin.PerformClick()
        Assert.Equal("Information", Aberto(Of frmBelneLin)().Text)
    End Sub

    <Fact>
    Public Sub ExitClosesTheMenu()
        Dim Menu As frmMenu = AbreMenu()
        Menu.btnSair.PerformClick()
        ' Only this menu instance is checked, not whether the collection is empty.
        Assert.DoesNotContain(Menu, Abertos(Of frmMenu)())
    End Sub

End Class
