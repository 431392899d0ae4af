Imports System.Data.OleDb
Imports System.IO
Imports System.Threading
Imports AutoUpdaterDotNET

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Dim NovosDados As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Static keeps the named mutex alive for the life of the form. WaitOne(0) returns at once.
        ' In a second process it fails while the first one holds the mutex, which it does until
        ' that process exits.
        Static appSingleInstanceMutex As New System.Threading.Mutex(False, "SINGLE_INSTANCE_APP_MUTEX")
        'This does the trick in checking the single run
        If Not appSingleInstanceMutex.WaitOne(0, False) Then
            appSingleInstanceMutex.Close()
            appSingleInstanceMutex = Nothing
            MessageBox.Show("Já existe uma instância rodando desta aplicação.")
            End
        End If
        ' Any failure of the update check is swallowed, so startup continues without it.
        Try
            AutoUpdater.ShowSkipButton = True
            AutoUpdater.Start("http://updates.example/autoupdater.xml")
        Catch
        End Try

        ' Each of these blocks probes the database for a column or table by running a query
        ' against it. An exception is taken to mean the schema is older, and the missing pieces
        ' are added. An error inside a Catch block is not caught anywhere in this method.
        Try
            strSQL = "SELECT fl_listar FROM desencarnados"
            Conn = ConectarBancoDados()
            Cmd = New OleDbCommand
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Cmd.Connection = Conn
            Cmd.CommandType = CommandType.Text
            Cmd.CommandText = strSQL
            Cmd.ExecuteNonQuery()
            Cmd.Dispose()

        Catch
            Conn = ConectarBancoDados()
            strSQL = "alter table desencarnados add COLUMN fl_listar YesNo"
            Cmd = New OleDbCommand
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Cmd.Connection = Conn
            Cmd.CommandType = CommandType.Text
            Cmd.CommandText = strSQL
            Cmd.ExecuteNonQuery()

            ' The cadastro flag columns are added in the same step as desencarnados.fl_listar. A
            ' database that has fl_listar is therefore assumed to have them as well.
            strSQL = "alter table cadastro add COLUMN fl_prece YesNo, fl_cura YesNo, fl_irradiacao YesNo"
            Cmd = New OleDbCommand
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Cmd.Connection = Conn
            Cmd.CommandType = CommandType.Text
            Cmd.CommandText = strSQL
            Cmd.ExecuteNonQuery()
            Cmd.Dispose()

        End Try

        Try
            strSQL = "SELECT num_cirurgia, num_cirdist, num_energizacao, num_corrente FROM tratamento"
            Conn = ConectarBancoDados()
            Cmd = New OleDbCommand
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Cmd.Connection = Conn
            Cmd.CommandType = CommandType.Text
            Cmd.CommandText = strSQL
            Cmd.ExecuteNonQuery()
            Cmd.Dispose()

        Catch
            Conn = ConectarBancoDados()
            strSQL = "ALTER TABLE TRATAMENTO ADD COLUMN NUM_CIRURGIA LONG, NUM_CIRDIST LONG, " & _
                " NUM_ENERGIZACAO LONG, NUM_CORRENTE LONG"
            Cmd = New OleDbCommand
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Cmd.Connection = Conn
            Cmd.CommandType = CommandType.Text
            Cmd.CommandText = strSQL
            Cmd.ExecuteNonQuery()
            Cmd.Dispose()

        End Try

        Try

            strSQL = "SELECT fl_ter, fl_qua, fl_qui FROM tratamento"
            Conn = ConectarBancoDados()
            Cmd = New OleDbCommand
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Cmd.Connection = Conn
            Cmd.CommandType = CommandType.Text
            Cmd.CommandText = strSQL
            Cmd.ExecuteNonQuery()
            Cmd.Dispose()

        Catch
            Conn = ConectarBancoDados()
            ' The probe checks only the three weekday flags. dt_operacao and hr_operacao are
            ' assumed to exist whenever those flags do.
            strSQL = "ALTER TABLE TRATAMENTO ADD COLUMN fl_ter YesNo, fl_qua YesNo, fl_qui YesNo, dt_operacao date, hr_operacao date"
            Cmd = New OleDbCommand
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Cmd.Connection = Conn
            Cmd.CommandType = CommandType.Text
            Cmd.CommandText = strSQL
            Cmd.ExecuteNonQuery()
            Cmd.Dispose()

        End Try

        Try
            strSQL = "SELECT id_dependente FROM dependente"
            Conn = ConectarBancoDados()
            Cmd = New OleDbCommand
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Cmd.Connection = Conn
            Cmd.CommandType = CommandType.Text
            Cmd.CommandText = strSQL
            Cmd.ExecuteNonQuery()
            Cmd.Dispose()
        Catch ex As Exception
            ' A person can have many dependents, so the primary key is the pair ID_CADASTRO plus
            ' ID_DEPENDENTE.
            strSQL = "CREATE TABLE DEPENDENTE (ID_CADASTRO Long, ID_DEPENDENTE Long, NM_NOME CHAR(50), ID_AFINIDADE Long, FL_PRECE YesNo, FL_CURA YesNo, FL_IRRADIACAO YesNo, CONSTRAINT chave PRIMARY KEY (ID_CADASTRO, ID_DEPENDENTE))"
            Cmd = New OleDbCommand
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Cmd.Connection = Conn
            Cmd.CommandType = CommandType.Text
            Cmd.CommandText = strSQL
            Cmd.ExecuteNonQuery()
            Cmd.Dispose()
        End Try

        LoginForm1.ShowDialog()
        ' An empty nmusuario after the login dialog closes means no login was made, and the
        ' application exits.
        If nmusuario = "" Then
            Application.Exit()
            Exit Sub
        End If
        ' A user type of 0 hides the settings menu.
        If tpusuario = 0 Then
            Me.ConfiguraçõesToolStripMenuItem.Visible = False
        End If

        ' This is the same version text that the About box shows.
        Me.Text = Me.Text + " - " + String.Format("Versão {0}", My.Application.Info.Version.ToString)
        Try
            ' Each grid setup method adds columns, so it must run only once per grid. This load is
            ' the single place that calls them, including for the other forms.
            Conn = ConectarBancoDados()
            ConfiguraGridDados()
            ConfiguraGridTratamento()
            ConfiguraGridPresenca()
            Form10.ConfiguraGridCEP()
            Form4.ConfiguraGridGeral()
            Form4.ConfiguraGridGeral2()
            Form6.ConfiguraGridGeral()
            Form8.ConfiguragridUsuario()
            Form3.ConfiguraGridDesencarnados()
            FrmDesobsessao.ConfiguraGridDesobsessao()
            FrmCuraIrrPrece.ConfiguraGridCura()
            FrmDependente.ConfiguraGridDependente()
            Form3.PreencheCombo()
            ' The first list is loaded unfiltered, because the search box is still empty at this
            ' point.
            RetornaDados()
            Dim nomeArquivo As String = nomeArquivoINI()
            If Not File.Exists(nomeArquivo) Then
                MsgBox("Serão carregados os valores padrão do sistema.")
            End If

            ' Every option has a default, so a missing INI file still gives a working setup. A
            ' buscadinamica of 0 turns off search-as-you-type.
            buscadinamica = LeArquivoINI(nomeArquivo, "Opcoes", "buscadinamica", 0)
            LocalBackup = LeArquivoINI(nomeArquivo, "Opcoes", "LocalBackup", "")
            MostraIdade = LeArquivoINI(nomeArquivo, "Opcoes", "MostraIdade", False)
            CorDestaque = LeArquivoINI(nomeArquivo, "Opcoes", "CorDestaque", "preto")

            GBIdade.Visible = MostraIdade

            ' The state list is filled once here; calling it again would duplicate the entries.
            preencher_comboUF()
            txtProcura.Select()
        Catch ex As Exception
            MsgBox("Error Update: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The column order is a contract. RetornaDados fills cells 0 to 5 by index, and
    ''' dgvDados_DoubleClick reads columns 0, 1, 2, 4 and 5. The hidden nm_foto column carries the
    ''' picture name to ExibirImagem.
    ''' </summary>
    Private Sub ConfiguraGridDados()

        With dgvDados
            .RowHeadersVisible = False
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToResizeRows = False
            .MultiSelect = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .ReadOnly = True
            .Font = New Font("Tahoma", 9)

            .Columns.Add("ID_CADASTRO", "Cadastro")
            .Columns.Add("NM_Nome", "Nome")
            .Columns.Add("dt_nasc", "Data de Nascimento")
            .Columns.Add("sexo", "Sexo")
            .Columns.Add("NM_mae", "Nome Mãe")
            .Columns.Add("nm_foto", "Foto")
            .Columns("nm_foto").Visible = False

            .Columns(0).Width = 100
            .Columns(1).Width = 400
            .Columns(2).Width = 150
            .Columns(3).Width = 100
            .Columns(4).Width = 400

            .AlternatingRowsDefaultCellStyle.BackColor = Color.AliceBlue

            With .ColumnHeadersDefaultCellStyle
                .BackColor = Color.Navy
                .ForeColor = Color.Black
                .Font = New Font("Tahoma", 9, FontStyle.Bold)
            End With

        End With
    End Sub

    ''' <summary>
    ''' This builds 17 columns whose indices 0 to 16 PreencheTratamento fills by position. Columns
    ''' 10 to 12 are checkboxes for the weekday flags. The last column, the treatment count, is
    ''' hidden.
    ''' </summary>
    Private Sub ConfiguraGridTratamento()

        Dim colTer As New DataGridViewCheckBoxColumn
        Dim colQua As New DataGridViewCheckBoxColumn
        Dim colQui As New DataGridViewCheckBoxColumn

        With dgvTratamento
            .RowHeadersVisible = False
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToResizeRows = False
            .MultiSelect = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .ReadOnly = True
            .Font = New Font("Tahoma", 9)

            .Columns.Add("ID_TRATAMENTO", "Tratamento")
            .Columns.Add("dt_tratamento", "Data")
            .Columns.Add("dt_inicio_tratamento", "Data Início Tratamento")
            .Columns.Add("dt_nova_avaliacao", "Data Nova Avaliação")
            .Columns.Add("num_cirurgia", "Cirurgia")
            .Columns.Add("num_cirdist", "Cir Distância")
            .Columns.Add("num_corrente", "Corrente")
            .Columns.Add("num_energizacao", "Energização")
            .Columns.Add("tx_sintomas", "Sintomas/Obs")
            .Columns.Add("nm_medico", "Médico")
            .Columns.Add(colTer)
            colTer.HeaderText = "Terça"
            colTer.Name = "chkTerca"
            .Columns.Add(colQua)
            colQua.HeaderText = "Quarta"
            colQua.Name = "chkQuarta"
            .Columns.Add(colQui)
            colQui.HeaderText = "Quinta"
            colQui.Name = "chkQuinta"
            .Columns.Add("hr_ter", "Hora Curativo")
            .Columns.Add("dt_operacao", "Data Operação")
            .Columns.Add("hr_operacao", "Hora Operação")
            .Columns.Add("nu_tratamento", "Qtd Tratamento")

            .Columns(16).Visible = False
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            .AutoResizeColumns()
            .AlternatingRowsDefaultCellStyle.BackColor = Color.AliceBlue

            With .ColumnHeadersDefaultCellStyle
                .BackColor = Color.Navy
                .ForeColor = Color.Black
                .Font = New Font("Tahoma", 9, FontStyle.Bold)
            End With

        End With
    End Sub
    ''' <summary>
    ''' Eight columns: three ids, the date and four checkboxes. The person id in column 0 is kept
    ''' but hidden.
    ''' </summary>
    Private Sub ConfiguraGridPresenca()

        Dim chkE As New DataGridViewCheckBoxColumn
        Dim chkC As New DataGridViewCheckBoxColumn
        Dim chkCo As New DataGridViewCheckBoxColumn
        Dim chkA As New DataGridViewCheckBoxColumn
        With dgvpresenca
            .RowHeadersVisible = False
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToResizeRows = True
            .MultiSelect = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .ReadOnly = True
            .Font = New Font("Tahoma", 9)

            .Columns.Add("ID_CADASTRO", "CADASTRO")
            .Columns.Add("ID_TRATAMENTO", "TRATAMENTO")
            .Columns.Add("ID_presenca", "PRESENCA")
            .Columns.Add("dt_presenca", "Data")
            .Columns.Add(chkE)
            chkE.HeaderText = "Energização"
            chkE.Name = "chkEnergizacao"

            .Columns.Add(chkC)
            chkC.HeaderText = "Cirurgia"
            chkC.Name = "chkCirurgia"

            .Columns.Add(chkCo)
            chkCo.HeaderText = "Corrente"
            chkCo.Name = "chkCorrente"

            .Columns.Add(chkA)
            chkA.HeaderText = "Avaliação"
            chkA.Name = "chkAvaliacao"

            .Columns(0).Visible = False
            .Columns(0).Width = 100
            .Columns(1).Width = 100
            .Columns(2).Width = 100
            .Columns(3).Width = 100
            .Columns(4).Width = 90
            .Columns(5).Width = 90
            .Columns(6).Width = 90
            .AlternatingRowsDefaultCellStyle.BackColor = Color.AliceBlue

            With .ColumnHeadersDefaultCellStyle
                .BackColor = Color.Navy
                .ForeColor = Color.Black
                .Font = New Font("Tahoma", 9, FontStyle.Bold)
            End With

        End With
    End Sub

    ''' <summary>
    ''' Reloads the person list, filtered by name when the search box has any text, whatever
    ''' argument is passed. The id is shown zero-padded (42 becomes "00042"). The stored sex code
    ''' becomes "" for 0, "MASC" for 1 and "FEM" for anything else.
    ''' </summary>
    Private Sub RetornaDados(Optional blnProcura As Boolean = False)
        Dim linha As Long
        Dim filtro As String = ""
        dgvDados.Rows.Clear()

        strSQL = "SELECT FORMAT(id_cadastro,'00000') AS cadastro, nm_nome, format(DT_NASCIMENTO,'dd/mm/yyyy') as dt_nasc, NM_MAE, nm_foto, IIF(CD_sexo=0,'',IIF(cd_sexo=1,'MASC','FEM')) AS SEXO FROM cadastro "
        If txtProcura.Text <> "" Then blnProcura = True
        If blnProcura Then
            ' The search text gets the same Limpa_Texto cleaning and upper-casing as nm_nome_l,
            ' then wildcards on both sides. For example, "jose" becomes "%JOSE%". It is bound to
            ' the positional ? placeholder, so the parameter's name does not matter.
            Dim txt As String = Limpa_Texto(txtProcura.Text)
            filtro = "%" & txt.ToUpper & "%"
            strSQL = strSQL & " WHERE  ucase(nm_nome_l) like ? order by nm_nome"
        Else
            strSQL = strSQL & " ORDER BY NM_nome "
        End If

        Try
            Cmd = New OleDbCommand

            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Cmd.Connection = Conn
            Cmd.CommandText = strSQL
            If blnProcura Then Cmd.Parameters.AddWithValue("@nome", filtro)

            Dim DR = Cmd.ExecuteReader
            linha = dgvDados.RowCount
            While DR.Read
                With dgvDados
                    .Rows.Add(linha)
                    .Rows(linha).Cells(0).Value = DR("cadastro").ToString
                    .Rows(linha).Cells(1).Value = DR("nm_nome").ToString.ToUpper
                    .Rows(linha).Cells(2).Value = DR("dt_nasc").ToString
                    .Rows(linha).Cells(3).Value = DR("SEXO").ToString
                    .Rows(linha).Cells(4).Value = DR("nm_mae").ToString
                    .Rows(linha).Cells(5).Value = DR("nm_foto").ToString
                End With
                linha = linha + 1
            End While

            lblRecordCount.Text = "[Total : " & dgvDados.RowCount & " registros]"
            DR.Close()
            ' The connection is closed only after the reader has been closed.
            If Conn.State = ConnectionState.Open Then Conn.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the list, still applying any text left in the search box.
    ''' </summary>
    Private Sub btnAtualizar_Click(sender As Object, e As EventArgs) Handles btnAtualizar.Click

        dgvDados.Rows.Clear()

        RetornaDados()

    End Sub
    ''' <summary>
    ''' Opens the selected person from the values already in the grid rather than from the database.
    ''' Setting txtnome.Text here triggers txtnome_TextChanged, which enables Edit and Delete in
    ''' browse mode. The hidden column 5 supplies the picture name.
    ''' </summary>
    Private Sub dgvDados_DoubleClick(sender As Object, e As EventArgs) Handles dgvDados.DoubleClick
        If dgvDados.CurrentRow Is Nothing Then Return
        Dim linha As Integer = dgvDados.CurrentRow.Index

        PK = dgvDados(0, linha).Value
        lblId_cadastro.Text = dgvDados(0, linha).Value
        txtnome.Text = "" & dgvDados(1, linha).Value
        txtnome.Tag = txtnome.Text
        mskdtnascimento.Text = "" & dgvDados(2, linha).Value
        txtnomemae.Text = "" & dgvDados(4, linha).Value

        ExibirImagem(dgvDados(5, linha).Value)

        apresenta_ficha("indef")

        TabControl1.SelectedIndex = 1

    End Sub

    ''' <summary>
    ''' buscadinamica is the minimum number of characters that starts a search. With 3, the list is
    ''' refiltered from the third character on. Any value below 1 disables this handler.
    ''' </summary>
    Private Sub txtProcura_TextChanged(sender As Object, e As EventArgs) Handles txtProcura.TextChanged

        If buscadinamica < 1 Then
            Return
        End If

        If txtProcura.TextLength >= buscadinamica Then
            dgvDados.Rows.Clear()

            RetornaDados()

            ' The caret is put back at the end so typing continues where it left off.
            txtProcura.SelectionStart = txtProcura.TextLength
        End If
    End Sub

    ''' <summary>
    ''' Adds the 27 Brazilian federative-unit codes. Items are appended on each call, so it must run
    ''' only once.
    ''' </summary>
    Public Sub preencher_comboUF()
        cbuf.Items.Add("AC")
        cbuf.Items.Add("AL")
        cbuf.Items.Add("AM")
        cbuf.Items.Add("AP")
        cbuf.Items.Add("BA")
        cbuf.Items.Add("CE")
        cbuf.Items.Add("DF")
        cbuf.Items.Add("ES")
        cbuf.Items.Add("GO")
        cbuf.Items.Add("MA")
        cbuf.Items.Add("MT")
        cbuf.Items.Add("MS")
        cbuf.Items.Add("MG")
        cbuf.Items.Add("PA")
        cbuf.Items.Add("PB")
        cbuf.Items.Add("PR")
        cbuf.Items.Add("PE")
        cbuf.Items.Add("PI")
        cbuf.Items.Add("RJ")
        cbuf.Items.Add("RN")
        cbuf.Items.Add("RS")
        cbuf.Items.Add("RO")
        cbuf.Items.Add("RR")
        cbuf.Items.Add("SC")
        cbuf.Items.Add("SP")
        cbuf.Items.Add("SE")
        cbuf.Items.Add("TO")
    End Sub

End Class
