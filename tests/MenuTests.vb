''' <summary>
''' Covers menu start-up: how the company record is read into the public settings, the
''' production-date label, the English switch, a missing catalogue file, and how a database error
''' surfaces as a message. The public settings such as PubIdioma are read later by the other
''' windows, so what the menu sets carries over to them.
''' </summary>
Public Class MenuTests

    <Fact>
    Public Sub StartReadsTheCompanyAndShowsTheVersionOfItsProductionDate()
        Dim Menu As frmMenu = AbreMenu()
        ' The label shows the month and year of production after a Portuguese prefix.
        Assert.Equal("Versão 3/2026", Menu.lblDataProducao.Text)
        Assert.Equal("Filtros Exemplo, Lda.", PubNomeEmpresa)
        Assert.Equal("ACME", PubMarcaProduzida)
        Assert.Equal(1, PubCodigoMarcaProduzida)
        Assert.Equal("/imagens/logo.png", PubImagemMarca)
        Assert.Equal("www.example.com", PubWebsite)
        Assert.Empty(Mensagens)
    End Sub

    <Fact>
    Public Sub TheFlagSwitchesTheMenuAndLaterWindowsToEnglish()
        Dim Menu As frmMenu = AbreMenu()
        Clica(Menu.Ingles)
        Assert.Equal("I", PubIdioma)
        Assert.Equal("Applications", Menu.btnAplicacoes.Text)
        Assert.Equal("Cross reference", Menu.btnEquivalencias.Text)
        Assert.Equal("Version 3/2026", Menu.lblDataProducao.Text)
        Assert.False(Menu.Ingles.Visible)
    End Sub

    <Fact>
    Public Sub AMissingCatalogueIsReportedAndNoneIsCreated()
        ' A first menu is opened and disposed, and then the catalogue file is deleted, so the
        ' second menu starts without it.
        AbreMenu().Dispose()
        IO.File.Delete("CNCLDATA.MDB")
        Dim Menu As New frmMenu
        Menu.Show()
        Assert.Equal({"GetDadosEmpresa SQL Error: Could not find file '" & IO.Path.GetFullPath("CNCLDATA.MDB") & "'."}, Mensagens)
        ' Opening must not leave a new empty catalogue in its place.
        Assert.False(IO.File.Exists("CNCLDATA.MDB"))
    End Sub

    <Fact>
    Public Sub ADatabaseErrorReachesTheFormsSqlErrorBranch()
        ' Dropping TiposFiltro makes the specifications query fail. Exactly one message comes
        ' back, with the form's prefix followed by the database's own error text.
        AbreMenu("DROP TABLE TiposFiltro;").btnEspecificacoes.PerformClick()
        Assert.Single(Mensagens)
        Assert.StartsWith("Populate Specs SQL Error: ", Mensagens(0))
        Assert.Contains("no such table: TiposFiltro", Mensagens(0))
    End Sub

End Class
