' Handles browsing, deleting and printing patient records, and recording their attendance, all
' driven by the current row of dgvDados, whose first column holds the cadastro id. Navigation and
' grid clicks call apresenta_ficha, which loads that record into the edit controls and then
' refills the treatment and attendance grids. Adding or editing an attendance goes through
' btn_incP or a click on dgvpresenca, then btn_salvarP, which inserts or updates and reloads the
' grid. The inclui_presenca flag tells btn_salvarP which path to take. Every query shares the
' class-level Conn, Cmd and strSQL, and every report opens in Form2's CrystalReportViewer.
Imports System.Data.OleDb
Imports System.Data
Imports System.Drawing.Printing
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Windows.Forms
Imports AutoUpdaterDotNET
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the attendance grid for the cadastro in dgvDados' current row, one grid row per
    ''' presenca row, ordered by treatment and then by attendance id.
    ''' </summary>
    Private Sub PreenchePresenca(Optional ByVal blnProcura As Boolean = False)

        ' The grid is cleared before the early exit, so with no current record it is left empty
        ' rather than showing the previous patient's attendance.
        dgvpresenca.Rows.Clear()
        If dgvDados.CurrentRow Is Nothing Then Exit Sub

        ' Presenca is joined on both cadastro and treatment ids, so an attendance row appears only
        ' if its treatment row exists. The ids are padded to five digits, so 42 becomes "00042".
        strSQL =
            "SELECT nm_nome, " &
            " FORMAT(t.id_tratamento,'00000') AS tratamento," &
                " FORMAT(t.id_cadastro,'00000') AS cadastro," &
            " format(t.dt_tratamento,'dd/mm/yyyy') as dt_tratamento, " &
             " format(P.dt_presenca,'dd/mm/yyyy') as dt_presenca, " &
            "id_PRESENCA, P.fl_corrente, P.fl_cirurgia, P.fl_energizacao, P.fl_ombroamigo " &
            " FROM (CADASTRO C inner join TRATAMENTO T on C.id_CADASTRO=T.id_CADASTRO) " &
            " INNER JOIN  presenca p ON  " &
            "P.id_CADASTRO=C.id_CADASTRO " &
            " AND P.id_TRATAMENTO=T.id_TRATAMENTO " &
             "where p.id_cadastro = ?" &
            " ORDER BY T.id_TRATAMENTO, p.id_PRESENCA "
        Dim idCadastro As Object = dgvDados.Item(0, dgvDados.CurrentRow.Index).Value
        Try
            Cmd = New OleDbCommand
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Cmd.Connection = Conn
            Cmd.CommandText = strSQL
            ' OleDb binds "?" markers by position, not by name, so this single value fills the one
            ' marker in the WHERE clause.
            Cmd.Parameters.AddWithValue("@id_cadastro", CInt(idCadastro))
            Dim dados As OleDbDataReader = Cmd.ExecuteReader
            Dim linha As Long
            ' The grid was just cleared, so linha starts at 0 and then tracks the index of the row
            ' being filled.
            linha = dgvpresenca.RowCount
            Do While dados.Read
                With dgvpresenca
                    .Rows.Add(linha)
                    .Rows(linha).Cells(0).Value = dados.Item("cadastro").ToString
                    .Rows(linha).Cells(1).Value = dados.Item("tratamento").ToString
                    .Rows(linha).Cells(2).Value = dados.Item("id_PRESENCA").ToString
                    .Rows(linha).Cells(3).Value = dados.Item("dt_presenca").ToString
                    ' Columns 4 to 6 take the raw boolean flags, so they can be read straight back
                    ' into the checkboxes when a row is clicked.
                    .Rows(linha).Cells(4).Value = dados.Item("fl_energizacao")
                    .Rows(linha).Cells(5).Value = dados.Item("fl_cirurgia")
                    .Rows(linha).Cells(6).Value = dados.Item("fl_corrente")
                    ' Both dates come formatted as dd/mm/yyyy, so equal text means the attendance
                    ' fell on the treatment's date.
                    .Rows(linha).Cells(7).Value = (dados.Item("DT_TRATAMENTO").ToString = dados.Item("dt_presenca").ToString)
                End With
                linha += 1
            Loop
            ' The count label reflects the attendance grid, not the record list.
            lblrecord.Text = "[Total : " & dgvpresenca.RowCount & " registros]"
            dados.Close()
        Catch ex As Exception
            ' If reading fails partway, the rows added so far stay in the grid.
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub btnProximo_Click(sender As System.Object, e As System.EventArgs) Handles btnProximo.Click
        ' Moves one record forward, then clears the treatment inputs so values typed for the
        ' previous patient don't carry over.
        apresenta_ficha("prox")
        limpar_tratamento()
    End Sub
    ''' <summary>
    ''' "prox" and "ant" move dgvDados one row. Any other value, such as "indef", reloads the
    ''' current row. The record's fields, photo, treatment grid and attendance grid are then filled,
    ''' and the connection is closed.
    ''' </summary>
    Private Sub apresenta_ficha(ordem As String)
        Try
            If ordem = "prox" Then
                ' Setting CurrentCell changes the selection, so dgvDados_SelectionChanged fires
                ' and runs a nested apresenta_ficha("indef") before this call carries on.
                dgvDados.CurrentCell = dgvDados.Rows(dgvDados.CurrentRow.Index + 1).Cells(0)
            ElseIf ordem = "ant" Then
                dgvDados.CurrentCell = dgvDados.Rows(dgvDados.CurrentRow.Index - 1).Cells(0)
            End If
            Dim sSQL As String
            ' Sex code 0 maps to an empty string, 1 to MASC and any other value to FEM. The birth
            ' date comes back as dd/mm/yyyy text for the masked box.
            sSQL = "SELECT FORMAT(id_cadastro,'00000') AS id_cadastro, nm_nome, " +
                    "format(DT_NASCIMENTO,'dd/mm/yyyy') as dt_nascimento, " +
                    "NM_MAE, " +
                    "nm_foto, " +
                    "IIF(CD_sexo=0,'',IIF(cd_sexo=1,'MASC','FEM')) AS CD_sexo, " +
                    "nu_cpf, " +
                    "tx_endereco, " +
                    "nu_numero, " +
                    "tx_complemento, " +
                    "nm_bairro, " +
                    "nm_cidade, " +
                    "sg_estado, " +
                    "nu_cep, " +
                    "tx_telefone, tx_email " +
                    "FROM cadastro " +
                    "where id_cadastro= ?"
            Cmd = New OleDbCommand
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Cmd.Connection = Conn
            Cmd.CommandText = sSQL
            Cmd.Parameters.AddWithValue("@id_cadastro", CInt(dgvDados.Item(0, dgvDados.CurrentRow.Index).Value))
            Dim dados As OleDbDataReader = Cmd.ExecuteReader
            ' If no row matches, the controls keep the previous record's values.
            Do While dados.Read
                lblId_cadastro.Text = dados.Item("id_cadastro").ToString
                txtnome.Text = dados.Item("nm_nome").ToString
                txtnomemae.Text = dados.Item("nm_mae").ToString
                mskdtnascimento.Text = dados.Item("dt_nascimento").ToString
                mskCPF.Text = dados.Item("nu_cpf").ToString
                txtendereco.Text = dados.Item("tx_endereco").ToString
                txtnumero.Text = dados.Item("nu_numero").ToString
                txtcomplemento.Text = dados.Item("tx_complemento").ToString
                txtbairro.Text = dados.Item("nm_bairro").ToString
                txtcidade.Text = dados.Item("nm_cidade").ToString
                cbuf.Text = dados.Item("sg_estado").ToString
                txtCEP.Text = dados.Item("nu_cep").ToString
                txttelefone.Text = dados.Item("tx_telefone").ToString
                txtemail.Text = dados.Item("tx_email").ToString
                cbsexo.Text = dados.Item("cd_sexo").ToString
                ' lbl_nomeP also acts as the "record loaded" guard checked by btn_incP_Click.
                lbl_nomeP.Text = dados.Item("nm_nome").ToString.ToUpper
                lbl_nomeT.Text = dados.Item("nm_nome").ToString.ToUpper
            Loop
            dados.Close()

            GBIdade.Visible = MostraIdade
            ' The image comes from column 5 of the grid row, not from the nm_foto value read
            ' above.
            ExibirImagem(dgvDados.Item(5, dgvDados.CurrentRow.Index).Value)

            btnEditar.Enabled = True

            ' The treatment grid is filled before the attendance grid. Both read the id from the
            ' same current row.
            PreencheTratamento(False)
            PreenchePresenca()
            ' A non-numeric label, such as an empty one, counts as 0 and disables the button.
            ' "00042" converts to 42 and enables it.
            If CInt(IIf(IsNumeric(lblId_cadastro.Text), lblId_cadastro.Text, 0)) > 0 Then
                Btn_Desencarnados.Enabled = True
            Else
                Btn_Desencarnados.Enabled = False
            End If

            ' Reached only on success. The catch path leaves the connection in whatever state the
            ' error found it.
            If Conn.State = ConnectionState.Open Then Conn.Close()
        Catch ex As Exception
            ' The catch doubles as the boundary check. Stepping past the first or last row throws
            ' on Rows(index) while the current row stays at the end, so the matching message is
            ' shown. Any other error is shown as it comes.
            If dgvDados.CurrentRow.Index = 0 Then
                MessageBox.Show("Chegamos à primeira ficha.")
            ElseIf dgvDados.CurrentRow.Index = dgvDados.Rows.Count - 1 Then
                MessageBox.Show("Chegamos à última ficha.")
            Else
                MessageBox.Show(ex.Message)
            End If
        End Try

    End Sub

    Private Sub btnAnterior_Click(sender As System.Object, e As System.EventArgs) Handles btnAnterior.Click
        apresenta_ficha("ant")
        limpar_tratamento()
    End Sub

    Private Sub dgvDados_CellMouseClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvDados.CellMouseClick

        ' A mouse click first cancels any edit in progress, then reloads the clicked record.
        btncancelar_Click(0, e)
        apresenta_ficha("indef")
        limpar_tratamento()
        limpar_presenca()
    End Sub
    Private Sub dgvDados_Click(sender As System.Object, e As System.EventArgs) Handles dgvDados.Click
        ' One click on a cell can raise Click, CellMouseClick and SelectionChanged, so the record
        ' may load more than once.
        apresenta_ficha("indef")
        limpar_tratamento()
        limpar_presenca()

    End Sub

    Private Sub dgvDados_SelectionChanged(sender As Object, e As EventArgs) Handles dgvDados.SelectionChanged
        ' With a single row, a selection change doesn't reload the record, and loading relies on
        ' the click handlers.
        If dgvDados.Rows.Count > 1 Then
            apresenta_ficha("indef")
            limpar_tratamento()
            limpar_presenca()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the dependent tables first (presenca, tratamento, desencarnados, dependente) and
    ''' cadastro last. A False from ExecutaSQL stops the chain at that table and re-enables the
    ''' button, and the tables already deleted stay deleted.
    ''' </summary>
    Private Sub btnDeletar_Click(sender As Object, e As EventArgs) Handles btnDeletar.Click
        ' Disabled while the confirmation is open and the deletes run. It is turned back on by a
        ' No answer or by any failed step.
        btnDeletar.Enabled = False
        Try
            Dim resultm As DialogResult

            resultm = MessageBox.Show(Me,
        "Tem certeza que deseja excluir o cadastro " & lblId_cadastro.Text & ", de " & lbl_nomeT.Text & "? " &
        " Essa operação não poderá ser desfeita e excluirá a ficha e todos os tratamentos e presenças de " & lbl_nomeT.Text & ".",
        "Excluir Cadastro",
        MessageBoxButtons.YesNo,
        MessageBoxIcon.Exclamation)
            If resultm = DialogResult.No Then
                btnDeletar.Enabled = True
                Exit Sub
            End If

            strSQL = "delete from presenca where id_cadastro=" & lblId_cadastro.Text
            If Not ExecutaSQL(strSQL) Then btnDeletar.Enabled = True : Exit Sub
            strSQL = "delete from tratamento where id_cadastro=" & lblId_cadastro.Text
            If Not ExecutaSQL(strSQL) Then btnDeletar.Enabled = True : Exit Sub
            strSQL = "delete from desencarnados where id_cadastro=" & lblId_cadastro.Text
            If Not ExecutaSQL(strSQL) Then btnDeletar.Enabled = True : Exit Sub
            strSQL = "delete from dependente where id_cadastro=" & lblId_cadastro.Text
            If Not ExecutaSQL(strSQL) Then btnDeletar.Enabled = True : Exit Sub
            strSQL = "delete from cadastro where id_cadastro=" & lblId_cadastro.Text
            If Not ExecutaSQL(strSQL) Then btnDeletar.Enabled = True : Exit Sub

            ' After a full delete, the form is put into an empty entry state: edit disabled, save
            ' and cancel enabled, input groups unlocked.
            RetornaDados(False)
            btnEditar.Enabled = False
            btnDeletar.Enabled = False
            btnSalvar.Enabled = True
            btncancelar.Visible = True
            btncancelar.Enabled = True
            GroupBox1.Enabled = True
            GroupBox2.Enabled = True
            GroupBox3.Enabled = True

            limpar_ficha()
            novoNomeArquivo = ""
            originalNomeImagem = ""
            ' The placeholder picture is loaded from the shared image folder, since the deleted
            ' record no longer has a photo.
            picImagem.Image = Image.FromFile(caminhoImagens & "people.png")
            btncancelar_Click(0, e)

            MessageBox.Show("Registros Atualizados com Sucesso.", "Excluir Cadastro", MessageBoxButtons.OK,
                MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Resets every treatment input to today's date, unchecked or empty. It runs after each
    ''' navigation so a new record starts with blank treatment fields.
    ''' </summary>
    Private Sub limpar_tratamento()
        dtp_tratamento.Value = Date.Today
        dtp_inicioT2.Value = Date.Today
        dtp_retornoAv2.Value = Date.Today
        chk_cirurgia.Checked = False
        chk_cirurgiaD.Checked = False
        chk_energizacao.Checked = False
        chk_corrente.Checked = False
        txt_qtdTratamento.Clear()
        txtSintomas.Clear()
        txtMedico.Clear()
        mskhrter.Clear()
        mskhrqua.Clear()
        mskhrqui.Clear()
        chkTer.Checked = False
        chkQua.Checked = False
        chkQui.Checked = False
        chk_operacao.Checked = False
        msk_hroperacao.Clear()
    End Sub

    ''' <summary>
    ''' Passes the image folder to the report as the pimagem parameter and limits the Ficha report
    ''' to the current cadastro id through the selection formula.
    ''' </summary>
    Private Sub btnImprimirFicha_Click(sender As System.Object, e As System.EventArgs) Handles btnImprimirFicha.Click
        Form2.Text = "Ficha"
        Dim pFieldS As New ParameterFields()
        Dim pField As New ParameterField
        Dim currentParameterValue As New ParameterDiscreteValue

        pField.ParameterFieldName = "pimagem"
        currentParameterValue.Value = caminhoImagens
        pField.CurrentValues.Add(currentParameterValue)
        pFieldS.Add(pField)
        Form2.CrystalReportViewer1.ParameterFieldInfo = pFieldS
        Form2.CrystalReportViewer1.ReportSource = LocalBanco & "Ficha.rpt"
        Form2.CrystalReportViewer1.LogOnInfo(0).ConnectionInfo.Password = "YOUR_REPORT_PASSWORD"
        Form2.CrystalReportViewer1.SelectionFormula = "{CADASTRO.ID_CADASTRO}=" & dgvDados.Item(0, dgvDados.CurrentRow.Index).Value
        Form2.Ficha1.ReportOptions.EnableSaveDataWithReport = False
        Form2.CrystalReportViewer1.ToolPanelView = ToolPanelViewType.None
        ' ShowDialog blocks until the viewer closes. The formula is then cleared so the next
        ' report opened through the shared Form2 isn't filtered by this id.
        Form2.ShowDialog()
        Form2.CrystalReportViewer1.SelectionFormula = ""
        Form2.CrystalReportViewer1.ResetText()
    End Sub

    Private Sub btnImprimirLista_Click(sender As System.Object, e As System.EventArgs) Handles btnImprimirLista.Click
        Form2.Text = "Cadastro"

        If txtProcura.Text <> "" Then
            ' Filters the list report by name. Typing "ana" uppercases it to ANA, passes it
            ' through Limpa_Texto, and wraps the result in * wildcards for Crystal's Like.
            Form2.CrystalReportViewer1.SelectionFormula = "{CADASTRO.nm_nome_l} Like '*" & Limpa_Texto(txtProcura.Text.ToUpper) & "*'"
        Else
            Form2.CrystalReportViewer1.SelectionFormula = ""
        End If
        Form2.CrystalReportViewer1.ReportSource = LocalBanco & "Lista.rpt"
        Form2.CrystalReportViewer1.LogOnInfo(0).ConnectionInfo.Password = "YOUR_REPORT_PASSWORD"
        Form2.CrystalReportViewer1.ToolPanelView = ToolPanelViewType.GroupTree
        Form2.ShowDialog()
        Form2.CrystalReportViewer1.SelectionFormula = ""
    End Sub
    ''' <summary>
    ''' Returns one more than the largest value in column 0. An empty grid gives 1, and values 3, 7
    ''' and 5 give 8. The comparison relies on late-bound conversion of the cell values.
    ''' </summary>
    Public Function novotrat(grade As DataGridView) As Integer
        Dim maior As Integer
        maior = 0
        For i As Integer = 0 To grade.Rows.Count - 1
            If maior < grade.Item(0, i).Value Then
                maior = grade.Item(0, i).Value
            End If
        Next
        Return maior + 1
    End Function

    Private Sub txtCEP_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCEP.KeyPress
        If Not Char.IsDigit(e.KeyChar) Then
            e.Handled = True
            ' Backspace is the only non-digit key let through.
            If e.KeyChar = ControlChars.Back Then
                e.Handled = False
            End If
        End If
    End Sub

    Private Sub PresençaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PresençaToolStripMenuItem.Click
        Form4.ShowDialog()
    End Sub

    ''' <summary>
    ''' Asks for confirmation, closes the shared connection if it is open, then ends the
    ''' application.
    ''' </summary>
    Private Sub SairToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SairToolStripMenuItem.Click
        Dim resultm As DialogResult

        resultm = MessageBox.Show(Me,
        "Tem certeza que deseja sair?",
        "Sair",
        MessageBoxButtons.YesNo,
        MessageBoxIcon.Exclamation)
        If resultm = DialogResult.No Then Exit Sub
        If Conn.State = ConnectionState.Open Then Conn.Close()
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Presence report limited to the current cadastro id. The formula is cleared after the dialog
    ''' closes, as in the other reports.
    ''' </summary>
    Private Sub btn_ImpP_Click(sender As System.Object, e As System.EventArgs) Handles btn_ImpP.Click
        Form2.Text = "Presença"
        Form2.CrystalReportViewer1.ReportSource = LocalBanco & "Presenca.rpt"
        Form2.CrystalReportViewer1.LogOnInfo(0).ConnectionInfo.Password = "YOUR_REPORT_PASSWORD"
        Form2.CrystalReportViewer1.SelectionFormula = "{CADASTRO.ID_CADASTRO}=" & dgvDados.Item(0, dgvDados.CurrentRow.Index).Value
        Form2.CrystalReportViewer1.ToolPanelView = ToolPanelViewType.None
        Form2.ShowDialog()
        Form2.CrystalReportViewer1.SelectionFormula = ""
    End Sub

    ''' <summary>
    ''' Lists the current record's treatment ids, padded to five digits. Each added item becomes
    ''' selected, so the last one, which is the highest because of ORDER BY, ends up selected.
    ''' </summary>
    Private Sub preenchercbTrat()

        CBTrat.Items.Clear()

        Try
            Dim sSQL As String
            sSQL = "Select format(id_tratamento,'00000') AS id_tratamento " &
                " FROM tratamento " &
                "where id_cadastro= ?" & " order by id_tratamento"
            Cmd = New OleDbCommand
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Cmd.Connection = Conn
            Cmd.CommandText = sSQL
            Cmd.Parameters.AddWithValue("@id_cadastro", CInt(dgvDados.Item(0, dgvDados.CurrentRow.Index).Value))
            Dim dados As OleDbDataReader = Cmd.ExecuteReader
            If dados.HasRows Then
                Do While dados.Read
                    CBTrat.Items.Add(dados.Item("id_tratamento").ToString)
                    CBTrat.SelectedIndex = CBTrat.Items.Count - 1
                Loop
            Else
                ' With no treatments the combo stays empty, so btn_salvarP_Click's "Preencha o
                ' tratamento" check blocks the save.
                MessageBox.Show("Para inserir uma presença, é necessário ter um tratamento em andamento.")
                dados.Close()
                Exit Sub
            End If
            dados.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    Private Sub btn_incP_Click(sender As System.Object, e As System.EventArgs) Handles btn_incP.Click

        ' Does nothing until a record has been loaded into the name label.
        If lbl_nomeP.Text = "[]" Or lbl_nomeP.Text = "" Then Exit Sub
        GroupBox8.Enabled = True
        btn_incP.Enabled = False
        ' Tells btn_salvarP_Click to insert a new row instead of updating the selected one.
        inclui_presenca = True
        ' limpar_presenca empties CBTrat, so it must run before preenchercbTrat refills it.
        limpar_presenca()
        preenchercbTrat()

        btn_salvarP.Enabled = True
        btn_cancelarP.Visible = True
        btn_cancelarP.Enabled = True
        btn_editarP.Enabled = False
        btnDeletarP.Enabled = False

    End Sub
    Private Sub limpar_presenca()

        CBTrat.Items.Clear()
        dtp_presenca.Value = Date.Today
        chkCirurgia.Checked = False
        chkCorrente.Checked = False
        chkEnergizacao.Checked = False
    End Sub

    ''' <summary>
    ''' Requires a treatment and at least one of the four activity checkboxes before saving.
    ''' </summary>
    Private Sub btn_salvarP_Click(sender As Object, e As EventArgs) Handles btn_salvarP.Click
        If CBTrat.Text = "" Then
            MessageBox.Show("Preencha o tratamento.", "Registrar Presença")
            Exit Sub
        End If
        If Not (chkEnergizacao.Checked Or chkCirurgia.Checked Or chkCorrente.Checked Or chkOmbroAmigo.Checked) Then
            MessageBox.Show("Nenhuma atividade presencial preenchida.", "Registrar Presença")
            Exit Sub
        End If
        Try
            Dim sSQL As String
            ' The padded combo text converts back to a number, so "00042" becomes 42.
            Dim idTratamento As Integer = CInt(CBTrat.Text)
            If inclui_presenca Then
                ' The date goes in as double-quoted text built from the DateTimePicker value, and
                ' the booleans concatenate as True or False. id_presenca is computed by proximaPresenca()
                ' before the insert.
                sSQL = ("insert into presenca (id_cadastro,id_tratamento, id_presenca, DT_PRESENCA, FL_ENERGIZACAO, FL_CIRURGIA, FL_CORRENTE) values (" & dgvDados.Item(0, dgvDados.CurrentRow.Index).Value & ", " &
                idTratamento & ", " &
                proximaPresenca(dgvDados.Item(0, dgvDados.CurrentRow.Index).Value) & "," &
                """" & dtp_presenca.Value & """, " &
                chkEnergizacao.Checked & "," &
                chkCirurgia.Checked & ", " &
                chkCorrente.Checked & ")")

            Else
                ' The row is found by its attendance id, its cadastro and the treatment id still
                ' shown in the grid. The combo's treatment becomes the new id_tratamento, so an
                ' edit can move an attendance to another treatment.
                sSQL = "update presenca set [id_tratamento] = " & idTratamento &
                    ", [DT_PRESENCA] = """ & dtp_presenca.Value &
                    """, [FL_ENERGIZACAO] = " & chkEnergizacao.Checked &
                    ",[FL_CIRURGIA] = " & chkCirurgia.Checked &
                    ", [FL_CORRENTE] = " & chkCorrente.Checked &
                    " where id_presenca = " & dgvpresenca.Item(2, dgvpresenca.CurrentRow.Index).Value &
                    " And id_cadastro = " & dgvDados.Item(0, dgvDados.CurrentRow.Index).Value &
                    " And id_tratamento = " & dgvpresenca.Item(1, dgvpresenca.CurrentRow.Index).Value
            End If
            ' On failure the panel stays open with the entered values, so the user can retry.
            If Not ExecutaSQL(sSQL) Then Exit Sub
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        ' Once saved, the panel is locked again, the inputs are cleared and the grid is reloaded
        ' to show the change.
        btn_salvarP.Enabled = False
        btn_cancelarP.Enabled = False
        btn_cancelarP.Visible = False

        CBTrat.Items.Clear()
        dtp_presenca.Value = Date.Today
        chkCirurgia.Checked = False
        chkCorrente.Checked = False
        chkEnergizacao.Checked = False
        btn_incP.Enabled = True
        GroupBox8.Enabled = False
        PreenchePresenca()

        MessageBox.Show("Registros Atualizados com Sucesso.", "Atualização",
        MessageBoxButtons.OK,
        MessageBoxIcon.Information)
    End Sub
    ''' <summary>
    ''' Computes the next attendance id within one cadastro and the treatment selected in CBTrat. A
    ''' maximum of 4 gives 5, and no rows gives 1. CBTrat.Text must hold a numeric id when this is
    ''' called.
    ''' </summary>
    Private Function proximaPresenca(cad As Integer) As Integer
        Dim sSQL As String

        sSQL = "Select max(id_presenca) As presenca from presenca p inner join tratamento t On p.id_tratamento=t.id_tratamento And p.id_cadastro=t.id_cadastro where p.id_cadastro=?" & " And p.id_tratamento=?"

        Cmd = New OleDbCommand
        If Conn.State = ConnectionState.Closed Then Conn.Open()
        Cmd.Connection = Conn
        Cmd.CommandText = sSQL
        Cmd.Parameters.AddWithValue("@id_cadastro", cad)
        Cmd.Parameters.AddWithValue("@id_tratamento", CInt(CBTrat.Text))
        ' MAX without GROUP BY yields exactly one row, so retorno is always set, to 1 when it is
        ' NULL or to max + 1 otherwise.
        Dim retorno As Integer
        Dim dados As OleDbDataReader = Cmd.ExecuteReader
        Do While dados.Read
            If IsDBNull(dados.Item("presenca")) Then
                retorno = 1
            Else
                retorno = dados.Item("presenca") + 1
            End If
        Loop
        dados.Close()
        Return retorno

    End Function

    ''' <summary>
    ''' Copies the clicked attendance row into the editors. An empty date cell falls back to today.
    ''' </summary>
    Private Sub dgvpresenca_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvpresenca.CellContentClick
        If dgvpresenca.Rows.Count = 0 Then Exit Sub
        btnDeletarP.Enabled = True
        btn_editarP.Enabled = True
        CBTrat.Text = dgvpresenca.Item(1, dgvpresenca.CurrentRow.Index).Value
        dtp_presenca.Value = IIf(dgvpresenca.Item(3, dgvpresenca.CurrentRow.Index).Value = "", Date.Today, dgvpresenca.Item(3, dgvpresenca.CurrentRow.Index).Value)
        ' Columns 4 to 6 hold the booleans stored by PreenchePresenca, so they assign directly to
        ' the checkboxes.
        chkEnergizacao.Checked = dgvpresenca.Item(4, dgvpresenca.CurrentRow.Index).Value
        chkCirurgia.Checked = dgvpresenca.Item(5, dgvpresenca.CurrentRow.Index).Value
        chkCorrente.Checked = dgvpresenca.Item(6, dgvpresenca.CurrentRow.Index).Value
    End Sub

    ''' <summary>
    ''' Deletes one attendance identified by cadastro, attendance id and treatment id. The button is
    ''' re-enabled if the user declines or the delete fails.
    ''' </summary>
    Private Sub btnDeletarP_Click(sender As Object, e As EventArgs) Handles btnDeletarP.Click
        btnDeletarP.Enabled = False
        Try
            Dim resultm As DialogResult

            resultm = MessageBox.Show(Me,
        "Tem certeza que deseja excluir a presença do dia " & dgvpresenca.Item(3, dgvpresenca.CurrentRow.Index).Value & ", de " & lbl_nomeP.Text & "?",
        "Excluir registro de presença",
        MessageBoxButtons.YesNo,
        MessageBoxIcon.Exclamation)
            If resultm = DialogResult.No Then
                btnDeletarP.Enabled = True
                Exit Sub
            End If

            strSQL = "delete from presenca where id_cadastro=" & lblId_cadastro.Text &
                " And id_presenca =" & dgvpresenca.Item(2, dgvpresenca.CurrentRow.Index).Value &
                " And id_tratamento=" & dgvpresenca.Item(1, dgvpresenca.CurrentRow.Index).Value
            If Not ExecutaSQL(strSQL) Then btnDeletarP.Enabled = True : Exit Sub

            ' Resets the attendance panel through the cancel handler, then reloads the grid so the
            ' deleted row disappears.
            btn_cancelarP_Click(0, e)
            PreenchePresenca()

            MessageBox.Show("Registros Atualizados com Sucesso.", "Excluir Presença", MessageBoxButtons.OK,
                MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub OpçõesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpçõesToolStripMenuItem.Click
        Form5.ShowDialog()
    End Sub


End Class
