' Lets the user narrow vehicle applications down step by step: a category picture sets a class,
' the class lists manufacturers, a manufacturer lists models, a model fills the variant grid, and
' the current variant row fills a grid of filter references pivoted into columns "1" to "4". A
' click on a reference cell stores it in PubReferencia and opens frmFiltrosSP modally. The
' selection is carried from step to step in CodigoMarca, CodigoModelo and CodigoTipo; each
' Populate method reads the code set by the step before it, so they must run in that order. When
' PubCodigoMarcaVE is positive on load, the form starts preselected from the Pub* codes, with the
' category pictures disabled.
Option Strict Off
Option Explicit On
Friend Class frmAplicacoes
    Inherits System.Windows.Forms.Form

    'Variaveis referentes à pesquisa vinda da aba de produtos (pesquisaVE botão 9)
    Public Classe As String = "" 'A, C, D ou B
    ''' <summary>
    ''' The three codes are 0 when nothing is chosen. PopulateMarcas treats a positive CodigoMarca
    ''' as preselected mode, so these must be reset to 0 before a class search.
    ''' </summary>
    Public CodigoMarca As Integer = 0
    Public CodigoModelo As Integer = 0
    Public CodigoTipo As Integer = 0

    ''' <summary>
    ''' Reused for every variant query. It is cleared before each Fill so that rows from an earlier
    ''' model do not pile up in the "Aplicacoes" table.
    ''' </summary>
    Protected AplicacoesDS As New DataSet
    Protected Const AplicacoesTName As String = "Aplicacoes"

    ''' <summary>
    ''' Holds the pivoted filter rows for the current variant. PopulateFiltros and SincronizaFiltros
    ''' clear it, and the same table stays bound to grdFiltros.
    ''' </summary>
    Protected FiltrosDS As New DataSet
    Protected Const FiltrosTName As String = "Filtros"

    ''' <summary>
    ''' False while a list is being bound. Selection changes raised while that binding happens do
    ''' not start a model or variant query.
    ''' </summary>
    Public ListaMarcasOK As Boolean = False
    ''' <summary>
    ''' Same guard as ListaMarcasOK, for lstModelos. It keeps the binding inside PopulateModelos
    ''' from starting a variant query.
    ''' </summary>
    Public ListaModelosOK As Boolean = False

    Public Chama As Boolean = False

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Sets up the logo, language and grid styles. In preselected mode it then runs the three
    ''' Populate steps directly, because the lists are bound with no selection and their change
    ''' handlers will not fire.
    ''' </summary>
    Private Sub frmAplicacoes_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim PathImagem As String

        ' Define images
        Logo.Image = Nothing

        ' The image path is relative to the current working directory, not to the executable's
        ' folder.
        PathImagem = CurDir() & PubImagemMarca

        Logo.Image = System.Drawing.Image.FromFile(PathImagem)

        ' Only "I" switches the captions to English. Any other value keeps the designer's text.
        If PubIdioma = "I" Then
            Me.Text = "Applications"
            Label_Marca.Text = "Manufacturer"
            Label_Modelo.Text = "Model series"
        End If

        'Initialize the grid and filtros
        FormatGridAplicacoes()
        ' The table styles must be registered before any data is bound, so the grids pick up the
        ' column layout and the column order that later Item lookups rely on.
        FormatGridFiltros()

        'Verifica se o form foi chamado a partir de um filtro ou de uma equivalência e se foi especificada aplicação
        If PubCodigoMarcaVE > 0 Then
            ' These copies steer the queries below. The Pub* values themselves are read again
            ' inside PopulateModelos and PopulateAplicacoes as extra filters.
            CodigoMarca = PubCodigoMarcaVE
            CodigoModelo = PubCodigoModelo
            CodigoTipo = PubCodigoTipo

            'Inicia os relacionamentos a partir da aplicação especificada
            PopulateMarcas()
            PopulateModelos()
            PopulateAplicacoes()

            'Disables the category buttons
            picCarro.Enabled = False
            ' Disabling the pictures prevents a class click, which would zero the codes and
            ' replace the preselected manufacturer list.
            picBus.Enabled = False
            picMoto.Enabled = False
            picMotores.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Binds lstMarcas to a new two-column DataTable built from the reader. The list value is the
    ''' manufacturer code, which lstMarcas_SelectedIndexChanged copies into CodigoMarca.
    ''' </summary>
    Private Sub PopulateMarcas()

        Dim FiltroSQL As String
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim Conn As System.Data.OleDb.OleDbConnection
        Dim reader As System.Data.OleDb.OleDbDataReader

        Try

            'Monta o filtro da F_SQL
            If CodigoMarca > 0 Then
                ' With a positive CodigoMarca the query matches the single record whose code is
                ' PubCodigoMarcaVE. Otherwise it lists every manufacturer of the current Classe.
                ' For example, after picCarro it lists those of class 'A', sorted by name.
                FiltroSQL = "SELECT * FROM MARCASVE WHERE [Codigo da marcaVE] = " & PubCodigoMarcaVE
            Else
                FiltroSQL = "SELECT * FROM MARCASVE WHERE [Codigo da classe] = '" & Classe & "'" & " ORDER BY [Marca]"
            End If

            ' Each Populate method opens its own connection from PubConnectionString and closes it
            ' before returning, unless an exception is shown first.
            Conn = New System.Data.OleDb.OleDbConnection(PubConnectionString)
            Conn.Open()
            cmd = New System.Data.OleDb.OleDbCommand(FiltroSQL, Conn)
            reader = cmd.ExecuteReader()

            ' DataSource is detached before Items.Clear, because a bound list box does not allow
            ' its Items collection to be changed.
            lstMarcas.DataSource = Nothing
            lstMarcas.Items.Clear()

            'Create the table that will be bound to the list box
            Dim Marcas As New DataTable

            Marcas.Columns.Add("Codigo da MarcaVE")
            Marcas.Columns.Add("Marca")

            Dim RowM As DataRow

            Do While reader.Read
                RowM = Marcas.NewRow
                RowM("Codigo da MarcaVE") = reader("Codigo da MarcaVE")
                RowM("Marca") = reader("Marca")
                Marcas.Rows.Add(RowM)
            Loop

            ' Setting DataSource selects the first row and raises SelectedIndexChanged. The flag
            ' stays false until SelectedIndex is forced back to -1, so the handler ignores both
            ' events.
            ListaMarcasOK = False
            With lstMarcas
                .DataSource = Marcas
                .ValueMember = "Codigo da MarcaVE"
                .DisplayMember = "Marca"
                .SelectedIndex = -1
            End With

            ListaMarcasOK = True

            Conn.Close()
            cmd.Dispose()
            Conn.Dispose()
            reader.Close()

        Catch exDB As System.Data.OleDb.OleDbException
            MsgBox(exDB.Message, MsgBoxStyle.Critical, "Populate Marcas SQL Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Populate Marcas General Error")
        End Try

    End Sub

    ''' <summary>
    ''' Lists the models of CodigoMarca into lstModelos, using the same bind-under-guard pattern as
    ''' PopulateMarcas.
    ''' </summary>
    Private Sub PopulateModelos()

        Dim SQL As String
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim Conn As System.Data.OleDb.OleDbConnection
        Dim reader As System.Data.OleDb.OleDbDataReader

        Try

            SQL = "SELECT * FROM MODELOS WHERE [Codigo da marcaVE] = " & CodigoMarca

            ' This narrowing applies on every call while PubCodigoModelo is positive, not only at
            ' load. For example, PubCodigoModelo = 12 leaves only model 12 in the list.
            If PubCodigoModelo > 0 Then
                SQL = SQL & " AND [Codigo do modelo] = " & PubCodigoModelo
            End If

            SQL = SQL & " ORDER BY [Modelo]"

            Conn = New System.Data.OleDb.OleDbConnection(PubConnectionString)
            Conn.Open()
            cmd = New System.Data.OleDb.OleDbCommand(SQL, Conn)
            reader = cmd.ExecuteReader()

            lstModelos.DataSource = Nothing
            lstModelos.Items.Clear()

            'Create the table that will be bound to the list box
            Dim Modelos As New DataTable

            Modelos.Columns.Add("Codigo do modelo")
            Modelos.Columns.Add("Modelo")

            Dim RowMD As DataRow

            Do While reader.Read
                RowMD = Modelos.NewRow
                RowMD("Codigo do modelo") = reader("Codigo do modelo")
                RowMD("Modelo") = reader("Modelo")
                Modelos.Rows.Add(RowMD)
            Loop

            ListaModelosOK = False
            With lstModelos
                .DataSource = Modelos
                .DisplayMember = "Modelo"
                .ValueMember = "Codigo do modelo"
                .SelectedIndex = -1
            End With

            ListaModelosOK = True

            reader.Close()
            Conn.Close()
            cmd.Dispose()
            Conn.Dispose()


        Catch exDB As System.Data.OleDb.OleDbException
            MsgBox(exDB.Message, MsgBoxStyle.Critical, "Populate Modelos SQL Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Populate Modelos General Error")
        End Try

    End Sub

    ''' <summary>
    ''' Loads the variants of CodigoModelo into grdAplicacoes and then syncs the filter grid to the
    ''' grid's current row. The wait cursor is reset after the Try, so it is restored even when an
    ''' error is shown.
    ''' </summary>
    Private Sub PopulateAplicacoes()
        Me.Cursor = Cursors.WaitCursor

        Dim SQL As String

        Try

            Dim Conn As System.Data.OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection(PubConnectionString)
            Conn.Open()

            SQL = "SELECT [Codigo do Modelo], [Codigo do tipo], [Tipo], [Ano], [Motor] " & _
                "FROM TiposModelos WHERE [Codigo do modelo] = " & CodigoModelo

            ' In the same way, a positive PubCodigoTipo restricts the grid to that one variant for
            ' as long as it stays set.
            If PubCodigoTipo > 0 Then
                SQL = SQL & " AND [Codigo do tipo] = " & PubCodigoTipo
            End If

            SQL = SQL & " ORDER BY [Tipo]"

            ' Clear empties the rows but keeps the table and its columns, so the grid binding and
            ' the table style mapping stay valid.
            AplicacoesDS.Clear()
            Dim da As New System.Data.OleDb.OleDbDataAdapter(SQL, Conn)
            da.Fill(AplicacoesDS, AplicacoesTName)

            Conn.Close()
            Conn.Dispose()

            'Populate the grid
            grdAplicacoes.DataSource = AplicacoesDS.Tables(AplicacoesTName)

            'Find the filters for the first application position
            SincronizaFiltros()

            ' Catch the exceptions
        Catch exDB As System.Data.OleDb.OleDbException
            MsgBox(exDB.Message, MsgBoxStyle.Critical, "Populate Aplicacoes SQL Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Populate Aplicacoes General Error")
        End Try

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Runs a crosstab query for CodigoTipo and binds it to grdFiltros. There is one row per
    ''' application order, Notas and Ano, and one column per Natureza value holding a reference.
    ''' </summary>
    Private Sub PopulateFiltros()
        Dim SQL As String

        'This marvel will find filters based on equivalences, applications, etc
        Try

            'Connects to the DB
            Dim Conn As System.Data.OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection(PubConnectionString)
            Conn.Open()

            ' FIRST takes a single external reference for each group and Natureza. Only
            ' equivalences of brand PubCodigoMarcaProduzida and active filters are included.
            SQL = "TRANSFORM " & _
                " FIRST(Equivalencias.[Referencia externa]) " & _
                "AS [FOReferencia externa] " & _
                "SELECT Aplicacoes.[Codigo do tipo], Aplicacoes.Ordem, Notas, Ano " & _
                "FROM ((Aplicacoes INNER JOIN Equivalencias ON Aplicacoes.Referencia =  Equivalencias.Referencia) INNER JOIN Filtros ON Equivalencias.Referencia =  Filtros.Referencia) " & _
                "INNER JOIN Variantes ON (Aplicacoes.Ordem = Variantes.Ordem) AND  (Aplicacoes.[Codigo do tipo] = Variantes.[Codigo do tipo]) " & _
                " WHERE Aplicacoes.[Codigo do tipo] = " & CodigoTipo & _
                " AND Equivalencias.[Codigo da MarcaFiltro] = " & PubCodigoMarcaProduzida & _
                " AND Filtros.Activo = True "
            ' The IN list fixes the pivot columns to exactly 1 to 4, named "1" to "4".
            ' FormatGridFiltros maps its column styles to those names, so they must stay the same.
            SQL = SQL & " GROUP BY Aplicacoes.[Codigo do tipo], Aplicacoes.Ordem, Notas, Ano, Filtros.Activo " & _
                " ORDER BY Aplicacoes.Ordem" & _
                " PIVOT Aplicacoes.Natureza In (1,2,3,4)"

            'Fills the table
            FiltrosDS.Clear()
            Dim da As New System.Data.OleDb.OleDbDataAdapter(SQL, Conn)
            da.Fill(FiltrosDS, FiltrosTName)

            Conn.Close()
            Conn.Dispose()

            'Populates the grid
            grdFiltros.DataSource = FiltrosDS.Tables(FiltrosTName)

            'Selects the first cell
            If FiltrosDS.Tables(FiltrosTName).Rows.Count > 0 Then
                ' Moving to cell (0,0) raises grdFiltros_CurrentCellChanged. Column 0 fails its
                ' column test there, so no dialog opens.
                grdFiltros.CurrentCell = New DataGridCell(0, 0)
            End If

        Catch exDB As System.Data.OleDb.OleDbException
            MsgBox(exDB.Message, MsgBoxStyle.Critical, "Populate Filtros SQL Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Populate Filtros General Error")
        End Try
    End Sub

    ''' <summary>
    ''' The table style applies only because its MappingName equals the table name given to Fill.
    ''' The order of the four column styles also sets the column indexes used by grdAplicacoes.Item.
    ''' </summary>
    Private Sub FormatGridAplicacoes()

        Dim GridTableStyle As New DataGridTableStyle
        With GridTableStyle
            .AlternatingBackColor = System.Drawing.Color.Lavender
            .BackColor = System.Drawing.Color.GhostWhite
            .MappingName = AplicacoesTName
            .HeaderBackColor = System.Drawing.ColorTranslator.FromHtml("#01A8DC")
            .HeaderForeColor = System.Drawing.Color.White
        End With

        Dim ColumnStyleTipo As New DataGridTextBoxColumn
        With ColumnStyleTipo
            .MappingName = "Tipo"
            .Width = 250
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            If PubIdioma = "I" Then
                .HeaderText = "Vehicle"
            Else
                .HeaderText = "Veículo"
            End If

        End With

        Dim ColumnStyleAno As New DataGridTextBoxColumn
        With ColumnStyleAno
            .Width = 150
            .MappingName = "Ano"
            .Alignment = HorizontalAlignment.Center
            .NullText = ""
            If PubIdioma = "I" Then
                .HeaderText = "Year"
            Else
                .HeaderText = "Ano"
            End If
        End With

        Dim ColumnStyleMotor As New DataGridTextBoxColumn
        With ColumnStyleMotor
            .MappingName = "Motor"
            .Width = 250
            .Alignment = HorizontalAlignment.Left
            .NullText = " "
            If PubIdioma = "I" Then
                .HeaderText = "Engine"
            Else
                .HeaderText = "Motor"
            End If
        End With

        Dim ColumnStyleTipoCodigo As New DataGridTextBoxColumn
        With ColumnStyleTipoCodigo
            .MappingName = "Codigo do tipo"
            ' With a width of 1 the code column is almost invisible, yet it stays a column style
            ' at index 3, and SincronizaFiltros reads the variant code from there.
            .Width = 1
        End With

        With GridTableStyle.GridColumnStyles()
            .AddRange(New System.Windows.Forms.DataGridColumnStyle() {ColumnStyleTipo, ColumnStyleAno, ColumnStyleMotor, ColumnStyleTipoCodigo})
        End With

        grdAplicacoes.TableStyles.Add(GridTableStyle)
    End Sub

    ''' <summary>
    ''' The column order sets the indexes that grdFiltros_CurrentCellChanged tests: 0 Notas, 1 Ano,
    ''' and 2 to 5 for Natureza columns "1" to "4".
    ''' </summary>
    Private Sub FormatGridFiltros()

        Dim GridTableStyle As New DataGridTableStyle
        With GridTableStyle
            .AlternatingBackColor = System.Drawing.Color.Lavender
            .BackColor = System.Drawing.Color.GhostWhite
            .MappingName = FiltrosTName
            .RowHeadersVisible = False
        End With

        Dim ColumnStyleNotas As New DataGridTextBoxColumn
        With ColumnStyleNotas
            .MappingName = "Notas"
            .Width = 148
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
        End With

        Dim ColumnStyleAno As New DataGridTextBoxColumn
        With ColumnStyleAno
            .Width = 80
            .MappingName = "Ano"
            .Alignment = HorizontalAlignment.Center
            .NullText = ""
        End With

        ' The mapping name "1" matches the pivot column produced for Natureza 1, and so on up to
        ' "4".
        Dim ColumnStyleNat1 As New DataGridTextBoxColumn
        With ColumnStyleNat1
            .MappingName = "1"
            .Width = 115
            .Alignment = HorizontalAlignment.Center
            .NullText = ""
        End With

        Dim ColumnStyleNat2 As New DataGridTextBoxColumn
        With ColumnStyleNat2
            .Width = 115
            .MappingName = "2"
            .Alignment = HorizontalAlignment.Center
            .NullText = ""
        End With

        Dim ColumnStyleNat3 As New DataGridTextBoxColumn
        With ColumnStyleNat3
            .MappingName = "3"
            .Width = 115
            .Alignment = HorizontalAlignment.Center
            .NullText = " "
        End With

        Dim ColumnStyleNat4 As New DataGridTextBoxColumn
        With ColumnStyleNat4
            .MappingName = "4"
            .Width = 115
            .Alignment = HorizontalAlignment.Center
            .NullText = " "
        End With

        With GridTableStyle.GridColumnStyles()
            .AddRange(New System.Windows.Forms.DataGridColumnStyle() {ColumnStyleNotas, ColumnStyleAno, ColumnStyleNat1, ColumnStyleNat2, ColumnStyleNat3, ColumnStyleNat4})
        End With

        grdFiltros.TableStyles.Add(GridTableStyle)
    End Sub

    ''' <summary>
    ''' Each category picture sets Classe, resets the codes, relists the manufacturers and marks
    ''' itself with a 3D border. PicsClear must run before PopulateMarcas, so that a zero
    ''' CodigoMarca selects the class query.
    ''' </summary>
    Private Sub picCarro_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picCarro.Click
        Classe = "A"
        PicsClear()
        PopulateMarcas()
        picCarro.BorderStyle = BorderStyle.Fixed3D

    End Sub

    Private Sub picBus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picBus.Click
        Classe = "B"
        PicsClear()
        PopulateMarcas()
        picBus.BorderStyle = BorderStyle.Fixed3D
    End Sub

    Private Sub picMoto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMoto.Click
        Classe = "C"
        PicsClear()
        PopulateMarcas()
        picMoto.BorderStyle = BorderStyle.Fixed3D
    End Sub

    Private Sub picMotores_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMotores.Click
        Classe = "D"
        PicsClear()
        PopulateMarcas()
        picMotores.BorderStyle = BorderStyle.Fixed3D
    End Sub

    ''' <summary>
    ''' Removes every category border and zeroes all three codes. The old selection then cannot
    ''' reach the next manufacturer query.
    ''' </summary>
    Private Sub PicsClear()
        picMoto.BorderStyle = BorderStyle.None
        picBus.BorderStyle = BorderStyle.None
        picCarro.BorderStyle = BorderStyle.None
        picMotores.BorderStyle = BorderStyle.None
        CodigoMarca = 0
        CodigoModelo = 0
        CodigoTipo = 0
    End Sub

    ''' <summary>
    ''' Acts only on a real user selection, which means after binding has finished and with an index
    ''' other than -1.
    ''' </summary>
    Private Sub lstMarcas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstMarcas.SelectedIndexChanged
        If ListaMarcasOK = True Then
            If lstMarcas.SelectedIndex <> -1 Then
                'Assign marca code and populate models
                CodigoMarca = lstMarcas.SelectedValue
                ' SelectedValue is the "Codigo da MarcaVE" value of the bound row. Option Strict
                ' Off lets it be assigned to the Integer field by implicit conversion.
                PopulateModelos()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies the chosen model code and rebuilds the variant grid, which in turn refreshes the
    ''' filter grid.
    ''' </summary>
    Private Sub lstModelos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstModelos.SelectedIndexChanged
        If ListaModelosOK = True Then

            If lstModelos.SelectedIndex <> -1 Then
                'Assign the aplicacao code and populate filters
                CodigoModelo = lstModelos.SelectedValue
                PopulateAplicacoes()
            End If
        End If
    End Sub

    'Sincronizes the Filtros data with the Aplicacoes data
    Private Sub grdAplicacoes_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdAplicacoes.CurrentCellChanged
        SincronizaFiltros()
    End Sub

    Private Sub SincronizaFiltros()
        ' With no variant row there is no variant to query, and the filter grid is emptied. Mono's
        ' grid gives row 0, not -1, when its table is empty.
        If grdAplicacoes.CurrentRowIndex = -1 OrElse AplicacoesDS.Tables(AplicacoesTName).Rows.Count = 0 Then
            FiltrosDS.Clear()
            Exit Sub
        End If

        ' Index 3 is the "Codigo do tipo" column style, so CodigoTipo receives the code of the
        ' current variant row before the filter query runs.
        CodigoTipo = grdAplicacoes.Item(grdAplicacoes.CurrentRowIndex, 3)
        PopulateFiltros()
    End Sub

    ''' <summary>
    ''' Opens the filter dialog for the reference in the clicked cell. Clicks on Notas or Ano, and
    ''' on empty pivot cells, do nothing.
    ''' </summary>
    Private Sub grdFiltros_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdFiltros.CurrentCellChanged
        Dim Cel As DataGridCell
        Dim Row As Integer
        Dim Colum As Integer

        Try
            'Verifica se a cel não é vazia e chama os filtros
            Cel = grdFiltros.CurrentCell()
            Row = Cel.RowNumber()
            Colum = Cel.ColumnNumber()
            ' Moving the current cell back to column 0 raises this handler again. That second pass
            ' sees column 0 and does nothing, so the same cell can be clicked again later.
            grdFiltros.CurrentCell = New DataGridCell(Row, 0)

            ' For example, clicking row 2, column 3 picks the Natureza "2" value of that row; if
            ' it is not DBNull, it is used.
            If IsDBNull(grdFiltros.Item(Row, Colum)) = False And Colum > 1 And Colum < 6 Then
                ' PubReferencia is set before frmFiltrosSP is created. The trimmed text drops
                ' padding that the pivot may return.
                PubReferencia = Trim(grdFiltros.Item(Row, Colum))

                'Change the cursor while loading filters
                Me.Cursor = Cursors.WaitCursor
                ' ShowDialog blocks until the dialog closes. The dialog is then disposed, because
                ' a modal form is not disposed automatically when it closes.
                Dim FiltrosForm As New frmFiltrosSP
                FiltrosForm.ShowDialog()
                FiltrosForm.Dispose()
                Me.Cursor = Cursors.Default

                ' In preselected mode, this screen closes once the detail dialog returns, after the
                ' grid has finished moving its current cell.
                If PubCodigoMarcaVE > 0 Then
                    Me.BeginInvoke(New MethodInvoker(AddressOf Close))
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "grdFiltros_CurrentCellChanged General Error")
        End Try
    End Sub

    'Changes the cursor if hover the filters(natureza) grid
    Private Sub grdFiltros_MouseHover(ByVal sender As Object, ByVal ne As System.EventArgs) Handles grdFiltros.MouseHover
        Me.Cursor = Cursors.Hand
    End Sub
    'Changes the cursor if hover the filters(natureza) grid
    Private Sub grdFiltros_MouseLeave(ByVal sender As Object, ByVal ne As System.EventArgs) Handles grdFiltros.MouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Gives the variant grid input focus whenever it scrolls.
    ''' </summary>
    Private Sub grdAplicacoes_Scroll(ByVal sender As Object, ByVal ne As System.EventArgs) Handles grdAplicacoes.Scroll
        grdAplicacoes.Focus()
    End Sub

End Class
