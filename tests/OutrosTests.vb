''' <summary>
''' Exercises the news window: its year arrows, the list of references new in the chosen year, the
''' grid of discontinued references with their dates and replacements, opening specifications from
''' both, and the English texts. The data tests go through AbreNovidades, which steps the year down
''' to the catalogue's, so their expectations do not depend on today's date.
''' </summary>
Public Class OutrosTests

    ''' <summary>
    ''' Displayed text of each news entry, in list order.
    ''' </summary>
    Private Shared Function Novidades(ByVal Form As frmOutros) As String()
        Return Form.lstNovidades.Items.Cast(Of Object)().Select(Function(I) Form.lstNovidades.GetItemText(I)).ToArray()
    End Function

    ''' <summary>The news window, its arrows moved from the current year to 2026, the catalogue's.</summary>
    Private Shared Function AbreNovidades(ByVal menu As frmMenu) As frmOutros
        menu.btnNovidades.PerformClick()
        Dim Form As frmOutros = Aberto(Of frmOutros)()
        ' The window must open on the current year, because the loop below counts from it.
        Assert.Equal(CStr(Year(Today)), Form.Ano.Text)
        ' Runs once for each year after the catalogue's, and zero times when today falls in that
        ' year.
        For I As Integer = 2027 To Year(Today)
            Form.btnDown.PerformClick()
        Next
        Return Form
    End Function

    <Fact>
    Public Sub TheYearsNewReferencesAndTheDiscontinuedOnesWithTheirReplacements()
        Dim Form As frmOutros = AbreNovidades(AbreMenu())
        Assert.Equal({"AC 110"}, Novidades(Form))
        ' One year earlier there are no new references, and going back up restores them, so each
        ' arrow reloads the list.
        Form.btnDown.PerformClick()
        Assert.Equal("2025", Form.Ano.Text)
        Assert.Empty(Novidades(Form))
        Form.btnUP.PerformClick()
        Assert.Equal({"AC 110"}, Novidades(Form))
        ' Reads the first two rows as reference|date|replacement. The second row has no
        ' replacement, and ToString renders it as blank.
        Assert.Equal({"AC 190|30/06/2025|AC 200", "AC 290|31/12/2024|"}, Enumerable.Range(0, 2).Select(Function(L) CStr(Form.grdAbolidos.Item(L, 0) & "|" & Format(Form.grdAbolidos.Item(L, 1), "dd/MM/yyyy") & "|" & Form.grdAbolidos.Item(L, 2).ToString())).ToArray())
        Assert.Empty(Mensagens)
    End Sub

    <Fact>
    Public Sub AReplacementAndTheSelectedNewReferenceOpenTheirSpecification()
        Dim Form As frmOutros = AbreNovidades(AbreMenu())
        Dim Vistas As New List(Of String)
        NotaEspecificacao(Vistas)
        ' A click in the replacement column opens a specification only when the row has a
        ' replacement. Row 1 is blank, and column 0 opens nothing.
        ClicaCelula(Form.grdAbolidos, 1, 2)
        ClicaCelula(Form.grdAbolidos, 0, 0)
        Assert.Empty(Vistas)
        ClicaCelula(Form.grdAbolidos, 0, 2)
        ' After the second call, Vistas holds both openings in order, with the replacement first.
        NotaEspecificacao(Vistas)
        ' The button opens the selected new reference, AC 110.
        Form.btnEspecificacoes.PerformClick()
        Assert.Equal({"AC 200|True|1", "AC 110|True|1"}, Vistas)
        Assert.Empty(Mensagens)
    End Sub

    <Fact>
    Public Sub AfterTheEnglishSwitchTextsAreEnglish()
        Dim Menu As frmMenu = AbreMenu()
        Clica(Menu.Ingles)
        Menu.btnNovidades.PerformClick()
        Dim Form As frmOutros = Aberto(Of frmOutros)()
        Assert.Equal({"Year:", "New:", "Abolished or replaced:", "Specifications"}, {Form.Label13.Text, Form.Label1.Text, Form.Label2.Text, Form.btnEspecificacoes.Text})
        ' The header texts live in the grid's first table style, so they are checked there.
        Assert.Equal({"Reference", "Date", "Replaced by"}, Form.grdAbolidos.TableStyles(0).GridColumnStyles.Cast(Of DataGridColumnStyle)().Select(Function(C) C.HeaderText).ToArray())
    End Sub

End Class
