' Stand-in for System.Data.OleDb and the Access (ACE) engine, which Mono and this machine lack: the
' members that DALDERO calls, handing the work on to SQLite through Mono.Data.Sqlite. The Data
' Source of the connection string names an SQLite file made from the shipped schema; the Jet SQL
' that the program sends is turned into SQLite's on the way (see JetSql).
Imports System.Globalization
Imports System.Text
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Private _connectionString As String
        Friend Sqlite As SqliteConnection

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(value As String)
                _connectionString = value
                Dim arquivo = ""
                For Each parte In value.Split(";"c)
                    Dim igual = parte.IndexOf("="c)
                    If igual > 0 AndAlso parte.Substring(0, igual).Trim().Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then
                        arquivo = parte.Substring(igual + 1).Trim()
                    End If
                Next
                arquivo = arquivo.Replace("\"c, IO.Path.DirectorySeparatorChar)
                Sqlite = New SqliteConnection("Data Source=" & arquivo & ";FailIfMissing=True")
            End Set
        End Property

        Public ReadOnly Property State As ConnectionState
            Get
                Return Sqlite.State
            End Get
        End Property

        Public Sub Open()
            Sqlite.Open()
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits List(Of Object)

        ''' <summary>Jet binds ? by position, so the name is not kept.</summary>
        Public Sub AddWithValue(parameterName As String, value As Object)
            Add(value)
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property Connection As OleDbConnection
        Public Property CommandText As String
        Public Property CommandType As CommandType
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Private Function Comando() As SqliteCommand
            Dim sqliteCmd As New SqliteCommand(JetSql.Traduzir(CommandText), Connection.Sqlite)
            For Each valor In Parameters
                If TypeOf valor Is Date Then valor = CDate(valor).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
                sqliteCmd.Parameters.Add(New SqliteParameter With {.Value = If(valor, DBNull.Value)})
            Next
            Return sqliteCmd
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using sqliteCmd = Comando()
                Return sqliteCmd.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Using sqliteCmd = Comando(), leitor = sqliteCmd.ExecuteReader()
                Return New OleDbDataReader(leitor)
            End Using
        End Function

        Public Sub Dispose()
        End Sub
    End Class

    ''' <summary>
    ''' Holds every row of the result, read at once, so that no SQLite statement stays open
    ''' while the program writes through the same or another connection.
    ''' </summary>
    Public Class OleDbDataReader
        Private ReadOnly nomes As New List(Of String)
        Private ReadOnly linhas As New List(Of Object())
        Private posicao As Integer = -1

        Friend Sub New(leitor As SqliteDataReader)
            For i = 0 To leitor.FieldCount - 1
                nomes.Add(leitor.GetName(i))
            Next
            While leitor.Read()
                Dim valores(leitor.FieldCount - 1) As Object
                leitor.GetValues(valores)
                linhas.Add(valores)
            End While
        End Sub

        Public ReadOnly Property HasRows As Boolean
            Get
                Return linhas.Count > 0
            End Get
        End Property

        Default Public ReadOnly Property Item(nome As String) As Object
            Get
                Dim indice = nomes.FindIndex(Function(n) String.Equals(n, nome, StringComparison.OrdinalIgnoreCase))
                If indice < 0 Then Throw New IndexOutOfRangeException(nome)
                Return linhas(posicao)(indice)
            End Get
        End Property

        Public Function Read() As Boolean
            posicao += 1
            Return posicao < linhas.Count
        End Function

        Public Sub Close()
        End Sub
    End Class

    ''' <summary>
    ''' Access compares and sorts text as the program's culture does, ignoring case: "Álvaro" among
    ''' the A's, "bruno" before "Carla". Columns that the schema declares COLLATE NOCASE take this
    ''' order in place of SQLite's, which sorts by character code.
    ''' </summary>
    <SqliteFunction(Name:="NOCASE", FuncType:=FunctionType.Collation)>
    Friend Class OrdemDoAccess
        Inherits SqliteFunction

        Public Overrides Function Compare(param1 As String, param2 As String) As Integer
            Return String.Compare(param1, param2, CultureInfo.CurrentCulture, CompareOptions.IgnoreCase)
        End Function
    End Class

    ''' <summary>
    ''' Rewrites Jet SQL for SQLite: "..." literals, &amp; concatenation, bare Now, UCASE and FORMAT;
    ''' a date or time written as text in dd/MM/yyyy [HH:mm[:ss]] or HH:mm[:ss] is stored as ISO text
    ''' (a time alone on 30/12/1899, as Access keeps it), so that it sorts, compares and reads back as
    ''' a date.
    ''' </summary>
    Friend Module JetSql

        Function Traduzir(sql As String) As String
            Dim saida As New StringBuilder
            Dim i = 0
            While i < sql.Length
                Dim c = sql(i)
                If c = """"c OrElse c = "'"c Then
                    Dim fim = FimDoTexto(sql, i)
                    saida.Append(Literal(sql.Substring(i + 1, fim - i - 1).Replace(New String(c, 2), c)))
                    i = fim + 1
                ElseIf c = "&"c Then
                    saida.Append("||")
                    i += 1
                ElseIf c = "["c Then
                    Dim fim = sql.IndexOf("]"c, i)
                    saida.Append(sql, i, fim - i + 1)
                    i = fim + 1
                ElseIf Char.IsLetter(c) OrElse c = "_"c Then
                    Dim inicio = i
                    While i < sql.Length AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse sql(i) = "_"c)
                        i += 1
                    End While
                    Dim palavra = sql.Substring(inicio, i - inicio)
                    Select Case palavra.ToLowerInvariant()
                        Case "now"
                            saida.Append("datetime('now','localtime')")
                        Case "ucase"
                            saida.Append("upper")
                        Case "format"
                            Dim abre = sql.IndexOf("("c, i)
                            Dim fecha = Fechamento(sql, abre)
                            Dim argumentos = sql.Substring(abre + 1, fecha - abre - 1)
                            Dim virgula = argumentos.LastIndexOf(","c)
                            Dim valor = Traduzir(argumentos.Substring(0, virgula))
                            Dim formato = argumentos.Substring(virgula + 1).Trim().Trim("'"c, """"c)
                            If formato.Trim("0"c) = "" Then
                                saida.Append("printf('%0" & formato.Length & "d'," & valor & ")")
                            Else
                                formato = formato.ToLowerInvariant().Replace("hh:mm", "%H:%M").Replace("yyyy", "%Y").Replace("dd", "%d").Replace("mm", "%m").Replace("hh", "%H").Replace("nn", "%M").Replace("ss", "%S")
                                saida.Append("strftime('" & formato & "'," & valor & ")")
                            End If
                            i = fecha + 1
                        Case Else
                            saida.Append(palavra)
                    End Select
                Else
                    saida.Append(c)
                    i += 1
                End If
            End While
            Return saida.ToString()
        End Function

        ''' <summary>Index of the quote that closes the literal opened at inicio ("" and '' stay inside).</summary>
        Private Function FimDoTexto(sql As String, inicio As Integer) As Integer
            Dim aspa = sql(inicio)
            Dim i = inicio + 1
            While i < sql.Length
                If sql(i) = aspa Then
                    If i + 1 < sql.Length AndAlso sql(i + 1) = aspa Then
                        i += 2
                        Continue While
                    End If
                    Return i
                End If
                i += 1
            End While
            Return i
        End Function

        Private Function Fechamento(sql As String, abre As Integer) As Integer
            Dim nivel = 0
            Dim i = abre
            While i < sql.Length
                Select Case sql(i)
                    Case "("c : nivel += 1
                    Case ")"c
                        nivel -= 1
                        If nivel = 0 Then Return i
                    Case """"c, "'"c : i = FimDoTexto(sql, i)
                End Select
                i += 1
            End While
            Return i
        End Function

        Private Function Literal(texto As String) As String
            Dim data As Date
            If Date.TryParseExact(texto, {"d/M/yyyy", "d/M/yyyy H:mm", "d/M/yyyy H:mm:ss"}, CultureInfo.InvariantCulture, DateTimeStyles.None, data) Then
                texto = data.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
            ElseIf Date.TryParseExact(texto, {"H:mm", "H:mm:ss"}, CultureInfo.InvariantCulture, DateTimeStyles.None, data) Then
                texto = "1899-12-30 " & data.ToString("HH:mm:ss", CultureInfo.InvariantCulture)
            End If
            Return "'" & texto.Replace("'", "''") & "'"
        End Function

    End Module

End Namespace
