''' <summary>
''' Tests the specifications window opened from btnEspecificacoes. The cases are its first list of
''' active filters, narrowing by a typed reference, searches run by clicking Procurar (by filter
''' type, by measure A to F within a tolerance, and by text anywhere in G or H), handling of input
''' that is not a number, what the current row shows and offers, and the English texts. Referencias
''' gives the reference of each row of the bound table, in order.
''' </summary>
Public Class FiltrosSPTests

    ''' <summary>
    ''' "Referencia externa" holds the shown reference, such as AC 200, not the key such as F001
    ''' that the picture paths use.
    ''' </summary>
    Private Shared Function Referencias(ByVal Form As frmFiltrosSP) As String()
        Return CType(Form.grdSpecs.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(R) CStr(R("Referencia externa"))).ToArray()
    End Function

    Private Shared Function AbreEspecificacao(Optional ByVal extraSql As String = "") As frmFiltrosSP
        AbreMenu(extraSql).btnEspecificacoes.PerformClick()
        Return Aberto(Of frmFiltrosSP)()
    End Function

    <Fact>
    Public Sub OpensOnTheActiveFiltersAndTypingNarrowsThemByReference()
        Dim Form As frmFiltrosSP = AbreEspecificacao()
        Assert.Equal({"AC 100", "AC 110", "AC 200", "AC 210", "AC 300", "AC 400"}, Referencias(Form))
        ' Reads all 13 cells of grid row 2 (AC 200). Missing values become "", and booleans become
        ' "True" or "False" through ToString.
        Assert.Equal({"AC 200", "76", "72", "62", "0", "85", "88", "M20x1.5", "", "True", "True", "False", "False"}, Enumerable.Range(0, 13).Select(Function(C) Form.grdSpecs.Item(2, C).ToString()).ToArray())
        Assert.False(Form.txtReferencia.ReadOnly)
        ' Typing narrows the list at once and ignores case; no click of Procurar is needed.
        Form.txtReferencia.Text = "ac 2"
        Assert.Equal({"AC 200", "AC 210"}, Referencias(Form))
        Assert.Empty(Mensagens)
    End Sub

    <Fact>
    Public Sub ATypePictureChoosesTheTypeOfTheNextSearchAndClearDropsIt()
        Dim Form As frmFiltrosSP = AbreEspecificacao()
        ' Clicking a type picture only marks the choice, and the list changes when Procurar runs;
        ' btnClearTipo brings back all six rows without a search.
        Clica(Form.picOleo)
        Assert.Equal(6, Referencias(Form).Length)
        Clica(Form.Procurar)
        Assert.Equal({"AC 200", "AC 210"}, Referencias(Form))
        Assert.Equal(BorderStyle.Fixed3D, Form.picOleo.BorderStyle)
        Form.btnClearTipo.PerformClick()
        Assert.Equal(6, Referencias(Form).Length)
        Assert.Equal(BorderStyle.None, Form.picOleo.BorderStyle)
    End Sub

    <Fact>
    Public Sub AMeasureFromAToFIsSearchedWithinTheTolerance()
        Dim Form As frmFiltrosSP = AbreEspecificacao()
        ' With the starting tolerance and option, a measure of 250 finds only AC 100.
        Form.ValorMedida.Text = "250"
        Clica(Form.Procurar)
        Assert.Equal({"AC 100"}, Referencias(Form))
        ' One press of btnDown brings the tolerance to 0, and 30 presses of btnUP then widen it
        ' before the search on B.
        Form.btnDown.PerformClick()
        Assert.Equal("0", Form.Tolerancia.Text)
        For I As Integer = 1 To 30
            Form.btnUP.PerformClick()
        Next
        Form.OpcaoB.Checked = True
        Clica(Form.Procurar)
        Assert.Equal({"AC 100", "AC 400"}, Referencias(Form))
        Assert.Empty(Mensagens)
    End Sub

    <Fact>
    Public Sub GAndHAreSearchedAnywhereInTheMeasure()
        Dim Form As frmFiltrosSP = AbreEspecificacao()
        ' G and H are matched as text, so the tolerance is hidden. "x1.5" is found inside AC 200's
        ' "M20x1.5".
        Form.OpcaoG.Checked = True
        Assert.False(Form.Tolerancia.Visible)
        Form.ValorMedida.Text = "x1.5"
        Clica(Form.Procurar)
        Assert.Equal({"AC 200"}, Referencias(Form))
        Form.OpcaoH.Checked = True
        ' "m14" is typed in lower case and still finds AC 300.
        Form.ValorMedida.Text = "m14"
        Clica(Form.Procurar)
        Assert.Equal({"AC 300"}, Referencias(Form))
    End Sub

    <Fact>
    Public Sub AValueThatIsNotANumberIsClearedAndNotUsedAndAClickEmptiesTheBox()
        Dim Form As frmFiltrosSP = AbreEspecificacao()
        ' A value that is not a number is emptied before the search, which then returns all six
        ' filters.
        Form.ValorMedida.Text = "abc"
        Clica(Form.Procurar)
        Assert.Equal("", Form.ValorMedida.Text)
        Assert.Equal(6, Referencias(Form).Length)
        Form.ValorMedida.Text = "76"
        Clica(Form.ValorMedida)
        Assert.Equal("", Form.ValorMedida.Text)
    End Sub

    <Fact>
    Public Sub TheCurrentRowShowsItsPicturesCopiesAMeasureAndOffersItsAssembly()
        ' Before the window opens, the extra SQL changes the Imagem of filter F002.
        Dim Form As frmFiltrosSP = AbreEspecificacao("UPDATE Filtros SET Imagem = '/imagens/em_falta.png' WHERE Referencia = 'F002';")
        Assert.NotNull(Form.Image1.Image)
        Assert.NotNull(Form.Image2.Image)
        Assert.True(Form.btnMontagem.Enabled)
        Form.btnMontagem.PerformClick()
        ' The first row's assembly document is handed on as a full path under the copied imagens
        ' folder.
        Assert.Equal({IO.Path.GetFullPath("imagens/montagem_F001.png")}, Entregues())
        ' Row 2, column 1 holds 76, which is copied into ValorMedida; that row has no Image1
        ' picture and no assembly document.
        ClicaCelula(Form.grdSpecs, 2, 1)
        Assert.Equal("76", Form.ValorMedida.Text)
        Assert.Null(Form.Image1.Image)
        Assert.False(Form.btnMontagem.Enabled)
        ClicaCelula(Form.grdSpecs, 5, 0)
        Assert.False(Form.btnMontagem.Enabled)
        Assert.Empty(Mensagens)
    End Sub

    <Fact>
    Public Sub AnAssemblyDocumentThatCannotBeOpenedIsReportedMissing()
        Dim Form As frmFiltrosSP = AbreEspecificacao()
        ' Row 4's assembly file is missing from the copied pictures, so the handed-on program
        ' fails. The window then shows a message box, which Mensagens records as "title: text".
        ClicaCelula(Form.grdSpecs, 4, 0)
        Assert.True(Form.btnMontagem.Enabled)
        Form.btnMontagem.PerformClick()
        Assert.Equal({"Ficheiro não localizado: O ficheiro '" & IO.Path.GetFullPath("imagens/montagem_em_falta.png") & "' não existe neste local!"}, Mensagens)
    End Sub

    <Fact>
    Public Sub AfterTheEnglishSwitchTextsAreEnglish()
        Dim Menu As frmMenu = AbreMenu()
        Clica(Menu.Ingles)
        Menu.btnEspecificacoes.PerformClick()
        Dim Form As frmFiltrosSP = Aberto(Of frmFiltrosSP)()
        ' The first header is read from the first column style of the first table style.
        Assert.Equal({"Specifications", "Assembly", "Applications by Ref.", "Research by measure", "Reference"}, {Form.Text, Form.btnMontagem.Text, Form.btnAplicacoes.Text, Form.Frame1.Text, Form.grdSpecs.TableStyles(0).GridColumnStyles(0).HeaderText})
    End Sub

End Class
