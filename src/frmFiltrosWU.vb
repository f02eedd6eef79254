' Lists the references that match the code in PubCodigoMarcaProduzida, each shown by its external
' reference. For the selected reference it shows two pictures, the vehicles it is applied to and
' the notes for the chosen vehicle. Selecting a list entry sets Referencia and fills the
' applications grid. The current row of that grid sets CodigoTipo, which fills the notes grid. dt
' and dt2 are filled in the same loop, so one list index addresses both, and the grid styles only
' apply because they use the same table names the data is loaded under.
Option Strict Off
Option Explicit On
Partial Friend Class frmFiltrosWU
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Created once and cleared before each load, so the applications grid keeps binding to the
    ''' same "Aplicacoes" table.
    ''' </summary>
    Protected AplicacoesDS As New DataSet
    Protected Const AplicacoesTName As String = "Aplicacoes"
    Protected NotasDS As New DataSet
    Protected Const NotasTName As String = "Notas"
    ''' <summary>
    ''' Internal reference of the selected list entry, taken from the Referencia column. It is the
    ''' first parameter of the applications and notes queries.
    ''' </summary>
    Public Referencia As String = ""
    ''' <summary>
    ''' Holds the list rows: column 0 is the external reference shown in the list, and column 1 is
    ''' the internal reference used as its value.
    ''' </summary>
    Public dt As New DataTable
    ''' <summary>
    ''' Holds the two image paths for each list row, in the same order as dt.
    ''' </summary>
    Public dt2 As New DataTable
    ''' <summary>
    ''' Set from the hidden Codigo_Tipo column of the current applications row. When it is empty,
    ''' PopulateNotas does nothing.
    ''' </summary>
    Public CodigoTipo As String

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Enter moves focus forward as Tab does, and Escape moves it back as Shift+Tab does, so Escape
    ''' does not cancel the form.
    ''' </summary>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case System.Windows.Forms.Keys.Enter
                ProcessDialogKey = MyBase.ProcessDialogKey(System.Windows.Forms.Keys.Tab)
            Case System.Windows.Forms.Keys.Escape
                ProcessDialogKey = MyBase.ProcessDialogKey(System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Tab)
            Case Else
                ProcessDialogKey = MyBase.ProcessDialogKey(keyData)
        End Select
    End Function

    Private Sub frmFiltrosWU_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.Logo.Image = Nothing
        Dim ImagePath As String = CurDir() & PubImagemMarca
        Me.Logo.Image = System.Drawing.Image.FromFile(ImagePath)

        ' When PubIdioma is "I", the captions are replaced with English text; otherwise the
        ' designer captions stay.
        If PubIdioma = "I" Then
            Label1.Text = "Reference:"
            Label2.Text = "Applications:"
            btnEspecificacoes.Text = "See filter specification"
            Me.Text = "Applications by reference"
            btnAplicacoes.Text = "Vehicle"
        End If

        ' With a preset reference, only that external reference is listed and both buttons that
        ' open other forms are disabled. Setting the textbox fires FindReferencia while the list
        ' is still empty, so nothing is selected at that point.
        If PubReferencia <> "" Then
            txtReferencia.Text = PubReferencia
            btnEspecificacoes.Enabled = False
            btnAplicacoes.Enabled = False
        End If
        ' Populating selects the first entry, which already loads the applications. The grid
        ' styles are added afterwards and are matched to the tables by MappingName.
        PopulateReferencias()
        FormatGridAplicacoes()
        FormatGridNotas()
    End Sub

    Private Sub btnEspecificacoes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnEspecificacoes.Click
        Dim PesquisarForm As frmFiltrosSP
        If lstReferencias.SelectedIndex <> -1 Then
            ' SelectedItem is a row of dt, so item 0 is the external reference, not the list's
            ' value member.
            PubReferencia = lstReferencias.SelectedItem(0)
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            PesquisarForm = New frmFiltrosSP()
            PesquisarForm.ShowDialog()
            PesquisarForm.Dispose()
            Me.Cursor = System.Windows.Forms.Cursors.Default
            ' This form closes only if PubReferencia is still non-empty when the dialog returns.
            If PubReferencia <> "" Then
                Me.Close()
                Me.Dispose(False)
            End If
        End If
    End Sub

    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        Me.Close()
        ' Clearing the shared reference makes the next opening of the form list every reference
        ' again.
        PubReferencia = ""
    End Sub

    Private Sub PopulateReferencias()
		Dim Command As New System.Data.OleDb.OleDbCommand
		Dim Connection As New System.Data.OleDb.OleDbConnection
		Dim Reader As System.Data.OleDb.OleDbDataReader
        Dim SQL As String
        Dim DR As DataRow 'Represents A Row Of DataTable
        Dim DR2 As DataRow 'Represents A Row Of DataTable
        Try
            ' The WHERE clause opens three brackets that are closed only at the end, so the
            ' optional reference filter falls inside the same condition.
            SQL = "SELECT Equivalencias.Referencia, Equivalencias.[Referencia externa],  Filtros.Imagem, TiposFiltro.Imagem as ImagemF  FROM TiposFiltro INNER JOIN (MarcasFiltros INNER JOIN  (Filtros INNER JOIN Equivalencias ON Filtros.Referencia =  Equivalencias.Referencia) ON MarcasFiltros.[Codigo da MarcaFiltro] =  Equivalencias.[Codigo da MarcaFiltro]) ON TiposFiltro.[Codigo TipoFiltro] =  Filtros.[Codigo TipoFiltro] WHERE (((Filtros.Activo)=True)  AND ((Equivalencias.[Codigo da MarcaFiltro]) = ?"

            If PubReferencia <> "" Then
                SQL = SQL & " AND Equivalencias.[Referencia externa] = ?"
            End If
            SQL = SQL & ")) ORDER BY Equivalencias.[Referencia externa]"
            Connection.ConnectionString = PubConnectionString
            Connection.Open()
            Command = New System.Data.OleDb.OleDbCommand(SQL, Connection)
            ' OleDb binds "?" placeholders by position, so the code parameter must be added before
            ' the reference parameter, matching their order in the SQL.
            Command.Parameters.AddWithValue("?", CInt(PubCodigoMarcaProduzida))
            If PubReferencia <> "" Then
                Command.Parameters.AddWithValue("?", Trim(PubReferencia))
            End If
            Reader = Command.ExecuteReader()
            ' The DataSource is unbound before Items.Clear, because items cannot be cleared while
            ' the list is bound.
            lstReferencias.DataSource = Nothing
            lstReferencias.Items.Clear()
            dt.Columns.Add("ReferenciaExterna", GetType(String))
            dt.Columns.Add("Referencia", GetType(String))
            dt2.Columns.Add("Imagem", GetType(String))
            dt2.Columns.Add("ImagemF", GetType(String))
            ' A blank row is always prepared one step ahead. The one left after the last record is
            ' never added.
            DR = dt.NewRow
            Do While Reader.Read
                DR("ReferenciaExterna") = Reader.Item("Referencia Externa")
                DR("Referencia") = Reader.Item("Referencia")
                dt.Rows.Add(DR) : DR = dt.NewRow
                DR2 = dt2.NewRow
                DR2("Imagem") = Reader.Item("Imagem")
                DR2("ImagemF") = Reader.Item("ImagemF")
                ' Each loop adds one row to dt and one to dt2, so row i of dt2 holds the images
                ' for list entry i.
                dt2.Rows.Add(DR2)
            Loop
            With lstReferencias
                lstReferencias.DisplayMember = "ReferenciaExterna"
                lstReferencias.ValueMember = "Referencia"
                lstReferencias.DataSource = dt
            End With
            ' Selecting the first entry raises SelectedIndexChanged, which loads its pictures and
            ' applications.
            If lstReferencias.Items.Count > 0 Then lstReferencias.SetSelected(0, True)
            Reader.Close()
            Connection.Close()
            Command.Dispose()
            Connection.Dispose()
        Catch ex As Data.OleDb.OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Populate Referencias SQL Error")
        Catch exg As Exception
            MsgBox(exg.Message, MsgBoxStyle.Critical, "Populate Referencias General Error")
        End Try
    End Sub

	Private Sub PopulateAplicacoes()
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Dim Command As New System.Data.OleDb.OleDbCommand
        Dim Connection As New System.Data.OleDb.OleDbConnection
        Dim SQL As String
        Try
            Connection.ConnectionString = PubConnectionString
            Connection.Open()
            ' Veiculo_Equipamento joins brand, model and type with single spaces. Codigo_Tipo
            ' repeats [Codigo do tipo] under a name the hidden grid column maps to. The three code
            ' columns are also read by btnAplicacoes_Click.
            SQL = "SELECT Trim(MarcasVE.Marca) & ' ' & Trim(Modelos.Modelo) & ' ' & Trim(TiposModelos.Tipo) AS Veiculo_Equipamento, " & " MarcasVE.[Codigo da marcaVE], Modelos.[Codigo do modelo], TiposModelos.[Codigo do tipo], " & " TiposModelos.Ano as Ano, Motor, TiposModelos.[Codigo do tipo] AS Codigo_Tipo, " & " Equivalencias.[Referencia externa] FROM (Filtros INNER JOIN ((((MarcasVE INNER JOIN Modelos ON MarcasVE.[Codigo da marcaVE] = Modelos.[Codigo da marcaVE]) " & " INNER JOIN TiposModelos ON Modelos.[Codigo do modelo] = TiposModelos.[Codigo do modelo]) " & " INNER JOIN Variantes ON TiposModelos.[Codigo do tipo] = Variantes.[Codigo do tipo]) " & " INNER JOIN Aplicacoes ON (Variantes.Ordem = Aplicacoes.Ordem) AND " & " (Variantes.[Codigo do tipo] = Aplicacoes.[Codigo do tipo])) " & " ON Filtros.Referencia = Aplicacoes.Referencia) INNER JOIN Equivalencias " & " ON Filtros.Referencia = Equivalencias.Referencia " & " WHERE Equivalencias.[Referencia] = ?" & " AND Equivalencias.[Codigo da MarcaFiltro] = ?" & " ORDER BY MarcasVE.Marca, Modelos.Modelo, TiposModelos.Tipo, TiposModelos.Ano"
            AplicacoesDS.Clear()
            Command = New System.Data.OleDb.OleDbCommand(SQL, Connection)
            ' Parameter order follows the SQL: first the internal reference, then the code.
            Command.Parameters.AddWithValue("?", Referencia)
            Command.Parameters.AddWithValue("?", CInt(PubCodigoMarcaProduzida))
            ' The DataAdapter will convert whatever it reads in my sql to a format I can use called a Dataset.
            Dim AplicacoesDA As New System.Data.OleDb.OleDbDataAdapter(Command)
            ' Fill Data adapter with a DataSet.
            AplicacoesDA.Fill(AplicacoesDS, AplicacoesTName)
            ' Conexão não é mais necessária...
            Connection.Close()
            Connection.Dispose()
            ' Automatic Populate Grid
            grdAplicacoes.DataSource = AplicacoesDS.Tables(AplicacoesTName)
            ' Loads notes for the grid's current row; an empty result clears the notes instead.
            SincronizaNotas()
        Catch ex As System.Data.OleDb.OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Populate Aplicacoes SQL Error")
        Catch exg As System.Exception
            MsgBox(exg.Message, MsgBoxStyle.Critical, "Populate Aplicacoes General Error")
        End Try
        ' Placed after the Try block, so the cursor is restored whether or not the load failed.
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ' The Datagrid will start at the first record Of the Datasource 
    Private Sub PopulateNotas()
        Dim Command As New System.Data.OleDb.OleDbCommand
        ' CodigoTipo is still empty before any applications row has been read.
        If CodigoTipo = "" Then Exit Sub
        Try
            Dim NotasConnection As New System.Data.OleDb.OleDbConnection(PubConnectionString)
            Dim NotasSQL As String
            NotasConnection.Open()
            ' The condition "> ''" drops both NULL and empty values, so only variants that have a
            ' note or a year are listed, in variant order.
            NotasSQL = "SELECT Notas, Ano FROM Variantes INNER JOIN Aplicacoes ON " & "(Variantes.Ordem = Aplicacoes.Ordem) AND " & "(Variantes.[Codigo do tipo] = Aplicacoes.[Codigo do tipo]) " & " WHERE Variantes.[Codigo do tipo] = ?" & " AND Aplicacoes.Referencia = ?" & " AND (Notas > '' OR Ano > '') ORDER BY Variantes.Ordem"
            NotasDS.Clear()
            Command = New System.Data.OleDb.OleDbCommand(NotasSQL, NotasConnection)
            ' A CodigoTipo that is not numeric fails in CInt and ends up in the general error
            ' message.
            Command.Parameters.AddWithValue("?", CInt(CodigoTipo))
            Command.Parameters.AddWithValue("?", Referencia)
            ' The DataAdapter will convert whatever it reads in my sql to a format I can use called a Dataset.
            Dim NotasDA As New System.Data.OleDb.OleDbDataAdapter(Command)
            ' Fill Data adapter with a DataSet.
            NotasDA.Fill(NotasDS, NotasTName)
            NotasConnection.Close()
            NotasConnection.Dispose()
            grdNotas.DataSource = NotasDS.Tables(NotasTName)
        Catch ex As System.Data.OleDb.OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Populate Notas SQL Error")
        Catch ex As System.Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Populate Notas General Error")
        End Try
    End Sub
    Private Sub FormatGridAplicacoes()
        ' grdAplicacoes

        Dim grdTableStyle As New DataGridTableStyle
        With grdTableStyle
            .AlternatingBackColor = Drawing.Color.Lavender
            .BackColor = Drawing.Color.GhostWhite
            ' The style applies only to a bound table named "Aplicacoes", which is the name
            ' PopulateAplicacoes fills.
            .MappingName = AplicacoesTName
            .HeaderBackColor = System.Drawing.ColorTranslator.FromHtml("#01A8DC")
            .HeaderForeColor = System.Drawing.Color.White

        End With

        Dim grdTxtBoxC_Aplicacao As New DataGridTextBoxColumn
        With grdTxtBoxC_Aplicacao
            .MappingName = "Veiculo_Equipamento"
            .Width = 220
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            If PubIdioma = "I" Then
                .HeaderText = "Vehicle"
            Else
                .HeaderText = "Veículo"
            End If

        End With

        Dim grdTxtBoxC_Ano As New DataGridTextBoxColumn
        With grdTxtBoxC_Ano
            .Width = 120
            .MappingName = "Ano"
            .Alignment = HorizontalAlignment.Center
            .NullText = ""
            If PubIdioma = "I" Then
                .HeaderText = "Year"
            Else
                .HeaderText = "Ano"
            End If
        End With
        Dim grdTxtBoxC_Motor As New DataGridTextBoxColumn
        With grdTxtBoxC_Motor
            .MappingName = "Motor"
            .Width = 180
            .Alignment = HorizontalAlignment.Left
            ' A null engine shows as a blank space, while the other columns show an empty string.
            .NullText = " "
            If PubIdioma = "I" Then
                .HeaderText = "Engine"
            Else
                .HeaderText = "Motor"
            End If
        End With

        ' There is No need To display this field On the grid
        Dim grdTxtBoxC_CodigoTipo As New DataGridTextBoxColumn
        With grdTxtBoxC_CodigoTipo
            .MappingName = "Codigo_Tipo"
            ' The zero-width column keeps Codigo_Tipo at column index 3, which SincronizaNotas
            ' reads.
            .Width = 0
        End With

        ' Only these four columns appear in the grid. The other query columns stay in the table
        ' for btnAplicacoes_Click.
        grdTableStyle.GridColumnStyles.AddRange(New DataGridColumnStyle() {grdTxtBoxC_Aplicacao, grdTxtBoxC_Ano, grdTxtBoxC_Motor, grdTxtBoxC_CodigoTipo})
        grdAplicacoes.TableStyles.Add(grdTableStyle)
    End Sub
    Private Sub FormatGridNotas()
        ' grdNotas
        Dim grdTableStyle As New DataGridTableStyle
        With grdTableStyle
            .AlternatingBackColor = Drawing.Color.Lavender
            .BackColor = Drawing.Color.GhostWhite
            .MappingName = NotasTName
            .HeaderBackColor = System.Drawing.ColorTranslator.FromHtml("#01A8DC")
            .HeaderForeColor = System.Drawing.Color.White

        End With

        Dim grdTxtBoxC_Notas As New DataGridTextBoxColumn
        With grdTxtBoxC_Notas
            ' NotasTName is used here as the column name, because the query's notes column is also
            ' called Notas.
            .MappingName = NotasTName
            .Width = 220
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            If PubIdioma = "I" Then
                .HeaderText = "Notes"
            Else
                .HeaderText = NotasTName
            End If
        End With

        Dim grdTxtBoxC_Ano As New DataGridTextBoxColumn
        With grdTxtBoxC_Ano
            .Width = 120
            .MappingName = "Ano"
            .Alignment = HorizontalAlignment.Center
            .NullText = ""
            If PubIdioma = "I" Then
                .HeaderText = "Year"
            Else
                .HeaderText = "Ano"
            End If
        End With
        grdTableStyle.GridColumnStyles.AddRange(New DataGridColumnStyle() {grdTxtBoxC_Notas, grdTxtBoxC_Ano})
        grdNotas.TableStyles.Add(grdTableStyle)
    End Sub

    Private Sub lstReferencias_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstReferencias.SelectedIndexChanged
        ' The previous images are disposed before a new load, which frees them and the files they
        ' were read from.
        If Image1.Image IsNot Nothing Then Image1.Image.Dispose()
        If Image2.Image IsNot Nothing Then Image2.Image.Dispose()
        Image1.Image = Nothing
        Image2.Image = Nothing
        If lstReferencias.SelectedIndex = -1 Then Exit Sub
        Try
            ' SelectedValue comes from dt's Referencia column, that is, the internal reference.
            Referencia = lstReferencias.SelectedValue.ToString
            PopulateAplicacoes()
            Dim Index As Integer = lstReferencias.SelectedIndex

            ' The same list index is used in dt2, which relies on the two tables having been
            ' filled in the same order.
            Dim IPath As String = CurDir() & dt2.Rows(Index).Item(0)
            Image1.Image = Drawing.Image.FromFile(IPath)

            IPath = CurDir() & dt2.Rows(Index).Item(1)

            ' Any failure is swallowed, for example a missing image file. If the first image
            ' fails, the second is not loaded either.
            Image2.Image = Drawing.Image.FromFile(IPath)
        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub txtReferencia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtReferencia.TextChanged
        FindReferencia()
    End Sub
    Private Sub FindReferencia()
        Dim Chave As String
        Dim Resultado As Object
        Chave = txtReferencia.Text
        ' FindString matches the typed text as a prefix, ignoring case, and returns the first
        ' match or -1. For example, "AB" selects the first entry starting with "AB", and an empty
        ' box matches the first entry.
        Resultado = lstReferencias.FindString(Chave)
        If Resultado <> -1 Then
            lstReferencias.SetSelected(Resultado, True)
        End If
    End Sub
    Private Sub grdAplicacoes_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdAplicacoes.CurrentCellChanged
        SincronizaNotas()
    End Sub
    Private Sub SincronizaNotas()
        ' With no application row there are no notes, and the notes grid is emptied. Mono's grid
        ' gives row 0, not -1, when its table is empty.
        If grdAplicacoes.CurrentRowIndex = -1 OrElse AplicacoesDS.Tables(AplicacoesTName).Rows.Count = 0 Then
            NotasDS.Clear()
            Exit Sub
        End If
        ' Column 3 is the hidden Codigo_Tipo column set up in FormatGridAplicacoes.
        CodigoTipo = grdAplicacoes.Item(grdAplicacoes.CurrentRowIndex, 3)
        PopulateNotas()
    End Sub

    Private Sub grdAplicacoes_Scroll(ByVal sender As Object, ByVal ne As System.EventArgs) Handles grdAplicacoes.Scroll
        ' Gives keyboard focus back to the grid whenever it scrolls.
        grdAplicacoes.Focus()
    End Sub

    Private Sub btnAplicacoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAplicacoes.Click
        Dim PesquisarForm As frmAplicacoes
        Dim reg As Integer
        reg = grdAplicacoes.CurrentRowIndex
        If reg = -1 OrElse AplicacoesDS.Tables(0).Rows.Count = 0 Then Exit Sub
        ' DefaultView is indexed with the grid's row number so the codes come from the row on
        ' screen. Column lookup ignores case when there is no exact match, so "Codigo do Tipo"
        ' finds "Codigo do tipo".
        PubCodigoMarcaVE = AplicacoesDS.Tables(0).DefaultView(reg).Item("Codigo da marcaVE")
        PubCodigoModelo = AplicacoesDS.Tables(0).DefaultView(reg).Item("Codigo do modelo")
        PubCodigoTipo = AplicacoesDS.Tables(0).DefaultView(reg).Item("Codigo do Tipo")
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        PesquisarForm = New frmAplicacoes()
        ' Opened without waiting. When the form was opened with a preset reference, it then closes
        ' itself.
        PesquisarForm.Show()
        Me.Cursor = System.Windows.Forms.Cursors.Default
        If PubReferencia <> "" Then
            Me.Dispose(False)
            Me.Close()
        End If
    End Sub

    Private Sub Form_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    End Sub
End Class
