''' <summary>
''' Drives the applications window the way a user would: each test opens it from a fresh menu, then
''' clicks class pictures, selects makes and models, and clicks grid cells, checking the lists and
''' both grids against the catalogue that AbreMenu builds. Textos and Linhas turn lists and grids
''' into plain strings, so expected values can be written as arrays. Most tests end by asserting
''' that Mensagens is empty, meaning no message box opened along the way.
''' </summary>
Public Class AplicacoesTests

    ''' <summary>
    ''' GetItemText gives the text each entry shows in the list, not the bound object, so the
    ''' expected strings are the visible names.
    ''' </summary>
    Private Shared Function Textos(ByVal lista As ListControl, ByVal itens As IEnumerable) As String()
        Return itens.Cast(Of Object)().Select(Function(I) lista.GetItemText(I)).ToArray()
    End Function

    ''' <summary>
    ''' Takes the row count from the bound DataTable but reads each cell through the grid, joining
    ''' the first colunas cells with "|" and writing DBNull as empty. For example, a row whose first
    ''' two and last two of six cells are null becomes "||AC 110|AC 210||".
    ''' </summary>
    Private Shared Function Linhas(ByVal grelha As DataGrid, ByVal colunas As Integer) As String()
        Dim Tabela As DataTable = CType(grelha.DataSource, DataTable)
        Return Enumerable.Range(0, Tabela.Rows.Count).Select(Function(L) String.Join("|", Enumerable.Range(0, colunas).Select(Function(C) CStr(If(IsDBNull(grelha.Item(L, C)), "", grelha.Item(L, C)))))).ToArray()
    End Function

    <Fact>
    Public Sub ChoosingClassMakeAndModelListsVehiclesAndTheirFilters()
        AbreMenu().btnAplicacoes.PerformClick()
        Dim Form As frmAplicacoes = Aberto(Of frmAplicacoes)()
        ' A second class picture replaces the first: only the car makes stay listed, and only
        ' picCarro keeps the Fixed3D border.
        Clica(Form.picBus)
        Clica(Form.picCarro)
        Assert.Equal({"AURA", "VOLTA"}, Textos(Form.lstMarcas, Form.lstMarcas.Items))
        ' The model list stays empty until a make is selected.
        Assert.Empty(Form.lstModelos.Items)
        Assert.Equal(BorderStyle.Fixed3D, Form.picCarro.BorderStyle)
        Form.lstMarcas.SelectedIndex = 1
        Assert.Equal({"Berlina", "Sprint"}, Textos(Form.lstModelos, Form.lstModelos.Items))
        Form.lstModelos.SelectedIndex = 1
        Assert.Equal({"Sprint 1.2|2001-2005|Gasolina 1.2 60cv|101", "Sprint 1.5 D|2003-2008|Diesel 1.5 75cv|100"}, Linhas(Form.grdAplicacoes, 4))
        Assert.Equal({"||AC 110|AC 210||"}, Linhas(Form.grdFiltros, 6))
        ' Clicking row 1 of the applications grid replaces the filters grid's single row with the
        ' two rows of that vehicle.
        ClicaCelula(Form.grdAplicacoes, 1, 0)
        Assert.Equal({"Até chassis 54321|2003-2005|AC 100|AC 200|AC 300|AC 400", "Desde chassis 54322|2005-2008|AC 100|AC 210|AC 300|"}, Linhas(Form.grdFiltros, 6))
        ' Only the row count is checked here, because the filters grid is not refilled until a
        ' model is chosen.
        Form.lstMarcas.SelectedIndex = 0
        Assert.Equal({"Compacto"}, Textos(Form.lstModelos, Form.lstModelos.Items))
        Assert.Equal(2, Linhas(Form.grdFiltros, 6).Length)
        Assert.Empty(Mensagens)
    End Sub

    <Fact>
    Public Sub AReferenceCellOpensItsSpecificationAndOtherCellsOpenNothing()
        AbreMenu().btnAplicacoes.PerformClick()
        Dim Form As frmAplicacoes = Aberto(Of frmAplicacoes)()
        Clica(Form.picCarro)
        Form.lstMarcas.SelectedIndex = 1
        Form.lstModelos.SelectedIndex = 1
        ClicaCelula(Form.grdAplicacoes, 1, 0)
        Dim Vistas As New List(Of String)
        ' The specification window opens as a dialog, so the wait must be registered before the
        ' click; Ajuda's timer notes the window and closes it.
        NotaEspecificacao(Vistas)
        ' Row 1, column 5 is the empty last cell of "Desde chassis 54322", and column 1 holds
        ' years, so neither of these clicks is on a reference.
        ClicaCelula(Form.grdFiltros, 1, 5)
        ClicaCelula(Form.grdFiltros, 1, 1)
        Assert.Empty(Vistas)
        ' Row 0, column 3 holds AC 200. "AC 200|True|1" means the window opened on that reference,
        ' with the box read-only and one row.
        ClicaCelula(Form.grdFiltros, 0, 3)
        Assert.Equal({"AC 200|True|1"}, Vistas)
        Assert.Empty(Mensagens)
    End Sub

    <Fact>
    Public Sub OnlyActiveFiltersAndOnlyMakesOfTheChosenClassAreListed()
        ' In the first test, make 0 had only "Compacto", so model index 1 below can only be this
        ' inserted row, and its filters grid has to be empty.
        AbreMenu("INSERT INTO Modelos VALUES (14, 2, 'Zeta');").btnAplicacoes.PerformClick()
        Dim Form As frmAplicacoes = Aberto(Of frmAplicacoes)()
        Clica(Form.picCarro)
        Form.lstMarcas.SelectedIndex = 0
        Form.lstModelos.SelectedIndex = 0
        Assert.Equal({"|2008-2014|AC 100|||"}, Linhas(Form.grdFiltros, 6))
        Form.lstModelos.SelectedIndex = 1
        Assert.Empty(Linhas(Form.grdFiltros, 6))
        Clica(Form.picBus)
        Assert.Equal({"TRUCKO"}, Textos(Form.lstMarcas, Form.lstMarcas.Items))
        Assert.Equal(BorderStyle.None, Form.picCarro.BorderStyle)
        ' No make of the motorbike class is in the data, so the make list empties.
        Clica(Form.picMoto)
        Assert.Empty(Form.lstMarcas.Items)
        Assert.Empty(Mensagens)
    End Sub

    <Fact>
    Public Sub AfterTheEnglishSwitchTextsAndHeadersAreEnglish()
        Dim Menu As frmMenu = AbreMenu()
        ' The language is switched on the menu before the window opens, so the window is built
        ' with the English texts.
        Clica(Menu.Ingles)
        Menu.btnAplicacoes.PerformClick()
        Dim Form As frmAplicacoes = Aberto(Of frmAplicacoes)()
        Assert.Equal({"Applications", "Manufacturer", "Model series"}, {Form.Text, Form.Label_Marca.Text, Form.Label_Modelo.Text})
        ' The headers come from the first table style's column styles; only the first three are
        ' compared.
        Assert.Equal({"Vehicle", "Year", "Engine"}, Form.grdAplicacoes.TableStyles(0).GridColumnStyles.Cast(Of DataGridColumnStyle)().Take(3).Select(Function(C) C.HeaderText).ToArray())
    End Sub

End Class
