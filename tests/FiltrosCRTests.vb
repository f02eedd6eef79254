''' <summary>
''' Checks the cross-reference window opened from btnEquivalencias: searches by a typed reference
''' prefix, listing by competitor, opening a specification from the produced brand's column, the
''' password behind the logo, the English texts, and the printed HTML list. Linhas reads the bound
''' table, while LinhasDaPagina counts rows in the written page. Printing is checked through the
''' file on disk and through Entregues, which reads what was handed to the xdg-open that Ajuda puts
''' first on the PATH.
''' </summary>
Public Class FiltrosCRTests

    ''' <summary>
    ''' Cells are read by column name from the DataTable, so these checks depend on neither the
    ''' grid's column order nor its styles.
    ''' </summary>
    Private Shared Function Linhas(ByVal Form As frmFiltrosCR) As String()
        Dim Tabela As DataTable = CType(Form.grdEquis.DataSource, DataTable)
        Return Tabela.Rows.Cast(Of DataRow)().Select(Function(R) CStr(R("Marca do filtro") & "|" & R("Referencia externa") & "|" & R("Referencia"))).ToArray()
    End Function

    ''' <summary>Rows of pairs that the printed list holds.</summary>
    Private Shared Function LinhasDaPagina(ByVal pagina As String) As Integer
        ' Counts lines that are exactly "    <tr> " once a trailing carriage return is dropped, so
        ' LF and CRLF pages count the same, and rows written any other way are not counted.
        Return pagina.Split(ChrW(10)).Count(Function(L) L.TrimEnd(ChrW(13)) = "    <tr> ")
    End Function

    ''' <summary>
    ''' Each call builds a new catalogue in a new folder, with extraSql appended to the shipped
    ''' script.
    ''' </summary>
    Private Shared Function AbreEquivalencias(Optional ByVal extraSql As String = "") As frmFiltrosCR
        AbreMenu(extraSql).btnEquivalencias.PerformClick()
        Return Aberto(Of frmFiltrosCR)()
    End Function

    <Fact>
    Public Sub TypingAReferenceListsTheEquivalencesOfActiveFiltersThatStartWithIt()
        Dim Form As frmFiltrosCR = AbreEquivalencias()
        Assert.Null(Form.grdEquis.DataSource)
        ' The lowercase "r-51" still matches, so the prefix search ignores case.
        Form.RefInput.Text = "r-51"
        Assert.Equal({"RIVAL|R-5100|AC 100", "RIVAL|R-5110|AC 110"}, Linhas(Form))
        ' R-5190 exists (it is listed for the competitor below) but belongs to AC 190, which is
        ' not among the active filters, so this prefix finds nothing.
        Form.RefInput.Text = "R-519"
        Assert.Empty(Linhas(Form))
        Assert.Empty(Mensagens)
    End Sub

    <Fact>
    Public Sub ChoosingACompetitorListsAllItsReferencesAndShowsThePrintButton()
        Dim Form As frmFiltrosCR = AbreEquivalencias()
        Assert.Equal({"RIVAL"}, Form.cbMarcas.Items.Cast(Of Object)().Select(Function(I) Form.cbMarcas.GetItemText(I)).ToArray())
        Assert.False(Form.btnImprimir.Visible)
        Form.cbMarcas.SelectedIndex = 0
        ' Listing by competitor includes R-5190 and AC 190, which the typed search leaves out.
        Assert.Equal({"RIVAL|R-5100|AC 100", "RIVAL|R-5110|AC 110", "RIVAL|R-5190|AC 190", "RIVAL|R-5200|AC 200", "RIVAL|R-5210|AC 210", "RIVAL|R-5300|AC 300", "RIVAL|R-5400|AC 400"}, Linhas(Form))
        Assert.True(Form.btnImprimir.Visible)
        Assert.Empty(Mensagens)
    End Sub

    <Fact>
    Public Sub TheProducedBrandsReferenceOpensItsSpecification()
        Dim Form As frmFiltrosCR = AbreEquivalencias()
        Form.RefInput.Text = "r-52"
        Dim Vistas As New List(Of String)
        NotaEspecificacao(Vistas)
        ' With "r-52", row 1 is R-5210 / AC 210. Column 1 is the competitor's reference and opens
        ' nothing; only column 2, the produced brand's reference, opens the specification.
        ClicaCelula(Form.grdEquis, 1, 1)
        Assert.Empty(Vistas)
        ClicaCelula(Form.grdEquis, 1, 2)
        Assert.Equal({"AC 210|True|1"}, Vistas)
        Assert.Empty(Mensagens)
    End Sub

    <Fact>
    Public Sub TheLogoPasswordOpensTheSearchByTheProducedBrandsReference()
        Dim Form As frmFiltrosCR = AbreEquivalencias()
        ' The InputBox is modal, so the answer is queued before the click. A wrong answer leaves
        ' Frame1 hidden, and the second answer shows it.
        ResponderInputBox("outra")
        Clica(Form.Logo)
        Assert.False(Form.Frame1.Visible)
        ResponderInputBox("maluca")
        Clica(Form.Logo)
        Assert.True(Form.Frame1.Visible)
        ' Option2 searches by the produced brand's reference. "ac 1" gives AC 100 and AC 110 only,
        ' because AC 190 is not active.
        Form.Option2.Checked = True
        Form.RefInput.Text = "ac 1"
        Assert.Equal({"RIVAL|R-5100|AC 100", "RIVAL|R-5110|AC 110"}, Linhas(Form))
        Assert.Empty(Mensagens)
    End Sub

    <Fact>
    Public Sub AfterTheEnglishSwitchTextsAndHeadersAreEnglish()
        Dim Menu As frmMenu = AbreMenu()
        Clica(Menu.Ingles)
        Menu.btnEquivalencias.PerformClick()
        Dim Form As frmFiltrosCR = Aberto(Of frmFiltrosCR)()
        Assert.Equal({"Cross Reference", "Number finder:", "Competitor:", "Search by"}, {Form.Text, Form.Label4.Text, Form.Label5.Text, Form.Frame1.Text})
        Assert.Equal({"O.E.M./Competitor", "Reference", "ACME"}, Form.grdEquis.TableStyles(0).GridColumnStyles.Cast(Of DataGridColumnStyle)().Select(Function(C) C.HeaderText).ToArray())
    End Sub

    <Fact>
    Public Sub PrintWritesTheCompetitorsListAndHandsItToTheSystem()
        Dim Form As frmFiltrosCR = AbreEquivalencias()
        ' The file written beforehand shows that printing replaces the page rather than adding to
        ' it.
        IO.File.WriteAllText("Equivalencias.html", "earlier print")
        Form.cbMarcas.SelectedIndex = 0
        Form.btnImprimir.PerformClick()
        Dim Pagina As String = IO.File.ReadAllText("Equivalencias.html")
        Assert.DoesNotContain("earlier print", Pagina)
        Assert.Contains("RIVAL</b>&nbsp; &gt;&gt;&gt;<b><font face=""Times New Roman"">&nbsp; ACME</font>", Pagina)
        ' Seven rows, one for each RIVAL reference listed above.
        Assert.Equal(7, LinhasDaPagina(Pagina))
        Assert.Contains(">R-5400</font>", Pagina)
        ' Entregues waits half a second for the handed-on program to write its log, then expects
        ' only the full path of the page.
        Assert.Equal({IO.Path.GetFullPath("Equivalencias.html")}, Entregues())
    End Sub

    <Fact>
    Public Sub APrintOfMoreThanOnePageBreaksThePageAfter56Rows()
        ' Adds 230 equivalences for F001 and competitor 2, numbered R-9001 to R-9230 by
        ' printf('%03d', I).
        Dim Form As frmFiltrosCR = AbreEquivalencias("WITH RECURSIVE N(I) AS (SELECT 1 UNION ALL SELECT I + 1 FROM N WHERE I < 230) INSERT INTO Equivalencias SELECT 'F001', 2, 'R-9' || printf('%03d', I) FROM N;")
        Form.cbMarcas.SelectedIndex = 0
        Form.btnImprimir.PerformClick()
        Dim Paginas As String() = IO.File.ReadAllText("Equivalencias.html").Split({"<P CLASS=""pagebreakhere"">"}, StringSplitOptions.None)
        ' Splitting on the page-break marker gives two parts, holding 56 and 13 rows.
        Assert.Equal({56, 13}, Paginas.Select(AddressOf LinhasDaPagina).ToArray())
        ' The second page repeats the ACME heading, and the break falls between R-9217 and R-9218.
        Assert.Contains("ACME</font>", Paginas(1))
        Assert.Contains(">R-9217</font>", Paginas(0))
        Assert.Contains(">R-9218</font>", Paginas(1))
        Assert.Empty(Mensagens)
    End Sub

End Class
