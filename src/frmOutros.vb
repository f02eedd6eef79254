' Shows two lists for the brand code in PubCodigoMarcaProduzida: active filters created in a
' chosen year, and inactive filters with their deactivation date and replacement. On load the year
' box is set to the current year. PopulateNovidades then fills the list from an OleDb reader,
' PopulateAbolidos fills a DataSet table bound to the grid, and FormatGrid adds a style that
' matches that table and its columns by name. The up and down buttons shift the year and refill
' only the list. Picking a list entry or a replacement cell stores a reference in the shared
' PubReferencia before opening frmFiltrosSP modally.
Option Strict Off
Option Explicit On
Public Class frmOutros

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Kept for the form's lifetime; PopulateAbolidos clears it before each fill so rows from an
    ''' earlier fill do not stay in the table.
    ''' </summary>
    Protected AbolidosDS As New DataSet
    ''' <summary>
    ''' One name is used by the Fill call, the grid binding and the table style's MappingName, and
    ''' the style applies only while all three agree.
    ''' </summary>
    Protected Const AbolidosTName As String = "Abolidos"

    ''' <summary>
    ''' Enter becomes Tab and Escape becomes Shift+Tab, so Enter moves focus to the next control and
    ''' Escape to the previous one; any other key keeps the default handling.
    ''' </summary>
    Protected Overrides Overloads Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Keys.Enter
                Return MyBase.ProcessDialogKey(Keys.Tab)
            Case Keys.Escape
                Return MyBase.ProcessDialogKey(Keys.Shift Or Keys.Tab)
            Case Else
                Return MyBase.ProcessDialogKey(keyData)
        End Select
    End Function

    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        Me.Close()
    End Sub

    Private Sub frmOutros_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim Caminho As String

        ' Must be set before PopulateNovidades runs, because that method reads Ano.Text as its
        ' year parameter.
        Ano.Text = Year(Today)
        Call PopulateNovidades()
        Call PopulateAbolidos()
        Call FormatGrid()

        Logo.Image = Nothing
        ' The path is the current working directory plus PubImagemMarca, so it depends on the
        ' directory at load time; Image.FromFile throws if the file is absent or not an image.
        Caminho = CurDir() & PubImagemMarca
        Logo.Image = System.Drawing.Image.FromFile(Caminho)


        ' Only "I" switches the captions to English, and any other value keeps the designer text;
        ' FormatGrid tests the same flag for the grid headers.
        If PubIdioma = "I" Then
            Label13.Text = "Year:"
            Label1.Text = "New:"
            Label2.Text = "Abolished or replaced:"
            btnEspecificacoes.Text = "Specifications"
        End If

    End Sub

    Private Sub lstNovidades_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If lstNovidades.SelectedItem = "" Then
            Exit Sub
        End If
        PubReferencia = lstNovidades.SelectedItem
    End Sub


    ''' <summary>
    ''' Each row keeps the external reference for display and the internal Referencia as the value;
    ''' database and conversion errors end in a message box.
    ''' </summary>
    Private Sub PopulateNovidades()
        Dim cmd As OleDb.OleDbCommand
        Dim conn As OleDb.OleDbConnection
        Dim rdr As OleDb.OleDbDataReader
        Dim sql As String
        Dim dr As DataRow

        Try
            ' OleDb binds the ? placeholders by position, so the brand must be added before the
            ' year; the parameter names play no part.
            sql = "SELECT Filtros.Referencia, Filtros.[Codigo TipoFiltro], year(Filtros.[Data da criacao]) as Ano, Filtros.Imagem, Equivalencias.[Referencia externa] FROM Filtros INNER JOIN Equivalencias ON Filtros.Referencia = Equivalencias.Referencia" & _
            " WHERE Filtros.Activo = True AND Equivalencias.[Codigo da MarcaFiltro] = ?" & _
            " AND year(Filtros.[Data da criacao]) = ?" & _
            " ORDER BY Equivalencias.[Referencia externa] "


            conn = New OleDb.OleDbConnection(PubConnectionString)
            conn.Open()
            cmd = New OleDb.OleDbCommand(sql, conn)
            cmd.Parameters.AddWithValue("@Marca", CInt(PubCodigoMarcaProduzida))
            ' CInt throws if the year box does not hold a number, and the general handler below
            ' reports it.
            cmd.Parameters.AddWithValue("@Ano", CInt(Ano.Text))
            rdr = cmd.ExecuteReader()

            'retrieve the output
            lstNovidades.DataSource = Nothing
            ' The DataSource is cleared first, because Items cannot be changed while the list is
            ' bound.
            lstNovidades.Items.Clear()

            Dim dt As DataTable = New DataTable()
            dt.Columns.Add("ReferenciaExterna", GetType(String))
            dt.Columns.Add("Referencia", GetType(String))

            Do While rdr.Read()
                dr = dt.NewRow()
                ' The reader's name lookup falls back to a case-insensitive match, so this finds
                ' the column selected as [Referencia externa].
                dr("ReferenciaExterna") = rdr("Referencia Externa")
                dr("Referencia") = rdr("Referencia")
                dt.Rows.Add(dr)
            Loop

            'Bind the datatable to the List
            With lstNovidades
                ' Once bound, each SelectedItem is a DataRowView over this table.
                .DataSource = dt
                .DisplayMember = "ReferenciaExterna"
                .ValueMember = "Referencia"
            End With
            ' Selecting the first row, when there is one, gives btnEspecificacoes a selection to
            ' work with.
            If lstNovidades.Items.Count > 0 Then
                lstNovidades.SetSelected(0, True)
            End If
            rdr.Close()
            conn.Close()
            cmd.Dispose()
            conn.Dispose()


        Catch dbEx As OleDb.OleDbException
            MsgBox(dbEx.Message, MsgBoxStyle.Critical, "Populate Novidades SQL Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Populate Novidades General Error")
        End Try


    End Sub

    Private Sub PopulateAbolidos()
        Try
            Dim conn As OleDb.OleDbConnection
            Dim sql As String

            conn = New OleDb.OleDbConnection(PubConnectionString)

            conn.Open()
            ' A row is kept when the replacement has an equivalence for the same brand, or when no
            ' replacement row joined. Example: filter X is inactive and replaced by Y, and Y has
            ' equivalences only for brand 7. With brand 5, the joined code is 7, which is neither
            ' equal nor null, so X is left out.
            sql = "SELECT Equivalencias.[Referencia externa], Filtros.[Data da desactivacao] AS Desactivado, Equivalencias_1.[Referencia externa] as Substituto" & _
                " FROM (Filtros LEFT JOIN Equivalencias AS Equivalencias_1 ON Filtros.[Substituido por] = Equivalencias_1.Referencia) INNER JOIN Equivalencias ON Filtros.Referencia = Equivalencias.Referencia" & _
                " WHERE (((Equivalencias_1.[Codigo da MarcaFiltro])=?) AND ((Equivalencias.[Codigo da MarcaFiltro])=?) AND ((Filtros.Activo)=False))" & _
                " OR (((Equivalencias.[Codigo da MarcaFiltro])=?) AND ((Filtros.Activo)=False) AND ((IsNull([Equivalencias_1].[Codigo da MarcaFiltro]))=True))" & _
                " ORDER BY Equivalencias.[Referencia externa]"


            AbolidosDS.Clear()
            Dim da As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(sql, conn)
            ' The same brand code is added three times because each ? consumes one parameter, in
            ' order.
            da.SelectCommand.Parameters.AddWithValue("@Marca1", CInt(PubCodigoMarcaProduzida))
            da.SelectCommand.Parameters.AddWithValue("@Marca2", CInt(PubCodigoMarcaProduzida))
            da.SelectCommand.Parameters.AddWithValue("@Marca3", CInt(PubCodigoMarcaProduzida))
            ' Fill names the table columns after the SELECT: "Referencia externa", "Desactivado"
            ' and "Substituto", which FormatGrid maps.
            da.Fill(AbolidosDS, AbolidosTName)
            conn.Close()
            conn.Dispose()
            grdAbolidos.DataSource = AbolidosDS.Tables(AbolidosTName)

        Catch dbEx As OleDb.OleDbException
            MsgBox(dbEx.Message, MsgBoxStyle.Critical, "Populate Abolidos SQL Error")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Populate Abolidos General Error")
        End Try

    End Sub

    ''' <summary>
    ''' Column order here defines the grid indexes: 0 is the reference, 1 the date, and 2 the
    ''' replacement tested in grdAbolidos_CurrentCellChanged.
    ''' </summary>
    Private Sub FormatGrid()

        'describe the formatting to apply to the DataGrid
        Dim gridTableStyle As New DataGridTableStyle()
        With gridTableStyle
            .AlternatingBackColor = Color.Lavender
            .BackColor = Color.GhostWhite
            .MappingName = AbolidosTName
            .HeaderBackColor = System.Drawing.ColorTranslator.FromHtml("#01A8DC")
            .HeaderForeColor = Color.White
        End With
        'describe each column in the DataGrid
        Dim Referencia As New DataGridTextBoxColumn()
        With Referencia
            If PubIdioma = "I" Then
                .HeaderText = "Reference"
            Else
                .HeaderText = "Referência"
            End If
            .MappingName = "Referencia Externa"
            .Width = 150
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
        End With
        Dim DataAbolido As New DataGridTextBoxColumn()
        With DataAbolido
            If PubIdioma = "I" Then
                .HeaderText = "Date"
            Else
                .HeaderText = "Abolido em"
            End If
            .MappingName = "Desactivado"
            .Alignment = HorizontalAlignment.Center
            .Width = 100
            .NullText = ""

        End With
        Dim ReferenciaSubstituto As New DataGridTextBoxColumn()
        With ReferenciaSubstituto
            If PubIdioma = "I" Then
                .HeaderText = "Replaced by"
            Else
                .HeaderText = "Substituído por"
            End If
            .MappingName = "Substituto"
            .Width = 150
            .Alignment = HorizontalAlignment.Right
            ' A missing replacement is shown as a blank space.
            .NullText = " "
        End With


        'add each of the columns to the grid
        gridTableStyle.GridColumnStyles.AddRange(New DataGridColumnStyle() {Referencia, DataAbolido, ReferenciaSubstituto})
        'set the DataGrid to use the formatting style defined above
        grdAbolidos.TableStyles.Add(gridTableStyle)

    End Sub

    ''' <summary>
    ''' Clicking column 2 of row 4 moves the current cell to (4, 1). That assignment raises this
    ''' event again with column 1, which opens nothing, while the first call still holds column 2
    ''' and opens the details.
    ''' </summary>
    Private Sub grdAbolidos_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdAbolidos.CurrentCellChanged
        Dim linha, coluna As Integer
        Dim Window As frmFiltrosSP

        linha = grdAbolidos.CurrentCell.RowNumber
        coluna = grdAbolidos.CurrentCell.ColumnNumber


        grdAbolidos.CurrentCell = New DataGridCell(linha, 1)

        If coluna = 2 Then
            ' The cell is DBNull when the left join found no replacement.
            If Not IsDBNull(grdAbolidos.Item(linha, coluna)) Then
                PubReferencia = Trim(grdAbolidos.Item(linha, coluna))
                ' The wait cursor stays on while the modal window is open and is reset after it is
                ' disposed.
                Me.Cursor = Cursors.WaitCursor
                Window = New frmFiltrosSP
                Window.ShowDialog()
                Window.Dispose()
                Me.Cursor = System.Windows.Forms.Cursors.Default
            End If
        End If

    End Sub

    Private Sub grdAbolidos_Scroll(ByVal sender As Object, ByVal ne As System.EventArgs) Handles grdAbolidos.Scroll
        grdAbolidos.Focus()
    End Sub

    ''' <summary>
    ''' The hand cursor set here is reset to Default only after a details window closes from the
    ''' grid or the button.
    ''' </summary>
    Private Sub grdAbolidos_MouseHover(ByVal sender As Object, ByVal ne As System.EventArgs) Handles grdAbolidos.MouseHover
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub btnEspecificacoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEspecificacoes.Click
        Dim Window As frmFiltrosSP

        ' SelectedIndex is -1 when the list is empty or has no selection.
        If lstNovidades.SelectedIndex <> -1 Then
            ' Index 0 of the DataRowView is ReferenciaExterna, the first column added, so the
            ' displayed reference is taken rather than the ValueMember.
            PubReferencia = lstNovidades.SelectedItem(0)
            Me.Cursor = Cursors.WaitCursor
            Window = New frmFiltrosSP
            Window.ShowDialog()
            Window.Dispose()
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End If

    End Sub

    Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click
        Dim Ano1 As Integer

        ' Only the list is refilled, since the abolished query does not depend on the year; CInt
        ' throws on a non-numeric year.
        Ano1 = CInt(Ano.Text) - 1
        Ano.Text = Ano1
        Call PopulateNovidades()
    End Sub

    Private Sub btnUP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUP.Click
        Dim Ano1 As Integer

        ' Same as the down button, moving one year forward.
        Ano1 = CInt(Ano.Text) + 1
        Ano.Text = Ano1
        Call PopulateNovidades()
    End Sub

    Private Sub Form_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub


End Class
