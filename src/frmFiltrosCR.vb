' Drives a cross-reference lookup form that maps other brands' filter references to the references
' of the brand set in PubMarcaProduzida, and prints one brand's list to an HTML file. Typing in
' RefInput runs FillByReference, a prefix search on the side chosen by Option1/Option2. Picking a
' brand in cbMarcas runs FillByMarca, which also keeps its query in SQLtoPrint. The print button
' writes HTML through ol, ReadOEMs, PrintHeader and PrintOEMs, which share the Ref buffer and the
' oWrite stream, and then hands the file to the shell's print verb. Clicking the grid's third
' column opens frmFiltrosSP with PubReferencia set to that cell's value.
Option Explicit On 

Imports System.ComponentModel
Imports System.IO
Friend Class frmFiltrosCR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Relative file name, so the HTML file is created in the process's current directory;
    ''' btnImprimir_Click builds the full path the same way for the print verb.
    ''' </summary>
    Private EquiFile As String = "Equivalencias.html"
    Dim oFile As File
    Dim oWrite As StreamWriter
#Region "Declaracoes"
    ''' <summary>
    ''' Holds the single EquisTName table that both fill methods clear and refill and that grdEquis
    ''' is bound to.
    ''' </summary>
    Protected EquisDS As New DataSet
    Protected Const EquisTName As String = "Equis"
    ''' <summary>
    ''' 1 searches the other brand's reference (Option1), 2 searches the produced brand's reference
    ''' (Option2); any value other than 1 takes the second path in FillByReference.
    ''' </summary>
    Public OpcaoPesquisa As Short = 1
    ''' <summary>
    ''' Stays False until PopulateMarcas has bound cbMarcas, so SelectedIndexChanged events raised
    ''' during binding do not run FillByMarca.
    ''' </summary>
    Public MarcasDisponiveis As Boolean = False
    Public SQLtoPrint As String = ""
    ''' <summary>
    ''' Print buffer of 241 slots, each holding the other brand's reference in column 0 and the
    ''' produced brand's reference in column 1; a page uses 4 * lpp = 224 slots, and unused slots
    ''' hold "&amp;nbsp".
    ''' </summary>
    Public Ref(240, 1) As String
    ''' <summary>
    ''' Rows per printed column; one page holds four columns of lpp rows.
    ''' </summary>
    Public lpp As Integer = 56

#End Region

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Enter moves focus to the next control as Tab does, and Escape sends Shift+Tab so focus moves
    ''' back to the previous control.
    ''' </summary>
    Protected Overloads Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean

        Select Case keyData
            Case Keys.Enter
                'This section emulates a tab key,
                'meaning the return key now functions as a tab key

                Return MyBase.ProcessDialogKey(Keys.Tab)
            Case Keys.Escape
                Return MyBase.ProcessDialogKey(Keys.Tab Or Keys.Shift)
            Case Else
                Return MyBase.ProcessDialogKey(keyData)
        End Select

    End Function

    Private Sub frmFiltrosCR_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Logo.Image = Nothing

        Dim fullpath As String = CurDir() & PubImagemMarca

        Logo.Image = System.Drawing.Image.FromFile(fullpath)

        ' Cleared here and in several handlers so no reference picked earlier is left in the
        ' shared value.
        PubReferencia = ""

        Option2.Text = PubMarcaProduzida
        Option1.Checked = True

        ' Only "I" switches captions to English; any other value keeps the captions set in the
        ' designer.
        If PubIdioma = "I" Then
            Me.Text = "Cross Reference"
            Option1.Text = "O.E.M./Competitor"
            Label4.Text = "Number finder:"
            Label5.Text = "Competitor:"
            Me.Frame1.Text = "Search by"
        End If

        ' The table style must be added before the first fill, so the bound table picks up the
        ' column layout through its EquisTName mapping name.
        FormatGridEquis()
        PopulateMarcas()

    End Sub
    ''' <summary>
    ''' Prefix search: self-joins Equivalencias on Referencia to pair another brand's external
    ''' reference with the produced brand's external reference for the same filter, and keeps only
    ''' active Filtros rows. For input " ab ", the parameter becomes "ab%".
    ''' </summary>
    Private Sub FillByReference()
        Dim uc As OleDb.OleDbConnection
        Dim da As OleDb.OleDbDataAdapter

        Dim SQLtoExec As String

        Cursor = System.Windows.Forms.Cursors.WaitCursor

        Try

            ' Clearing first means the grid ends up empty, not stale, when the input is empty or
            ' the query fails.
            EquisDS.Clear()

            ' Only the raw text is tested; input made only of spaces trims to "" and becomes the
            ' pattern "%", which matches every reference.
            If RefInput.Text <> "" Then

                SQLtoExec = "SELECT MarcasFiltros.[Marca do filtro], Equivalencias.[Referencia externa], " & _
                            " Equivalencias2.[Referencia externa] AS Referencia, Equivalencias.[Codigo da MarcaFiltro] " & _
                            " FROM (MarcasFiltros INNER JOIN (Equivalencias INNER JOIN Equivalencias AS Equivalencias2 " & _
                            " ON Equivalencias.Referencia = Equivalencias2.Referencia) " & _
                            " ON MarcasFiltros.[Codigo da MarcaFiltro] = Equivalencias.[Codigo da MarcaFiltro]) " & _
                            " INNER JOIN Filtros ON Equivalencias2.Referencia = Filtros.Referencia " & _
                            " WHERE Equivalencias.[Codigo da MarcaFiltro] <> " & CStr(PubCodigoMarcaProduzida) & _
                            " AND Equivalencias2.[Codigo da MarcaFiltro] = " & CStr(PubCodigoMarcaProduzida) & _
                            " AND Filtros.Activo = True "

                ' Option1 filters and sorts on the other brand's reference; Option2 filters on the
                ' produced brand's reference and sorts by it, then by brand name and the other
                ' reference.
                If OpcaoPesquisa = 1 Then
                    SQLtoExec = SQLtoExec & " AND Equivalencias.[Referencia externa] LIKE ? " & _
                                " ORDER BY Equivalencias.[Referencia externa] "
                Else
                    SQLtoExec = SQLtoExec & " AND Equivalencias2.[Referencia externa] LIKE ? " & _
                                " ORDER BY Equivalencias2.[Referencia externa], MarcasFiltros.[Marca do filtro]," & _
                                " Equivalencias.[Referencia externa]"

                End If


                uc = New OleDb.OleDbConnection(PubConnectionString)
                uc.Open()

                da = New OleDb.OleDbDataAdapter(SQLtoExec, uc)
                ' The single ? placeholder is positional in OleDb, so the name given here is not
                ' used for matching.
                da.SelectCommand.Parameters.AddWithValue("?", Trim(RefInput.Text) & "%")

                da.Fill(EquisDS, EquisTName)

                uc.Close()
                uc.Dispose()
            End If

            '----------------FORMATAR GRID---------------------------
            grdEquis.DataSource = EquisDS.Tables(EquisTName)
        Catch myException As OleDb.OleDbException
            MsgBox(myException.Message, MsgBoxStyle.Critical, "FillByReference SQL Error")
        Catch oException As Exception
            MsgBox(oException.Message, MsgBoxStyle.Critical, "FillByReference General Error")
        End Try

        Cursor = System.Windows.Forms.Cursors.Default


    End Sub

    ''' <summary>
    ''' Clearing RefInput raises TextChanged, which returns at once on empty text, so only
    ''' FillByMarca refills the grid here.
    ''' </summary>
    Private Sub cbMarcas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMarcas.SelectedIndexChanged

        If MarcasDisponiveis = False Then
            Exit Sub
        End If

        RefInput.Text = ""
        FillByMarca()

        PubReferencia = ""
    End Sub

    ''' <summary>
    ''' Lists every pairing of the selected brand's references with the produced brand's references,
    ''' sorted by the selected brand's reference. With no selection, idMarca stays -1 and the print
    ''' button stays hidden.
    ''' </summary>
    Private Sub FillByMarca()
        Dim uc As OleDb.OleDbConnection
        Dim da As OleDb.OleDbDataAdapter

        Dim SQLtoExec As String
        Dim idMarca As Integer

        Cursor = System.Windows.Forms.Cursors.WaitCursor

        btnImprimir.Visible = False

        Try

            EquisDS.Clear()

            idMarca = -1

            If (cbMarcas.SelectedIndex <> -1) Then

                idMarca = CInt(cbMarcas.SelectedValue)
                btnImprimir.Visible = True

            End If

            SQLtoExec = "SELECT MarcasFiltros.[Marca do filtro], Equivalencias.[Referencia externa], " & _
                        "Equivalencias2.[Referencia externa] as Referencia, Equivalencias.[Codigo da MarcaFiltro] " & _
                        "FROM MarcasFiltros INNER JOIN (Equivalencias INNER JOIN Equivalencias AS Equivalencias2 " & _
                        "ON Equivalencias.Referencia = Equivalencias2.Referencia) " & _
                        "ON MarcasFiltros.[Codigo da MarcaFiltro] = Equivalencias.[Codigo da MarcaFiltro] " & _
                        "WHERE  Equivalencias.[Codigo da MarcaFiltro] = " & CStr(idMarca) & _
                        " AND Equivalencias2.[Codigo da MarcaFiltro] <> " & CStr(idMarca) & _
                        " AND Equivalencias2.[Codigo da MarcaFiltro] = " & CStr(PubCodigoMarcaProduzida) & _
                        " ORDER BY Equivalencias.[Referencia externa]"

            ' Saved so ReadOEMs can run the same query again when printing; the print button is
            ' shown only when a brand is selected.
            SQLtoPrint = SQLtoExec

            uc = New OleDb.OleDbConnection(PubConnectionString)
            uc.Open()

            da = New OleDb.OleDbDataAdapter(SQLtoExec, uc)

            da.Fill(EquisDS, EquisTName)

            uc.Close()
            uc.Dispose()
            '----------------FORMATAR GRID---------------------------
            grdEquis.DataSource = EquisDS.Tables(EquisTName)

        Catch myException As OleDb.OleDbException
            MsgBox(myException.Message, MsgBoxStyle.Critical, "FillByMarca SQL Error")

        Catch oException As Exception
            MsgBox(oException.Message, MsgBoxStyle.Critical, "FillByMarca General Error")
        End Try

        Cursor = System.Windows.Forms.Cursors.Default

    End Sub
    ''' <summary>
    ''' Builds the grid's single table style. Its mapping names match the table name and the column
    ''' aliases returned by both fill queries; the brand-code column gets no style of its own.
    ''' </summary>
    Private Sub FormatGridEquis()

        ' Declare a table style from class System.Windows.Forms.DataGridTableStyle
        Dim GridTStyle As New DataGridTableStyle

        ' Due to the many properties of the DataGridTableStyle class,
        ' the code utilizes the With...End With construct.
        With GridTStyle
            .AlternatingBackColor = Color.Lavender
            .BackColor = Color.GhostWhite
            .MappingName = EquisTName
            .HeaderBackColor = System.Drawing.ColorTranslator.FromHtml("#01A8DC")
            .HeaderForeColor = Color.White
        End With

        ' Declare a data grid textbox column style from class 
        ' System.Windows.Forms.DataGridTextBoxColumn
        Dim TextCol1 As New DataGridTextBoxColumn
        With TextCol1
            ' Map the column name to this textbox column style.
            .MappingName = "Marca do Filtro"


            ' Set the width of the grid column.
            .Width = 220
            ' Set the text alignment of the grid column.
            .Alignment = HorizontalAlignment.Center
            ' Set the properties that aren't set by other methods. 
            .NullText = ""

            If PubIdioma = "I" Then
                .HeaderText = "O.E.M./Competitor"
            Else
                .HeaderText = "O.E.M./Outra marca"
            End If
        End With

        Dim TextCol2 As New DataGridTextBoxColumn
        With TextCol2
            ' Same as above with second text box column style.
            .MappingName = "Referencia externa"
            .Width = 200
            .Alignment = HorizontalAlignment.Left
            .NullText = ""

            If PubIdioma = "I" Then
                .HeaderText = "Reference"
            Else
                .HeaderText = "Referência"
            End If

        End With


        Dim TextCol3 As New DataGridTextBoxColumn
        With TextCol3
            ' The third column shows the produced brand's reference, so the produced brand's name
            ' serves as its header.
            .HeaderText = PubMarcaProduzida
            .MappingName = "Referencia"
            .Width = 180
            .Alignment = HorizontalAlignment.Center
            .NullText = ""

        End With
        ' Add the textbox column style to the table style's collection
        ' of column styles.
        GridTStyle.GridColumnStyles.AddRange(New DataGridColumnStyle() {TextCol1, TextCol2, TextCol3})

        ' Add the table style to the grid control's collection of
        ' table styles.
        grdEquis.TableStyles.Add(GridTStyle)

    End Sub

    ''' <summary>
    ''' Fills cbMarcas with every brand except the produced one: Codigo is the value and Marca the
    ''' display text. The empty selection is set before MarcasDisponiveis becomes True.
    ''' </summary>
    Private Sub PopulateMarcas()
        Dim uc As OleDb.OleDbConnection
        Dim da As OleDb.OleDbDataAdapter
        Dim ds As DataSet
        Dim SQL As String

        Try
            SQL = "SELECT [Codigo da MarcaFiltro] as Codigo, [Marca do filtro] AS Marca " & _
                  "FROM MarcasFiltros WHERE [Codigo da MarcaFiltro] <> " & CStr(PubCodigoMarcaProduzida) & " ORDER BY [Marca do filtro]"

            uc = New OleDb.OleDbConnection(PubConnectionString)
            uc.Open()

            ' The DataSource is detached before Items.Clear, since a bound ComboBox does not allow
            ' its Items to be changed.
            cbMarcas.DataSource = Nothing
            cbMarcas.Items.Clear()

            ds = New DataSet
            ds.Clear()
            da = New OleDb.OleDbDataAdapter(SQL, uc)
            da.Fill(ds, "Marcas")

            With Me.cbMarcas
                .DisplayMember = "Marca"
                .ValueMember = "Codigo"
                .DataSource = ds.Tables(0).DefaultView
                .DropDownStyle = ComboBoxStyle.DropDown
                .SelectedIndex = -1
            End With
            uc.Close()
            uc.Dispose()
            ' Only reached when loading succeeds; after an error the flag stays False and brand
            ' selection never triggers a fill.
            MarcasDisponiveis = True
        Catch myException As OleDb.OleDbException
            MsgBox(myException.Message, MsgBoxStyle.Critical, "Populate Marcas SQL Error")
        Catch oException As Exception
            MsgBox(oException.Message, MsgBoxStyle.Critical, "Populate Marcas General Error")
        End Try

    End Sub

    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        PubReferencia = ""
        Me.Close()
    End Sub

    Private Sub Option1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option1.CheckedChanged
        ' eventSender is late bound as Object, so Checked is resolved at run time; the handler
        ' acts only on the button that became checked, not on the one that was cleared.
        If eventSender.Checked Then
            OpcaoPesquisa = 1
            RefInput.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' The brand list applies only to the Option1 side, so it is shown when Option1 takes focus and
    ''' hidden when Option2 does.
    ''' </summary>
    Private Sub Option1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option1.Enter
        cbMarcas.Visible = True
        Label5.Visible = True
    End Sub

    Private Sub Option2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option2.CheckedChanged
        If eventSender.Checked Then
            OpcaoPesquisa = 2
            RefInput.Text = ""
        End If
    End Sub

    Private Sub Option2_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option2.Enter
        cbMarcas.Visible = False
        Label5.Visible = False
    End Sub

    Private Sub grdEquis_Scroll(ByVal sender As Object, ByVal ne As System.EventArgs) Handles grdEquis.Scroll

        ' This is so a single click will highlight the selected row
        grdEquis.Focus()

    End Sub

    Private Sub grdEquis_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdEquis.CurrentCellChanged
        Dim SelRow As Integer
        Dim SelCol As Integer
        Dim frm As frmFiltrosSP

        SelRow = grdEquis.CurrentCell.RowNumber
        SelCol = grdEquis.CurrentCell.ColumnNumber
        ' Column index 2 is the third grid column, the produced brand's reference. ShowDialog
        ' blocks until frmFiltrosSP closes, and the form is then disposed.
        If SelCol = 2 Then
            PubReferencia = Trim(CStr(grdEquis.Item(SelRow, SelCol)))
            Cursor = System.Windows.Forms.Cursors.WaitCursor
            frm = New frmFiltrosSP
            frm.ShowDialog()
            frm.Dispose()
            Cursor = System.Windows.Forms.Cursors.Default
        End If
    End Sub
    Private Sub grdEquis_MouseHover(ByVal sender As Object, ByVal ne As System.EventArgs) Handles grdEquis.MouseHover

        Cursor = System.Windows.Forms.Cursors.Hand

    End Sub
    Private Sub grdEquis_MouseLeave(ByVal sender As Object, ByVal ne As System.EventArgs) Handles grdEquis.MouseLeave

        Cursor = System.Windows.Forms.Cursors.Default

    End Sub

    ''' <summary>
    ''' Hovering over the input clears both search paths. With brands loaded, the index change runs
    ''' FillByMarca with no selection, which empties the grid and hides the print button.
    ''' </summary>
    Private Sub RefInput_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles RefInput.MouseHover
        cbMarcas.SelectedIndex = -1
        RefInput.Text = ""
        cbMarcas.SelectedIndex = -1

    End Sub
    ''' <summary>
    ''' Each keystroke reruns the query; empty text returns early, which also covers the text being
    ''' cleared by other handlers.
    ''' </summary>
    Private Sub RefInput_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefInput.TextChanged

        If RefInput.Text = "" Then
            Exit Sub
        End If

        FillByReference()

    End Sub

    ''' <summary>
    ''' Frame1 holds the search-by options; it is shown only when the entered text matches the fixed
    ''' string below.
    ''' </summary>
    Private Sub Logo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Logo.Click

        Dim password As Object

        password = InputBox("Introduza a password!")
        If password = "maluca" Then
            Me.Frame1.Visible = True
        End If

    End Sub

    Private Sub Form_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

    ''' <summary>
    ''' Replaces any earlier output file, writes the page's opening markup, fills the table through
    ''' ReadOEMs and closes the stream. Closing the stream before the shell print verb is started
    ''' lets the file be opened while the verb runs.
    ''' </summary>
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Dim NewProcess As New System.Diagnostics.Process()
        Dim StartInfo As System.Diagnostics.ProcessStartInfo
        Try
            Cursor = System.Windows.Forms.Cursors.WaitCursor
            If CheckIfFileExists(EquiFile, False) Then
                System.IO.File.Delete(EquiFile)
            End If

            oWrite = File.CreateText(EquiFile)

            ol("<head>")
            ol("<meta http-equiv=""Content-Language"" content=""pt"">")
            ol("<meta http-equiv=""Content-Type"" content=""text/html; charset=windows-1252"">")
            ol("<title></title>")
            ol("<STYLE TYPE='text/css'>")
            ol("P.pagebreakhere {page-break-before: always}")
            ol("</STYLE>")
            ol("</head>")
            ol("<body>")
            ol("<div align=""center"">  <center> ")
            ol("  <table border=""0"" cellpadding=""0"" cellspacing=""0"" style=""border-collapse: collapse"" bordercolor=""#111111"" width=""660"" id=""AutoNumber1"" height=""87""> ")

            ReadOEMs()

            ol("  </table> ")
            ol("  </center> ")
            ol("</div> ")
            ol("</body> ")
            ol("")

            oWrite.Close()

            StartInfo = New System.Diagnostics.ProcessStartInfo()
            ' no st.info we use Full path
            StartInfo.FileName = System.Environment.CurrentDirectory & "\" & EquiFile
            StartInfo.Verb = "print"
            ' set process info
            NewProcess.StartInfo = StartInfo
            NewProcess.Start()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Imprimir General Error")
        End Try
        Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' SelectedItem is a DataRowView, and index 1 is the Marca column, so the header reads the
    ''' selected brand's name followed by the produced brand's name.
    ''' </summary>
    Private Sub PrintHeader()
        ol("    <tr>")
        ol("      <td width=""660"" colspan=""8"" height=""19"">Equivalencias &nbsp; <b>")
        ol("            " & cbMarcas.SelectedItem(1) & "</b>&nbsp; &gt;&gt;&gt;<b><font face=""Times New Roman"">&nbsp; " & PubMarcaProduzida & "</font></b></td>")
        ol("")
        ol("   <tr> ")
        ol("      <td width=""660"" colspan=""8"" height=""24"">&nbsp;</td> ")
        ol("")
    End Sub
    Private Sub PrintOEMs()
        Dim I, j As Integer

        Try
            For I = 0 To lpp - 1
                If Ref(I, 0) <> "&nbsp" Then
                    ol("    <tr> ")
                    For j = 0 To 3
                        ol("      <td width=""90"" height=""16"" style=""border-left-style: solid; border-left-width: 1; border-right-style: none; border-right-width: medium; border-bottom-style: solid; border-bottom-width: 1"">")
                        ol("      <font style=""font-size: 7pt"">" & Trim(Ref(I + j * lpp, 0)) & "</font></td>")
                        ol("      <td width=""90"" align=""center"" height=""16"" style=""border-left-style: none; border-left-width: medium; border-bottom-style: none; border-bottom-width: medium"">")
                        ol("      <p align=""left""><font style=""font-size: 7pt"">" & Trim(Ref(I + j * lpp, 1)) & "</font></td> ")
                    Next j
                    ol("")
                End If
            Next I
        Catch ex As System.Data.OleDb.OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "PrintOEMs SQL Error")

        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "L: " & CStr(I) & " C: " & CStr(j), MsgBoxStyle.Critical, "PrintOEMs General Error")

        End Try

    End Sub
    ''' <summary>
    ''' Streams the SQLtoPrint rows into Ref, emitting a page each time 224 slots are full. With 300
    ''' rows, page one gets 224 entries, then a page break, and page two gets 76.
    ''' </summary>
    Private Sub ReadOEMs()

        Dim ue As OleDb.OleDbCommand
        Dim uc As OleDb.OleDbConnection
        Dim ur As OleDb.OleDbDataReader

        Dim I As Integer = 999

        Try


            uc = New OleDb.OleDbConnection(PubConnectionString)
            uc.Open()

            'Command
            ue = New OleDb.OleDbCommand(SQLtoPrint, uc)

            'Recordset
            ur = ue.ExecuteReader()

            ' Ensures the final PrintOEMs outputs no rows when the query returns nothing, since no
            ' header or page was ever started.
            Init_ref()
            While ur.Read

                If I > lpp * 4 - 1 Then
                    ' Marks every page after the first: the full page is flushed, and a paragraph
                    ' with the pagebreakhere class forces the printed break.
                    If I <> 999 Then
                        PrintOEMs()
                        ol("   <tr> ")
                        ol("      <td width=""694"" colspan=""8"" height=""19"">&nbsp; <b><P CLASS=""pagebreakhere""></b></td> ")
                        ol("")

                    End If
                    Init_ref()
                    PrintHeader()
                    I = 0
                End If

                Ref(I, 0) = Trim(CStr(ur("Referencia externa")))
                Ref(I, 1) = Trim(CStr(ur("Referencia")))

                I = I + 1
            End While

            ' Flushes the last, possibly partial, page.
            PrintOEMs()
            ur.Close()

            uc.Close()
            ue.Dispose()
            uc.Dispose()

        Catch ex As System.Data.OleDb.OleDbException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "ReadOEMs SQL Error")

        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "L: " & CStr(I), MsgBoxStyle.Critical, "ReadOEMs General Error")
        End Try

    End Sub

    ''' <summary>
    ''' Writes through oWrite, which is open only between CreateText and Close in btnImprimir_Click,
    ''' so every HTML helper must run inside that window.
    ''' </summary>
    Private Sub ol(ByVal texto As String)
        oWrite.WriteLine(texto)

    End Sub

    ''' <summary>
    ''' Resets all 241 slots, including those past the 224 used per page, to the "&amp;nbsp" marker
    ''' that PrintOEMs checks for empty rows.
    ''' </summary>
    Private Sub Init_ref()
        Dim I As Integer

        For I = 0 To 240
            Ref(I, 0) = "&nbsp"
            Ref(I, 1) = "&nbsp"
        Next I


    End Sub

End Class
