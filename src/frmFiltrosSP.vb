' Shows a searchable grid of active filter specifications for the brand in
' PubCodigoMarcaProduzida, with pictures and an assembly file for the selected row. InitSpecs
' builds one SQL query from the reference prefix, the TipoFiltro nature and an optional measure
' search, then PopulateSpecs fills SpecsDS and binds it to grdSpecs. The grid's column order is
' set in FormatGridSpecs, and CheckSomeFields and other handlers read cells by that position. The
' form shares PubReferencia, PubIdioma and PubConnectionString with other code. PubReferencia both
' opens this form on a fixed reference and passes the selected reference to frmFiltrosWU.
Imports System.Data.OleDb
Imports System.ComponentModel
Public Class frmFiltrosSP

  ''' <summary>
  ''' Reused by every query. PopulateSpecs clears it before each fill, so the grid only ever shows
  ''' the latest result.
  ''' </summary>
  Protected SpecsDS As New DataSet
  ''' <summary>
  ''' Must equal the MappingName of the table style added in FormatGridSpecs, or the grid falls back
  ''' to its default column layout.
  ''' </summary>
  Protected Const SpecsTName As String = "Specs"
  ''' <summary>
  ''' Prefix used in the LIKE filter on the external reference; an empty value adds no reference
  ''' condition.
  ''' </summary>
  Public Referencia As String = ""
  Public dtTipo As New DataTable
  ''' <summary>
  ''' Selects which column the measure search compares: 1 to 6 for A to F as a numeric range, 7 and
  ''' 8 for G and H as a text match.
  ''' </summary>
  Public OpcaoMedida As Short

  Public myRow As DataRow
  ''' <summary>
  ''' Value compared with TiposFiltro.Natureza; 0 means no nature filter. The picture clicks set it,
  ''' but only the next InitSpecs applies it.
  ''' </summary>
  Public TipoFiltro As Integer = 0
  ''' <summary>
  ''' Full path of the assembly file for the current grid row, built in CheckSomeFields and opened
  ''' by btnMontagem.
  ''' </summary>
  Public MontagemFile As String = ""
#Region " Windows Form Designer generated code "

  Public Sub New()
    MyBase.New()

    'This call is required by the Windows Form Designer.
    InitializeComponent()

    'Add any initialization after the InitializeComponent() call

  End Sub

#End Region

  ''' <summary>
  ''' Enter is treated as Tab and Escape as Shift+Tab, so both keys move focus between controls
  ''' instead of acting on default or cancel buttons.
  ''' </summary>
  Protected Overloads Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
    Select Case keyData
      Case Keys.Enter
        Return MyBase.ProcessDialogKey(Keys.Tab)
      Case Keys.Escape
        Return MyBase.ProcessDialogKey(Keys.Shift Or Keys.Tab) 'shift tab
      Case Else
        Return MyBase.ProcessDialogKey(keyData)
    End Select
  End Function

  Private Sub frmFiltrosSP_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
    Dim ImageFile As String
    'fotos default
    Logo.Image = Nothing
    ' The logo path is the current directory joined to PubImagemMarca, so it depends on the
    ' working directory at load time.
    ImageFile = CurDir() & PubImagemMarca
    Logo.Image = Image.FromFile(ImageFile) 'Target image file

    ' Setting txtReferencia.Text raises TextChanged, which already runs InitSpecs once; the box is
    ' then locked so the caller's reference stays fixed.
    If PubReferencia <> "" Then
      Referencia = Trim(PubReferencia)
      txtReferencia.Text = Referencia
      txtReferencia.ReadOnly = True
    End If

    ' The table style must exist before InitSpecs binds data, so the grid shows the styled columns
    ' and the hidden columns 13 to 15 that later code reads by index.
    FormatGridSpecs()
    InitSpecs()
    ' Set after the first query, so that query uses OpcaoMedida's previous value; with an empty
    ' ValorMedida no measure condition is added either way.
    OpcaoMedida = 1
    PopulateTipo()
    ' "I" switches the captions to English; otherwise the designer captions are kept.
    If PubIdioma = "I" Then
      Me.Text = "Specifications"
      btnMontagem.Text = "Assembly"
      btnAplicacoes.Text = "Applications by Ref."
      Label1.Text = "- Higher external diameter/lenght"
      Label2.Text = "- Smaller external diameter/lenght"
      Label3.Text = "- Higher inner diameter/width"
      Label4.Text = "- Smaller inner diameter/width"
      Label5.Text = "- Height"
      Label6.Text = "- total height"
      Label7.Text = "- Thread 1"
      Label8.Text = "- Thread 2"
      Label9.Text = "- By-pass valve"
      Label10.Text = "- Anti syphon valve"
      Label11.Text = "- Anti drain valve"
      Label12.Text = "- Draind plug"
      Frame1.Text = "Research by measure"
      Label13.Text = "Tolerance (+/-):"
      Label14.Text = "Value:"

    End If
    Me.Cursor = Cursors.Default
  End Sub

  ''' <summary>
  ''' Builds the full query from the form state and refreshes the grid and the pictures. Each caller
  ''' runs it after changing Referencia, TipoFiltro or the measure fields.
  ''' </summary>
  Private Sub InitSpecs()
    Dim strSQL As String
    Dim Upper, Lower As Short
    Dim StrOpcaoMedida As String
    Try
      'Specs query
      strSQL = "SELECT Equivalencias.[Referencia externa], TiposFiltro.Natureza, Filtros.Imagem, "
      strSQL &= "Filtros.A, Filtros.B, Filtros.C, Filtros.D, "
      strSQL &= "Filtros.E, Filtros.F, Filtros.G, Filtros.H, "
      strSQL &= "Filtros.I, Filtros.J, Filtros.K, Filtros.L, "
      strSQL &= "Filtros.Referencia, Filtros.Montagem, TiposFiltro.Imagem as ImagemF "
      strSQL &= "FROM (Filtros INNER JOIN Equivalencias ON Filtros.Referencia = Equivalencias.Referencia) "
      strSQL &= "INNER JOIN TiposFiltro ON Filtros.[Codigo TipoFiltro] = TiposFiltro.[Codigo TipoFiltro] "
      strSQL &= "WHERE Filtros.Activo = True AND "
      strSQL &= "Equivalencias.[Codigo da MarcaFiltro] = " & CStr(PubCodigoMarcaProduzida)

      If TipoFiltro > 0 Then
        strSQL &= " AND TiposFiltro.Natureza = " & CStr(TipoFiltro)
      End If

      ' Single quotes are doubled so the reference fits inside the quoted LIKE pattern. The
      ' trailing % makes it a prefix match: "W7" matches "W712".
      If Referencia <> "" Then
        strSQL &= " AND Equivalencias.[Referencia externa] LIKE '" & Replace(Trim(Referencia), "'", "''") & "%'"
      End If

      'Medida
      If ValorMedida.Text <> "" Then
        ' Only A to F use a numeric range, ValorMedida plus or minus Tolerancia. With value 50 and
        ' tolerance 2, Lower is 48 and Upper is 52, giving "AND Filtros.A >= 48 AND Filtros.A
        ' <=52". CShort rounds fractional bounds.
        If OpcaoMedida < 7 Then
          If IsNumeric(ValorMedida.Text) Then
            Lower = CShort(CDbl(ValorMedida.Text) - CDbl(Tolerancia.Text))
            Upper = CShort(CDbl(ValorMedida.Text) + CDbl(Tolerancia.Text))
          Else
            ' Clearing a non-numeric value makes the Select below take case 0, so the query runs
            ' without any measure condition.
            ValorMedida.Text = ""
          End If
        End If
        ' Options 7 and 8 skip the range and search G or H for the text anywhere in the value,
        ' with quotes doubled as for the reference.
        Select Case If(ValorMedida.Text = "", 0, OpcaoMedida)
          Case 1
            StrOpcaoMedida = " AND Filtros.A >= " & CStr(Lower) & " AND Filtros.A <=" & CStr(Upper)
          Case 2
            StrOpcaoMedida = " AND Filtros.B >= " & CStr(Lower) & " AND Filtros.B <=" & CStr(Upper)
          Case 3
            StrOpcaoMedida = " AND Filtros.C >= " & CStr(Lower) & " AND Filtros.C <=" & CStr(Upper)
          Case 4
            StrOpcaoMedida = " AND Filtros.D >= " & CStr(Lower) & " AND Filtros.D <=" & CStr(Upper)
          Case 5
            StrOpcaoMedida = " AND Filtros.E >= " & CStr(Lower) & " AND Filtros.E <=" & CStr(Upper)
          Case 6
            StrOpcaoMedida = " AND Filtros.F >= " & CStr(Lower) & " AND Filtros.F <=" & CStr(Upper)
          Case 7
            StrOpcaoMedida = " AND Filtros.G LIkE '%" & Replace(Trim(ValorMedida.Text), "'", "''") & "%'"
          Case 8
            StrOpcaoMedida = " AND Filtros.H LIKE '%" & Replace(Trim(ValorMedida.Text), "'", "''") & "%'"
          Case Else
            StrOpcaoMedida = " "
        End Select
      Else
        StrOpcaoMedida = " "
      End If
      ' Ordering by external reference keeps the grid in a stable order after every refresh.
      strSQL = strSQL & StrOpcaoMedida & " ORDER BY Equivalencias.[Referencia externa] "

      Call PopulateSpecs(strSQL)

      ' Refreshes the pictures and the assembly button for whatever row is current after the
      ' rebind.
      CheckSomeFields()

    Catch e As Exception
      MsgBox(e.Message, MsgBoxStyle.Critical, "InitSpecs General Error")
    End Try
  End Sub

  ''' <summary>
  ''' Each keystroke requeries on the new prefix and then clears the measure value, so typing a
  ''' reference drops any measure search.
  ''' </summary>
  Private Sub txtReferencia_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtReferencia.TextChanged
    Referencia = txtReferencia.Text
    InitSpecs()
    ValorMedida.Text = ""
  End Sub

  Private Sub txtReferencia_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtReferencia.Leave
    Referencia = txtReferencia.Text
    InitSpecs()
  End Sub

  ''' <summary>
  ''' Besides refreshing the row's pictures, clicking a cell in columns 1 to 8 (A to H) copies its
  ''' value into ValorMedida, ready for a measure search.
  ''' </summary>
  Private Sub grdSpecs_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdSpecs.CurrentCellChanged
    Dim ilinha, icoluna As Integer
    CheckSomeFields()
    ilinha = grdSpecs.CurrentCell.RowNumber
    icoluna = grdSpecs.CurrentCell.ColumnNumber
    If icoluna > 0 And icoluna < 9 Then
      If Not IsDBNull(grdSpecs.Item(ilinha, icoluna)) Then
        ValorMedida.Text = Trim(CStr(grdSpecs.Item(ilinha, icoluna)))
      End If
    End If
  End Sub

  ''' <summary>
  ''' Syncs the pictures and the assembly button with the current grid row. Cell indexes follow the
  ''' FormatGridSpecs order: 13 is Imagem, 14 is ImagemF and 15 is Montagem.
  ''' </summary>
  Private Sub CheckSomeFields()
    Dim rowRef, i As Integer
    Dim ImageFicheiro As String

    ' Disposing the old images releases the files that Image.FromFile keeps open before new ones
    ' replace them.
    If Image1.Image IsNot Nothing Then Image1.Image.Dispose()
    If Image2.Image IsNot Nothing Then Image2.Image.Dispose()
    Image1.Image = Nothing
    Image2.Image = Nothing
    i = grdSpecs.CurrentRowIndex
    ' With no current row, for example after an empty result, the pictures stay cleared and the
    ' method returns.
    If i = -1 Then Exit Sub

    Try
      rowRef = grdSpecs.CurrentCell.RowNumber

      ' Disabled first, so the button is enabled only when the row has a non-empty Montagem value.
      btnMontagem.Enabled = False

      If Not IsDBNull(grdSpecs.Item(rowRef, 15)) Then
        MontagemFile = Trim(CStr(grdSpecs.Item(rowRef, 15)))
        If MontagemFile <> "" Then
          ' Stored paths are relative and joined to the current directory, the same as the image
          ' paths below.
          MontagemFile = CurDir() & Trim(CStr(grdSpecs.Item(rowRef, 15)))
          btnMontagem.Enabled = True
        End If
      End If

      'Ref
      If Not IsDBNull(grdSpecs.Item(rowRef, 13)) Then
        ImageFicheiro = CurDir() & Trim(CStr(grdSpecs.Item(rowRef, 13)))
        ' Any failure loading a file, such as a missing image, jumps to the empty Catch. The
        ' pictures not loaded yet stay empty.
        Image1.Image = Image.FromFile(ImageFicheiro) 'Target image file
      End If

      'Tipo
      If Not IsDBNull(grdSpecs.Item(rowRef, 14)) Then
        ImageFicheiro = CurDir() & Trim(CStr(grdSpecs.Item(rowRef, 14)))
        Image2.Image = Image.FromFile(ImageFicheiro) 'Target image file
      End If

    Catch e As Exception
    End Try

  End Sub
  ''' <summary>
  ''' Opens a connection for this single fill, then binds the "Specs" table to the grid. Errors are
  ''' shown in a message box and leave the grid as it was bound.
  ''' </summary>
  Private Sub PopulateSpecs(ByVal strSQL As String)
    Try
      Dim DBConnection As New OleDbConnection(PubConnectionString)
      Dim SpecsDB As OleDbDataAdapter

      DBConnection.Open()
      SpecsDS.Clear()
      SpecsDB = New OleDbDataAdapter(strSQL, DBConnection)
      ' Fill creates or refills the table named SpecsTName, the name the table style maps to.
      SpecsDB.Fill(SpecsDS, SpecsTName)
      DBConnection.Close()
      DBConnection.Dispose()

      grdSpecs.DataSource = SpecsDS.Tables(SpecsTName)

    Catch e As OleDbException
      MsgBox(e.Message, MsgBoxStyle.Critical, "Populate Specs SQL Error")
    Catch e As Exception
      MsgBox(e.Message, MsgBoxStyle.Critical, "Populate Specs General Error")
    End Try
  End Sub

  ''' <summary>
  ''' Defines the grid's 16 columns in a fixed order that index-based reads depend on. Reordering or
  ''' inserting a style shifts those indexes.
  ''' </summary>
  Private Sub FormatGridSpecs()
    Dim myTableStyle As New DataGridTableStyle

    With myTableStyle
      .AlternatingBackColor = Color.Lavender
      .BackColor = Color.GhostWhite
      .MappingName = SpecsTName

      .HeaderBackColor = System.Drawing.ColorTranslator.FromHtml("#01A8DC")
      .HeaderForeColor = Color.White

    End With

    ' Column 0, the external reference. btnAplicacoes reads it by index.
    Dim textColumnStyle As New DataGridTextBoxColumn

    With textColumnStyle
      If PubIdioma = "I" Then
        .HeaderText = "Reference"
      Else
        .HeaderText = "Referência"
      End If
      .MappingName = "Referencia externa"
      .Width = 130
      .Alignment = HorizontalAlignment.Left
      .NullText = ""
    End With

    Dim column1TextColumnStyle As New DataGridTextBoxColumn

    With column1TextColumnStyle
      .HeaderText = "A"
      .MappingName = "A"
      .Width = 40
      .Alignment = HorizontalAlignment.Center
      .NullText = " "
    End With

    Dim column2TextColumnStyle As New DataGridTextBoxColumn

    With column2TextColumnStyle
      .HeaderText = "B"
      .MappingName = "B"
      .Width = 40
      .Alignment = HorizontalAlignment.Center
      .NullText = " "
    End With

    Dim column3TextColumnStyle As New DataGridTextBoxColumn

    With column3TextColumnStyle
      .HeaderText = "C"
      .MappingName = "C"
      .Width = 40
      .Alignment = HorizontalAlignment.Center
      .NullText = " "
    End With

    Dim column4TextColumnStyle As New DataGridTextBoxColumn

    With column4TextColumnStyle
      .HeaderText = "D"
      .MappingName = "D"
      .Width = 40
      .Alignment = HorizontalAlignment.Center
      .NullText = " "
    End With

    Dim column5TextColumnStyle As New DataGridTextBoxColumn

    With column5TextColumnStyle
      .HeaderText = "E"
      .MappingName = "E"
      .Width = 40
      .Alignment = HorizontalAlignment.Center
      .NullText = " "
    End With

    Dim column6TextColumnStyle As New DataGridTextBoxColumn

    With column6TextColumnStyle
      .HeaderText = "F"
      .MappingName = "F"
      .Width = 40
      .Alignment = HorizontalAlignment.Center
      .NullText = " "
    End With

    Dim column7TextColumnStyle As New DataGridTextBoxColumn

    With column7TextColumnStyle
      .HeaderText = "G"
      .MappingName = "G"
      .Width = 100
      .Alignment = HorizontalAlignment.Center
      .NullText = " "
    End With

    Dim column8TextColumnStyle As New DataGridTextBoxColumn

    With column8TextColumnStyle
      .HeaderText = "H"
      .MappingName = "H"
      .Width = 100
      .Alignment = HorizontalAlignment.Center
      .NullText = " "
    End With

    Dim column9BoolColumnStyle As New DataGridBoolColumn

    With column9BoolColumnStyle
      .HeaderText = "I"
      .MappingName = "I"
      .Width = 25
      .Alignment = HorizontalAlignment.Center
      .NullText = " "
    End With

    Dim column10BoolColumnStyle As New DataGridBoolColumn

    With column10BoolColumnStyle
      .HeaderText = "J"
      .MappingName = "J"
      .Width = 25
      .Alignment = HorizontalAlignment.Center
      .NullText = ""
    End With

    Dim column11BoolColumnStyle As New DataGridBoolColumn

    With column11BoolColumnStyle
      .HeaderText = "K"
      .MappingName = "K"
      .Width = 25
      .Alignment = HorizontalAlignment.Center
      .NullText = " "
    End With

    Dim column12BoolColumnStyle As New DataGridBoolColumn

    With column12BoolColumnStyle
      .HeaderText = "L"
      .MappingName = "L"
      .Width = 25
      .Alignment = HorizontalAlignment.Center
      .NullText = ""
    End With

    ' Zero-width columns keep the image and assembly file names in the grid for CheckSomeFields
    ' without showing them.
    Dim column13TextColumnStyle As New DataGridTextBoxColumn

    With column13TextColumnStyle
      .MappingName = "Imagem"
      .Width = 0
      .NullText = ""
    End With

    Dim column14TextColumnStyle As New DataGridTextBoxColumn

    With column14TextColumnStyle
      .MappingName = "ImagemF"
      .Width = 0
      .NullText = ""
    End With

    Dim column15TextColumnStyle As New DataGridTextBoxColumn

    With column15TextColumnStyle
      .MappingName = "Montagem"
      .Width = 0
      .NullText = ""
    End With

    myTableStyle.GridColumnStyles.AddRange _
        (New DataGridColumnStyle() {textColumnStyle, column1TextColumnStyle, _
        column2TextColumnStyle, column3TextColumnStyle, column4TextColumnStyle, _
        column5TextColumnStyle, column6TextColumnStyle, column7TextColumnStyle, _
        column8TextColumnStyle, column9BoolColumnStyle, column10BoolColumnStyle, _
        column11BoolColumnStyle, column12BoolColumnStyle, column13TextColumnStyle, _
         column14TextColumnStyle, column15TextColumnStyle})

    grdSpecs.TableStyles.Add(myTableStyle)
  End Sub

  ''' <summary>
  ''' Each option handler stores its option number only when checked. Every handler then updates
  ''' which tolerance controls are visible.
  ''' </summary>
  Private Sub OpcaoA_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcaoA.CheckedChanged
    If eventSender.Checked Then
      OpcaoMedida = 1
    End If
    CheckOpcaoMedida()
  End Sub
  Private Sub OpcaoB_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcaoB.CheckedChanged
    If eventSender.Checked Then
      OpcaoMedida = 2
    End If
    CheckOpcaoMedida()
  End Sub
  Private Sub OpcaoC_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcaoC.CheckedChanged
    If eventSender.Checked Then
      OpcaoMedida = 3
    End If
    CheckOpcaoMedida()
  End Sub
  Private Sub OpcaoD_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcaoD.CheckedChanged
    If eventSender.Checked Then
      OpcaoMedida = 4
    End If
    CheckOpcaoMedida()
  End Sub
  Private Sub OpcaoE_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcaoE.CheckedChanged
    If eventSender.Checked Then
      OpcaoMedida = 5
    End If
    CheckOpcaoMedida()
  End Sub
  Private Sub OpcaoF_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcaoF.CheckedChanged
    If eventSender.Checked Then
      OpcaoMedida = 6
    End If
    CheckOpcaoMedida()
  End Sub
  Private Sub OpcaoG_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcaoG.CheckedChanged
    If eventSender.Checked Then
      OpcaoMedida = 7
    End If
    CheckOpcaoMedida()
  End Sub

  Private Sub OpcaoH_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpcaoH.CheckedChanged
    If eventSender.Checked Then
      OpcaoMedida = 8
    End If
    CheckOpcaoMedida()
  End Sub

  ''' <summary>
  ''' Tolerance applies only to the numeric options 1 to 6. For the text options G and H, its label,
  ''' box and step buttons are hidden.
  ''' </summary>
  Private Sub CheckOpcaoMedida()
    If OpcaoMedida < 7 Then
      Label13.Visible = True
      Tolerancia.Visible = True
      btnUP.Visible = True
      btnDown.Visible = True
    Else
      Label13.Visible = False
      Tolerancia.Visible = False
      btnUP.Visible = False
      btnDown.Visible = False
    End If
  End Sub
  ''' <summary>
  ''' Fills cbTipo with four fixed entries whose Codigo values are "0", "1", "3" and "4". The
  ''' display text is taken from the English or Portuguese column according to PubIdioma.
  ''' </summary>
  Private Sub PopulateTipo()
    Me.cbTipo.DataSource = Nothing
    Me.cbTipo.Items.Clear()
    Dim dtOK As New DataTable
    Dim myRow As DataRow
    Dim iTipoFiltro(3, 2) As String
    Dim i As Integer

    dtOK.Columns.Add("Codigo", GetType(System.String))
    dtOK.Columns.Add("Tipo", GetType(System.String))

    iTipoFiltro(0, 0) = "0"
    iTipoFiltro(0, 1) = "ÁGUA"
    iTipoFiltro(0, 2) = "WATER"
    iTipoFiltro(1, 0) = "1"
    iTipoFiltro(1, 1) = "ÓLEO"
    iTipoFiltro(1, 2) = "OIL"
    iTipoFiltro(2, 0) = "3"
    iTipoFiltro(2, 1) = "GASOLINA"
    iTipoFiltro(2, 2) = "GAS"
    iTipoFiltro(3, 0) = "4"
    iTipoFiltro(3, 1) = "HABITÁCULO"
    iTipoFiltro(3, 2) = "HABITACLE"

    For i = 0 To 3
      myRow = dtOK.NewRow
      myRow("Codigo") = iTipoFiltro(i, 0)
      If PubIdioma = "I" Then
        myRow("Tipo") = iTipoFiltro(i, 2)
      Else
        myRow("Tipo") = iTipoFiltro(i, 1)
      End If
      dtOK.Rows.Add(myRow)
    Next
    With cbTipo
      .DataSource = dtOK
      .DisplayMember = "Tipo"
      .ValueMember = "Codigo"
      ' No entry is selected initially.
      .SelectedIndex = -1
    End With

  End Sub

#Region "APP IMAGES CLICK"

  ''' <summary>
  ''' Removes the selection border from all four pictures and sets TipoFiltro back to 0, meaning no
  ''' nature filter.
  ''' </summary>
  Private Sub picsClear()
    picAr.BorderStyle = BorderStyle.None
    picOleo.BorderStyle = BorderStyle.None
    picGas.BorderStyle = BorderStyle.None
    picHabit.BorderStyle = BorderStyle.None
    TipoFiltro = 0
  End Sub

  ''' <summary>
  ''' Each picture click marks itself and sets TipoFiltro from 1 to 4; the grid changes only on the
  ''' next search.
  ''' </summary>
  Private Sub picAr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picAr.Click
    picsClear()
    picAr.BorderStyle = BorderStyle.Fixed3D
    TipoFiltro = 1
  End Sub

  Private Sub picOleo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picOleo.Click
    picsClear()
    picOleo.BorderStyle = BorderStyle.Fixed3D
    TipoFiltro = 2
  End Sub

  Private Sub picGas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picGas.Click
    picsClear()
    picGas.BorderStyle = BorderStyle.Fixed3D
    TipoFiltro = 3
  End Sub

  Private Sub picHabit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picHabit.Click
    picsClear()
    picHabit.BorderStyle = BorderStyle.Fixed3D
    TipoFiltro = 4
  End Sub

  ''' <summary>
  ''' Unlike the picture clicks, clearing the nature filter requeries at once.
  ''' </summary>
  Private Sub btnClearTipo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearTipo.Click
    picsClear()
    InitSpecs()
  End Sub
#End Region

  ''' <summary>
  ''' Moves focus to the grid when it scrolls.
  ''' </summary>
  Private Sub grdSpecs_Scroll(ByVal sender As Object, ByVal ne As System.EventArgs) Handles grdSpecs.Scroll
    grdSpecs.Focus()
  End Sub

  Private Sub btnMontagem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMontagem.Click
    Me.Cursor = Cursors.WaitCursor
    Try
      ' Opens the file with its associated program. Any failure is reported as a missing file in
      ' the current language.
      System.Diagnostics.Process.Start(MontagemFile)
    Catch ex As Exception
      If PubIdioma = "I" Then
        MsgBox("The file '" & Trim(MontagemFile) & "' does not exist on this location!", MsgBoxStyle.Critical, "File not found")
      Else
        MsgBox("O ficheiro '" & Trim(MontagemFile) & "' não existe neste local!", MsgBoxStyle.Critical, "Ficheiro não localizado")
      End If
    End Try
    Me.Cursor = Cursors.Default
  End Sub

  ''' <summary>
  ''' Clicking the measure box empties it so a new value can be typed.
  ''' </summary>
  Private Sub ValorMedida_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ValorMedida.Click
    ValorMedida.Text = ""
  End Sub

  ''' <summary>
  ''' Passes the current row's column-0 reference through the shared PubReferencia and opens
  ''' frmFiltrosWU without blocking this form.
  ''' </summary>
  Private Sub btnAplicacoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAplicacoes.Click
    Dim ilinha As Integer
    Dim fFiltro As frmFiltrosWU
    If grdSpecs.CurrentRowIndex = -1 Then Exit Sub
    ilinha = grdSpecs.CurrentCell.RowNumber
    If Not IsDBNull(grdSpecs.Item(ilinha, 0)) Then
      PubReferencia = Trim(CStr(grdSpecs.Item(ilinha, 0)))
      Me.Cursor = Cursors.WaitCursor
      fFiltro = New frmFiltrosWU()
      fFiltro.Show()
      Me.Cursor = Cursors.Default
    End If
  End Sub

  ''' <summary>
  ''' Steps the tolerance down by 1 but never below 0; for example, 0 stays 0.
  ''' </summary>
  Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click
    Dim ivalue As Integer
    ivalue = CInt(Tolerancia.Text) - 1
    If ivalue >= 0 Then
      Tolerancia.Text = CStr(ivalue)
    End If
  End Sub

  Private Sub btnUP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUP.Click
    Dim ivalue As Integer
    ivalue = CInt(Tolerancia.Text) + 1
    If ivalue >= 0 Then
      Tolerancia.Text = CStr(ivalue)
    End If
  End Sub

  ''' <summary>
  ''' Runs the query with the current reference, nature and measure settings under a wait cursor.
  ''' </summary>
  Private Sub Procurar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Procurar.Click
    Me.Cursor = Cursors.WaitCursor
    InitSpecs()
    Me.Cursor = Cursors.Default
  End Sub
  ''' <summary>
  ''' PubReferencia is cleared after closing so the next load of this form does not lock
  ''' txtReferencia to the old reference.
  ''' </summary>
  Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
    Me.Close()
    PubReferencia = ""

  End Sub

  Private Sub Form_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

  End Sub

End Class
