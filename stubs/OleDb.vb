' Stand-in for the Jet OLE DB provider (System.Data.OleDb with Microsoft.Jet.OLEDB.4.0), which
' does not exist outside Windows. It is compiled into the program only where Jet is missing, and
' hands the program's SQL on to SQLite through Mono.Data.Sqlite; JetSql.vb turns Jet's SQL into
' SQLite's. Only the members that the forms call are here.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbException
        Inherits Common.DbException

        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
        End Sub
    End Class

    Public Class OleDbConnection
        Implements IDisposable

        Public ConnectionString As String = ""
        Friend Sqlite As SqliteConnection

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(JetFirst))
        End Sub

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ''' <summary>
        ''' Opens the Data Source file, relative to the current folder, as an SQLite database. As
        ''' Jet does, a missing file is an error; an empty one is never created. The Jet database
        ''' password has no SQLite counterpart and is not used.
        ''' </summary>
        Public Sub Open()
            Dim Builder As New Common.DbConnectionStringBuilder()
            Builder.ConnectionString = ConnectionString
            Dim Ficheiro As String = IO.Path.GetFullPath(CStr(Builder("Data Source")))
            If Not IO.File.Exists(Ficheiro) Then
                Throw New OleDbException("Could not find file '" & Ficheiro & "'.", Nothing)
            End If
            Sqlite = New SqliteConnection("Data Source=" & Ficheiro & ";FailIfMissing=True")
            Sqlite.Open()
        End Sub

        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend Valores As New List(Of Object)

        ''' <summary>
        ''' As in OLE DB, ? markers are bound by position and the name is not used.
        ''' </summary>
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Valores.Add(value)
        End Sub
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Public CommandText As String = ""
        Public Connection As OleDbConnection
        Public ReadOnly Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        ''' <summary>
        ''' The SQLite command for this Jet SQL and its positional values.
        ''' </summary>
        Friend Function ParaSqlite() As SqliteCommand
            Dim Cmd As New SqliteCommand(JetSql.ParaSqlite(CommandText), Connection.Sqlite)
            For Each Valor As Object In Parameters.Valores
                Cmd.Parameters.Add(New SqliteParameter() With {.Value = Valor})
            Next
            Return Cmd
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Try
                Return New OleDbDataReader(ParaSqlite().ExecuteReader())
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class OleDbDataReader
        Private ReadOnly Leitor As SqliteDataReader

        Friend Sub New(ByVal leitor As SqliteDataReader)
            Me.Leitor = leitor
        End Sub

        Public Function Read() As Boolean
            Return Leitor.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return Leitor(name)
            End Get
        End Property

        Public Sub Close()
            Leitor.Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Public SelectCommand As OleDbCommand

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            ' Under Mono, a DataGrid bound to a table that was emptied loses its rows when rows are
            ' added again; an empty table is therefore filled anew, so the form binds a new one.
            If dataSet.Tables.Contains(srcTable) AndAlso dataSet.Tables(srcTable).Rows.Count = 0 Then dataSet.Tables.Remove(srcTable)
            Try
                Return New SqliteDataAdapter(SelectCommand.ParaSqlite()).Fill(dataSet, srcTable)
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Function
    End Class

    ''' <summary>
    ''' Jet's FIRST aggregate: the value of the first row of the group.
    ''' </summary>
    <SqliteFunction(Name:="FIRST", Arguments:=1, FuncType:=FunctionType.Aggregate)>
    Public Class JetFirst
        Inherits SqliteFunction

        Public Overrides Sub [Step](ByVal args() As Object, ByVal stepNumber As Integer, ByRef contextData As Object)
            If stepNumber = 1 Then contextData = args(0)
        End Sub

        Public Overrides Function Final(ByVal contextData As Object) As Object
            Return contextData
        End Function
    End Class

End Namespace
