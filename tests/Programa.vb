Imports System.Collections.Concurrent
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program as its start does, on one thread of its own: a fresh database from the shipped
''' schema, the program's forms, and the dialogs it opens answered in turn.
''' </summary>
Public Module Programa

    Private ReadOnly fila As New BlockingCollection(Of Action)
    Private ReadOnly linha As Thread = IniciarLinha()

    Private Function IniciarLinha() As Thread
        Dim t As New Thread(Sub()
                                ' The program runs under LANG=pt_BR.UTF-8 (dates dd/MM/yyyy); the test host may not.
                                Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-BR")
                                For Each acao In fila.GetConsumingEnumerable()
                                    acao()
                                Next
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        Return t
    End Function

    ''' <summary>Runs acao on the program's thread and gives back what it threw.</summary>
    Public Sub NaInterface(acao As Action)
        Dim erro As ExceptionDispatchInfo = Nothing
        Dim feito As New ManualResetEventSlim
        fila.Add(Sub()
                     Try
                         acao()
                     Catch ex As Exception
                         erro = ExceptionDispatchInfo.Capture(ex)
                     Finally
                         feito.Set()
                     End Try
                 End Sub)
        If Not feito.Wait(TimeSpan.FromSeconds(90)) Then Throw New TimeoutException("O programa não respondeu.")
        erro?.Throw()
    End Sub

    ''' <summary>The program's default instances (My.Forms).</summary>
    Friend ReadOnly Property Forms As Global.DALDERO.My.MyProject.MyForms
        Get
            Return Global.DALDERO.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' The program's folder, where it keeps its database, settings and pictures: under the test
    ''' host, the host's own folder. What the tests put there is taken away when they end.
    ''' </summary>
    Public ReadOnly Pasta As String = PrepararPasta()

    Private ReadOnly deixados As String() = {"DALDERO.accdb", "CEPS.accdb", "DALDERO_config.ini"}

    Private Function PrepararPasta() As String
        Dim programa = modDataBase.MyPath(Application.StartupPath)
        IO.Directory.CreateDirectory(programa & "Imagens")
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Imagens/people.png"), programa & "Imagens/people.png", True)
        AddHandler AppDomain.CurrentDomain.DomainUnload,
            Sub()
                For Each arquivo In deixados
                    IO.File.Delete(programa & arquivo)
                Next
                IO.Directory.Delete(programa & "Imagens", True)
            End Sub
        Return programa
    End Function

    ''' <summary>
    ''' Runs acao and answers in turn each window that it opens as a dialog: a DialogResult is
    ''' given to a message box, an Action(Of Form) is run on any other window (it closes it). A
    ''' window with no answer left is cancelled. Returns the text of each message box seen.
    ''' </summary>
    Public Function Responder(acao As Action, ParamArray respostas As Object()) As List(Of String)
        Dim vistos As New List(Of String)
        Dim fila As New Queue(Of Object)(respostas)
        Dim atendidos As New HashSet(Of Form)
        Dim relogio As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler relogio.Tick,
            Sub()
                For Each janela In Application.OpenForms.Cast(Of Form).ToList()
                    If Not janela.Modal OrElse Not janela.Visible OrElse atendidos.Contains(janela) Then Continue For
                    atendidos.Add(janela)
                    Dim resposta = If(fila.Count > 0, fila.Dequeue(), DialogResult.Cancel)
                    If TypeOf resposta Is DialogResult Then
                        vistos.Add(TextoDaMensagem(janela))
                        janela.DialogResult = CType(resposta, DialogResult)
                    Else
                        vistos.Add(janela.Name)
                        CType(resposta, Action(Of Form))(janela)
                    End If
                Next
            End Sub
        relogio.Start()
        Try
            acao()
        Finally
            relogio.Stop()
            relogio.Dispose()
        End Try
        Return vistos
    End Function

    Private Function TextoDaMensagem(janela As Form) As String
        Dim campo = janela.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return If(campo Is Nothing, janela.Text, CStr(campo.GetValue(janela)))
    End Function

    ''' <summary>
    ''' Disposes the program's default forms. My.Forms is kept per thread, so it runs on the
    ''' program's thread.
    ''' </summary>
    Private Sub FecharFormularios()
        For Each campo In Forms.GetType().GetFields()
            Dim janela = TryCast(campo.GetValue(Forms), Form)
            If janela IsNot Nothing Then
                janela.Dispose()
                campo.SetValue(Forms, Nothing)
            End If
        Next
    End Sub

    ''' <summary>A new database from the shipped schema, no settings file, and no form open.</summary>
    Public Sub NovoBanco()
        NaInterface(AddressOf FecharFormularios)
        modDataBase.Conn?.Close()
        For Each arquivo In deixados
            IO.File.Delete(Pasta & arquivo)
        Next
        CriarBanco("DALDERO.accdb", "DALDERO.sql")
        CriarBanco("CEPS.accdb", "CEPS.sql")
    End Sub

    Private Sub CriarBanco(arquivo As String, esquema As String)
        Using conexao As New SqliteConnection("Data Source=" & Pasta & arquivo)
            conexao.Open()
            Using comando As New SqliteCommand(IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, esquema)), conexao)
                comando.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>Makes the database refuse a kind of write, e.g. "UPDATE ON tratamento", until Aceitar.</summary>
    Public Sub Recusar(escrita As String)
        Consultar("CREATE TRIGGER recusa BEFORE " & escrita & " BEGIN SELECT RAISE(ABORT, ''); END")
    End Sub

    Public Sub Aceitar()
        Consultar("DROP TRIGGER recusa")
    End Sub

    ''' <summary>Runs SQL on the database behind the program's back (for checks and set-up).</summary>
    Public Function Consultar(sql As String) As List(Of Object())
        Dim linhas As New List(Of Object())
        Using conexao As New SqliteConnection("Data Source=" & Pasta & "DALDERO.accdb")
            conexao.Open()
            Using comando As New SqliteCommand(sql, conexao), leitor = comando.ExecuteReader()
                While leitor.Read()
                    Dim valores(leitor.FieldCount - 1) As Object
                    leitor.GetValues(valores)
                    linhas.Add(valores)
                End While
            End Using
        End Using
        Return linhas
    End Function

    ''' <summary>
    ''' Starts the program again on the same files, as a new run does: new forms, no one logged in
    ''' and no settings held in memory; Form1 is shown and its dialogs answered in turn.
    ''' </summary>
    Public Function Reiniciar(ParamArray respostas As Object()) As List(Of String)
        Dim vistos As List(Of String) = Nothing
        NaInterface(Sub()
                        FecharFormularios()
                        modDataBase.Conn?.Close()
                        nmusuario = ""
                        buscadinamica = 0
                        MostraIdade = False
                        CorDestaque = ""
                        vistos = Responder(Sub() Forms.Form1.Show(), respostas)
                    End Sub)
        Return vistos
    End Function

    ''' <summary>
    ''' Answers the dialogs that acao opens over a modal window that stays open: Mono's timer does
    ''' not tick inside its own Tick, so the Responder that opened that window cannot answer them.
    ''' </summary>
    Public Function ResponderSobre(acao As Action, ParamArray respostas As Object()) As List(Of String)
        Dim nada As Action(Of Form) = Sub(janela)
                                      End Sub
        Return Responder(acao, {CObj(nada)}.Concat(respostas).ToArray()).Skip(1).ToList()
    End Function

    ''' <summary>Raises a control's event as the mouse does (OnCellClick, OnDoubleClick…).</summary>
    Public Sub Disparar(controle As Control, evento As String, e As EventArgs)
        controle.GetType().GetMethod(evento, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(controle, {e})
    End Sub

    ''' <summary>A click on a grid cell: it becomes current, then the grid's click events follow in order.</summary>
    Public Sub Clicar(grade As DataGridView, linha As Integer, Optional coluna As Integer = 0)
        grade.CurrentCell = grade(coluna, linha)
        Disparar(grade, "OnCellClick", New DataGridViewCellEventArgs(coluna, linha))
        Disparar(grade, "OnCellContentClick", New DataGridViewCellEventArgs(coluna, linha))
        Disparar(grade, "OnCellMouseClick", New DataGridViewCellMouseEventArgs(coluna, linha, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
        Disparar(grade, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>A double click on a grid row.</summary>
    Public Sub DuploClique(grade As DataGridView, linha As Integer)
        grade.CurrentCell = grade(0, linha)
        Disparar(grade, "OnDoubleClick", EventArgs.Empty)
    End Sub

    ''' <summary>Atualizar, a click on Form1's first person, then the tab aba.</summary>
    Public Sub AbrirFicha(aba As TabPage)
        Forms.Form1.btnAtualizar.PerformClick()
        Clicar(Forms.Form1.dgvDados, 0)
        Forms.Form1.TabControl1.SelectedTab = aba
    End Sub

    Public Function Coluna(grade As DataGridView, indice As Integer) As Object()
        Return grade.Rows.Cast(Of DataGridViewRow).Select(Function(l) l.Cells(indice).Value).ToArray()
    End Function

    ''' <summary>Answers LoginForm1 with a user and password.</summary>
    Public Function Login(usuario As String, senha As String) As Action(Of Form)
        Return Sub(janela)
                   Dim formulario = CType(janela, LoginForm1)
                   formulario.txt_usuario.Text = usuario
                   formulario.txt_senha.Text = senha
                   formulario.btn_ok.PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' Starts the program on a new database as its start command does: Form1 is shown, the
    ''' administrator logs in, and the missing settings file is reported. Returns the messages seen.
    ''' </summary>
    Public Function Iniciar() As List(Of String)
        NovoBanco()
        Dim vistos As List(Of String) = Nothing
        NaInterface(Sub() vistos = Responder(Sub() Forms.Form1.Show(), Login("admin", "admin"), DialogResult.OK))
        Return vistos
    End Function

End Module
