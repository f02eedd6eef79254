' Helpers of the tests: a fresh catalogue in a folder of its own, the menu started as the program
' starts it, clicks, and the windows and messages that a click opens.
Imports System.IO
Imports System.Reflection
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Ajuda

    ''' <summary>Texts of the message boxes shown since the menu was started; each is closed.</summary>
    Public Mensagens As New List(Of String)
    Private WithEvents Vigia As New Timer With {.Interval = 100}
    Private ReadOnly Esperas As New List(Of Func(Of Form, Boolean))

    ''' <summary>
    ''' A program named xdg-open, first on the PATH, that notes what the program hands to the system
    ''' (a file, an address or "mailto:") in Entregas and, as xdg-open does, fails on a missing file.
    ''' </summary>
    Private ReadOnly Entregas As String = InstalaXdgOpen()

    Private Function InstalaXdgOpen() As String
        Dim Pasta As String = Path.Combine(Path.GetTempPath(), "teldator-xdg-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Pasta)
        Dim Programa As String = Path.Combine(Pasta, "xdg-open")
        File.WriteAllText(Programa, "#!/bin/sh" & vbLf & "printf '%s\n' ""$@"" >> """ & Pasta & "/entregas""" & vbLf & "case ""$1"" in /*) [ -e ""$1"" ] || exit 2;; esac" & vbLf)
        Shell("chmod +x " & Programa, AppWinStyle.Hide, True)
        Environment.SetEnvironmentVariable("PATH", Pasta & ":" & Environment.GetEnvironmentVariable("PATH"))
        Return Path.Combine(Pasta, "entregas")
    End Function

    ''' <summary>What the program handed to the system since the menu was started.</summary>
    Public Function Entregues() As String()
        Threading.Thread.Sleep(500)
        Return If(File.Exists(Entregas), File.ReadAllLines(Entregas), {})
    End Function

    Private Function Fonte(ByVal nome As String) As String
        Dim Pasta As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(Pasta, "src", "CNCLDATA.sql"))
            Pasta = Path.GetDirectoryName(Pasta.TrimEnd("/"c))
        Loop
        Return Path.Combine(Pasta, "src", nome)
    End Function

    ''' <summary>
    ''' A new folder holding the shipped catalogue, plus extraSql, and its pictures, made the
    ''' current folder; then the menu, started and shown as the program starts it.
    ''' </summary>
    Public Function AbreMenu(Optional ByVal extraSql As String = "") As frmMenu
        For Each F As Form In Abertos(Of Form)()
            F.Dispose()
        Next
        Dim Pasta As String = Path.Combine(Path.GetTempPath(), "teldator-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(Pasta, "imagens"))
        For Each Imagem As String In Directory.GetFiles(Fonte("imagens"))
            File.Copy(Imagem, Path.Combine(Pasta, "imagens", Path.GetFileName(Imagem)))
        Next
        Using Conn As New SqliteConnection("Data Source=" & Path.Combine(Pasta, "CNCLDATA.MDB"))
            Conn.Open()
            Using Cmd As New SqliteCommand(File.ReadAllText(Fonte("CNCLDATA.sql")) & extraSql, Conn)
                Cmd.ExecuteNonQuery()
            End Using
        End Using
        Directory.SetCurrentDirectory(Pasta)
        File.Delete(Entregas)
        PubIdioma = CStr(1)
        Mensagens.Clear()
        Esperas.Clear()
        Vigia.Stop()
        Vigia.Start()
        Dim Menu As New frmMenu
        Menu.Show()
        Return Menu
    End Function

    Public Function Abertos(Of T As Form)() As List(Of T)
        Return Application.OpenForms.Cast(Of Form)().OfType(Of T)().ToList()
    End Function

    ''' <summary>The window of type T opened last.</summary>
    Public Function Aberto(Of T As Form)() As T
        Return Abertos(Of T)().Last()
    End Function

    ''' <summary>A click on any control, as the user's.</summary>
    Public Sub Clica(ByVal controlo As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(controlo, {EventArgs.Empty})
    End Sub

    ''' <summary>A click of the mouse on a cell of a grid, or on a column's header where linha is -1.</summary>
    Public Sub ClicaCelula(ByVal grelha As DataGrid, ByVal linha As Integer, ByVal coluna As Integer)
        grelha.Focus()
        Dim Celula As Drawing.Rectangle = grelha.GetCellBounds(Math.Max(linha, 0), coluna)
        If linha = -1 Then Celula.Y -= 5
        Dim Rato As New MouseEventArgs(MouseButtons.Left, 1, Celula.X + 2, Celula.Y + 2, 0)
        For Each Nome As String In {"OnMouseDown", "OnMouseUp"}
            GetType(DataGrid).GetMethod(Nome, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grelha, {Rato})
        Next
    End Sub

    ''' <summary>
    ''' Runs accao on the next window of type T that opens while the program waits on it (a
    ''' dialog), then closes that window.
    ''' </summary>
    Public Sub QuandoAbrir(Of T As Form)(ByVal accao As Action(Of T))
        Esperas.Add(Function(F As Form)
                        If Not TypeOf F Is T OrElse Not F.Visible Then Return False
                        accao(DirectCast(F, T))
                        If F.Visible Then F.Close()
                        Return True
                    End Function)
    End Sub

    ''' <summary>
    ''' Notes in vistas the next specification window opened as a dialog: its reference, whether
    ''' that is read-only, and its rows.
    ''' </summary>
    Public Sub NotaEspecificacao(ByVal vistas As List(Of String))
        QuandoAbrir(Of frmFiltrosSP)(Sub(F) vistas.Add(F.txtReferencia.Text & "|" & F.txtReferencia.ReadOnly & "|" & CType(F.grdSpecs.DataSource, DataTable).Rows.Count))
    End Sub

    ''' <summary>Answers the next InputBox with texto and OK.</summary>
    Public Sub ResponderInputBox(ByVal texto As String)
        Esperas.Add(Function(F As Form)
                        If F.GetType() IsNot GetType(Form) OrElse Not F.Visible Then Return False
                        F.Controls.OfType(Of TextBox)().Single().Text = texto
                        F.Controls.OfType(Of Button)().Single(Function(B) B.Text = "OK").PerformClick()
                        Return True
                    End Function)
    End Sub

    Private Sub Vigia_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Vigia.Tick
        For Each F As Form In Abertos(Of Form)()
            Dim Texto As FieldInfo = F.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
            If Texto IsNot Nothing Then
                Mensagens.Add(F.Text & ": " & CStr(Texto.GetValue(F)))
                F.Close()
            Else
                For Each Espera As Func(Of Form, Boolean) In Esperas.ToList()
                    If Espera(F) Then Esperas.Remove(Espera) : Exit For
                Next
            End If
        Next
    End Sub

End Module
