''' <summary>
''' Keeps application-wide state in public module fields that any form can read and change. This
''' state covers a Jet OLE DB connection string, the currently selected codes and reference, the
''' language, company contact details and a production date. The module also provides a file
''' existence check that can warn the user with a message box.
''' </summary>
Module Module1

    ''' <summary>
    ''' Targets the Jet 4.0 provider with a relative Data Source, so the MDB file is looked up
    ''' relative to the process's current directory.
    ''' </summary>
    Public PubConnectionString As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=CNCLDATA.MDB;Persist Security Info=False;Jet OLEDB:Database Password=YOUR_DATABASE_PASSWORD"

    Public PubCodigoMarcaVE As Integer = 0
    Public PubCodigoModelo As Integer = 0
    Public PubCodigoTipo As Integer = 0
    Public PubCodigoMarcaProduzida As Short
    Public PubReferencia As String = ""
    ''' <summary>
    ''' The language code is kept as text; the default is "1".
    ''' </summary>
    Public PubIdioma As String = "1"
    Public PubLocalImagem As String
    Public PubMarcaProduzida As String
    Public PubNomeEmpresa As String = ""
    Public PubMoradaEmpresa As String = ""
    Public PubLocalidadeEmpresa As String = ""
    Public PubCodigoPostalEmpresa As String = ""
    Public PubTelefones As String = ""
    Public PubFax As String = ""
    Public PubEmail As String = ""
    Public PubWebsite As String = ""
    Public PubGPS As String = ""
    Public PubImagemMarca As String = ""
    Public PubDataProducao As Date
    Public Pubstop As Boolean = False

    ''' <summary>
    ''' Checks through IO.FileInfo.Exists, which is False for a directory path. When Aviso is True,
    ''' a missing file also shows an exclamation box naming the path: a missing "doc.pdf" with Aviso
    ''' True warns and returns False.
    ''' </summary>
    Public Function CheckIfFileExists(ByVal NomeFicheiro As String, ByVal Aviso As Boolean) As Boolean
        Dim Fich As IO.FileInfo = New IO.FileInfo(NomeFicheiro)
        If Fich.Exists = False Then
            If Aviso = True Then
                MsgBox("O ficheiro com o caminho - " & NomeFicheiro & " - não foi localizado!", MsgBoxStyle.Exclamation)
            End If
            Return False
        Else
            Return True
        End If
    End Function

    Private Sub PDF()
        Dim nome_ficheiro As String
        If nome_ficheiro <> Nothing Then
            Dim Sair As MsgBoxResult

            Sair = MsgBox("Quer imprimir o documento associado ao artigo?" & vbCrLf & vbCrLf & "docº: " & nome_ficheiro, MsgBoxStyle.OkCancel, "Aviso importante")
            If Sair = MsgBoxResult.Ok Then
            End If
        End If
    End Sub

End Module
