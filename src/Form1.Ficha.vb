Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Data.Common


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Validates the form, then writes either an INSERT (add mode) or an UPDATE (edit mode) through
    ''' ExecutaSQL. Building the statement calls ObtemArquivoImagens, so a newly chosen picture is
    ''' copied into the images folder before the statement runs. Only after a successful write does
    ''' it delete a replaced picture, reload the list and return every panel to browse mode.
    ''' </summary>
    Private Sub btnSalvar_Click(sender As Object, e As EventArgs) Handles btnSalvar.Click


        ' The CPF check digits are enforced only when the mask is completely filled. A partly
        ' typed CPF passes here and is then saved as Null, because both statements store the CPF
        ' only when MaskFull is true.
        If mskCPF.MaskFull = True And ValidaCPF(mskCPF.Text) = False Then

            MessageBox.Show("CPF inválido.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub
        End If

        ' Email is optional. When it is given, the only requirement is an "@" somewhere in the
        ' text, so "a@" is accepted.
        If txtemail.Text <> "" Then
            If InStr(txtemail.Text, "@") = 0 Then
                MessageBox.Show("E-mail inválido.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Exit Sub
            End If
        End If

        ' The name is the only field that cannot be empty. Focus returns to it so the user can
        ' type one straight away.
        If txtnome.Text = "" Or IsNothing(txtnome.Text) Or txtnome.Text.Length = 0 Then

            MessageBox.Show("Nome não pode ser vazio.", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            txtnome.Focus()

            Exit Sub

        End If


        ' vNOVO is set by btnAdicionar_Click and cleared by btnEditar_Click, so it selects INSERT
        ' for a new record and UPDATE for the loaded one.
        If vNOVO = True Then 'NOVO

            ' Most text goes inside double-quoted literals, with SqlTexto doubling embedded double
            ' quotes. The complement uses single quotes, so its SqlTexto call doubles single
            ' quotes instead. nm_nome_l holds the upper-cased name passed through Limpa_Texto,
            ' which is the column RetornaDados searches. The birth date is stored only if IsDate
            ' accepts it. cd_sexo is 0 with nothing selected, 1 for "MASC" and 3 for any other
            ' choice; RetornaDados shows 3 as "FEM".
            strSQL = "INSERT INTO cadastro( nm_nome, nm_nome_l, NM_MAE," _
                    & "dt_nascimento, nu_cpf, tx_endereco, nu_numero, tx_complemento, " &
                    "nm_bairro, nm_cidade, sg_estado, nu_cep, dt_cadastro, tx_telefone, tx_email, cd_sexo, nm_foto)" & " " _
                    & " VALUES(" _
                    & """" & SqlTexto(txtnome.Text) & """," _
                    & """" & SqlTexto(Limpa_Texto(txtnome.Text.ToUpper)) & """," _
                    & """" & SqlTexto(txtnomemae.Text) & """," _
                    & IIf(IsDate(mskdtnascimento.Text), """" & mskdtnascimento.Text & """", "Null") & ", " _
                    & IIf(mskCPF.MaskFull = True, "'" & mskCPF.Text & "'", "Null") & ", " _
                    & """" & SqlTexto(txtendereco.Text) & """," _
                    & """" & SqlTexto(txtnumero.Text) & """," _
                    & "'" & SqlTexto(txtcomplemento.Text, "'") & "'," _
                    & """" & SqlTexto(txtbairro.Text) & """," _
                    & """" & SqlTexto(txtcidade.Text) & """," _
                    & """" & SqlTexto(cbuf.Text) & """," _
                    & """" & SqlTexto(txtCEP.Text) & """," _
                    & """" & Now.ToString("dd/MM/yyyy") & """," _
                    & """" & SqlTexto(txttelefone.Text) & """," _
                    & """" & SqlTexto(txtemail.Text) & """," _
                    & """" & IIf(cbsexo.SelectedIndex = -1, 0, IIf(cbsexo.Text = "MASC", 1, 3)) & """," _
                    & """" & ObtemArquivoImagens() & """" _
                    & ")"
        Else

            ' Unlike the INSERT, the birth date here is written when the mask is full rather than
            ' when IsDate accepts it. The id in lblId_cadastro is the grid's zero-padded text, so
            ' CInt turns "00042" into 42.
            strSQL = "UPDATE cadastro SET " _
                & " [nm_nome]=""" & SqlTexto(txtnome.Text) & """," _
                & " [nm_nome_l]=""" & SqlTexto(Limpa_Texto(txtnome.Text.ToUpper)) & """, " _
                 & " [nm_mae]=""" & SqlTexto(txtnomemae.Text) & """, " _
                & " [dt_nascimento]=" & IIf(Me.mskdtnascimento.MaskFull = True, """" & mskdtnascimento.Text & """", "Null") & ", " _
                & " [nu_cpf]=" & IIf(Me.mskCPF.MaskFull = True, """" & mskCPF.Text & """", "Null") & ", " _
                & " [tx_endereco]=""" & SqlTexto(txtendereco.Text) & """, " _
                & " [nu_numero]=""" & SqlTexto(txtnumero.Text) & """, " _
                & " [tx_complemento]=""" & SqlTexto(txtcomplemento.Text) & """, " _
                & " [nm_bairro]=""" & SqlTexto(txtbairro.Text) & """, " _
                & " [nm_cidade]=""" & SqlTexto(txtcidade.Text) & """, " _
                & " [sg_estado]=""" & SqlTexto(cbuf.Text) & """, " _
                & " [nu_cep]=""" & SqlTexto(txtCEP.Text) & """, " _
                & " [tx_telefone]=""" & SqlTexto(txttelefone.Text) & """, " _
                & " [tx_email]=""" & SqlTexto(txtemail.Text) & """, " _
                & " [cd_sexo]=""" & IIf(cbsexo.SelectedIndex = -1, 0, IIf(cbsexo.Text = "MASC", 1, 3)) & """, " _
                & " [nm_foto]=" & """" & ObtemArquivoImagens() & """, " _
                & " [dt_atualizacao]=""" & Now.ToString("dd/MM/yyyy") & """" _
                & " WHERE id_cadastro = " & CInt(Me.lblId_cadastro.Text) & ""

        End If
        ' ExecutaSQL has already shown the error, so the form stays in edit mode with the user's
        ' entries intact for another try.
        If Not ExecutaSQL(strSQL) Then Exit Sub
        ' The replaced picture is deleted only once the record no longer names it.
        If originalNomeImagem <> novoNomeArquivo AndAlso File.Exists(originalNomeImagem) Then File.Delete(originalNomeImagem)
        Me.btnSalvar.Enabled = False

        ' ExecutaSQL leaves the shared connection open, so it is closed here.
        MessageBox.Show("Registros Atualizados com Sucesso.", "Atualização", MessageBoxButtons.OK, MessageBoxIcon.Information)
        If Conn.State = ConnectionState.Open Then Conn.Close()


        ' RetornaDados filters by whatever is still in the search box, even though False is
        ' passed.
        Me.dgvDados.Rows.Clear()
        Call RetornaDados(False)

        Me.btnEditar.Enabled = True
        Me.btnDeletar.Enabled = True
        Me.btnAdicionar.Enabled = True
        Me.btncancelar.Enabled = False
        btncancelar.Visible = False
        GroupBox1.Enabled = False
        GroupBox2.Enabled = False
        GroupBox3.Enabled = False
        ' limpar_ficha does not touch the picture box or the two image-path fields. The
        ' placeholder below resets the picture, and the path fields are set again when the next
        ' record is opened or added.
        Call limpar_ficha()

        lbl_nomeT.Text = "[]"
        lbl_nomeP.Text = "[]"
        dgvTratamento.Rows.Clear()
        dgvpresenca.Rows.Clear()
        Call limpar_tratamento()
        Call limpar_presenca()
        picImagem.Image = System.Drawing.Image.FromFile(caminhoImagens & "people.png")
        TabControl1.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Runs one non-query on the shared Conn, opening it if it is closed and leaving it open for
    ''' the caller to close. It returns True on success. On any exception it shows the message and
    ''' returns False. Conn.Open sits outside the Try, so a failure to connect reaches the caller as
    ''' an exception rather than as False.
    ''' </summary>
    Private Function ExecutaSQL(ByVal Sql As String) As Boolean
        Cmd = New OleDbCommand()
        If Conn.State = ConnectionState.Closed Then Conn.Open()
        Try
            With Cmd
                .Connection = Conn
                .CommandType = CommandType.Text
                .CommandText = Sql
                .ExecuteNonQuery()
                .Dispose()
            End With
            Return True
        Catch ex As Exception
            MsgBox("Error Update: " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Doubles every occurrence of the chosen quote character so the text can sit inside a literal
    ''' delimited by that character. For example, Rua "A" becomes Rua ""A"" with the default double
    ''' quote. Pass "'" for single-quoted literals.
    ''' </summary>
    Private Function SqlTexto(ByVal texto As String, Optional ByVal aspa As String = """") As String
        Return Replace(texto, aspa, aspa & aspa)
    End Function


    ''' <summary>
    ''' Returns only the file name that is stored in nm_foto, taken from the last path segment of
    ''' novoNomeArquivo. An empty novoNomeArquivo yields "". A picture chosen from another folder is
    ''' copied into caminhoImagens first. caminhoImagens is joined directly to the name, so it must
    ''' end with a separator.
    ''' </summary>
    Private Function ObtemArquivoImagens() As String

        Dim partesCaminho() As String
        Dim nArquivo As String

        partesCaminho = Split(novoNomeArquivo, IO.Path.DirectorySeparatorChar)
        nArquivo = partesCaminho(UBound(partesCaminho))
        ObtemArquivoImagens = nArquivo

        If originalNomeImagem = novoNomeArquivo Then 'nada mudou 
            ObtemArquivoImagens = nArquivo
        Else

            ' If the chosen file no longer exists, or already sits in the images folder (paths
            ' compared case-insensitively), the bare name is returned and nothing is copied.
            If File.Exists(novoNomeArquivo) Then
                If LCase(caminhoImagens & nArquivo) <> LCase(novoNomeArquivo) Then
                    ' This avoids overwriting a different picture with the same name. For example,
                    ' a chosen C:\fotos\a.jpg when caminhoImagens already holds a.jpg is copied as
                    ' yyyyMMddHHmmss_a.jpg, and that prefixed name is what gets stored.
                    If File.Exists(caminhoImagens & nArquivo) Then nArquivo = Format(Now, "yyyyMMddHHmmss") & "_" & nArquivo
                    File.Copy(novoNomeArquivo, caminhoImagens & nArquivo, True)
                    ObtemArquivoImagens = nArquivo
                End If
            End If

        End If

    End Function

    ''' <summary>
    ''' Only records the chosen path and previews it. The copy into the images folder waits until
    ''' btnSalvar_Click calls ObtemArquivoImagens.
    ''' </summary>
    Private Sub btnProcurar_Click(sender As Object, e As EventArgs) Handles btnProcurar.Click

        Dim OFD As New OpenFileDialog

        With OFD
            .InitialDirectory = caminhoImagens
            .Title = "Selecione Imagens"
            .Filter = "Tipos Imagens (*.jpg;*.png;*.gif;*.bmp)|*.jpg;*.png;*.gif;*.bmp"
            .FilterIndex = 1
            .RestoreDirectory = True
        End With

        If OFD.ShowDialog() = Windows.Forms.DialogResult.OK Then

            novoNomeArquivo = OFD.FileName

            picImagem.Image = System.Drawing.Image.FromFile(novoNomeArquivo)

        End If
    End Sub

    ''' <summary>
    ''' This does nothing when the loaded record has no picture. Clearing novoNomeArquivo makes the
    ''' next save store an empty nm_foto. Because the original path then differs from the new one,
    ''' that save also deletes the original file.
    ''' </summary>
    Private Sub btnDeletarImagem_Click(sender As Object, e As EventArgs) Handles btnDeletarImagem.Click

        If originalNomeImagem = "" Or originalNomeImagem.Length = 0 Then Exit Sub


        picImagem.Image = System.Drawing.Image.FromFile(caminhoImagens & "people.png")
        novoNomeArquivo = ""
        Return

    End Sub

    ''' <summary>
    ''' PicName is a bare file name inside caminhoImagens. When the file is found, both path fields
    ''' get the same full path, so saving without picking a new image stores the same name and
    ''' deletes nothing. An empty or missing name shows the placeholder and clears both fields. The
    ''' image is copied into a new Bitmap so the stream can be disposed afterwards.
    ''' </summary>
    Public Sub ExibirImagem(PicName As String)

        If PicName.ToString <> "" Then

            If File.Exists(caminhoImagens & PicName) Then

                streamPic = File.OpenRead(caminhoImagens & PicName)
                picImagem.Image = New System.Drawing.Bitmap(System.Drawing.Image.FromStream(streamPic))

                originalNomeImagem = caminhoImagens & PicName
                novoNomeArquivo = originalNomeImagem

            Else

                streamPic = File.OpenRead(caminhoImagens & "people.png")
                picImagem.Image = New System.Drawing.Bitmap(System.Drawing.Image.FromStream(streamPic))

                originalNomeImagem = ""
                novoNomeArquivo = ""

            End If

        Else

            streamPic = File.OpenRead(caminhoImagens & "people.png")
            picImagem.Image = New System.Drawing.Bitmap(System.Drawing.Image.FromStream(streamPic))
            originalNomeImagem = ""
            novoNomeArquivo = ""

        End If

        ' This disposes the shared Cmd and closes the shared Conn, so Cmd must already have been
        ' assigned by an earlier query.
        streamPic.Dispose()
        Cmd.Dispose()
        Conn.Close()

    End Sub


    ''' <summary>
    ''' Fills in the address from a separate CEPS.accdb database once the postal code is exactly
    ''' eight digits. It uses its own connection, not the shared Conn. If several rows match, each
    ''' overwrites the fields, so the last row wins. With no match, the fields keep what was typed.
    ''' </summary>
    Private Sub txtCEP_TextChanged(sender As Object, e As EventArgs) Handles txtCEP.TextChanged


        If Me.txtCEP.TextLength <> 8 Then Exit Sub
        ' Each # in the Like pattern matches one digit. That is what allows the code to be placed
        ' unquoted into the query below as a number.
        If Not Me.txtCEP.Text Like "########" Then Exit Sub

        Try

            Dim arquivoINI As String
            Dim conCeps As OleDbConnection
            Dim cmdCeps As OleDbCommand
            arquivoINI = nomeArquivoINI()
            ' An empty localCEPS option falls back to the program's startup folder. Either value
            ' is joined directly to "CEPS.accdb".
            LocalCEPS = LeArquivoINI(arquivoINI, "Opcoes", "localCEPS", "")

            If LocalCEPS = "" Then
                caminhoDadosCEP = MyPath(Application.StartupPath)
            Else
                caminhoDadosCEP = LocalCEPS
            End If

            Dim ConnCepStr As String = "Provider = Microsoft.ACE.OLEDB.12.0;"
            ConnCepStr = ConnCepStr & "Data Source = " & caminhoDadosCEP & "CEPS.accdb"
            conCeps = New OleDbConnection(ConnCepStr)

            Dim strSQL As String = "select id_tipo_logr, te_descricao_cep,nm_bairro,NM_MUNI,sg_uf from ceps" & " where nu_cep=" & txtCEP.Text

            cmdCeps = New OleDbCommand
            If conCeps.State = ConnectionState.Closed Then conCeps.Open()

            cmdCeps.Connection = conCeps
            cmdCeps.CommandText = strSQL

            Dim Dr As OleDbDataReader = cmdCeps.ExecuteReader

            While Dr.Read
                txtendereco.Text = Dr.Item("id_tipo_logr").ToString & " " & Dr.Item("te_descricao_cep").ToString
                txtbairro.Text = Dr.Item("nm_bairro").ToString
                txtcidade.Text = Dr.Item("nm_muni").ToString
                cbuf.Text = Dr.Item("sg_uf").ToString

            End While
            conCeps.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


    End Sub


    ''' <summary>
    ''' Enters add mode: only save and cancel are available, the entry panels are unlocked and the
    ''' form starts empty.
    ''' </summary>
    Private Sub btnAdicionar_Click(sender As Object, e As EventArgs) Handles btnAdicionar.Click
        vNOVO = True
        vEDITAR = False

        Me.btnAdicionar.Enabled = False
        Me.btnEditar.Enabled = False
        Me.btnDeletar.Enabled = False

        Me.btnSalvar.Enabled = True

        Me.btncancelar.Visible = True
        Me.btncancelar.Enabled = True


        GroupBox1.Enabled = True
        GroupBox2.Enabled = True
        GroupBox3.Enabled = True
        Call limpar_ficha()

        ' With both image paths empty, the record is saved with no picture unless one is chosen
        ' through btnProcurar_Click.
        novoNomeArquivo = ""
        originalNomeImagem = ""
        picImagem.Image = System.Drawing.Image.FromFile(caminhoImagens & "people.png")

        txtnome.Select()

    End Sub

    ''' <summary>
    ''' This applies in browse mode only, with neither flag set. Once a record's name is shown (for
    ''' example, after a double-click in the list), Edit and Delete become available. The clearing
    ''' done by limpar_ficha leaves the buttons unchanged.
    ''' </summary>
    Private Sub txtnome_TextChanged(sender As Object, e As EventArgs) Handles txtnome.TextChanged

        If txtnome.Text <> "" And vNOVO = False And vEDITAR = False Then
            Me.btnEditar.Enabled = True
            Me.btnDeletar.Enabled = True
            Me.btnSalvar.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Clearing lblId_cadastro here is also what leaves the UPDATE without an id until a record is
    ''' opened again.
    ''' </summary>
    Private Sub limpar_ficha()
        Me.txtnome.Clear()
        Me.txtnomemae.Clear()
        Me.mskCPF.Clear()
        Me.txtCEP.Clear()
        Me.txtbairro.Clear()
        Me.txtcidade.Clear()
        Me.txtcomplemento.Clear()
        Me.mskdtnascimento.Clear()
        Me.txtendereco.Clear()
        Me.txtnumero.Clear()
        Me.txttelefone.Clear()
        Me.txtemail.Clear()
        Me.cbsexo.SelectedIndex = -1
        Me.cbuf.SelectedIndex = -1
        Me.lblId_cadastro.Text = ""

    End Sub

    ''' <summary>
    ''' Enters edit mode on the record already shown. Clearing vNOVO makes btnSalvar_Click build an
    ''' UPDATE keyed on lblId_cadastro.
    ''' </summary>
    Private Sub btnEditar_Click(sender As Object, e As EventArgs) Handles btnEditar.Click

        vEDITAR = True
        vNOVO = False

        GroupBox1.Enabled = True
        GroupBox2.Enabled = True
        GroupBox3.Enabled = True

        btncancelar.Visible = True
        Me.btncancelar.Enabled = True

        Me.btnSalvar.Enabled = True

        Me.btnEditar.Enabled = False
        Me.btnAdicionar.Enabled = False
        Me.btnDeletar.Enabled = False

        txtnome.Select()

    End Sub

    ''' <summary>
    ''' Returns to browse mode and resets the treatment and attendance tabs too. Their cancel
    ''' handlers are called directly with 0 as sender. Both grids are then refilled for the row
    ''' still current in dgvDados.
    ''' </summary>
    Private Sub btncancelar_Click(sender As Object, e As EventArgs) Handles btncancelar.Click

        vNOVO = False
        vEDITAR = False

        Me.btnAdicionar.Enabled = True
        Me.btnEditar.Enabled = False
        Me.btnDeletar.Enabled = False
        Me.btnSalvar.Enabled = False
        GroupBox1.Enabled = False
        GroupBox2.Enabled = False
        GroupBox3.Enabled = False

        limpar_ficha()
        Me.btncancelar.Enabled = False
        btncancelar.Visible = False
        picImagem.Image = System.Drawing.Image.FromFile(caminhoImagens & "people.png")

        limpar_tratamento()

        lbl_nomeT.Text = "[]"
        dgvTratamento.Rows.Clear()

        btnCancelarT_Click(0, e)
        Call PreencheTratamento(False)

        limpar_presenca()
        lbl_nomeP.Text = "[]"
        dgvpresenca.Rows.Clear()

        btn_cancelarP_Click(0, e)
        Call PreenchePresenca(False)


    End Sub

    ''' <summary>
    ''' Refills dgvTratamento with every treatment of the person in the current dgvDados row, in id
    ''' order. It does nothing more when no row is current. The id is the grid's zero-padded text
    ''' (for example "00042"), placed unquoted in the WHERE clause.
    ''' </summary>
    Private Sub PreencheTratamento(Optional ByVal blnProcura As Boolean = False)

        dgvTratamento.Rows.Clear()
        If dgvDados.CurrentRow Is Nothing Then Exit Sub

        strSQL = "SELECT nm_nome, " &
            " FORMAT(t.id_tratamento,'00000') AS tratamento, FORMAT(t.id_cadastro,'00000') AS cadastro," &
            " format(dt_inicio_tratamento,'dd/mm/yyyy') as dt_inicio, " &
          "  format(dt_tratamento,'dd/mm/yyyy') as dt_tratamento," &
          " format(dt_nova_avaliacao,'dd/mm/yyyy') as dt_nova_avaliacao," &
          " fl_cirurgia, fl_cirurgia_dist, fl_energizacao, fl_corrente," &
          " nu_tratamento," &
          " tx_sintomas, NUM_CIRURGIA,NUM_CIRDIST,NUM_CORRENTE,NUM_ENERGIZACAO," &
            "nm_medico, format(hr_ter,'HH:MM') as hr_ter" &
            " ,format(hr_qua,'HH:MM') as hr_qua " &
            " ,format(hr_qui,'HH:MM') as hr_qui, fl_ter,fl_qua,fl_qui," &
            " dt_operacao, format(hr_operacao,'HH:MM') as hr_operacao" &
            " FROM tratamento t inner join cadastro c on t.id_cadastro=c.id_cadastro" &
            " where t.id_cadastro  = " & dgvDados.Item(0, dgvDados.CurrentRow.Index).Value & " ORDER BY id_tratamento "


        Try
            Cmd = New OleDbCommand
            If Conn.State = ConnectionState.Closed Then Conn.Open()

            Cmd.Connection = Conn
            Cmd.CommandText = strSQL


            Dim Dr As OleDbDataReader = Cmd.ExecuteReader

            Dim iRow As Long
            ' Rows are appended starting after any that exist (zero after the clear above). Cells
            ' are filled by position, so indices 0 to 16 must match the column order set in
            ' ConfiguraGridTratamento.
            iRow = dgvTratamento.RowCount
            While Dr.Read()

                With dgvTratamento

                    .Rows.Add(iRow)

                    .Rows(iRow).Cells(0).Value = Dr.Item("tratamento").ToString
                    .Rows(iRow).Cells(1).Value = Dr.Item("dt_tratamento").ToString
                    .Rows(iRow).Cells(2).Value = Dr.Item("dt_inicio").ToString
                    .Rows(iRow).Cells(3).Value = Dr.Item("dt_nova_avaliacao").ToString
                    .Rows(iRow).Cells(4).Value = Dr.Item("num_cirurgia")
                    .Rows(iRow).Cells(5).Value = Dr.Item("num_cirdist")
                    .Rows(iRow).Cells(6).Value = Dr.Item("num_corrente")
                    .Rows(iRow).Cells(7).Value = Dr.Item("num_energizacao")
                    .Rows(iRow).Cells(8).Value = Dr.Item("tx_sintomas").ToString
                    .Rows(iRow).Cells(9).Value = Dr.Item("nm_medico").ToString

                    .Rows(iRow).Cells(10).Value = Dr.Item("fl_ter")
                    .Rows(iRow).Cells(11).Value = Dr.Item("fl_qua")
                    .Rows(iRow).Cells(12).Value = Dr.Item("fl_qui")
                    .Rows(iRow).Cells(13).Value = Dr.Item("hr_ter").ToString
                    .Rows(iRow).Cells(14).Value = Dr.Item("dt_operacao").ToString
                    .Rows(iRow).Cells(15).Value = Dr.Item("hr_operacao").ToString
                    .Rows(iRow).Cells(16).Value = Dr.Item("nu_tratamento").ToString

                End With
                iRow += 1
            End While

            Me.lblRecordTratamento.Text = "[Total : " & dgvTratamento.RowCount & " registros]"
            Dr.Close()

            ' When the person has no treatments, the report buttons that depend on one are
            ' disabled.
            If dgvTratamento.Rows.Count > 0 Then

                Me.Btn_FichaAval.Enabled = True
                Me.Btn_Desencarnados.Enabled = True

            Else

                Me.Btn_FichaAval.Enabled = False
                Me.Btn_FichaCir.Enabled = False
                Me.Btn_Desencarnados.Enabled = False

            End If

        Catch ex As Exception

            MessageBox.Show(ex.Message)

        End Try

    End Sub

End Class
