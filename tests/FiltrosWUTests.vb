''' <summary>
''' Drives the reference window, opened from the menu's button, through its list, text box, grids
''' and buttons, and checks what each one shows. Where a test needs extra or altered rows it passes
''' SQL statements to AbreMenu. The window is then found with Aberto, and the DataTable sources
''' bound to its grids are read back. Mensagens collects reported errors and must stay empty on a
''' successful path. Referencias turns the list into its displayed text, so whole lists can be
''' compared in order.
''' </summary>
Public Class FiltrosWUTests

    ''' <summary>
    ''' Each item is read through GetItemText, so the array holds the text the list shows rather
    ''' than the bound objects, in list order.
    ''' </summary>
    Private Shared Function Referencias(ByVal Form As frmFiltrosWU) As String()
        Return Form.lstReferencias.Items.Cast(Of Object)().Select(Function(I) Form.lstReferencias.GetItemText(I)).ToArray()
    End Function

    <Fact>
    Public Sub TheSelectedReferenceShowsItsVehiclesNotesAndPictures()
        ' Adds an active filter and a cross-reference to it named AC 500, which must then appear
        ' as the last list entry.
        AbreMenu("INSERT INTO Filtros (Referencia, [Codigo TipoFiltro], Activo) VALUES ('F009', 4, TRUE); INSERT INTO Equivalencias VALUES ('F009', 1, 'AC 500');").btnAplicarefer.PerformClick()
        Dim Form As frmFiltrosWU = Aberto(Of frmFiltrosWU)()
        Assert.Empty(Mensagens)
        Assert.Equal({"AC 100", "AC 110", "AC 200", "AC 210", "AC 300", "AC 400", "AC 500"}, Referencias(Form))
        ' The first reference, AC 100, is selected on opening, so the grids below already reflect
        ' it without any click.
        Assert.Equal(0, Form.lstReferencias.SelectedIndex)
        Dim Veiculos As DataTable = CType(Form.grdAplicacoes.DataSource, DataTable)
        ' Each row joins vehicle, years and engine. The Sprint row appears twice, so duplicate
        ' application rows are kept.
        Assert.Equal({"AURA Compacto Compacto 1.0|2008-2014|Gasolina 1.0 68cv", "VOLTA Sprint Sprint 1.5 D|2003-2008|Diesel 1.5 75cv", "VOLTA Sprint Sprint 1.5 D|2003-2008|Diesel 1.5 75cv"},
                     Veiculos.Rows.Cast(Of DataRow)().Select(Function(R) R("Veiculo_Equipamento") & "|" & R("Ano") & "|" & R("Motor")).ToArray())
        Dim Notas As DataTable = CType(Form.grdNotas.DataSource, DataTable)
        ' The notes grid follows the current vehicle row. For the first vehicle it holds one row
        ' with blank notes and that vehicle's years.
        Assert.Equal({"|2008-2014"}, Notas.Rows.Cast(Of DataRow)().Select(Function(R) R("Notas").ToString() & "|" & R("Ano")).ToArray())
        Assert.NotNull(Form.Image1.Image)
        Assert.NotNull(Form.Image2.Image)
        ' Clicking row 1 of the vehicle grid replaces the notes with that vehicle's, here two
        ' chassis ranges that split its year span.
        ClicaCelula(Form.grdAplicacoes, 1, 0)
        Notas = CType(Form.grdNotas.DataSource, DataTable)
        Assert.Equal({"Até chassis 54321|2003-2005", "Desde chassis 54322|2005-2008"}, Notas.Rows.Cast(Of DataRow)().Select(Function(R) R("Notas") & "|" & R("Ano")).ToArray())
        ' Index 6 is the seeded AC 500, which has no notes, so the notes grid empties.
        Form.lstReferencias.SelectedIndex = 6
        Assert.Empty(CType(Form.grdNotas.DataSource, DataTable).Rows)
        ' With that reference selected, the applications button opens no window and reports
        ' nothing.
        Form.btnAplicacoes.PerformClick()
        Assert.Empty(Abertos(Of frmAplicacoes)())
        Assert.Empty(Mensagens)
    End Sub

    <Fact>
    Public Sub TypingSelectsTheFirstReferenceThatStartsWithTheText()
        AbreMenu().btnAplicarefer.PerformClick()
        Dim Form As frmFiltrosWU = Aberto(Of frmFiltrosWU)()
        ' Matching ignores case: lowercase text still selects AC 200, the first entry that starts
        ' with it.
        Form.txtReferencia.Text = "ac 2"
        Assert.Equal("AC 200", Form.lstReferencias.Text)
        ' Text that matches nothing leaves the previous selection in place.
        Form.txtReferencia.Text = "zz"
        Assert.Equal("AC 200", Form.lstReferencias.Text)
    End Sub

    <Fact>
    Public Sub SpecificationOpensOnTheSelectedReference()
        AbreMenu().btnAplicarefer.PerformClick()
        Dim Form As frmFiltrosWU = Aberto(Of frmFiltrosWU)()
        ' In the default list, index 4 is AC 300.
        Form.lstReferencias.SelectedIndex = 4
        Dim Vistas As New List(Of String)
        ' Vistas is handed over before the click and afterwards holds one entry per specification
        ' opened, starting with its reference.
        NotaEspecificacao(Vistas)
        Form.btnEspecificacoes.PerformClick()
        Assert.Equal({"AC 300|True|1"}, Vistas)
    End Sub

    <Fact>
    Public Sub VehicleOpensTheApplicationsOnThatVehicleWithItsFilters()
        AbreMenu().btnAplicarefer.PerformClick()
        Dim Form As frmFiltrosWU = Aberto(Of frmFiltrosWU)()
        ' Clicking the column 2 header sorts by engine, so row 0 becomes a Diesel VOLTA row
        ' instead of the petrol one shown first.
        ClicaCelula(Form.grdAplicacoes, -1, 2)
        ClicaCelula(Form.grdAplicacoes, 0, 0)
        Form.btnAplicacoes.PerformClick()
        Dim Aplicacoes As frmAplicacoes = Aberto(Of frmAplicacoes)()
        ' The applications window is narrowed to that vehicle: one brand, one model and one
        ' application row.
        Assert.Equal({"VOLTA", "Sprint", "Sprint 1.5 D"}, {Aplicacoes.lstMarcas.GetItemText(Aplicacoes.lstMarcas.Items(0)), Aplicacoes.lstModelos.GetItemText(Aplicacoes.lstModelos.Items(0)), CStr(Aplicacoes.grdAplicacoes.Item(0, 0))})
        Assert.Equal({1, 1, 1}, {Aplicacoes.lstMarcas.Items.Count, Aplicacoes.lstModelos.Items.Count, CType(Aplicacoes.grdAplicacoes.DataSource, DataTable).Rows.Count})
        Assert.Equal(2, CType(Aplicacoes.grdFiltros.DataSource, DataTable).Rows.Count)
        ' The vehicle-category pictures are all disabled in this mode.
        Assert.False(Aplicacoes.picCarro.Enabled Or Aplicacoes.picBus.Enabled Or Aplicacoes.picMoto.Enabled Or Aplicacoes.picMotores.Enabled)
        Dim Vistas As New List(Of String)
        NotaEspecificacao(Vistas)
        ' Column 4 of a filter row opens its specification. DoEvents processes pending messages so
        ' that the opening, and the hiding of the applications window, have happened before the
        ' checks.
        ClicaCelula(Aplicacoes.grdFiltros, 0, 4)
        Application.DoEvents()
        Assert.Equal({"AC 300|True|1"}, Vistas)
        Assert.False(Aplicacoes.Visible)
        Assert.Empty(Mensagens)
    End Sub

    <Fact>
    Public Sub OpenedFromTheSpecificationItListsThatReferenceAloneWithNoButtons()
        ' This path starts from the specification window rather than the reference window.
        AbreMenu().btnEspecificacoes.PerformClick()
        Dim Especificacao As frmFiltrosSP = Aberto(Of frmFiltrosSP)()
        ' Row 2 of the specifications grid is AC 200, and its applications button opens the
        ' reference window restricted to that one reference.
        ClicaCelula(Especificacao.grdSpecs, 2, 0)
        Especificacao.btnAplicacoes.PerformClick()
        Dim Form As frmFiltrosWU = Aberto(Of frmFiltrosWU)()
        Assert.Equal({"AC 200"}, Referencias(Form))
        ' Both navigation buttons are disabled when the window is opened this way.
        Assert.False(Form.btnEspecificacoes.Enabled Or Form.btnAplicacoes.Enabled)
        Assert.Equal(2, CType(Form.grdAplicacoes.DataSource, DataTable).Rows.Count)
        Assert.Empty(Mensagens)
    End Sub

End Class
