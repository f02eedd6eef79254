' Part of the stand-in for the Jet OLE DB provider (see OleDb.vb): turns the Jet SQL that the
' forms send into SQLite's, leaving text in quotes and names in brackets as they are.
Imports System.Text
Imports System.Text.RegularExpressions

Namespace Global.System.Data.OleDb

    Friend Module JetSql

        Private ReadOnly Crosstab As New Regex("^\s*TRANSFORM\s+(?<agg>.+?)(?:\s+AS\s+(?:\[[^\]]*\]|\w+))?\s+SELECT\s+(?<cols>.+?)\s+FROM\s+(?<rest>.+?)\s+PIVOT\s+(?<pivot>.+?)\s+IN\s*\((?<vals>[^)]*)\)\s*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        Private ReadOnly Lista As New Regex("^(?<inicio>\s*SELECT\s+)(?<cols>.+?)(?<fim>\s+FROM\s.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        Private ReadOnly Qualificada As New Regex("(?<=^|,)\s*(?:\w+|\[[^\]]+\])\.(?<nome>\w+|\[[^\]]+\])\s*(?=,|$)")
        Private ReadOnly Funcoes As New Regex("\G(?<!\w)(?<nome>Year|IsNull)\s*\(", RegexOptions.IgnoreCase)

        Public Function ParaSqlite(ByVal sql As String) As String
            Dim M As Match = Crosstab.Match(sql)
            If M.Success Then
                ' A crosstab gives the row headings, then one column per value of the In list,
                ' named after that value, holding the aggregate over the rows with that value.
                Dim Colunas As New StringBuilder(M.Groups("cols").Value)
                For Each Valor As String In M.Groups("vals").Value.Split(","c)
                    Colunas.Append(", " & M.Groups("agg").Value & " FILTER (WHERE " & M.Groups("pivot").Value & " = " & Valor.Trim() & ") AS [" & Valor.Trim() & "]")
                Next
                sql = "SELECT " & Colunas.ToString() & " FROM " & M.Groups("rest").Value
            End If
            ' Jet names a column Tabela.Coluna of the select list "Coluna"; SQLite may not, where
            ' joins are nested, so such a column is given that name.
            M = Lista.Match(sql)
            If M.Success Then
                sql = M.Groups("inicio").Value & Qualificada.Replace(M.Groups("cols").Value, "$0 AS ${nome}") & M.Groups("fim").Value
            End If
            Return Traduz(sql)
        End Function

        ''' <summary>
        ''' Index just past the ' or ] that closes what opens at inicio.
        ''' </summary>
        Private Function FimDe(ByVal sql As String, ByVal inicio As Integer) As Integer
            Dim Fim As Integer = sql.IndexOf(If(sql(inicio) = "["c, "]"c, "'"c), inicio + 1)
            Return If(Fim < 0, sql.Length, Fim + 1)
        End Function

        Private Function Traduz(ByVal sql As String) As String
            Dim Saida As New StringBuilder
            Dim I As Integer = 0
            Do While I < sql.Length
                Dim M As Match = Funcoes.Match(sql, I)
                If sql(I) = "'"c OrElse sql(I) = "["c Then
                    Dim Fim As Integer = FimDe(sql, I)
                    Saida.Append(sql, I, Fim - I)
                    I = Fim
                ElseIf sql(I) = "&"c Then
                    Saida.Append("||")
                    I += 1
                ElseIf M.Success Then
                    ' The argument runs to the parenthesis that closes the one after the name.
                    Dim Fim As Integer = I + M.Length
                    Dim Nivel As Integer = 1
                    Do While Fim < sql.Length AndAlso Nivel > 0
                        If sql(Fim) = "'"c OrElse sql(Fim) = "["c Then
                            Fim = FimDe(sql, Fim)
                        Else
                            If sql(Fim) = "("c Then Nivel += 1
                            If sql(Fim) = ")"c Then Nivel -= 1
                            Fim += 1
                        End If
                    Loop
                    Dim Argumento As String = Traduz(sql.Substring(I + M.Length, Fim - 1 - I - M.Length))
                    If M.Groups("nome").Value.ToUpperInvariant() = "YEAR" Then
                        Saida.Append("CAST(strftime('%Y', " & Argumento & ") AS INTEGER)")
                    Else
                        Saida.Append("((" & Argumento & ") IS NULL)")
                    End If
                    I = Fim
                Else
                    Saida.Append(sql(I))
                    I += 1
                End If
            Loop
            Return Saida.ToString()
        End Function

    End Module

End Namespace
