Option Strict Off
Option Explicit On
Friend Class frmMenu
    Inherits System.Windows.Forms.Form

    Dim Versao As String

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

	Private Sub frmMenu_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' This must run before Versao is built, since PubDataProducao is filled there. Its errors
        ' are shown by its own handlers and do not reach this Try.
        Call GetDadosEmpresa()

        Try

            ' Month is not zero-padded, so March gives "3/" followed by the four-digit year.
            ' Versao is kept in a field so the English switch can reuse it.
            Versao = Month(PubDataProducao) & "/" & Year(PubDataProducao)

            Me.lblDataProducao.Text = "Versão " & Versao

        Catch excp As Exception
            MsgBox(excp.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "MenuLoad General error")
        End Try

    End Sub

	Private Sub btnAplicacoes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnAplicacoes.Click

        Dim frmapl As frmAplicacoes

        ' These are zeroed before the form is created, so it does not start from an earlier brand,
        ' model or type.
        PubCodigoMarcaVE = 0
        PubCodigoModelo = 0
        PubCodigoTipo = 0

        'Muda o cursor para um relógio para mostrar que está a carregar dados
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        'Inicia o form de Aplicações
        frmapl = New frmAplicacoes
        ' Show returns at once, so the wait cursor covers only construction. Every click opens
        ' another window.
        frmapl.Show()

        'Volta a mudar o cursor para o default
        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

    Private Sub btnAplicaRefer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnAplicarefer.Click

        Dim frmfwu As frmFiltrosWU
        ' This is cleared before the form is created, so the new window does not inherit a
        ' reference from an earlier search.
        PubReferencia = ""

        'Muda o cursor para um relógio para mostrar que está a carregar dados
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        'Inicia o form de Aplicações
        frmfwu = New frmFiltrosWU
        frmfwu.Show()

        'Volta a mudar o cursor para o default
        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

	Private Sub btnEquivalencias_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnEquivalencias.Click

        Dim frmfcr As frmFiltrosCR
        PubReferencia = ""

        'Muda o cursor para um relógio para mostrar que está a carregar dados
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        frmfcr = New frmFiltrosCR
        frmfcr.Show()

        'Volta a mudar o cursor para o default
        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

    Private Sub btnEspecificacoes_Click(ByVal eventSender As System.Object, ByVal e As System.EventArgs) Handles btnEspecificacoes.Click

        Dim frmfsp As frmFiltrosSP

        'Muda o cursor para um relógio para mostrar que está a carregar dados
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        PubReferencia = ""

        frmfsp = New frmFiltrosSP
        frmfsp.Show()

        'Volta a mudar o cursor para o default
        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

	Private Sub btnNovidades_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnNovidades.Click

        Dim frmoutro As frmOutros

        'Muda o cursor para um relógio para mostrar que está a carregar dados
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        frmoutro = New frmOutros
        frmoutro.Show()

        'Volta a mudar o cursor para o default
        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

	Private Sub btnInformacao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInformacao.Click
        Dim frmeqp As frmInfo

        'Muda o cursor para um relógio para mostrar que está a carregar dados
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        frmeqp = New frmInfo
        frmeqp.Show()

        'Volta a mudar o cursor para o default
        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

	Public Sub GetDadosEmpresa()

        'Este subprocedimento vai buscar os dados acerca da empresa
        'à tabela Gestor. Os campos PubMoradaEmpresa, Codigo Postal etc que foram 
        'definidos no módulo são todos variveis publicas ou seja podem ser usados 
        'em todos os suprocedimentos e funções do programa.

        Try
            Dim GetDadosEmpresaSelect As String
            Dim cmd As OleDb.OleDbCommand
            Dim sqlConn As OleDb.OleDbConnection
            Dim rdr As OleDb.OleDbDataReader

            GetDadosEmpresaSelect = "SELECT Empresa, Morada, Localidade, [Codigo Postal], Telefones, Fax, [Home page], Email, [GPS], [Data producao], [Marca produzida], MarcasFiltros.Imagem As Imagem, [Marca do filtro] FROM Gestor INNER JOIN MarcasFiltros ON Gestor.[Marca produzida] = MarcasFiltros.[Codigo da MarcaFiltro] "

            sqlConn = New OleDb.OleDbConnection(PubConnectionString)
            sqlConn.Open()

            cmd = New OleDb.OleDbCommand(GetDadosEmpresaSelect, sqlConn)

            rdr = cmd.ExecuteReader

            ' If the query returns several rows, the last one wins. If it returns none, every Pub
            ' field keeps its earlier value. Because of the INNER JOIN, a Gestor row with no
            ' matching MarcasFiltros row gives no row.
            Do While rdr.Read
                ' A DBNull in any column throws and shows the General error message. Fields
                ' assigned before it keep the new values, and fields after it keep the old ones.
                PubNomeEmpresa = rdr("Empresa")
                PubMoradaEmpresa = rdr("Morada")
                PubLocalidadeEmpresa = rdr("Localidade")
                PubCodigoPostalEmpresa = rdr("Codigo Postal")
                ' Lookup by name falls back to a case-insensitive match, so "Marca Produzida" and
                ' "Home Page" still find the selected columns.
                PubCodigoMarcaProduzida = rdr("Marca Produzida")
                PubMarcaProduzida = rdr("Marca do filtro")
                PubTelefones = rdr("Telefones")
                PubFax = rdr("Fax")
                PubEmail = rdr("Email")
                PubWebsite = rdr("Home Page")
                PubGPS = rdr("GPS")
                PubImagemMarca = rdr("Imagem")
                PubDataProducao = rdr("Data producao")
            Loop
            rdr.Close()
            sqlConn.Close()
            cmd.Dispose()
            sqlConn.Dispose()

        Catch excp As OleDb.OleDbException
            MsgBox(excp.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "GetDadosEmpresa SQL Error")
        Catch excp As Exception
            MsgBox(excp.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "GetDadosEmpresa General error")
        End Try

    End Sub

	Private Sub Ingles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ingles.Click


        ' The shared flag is set before the labels change, so windows opened from now on can read
        ' it.
        PubIdioma = "I"

        Me.Text = "Catalog"

        Me.btnAplicacoes.Text = "Applications"
        Me.btnAplicarefer.Text = "Applications by reference"
        Me.btnEquivalencias.Text = "Cross reference"
        Me.btnEspecificacoes.Text = "Specifications"
        Me.btnNovidades.Text = "News"
        Me.btnInformacao.Text = "Information"

        ' If Load failed before Versao was set, this shows just "Version ".
        Me.lblDataProducao.Text = "Version " & Versao

        ' Hiding the flag stops a second click. Nothing on this form switches back to Portuguese.
        Me.Ingles.Visible = False

    End Sub

    Private Sub btnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click

        Close()

    End Sub

End Class
