Imports System.Data.OleDb
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Windows.Forms
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub SobreToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SobreToolStripMenuItem.Click
        AboutBox1.ShowDialog()
    End Sub
    Private Sub ListaAniversariantesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ListaAniversariantesToolStripMenuItem.Click
        Form2.Text = "Lista de Aniversariantes"
        ' The report path is LocalBanco followed directly by the file name, so LocalBanco must
        ' already end with a path separator for the .rpt file to be found.
        Form2.CrystalReportViewer1.ReportSource = LocalBanco & "ListaAniversario.rpt"
        Form2.CrystalReportViewer1.LogOnInfo.Item(0).ConnectionInfo.Password = "REPORT_PASSWORD"
        ' Form2 is reused by other report buttons, and btnImprimirTratamento_Click sets a patient
        ' filter on it, so the filter is cleared here to list every record.
        Form2.CrystalReportViewer1.SelectionFormula = ""
        Form2.CrystalReportViewer1.ToolPanelView = ToolPanelViewType.GroupTree
        Form2.ShowDialog()
    End Sub

    Private Sub AgendaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AgendaToolStripMenuItem.Click
        Form6.ShowDialog()
    End Sub


    '--------------------------------------------------------Tratamento
    Private Sub btnEditarT_Click(sender As Object, e As EventArgs) Handles btnEditarT.Click
        ' A patient must be loaded: "[]" or an empty name label means none is, and the treatment
        ' buttons stay as they are.
        If lbl_nomeT.Text = "[]" Or lbl_nomeT.Text = "" Then Exit Sub
        ' Editing needs an existing treatment row, because btnSalvarT_Click takes the UPDATE key
        ' from column 0 of the grid's current row.
        If dgvTratamento.Rows.Count = 0 Then Exit Sub
        GroupBox10.Enabled = True
        ' With the flag False, btnSalvarT_Click builds an UPDATE instead of an INSERT.
        inclui_tratamento = False
        btnEditarT.Enabled = False
        btnExcluirT.Enabled = False
        btnSalvarT.Enabled = True
        btnIncluirT.Enabled = False
        btnCancelarT.Visible = True
        btnCancelarT.Enabled = True
        Btn_FichaCir.Enabled = False
        Btn_FichaAval.Enabled = False
        Btn_Desencarnados.Enabled = False
    End Sub
    ''' <summary>
    ''' Unlike editing, including needs no grid row: the new id comes from novotrat(dgvTratamento),
    ''' and limpar_tratamento empties the fields first.
    ''' </summary>
    Private Sub btnIncluirT_Click(sender As Object, e As EventArgs) Handles btnIncluirT.Click
        If lbl_nomeT.Text = "[]" Or lbl_nomeT.Text = "" Then Exit Sub
        GroupBox10.Enabled = True
        inclui_tratamento = True
        btnSalvarT.Enabled = True
        btnIncluirT.Enabled = False
        btnEditarT.Enabled = False
        btnExcluirT.Enabled = False
        btnCancelarT.Visible = True
        btnCancelarT.Enabled = True
        Btn_FichaCir.Enabled = False
        Btn_FichaAval.Enabled = False
        Btn_Desencarnados.Enabled = False
        limpar_tratamento()
    End Sub
    Private Sub btnSalvarT_Click(sender As Object, e As EventArgs) Handles btnSalvarT.Click

        ' An empty quantity box is saved as 1.
        If txt_qtdTratamento.Text = "" Then txt_qtdTratamento.Text = "1"
        ' At least one of the four treatment kinds must be checked; otherwise only the message is
        ' shown, and the sub ends with nothing saved and the form still in edit mode.
        If chk_cirurgia.Checked = False And chk_cirurgiaD.Checked = False And chk_energizacao.Checked = False And chk_corrente.Checked = False Then
            MessageBox.Show("Nenhum tipo de tratamento selecionado.", "Tratamento")
        Else
            ' Each day's time is either complete and passed by validaHora, or left untouched. An
            ' untouched mask trims to the bare ":" literal and counts as no time. Something partly
            ' typed, such as "14:" followed by blanks, trims to "14:" and is rejected.
            If mskhrter.MaskFull Then
                If validaHora(mskhrter.Text) = False Then
                    MessageBox.Show("Favor fornecer uma hora válida para TER.", "Erro na hora")
                    Exit Sub
                End If
            Else
                If Trim(mskhrter.Text) <> ":" Then
                    MessageBox.Show("Favor fornecer uma hora válida para TER.", "Erro na hora")
                    Exit Sub
                End If
            End If

            If mskhrqua.MaskCompleted Then
                If validaHora(mskhrqua.Text) = False Then
                    MessageBox.Show("Favor fornecer uma hora válida para QUA.", "Erro na hora")
                    Exit Sub
                End If
            Else
                If Trim(mskhrqua.Text) <> ":" Then
                    MessageBox.Show("Favor fornecer uma hora válida para QUA.", "Erro na hora")
                    Exit Sub
                End If
            End If
            If mskhrqui.MaskCompleted Then
                If validaHora(mskhrqui.Text) = False Then
                    MessageBox.Show("Favor fornecer uma hora válida para QUI.", "Erro na hora")
                    Exit Sub
                End If
            Else
                If Trim(mskhrqui.Text) <> ":" Then
                    MessageBox.Show("Favor fornecer uma hora válida para QUI.", "Erro na hora")
                    Exit Sub
                End If
            End If

            ' Symptoms are placed between double quotes in the SQL text, so quotes and asterisks
            ' are removed rather than escaped. The doctor's name, by contrast, has its quotes
            ' doubled.
            txtSintomas.Text = txtSintomas.Text.Replace("""", "")
            txtSintomas.Text = txtSintomas.Text.Replace("*", "")

            If inclui_tratamento = True Then
                ' The new id_tratamento comes from novotrat over the current grid rows, and
                ' nu_tratamento is fixed at 1. Check boxes are written as True/False text, and
                ' dates use their default string conversion. hr_ter is Null unless its mask is
                ' full, dt_operacao is Null unless chk_operacao is checked, and hr_operacao needs
                ' both a full mask and the check.
                strSQL = "INSERT INTO tratamento(id_cadastro, id_tratamento, dt_tratamento, dt_inicio_tratamento,dt_nova_avaliacao, fl_cirurgia, fl_cirurgia_dist, fl_energizacao,fl_corrente, num_cirurgia, num_cirdist, num_energizacao, num_corrente,nu_tratamento, tx_sintomas, nm_medico, fl_ter, fl_qua, fl_qui, hr_ter, dt_operacao, hr_operacao) " &
           " VALUES(""" & lblId_cadastro.Text & """, """ & novotrat(dgvTratamento) & """, """ &
              dtp_tratamento.Value & """, """ & dtp_inicioT2.Value & """, """ & dtp_retornoAv2.Value & """, " & chk_cirurgia.Checked & "," & chk_cirurgiaD.Checked &
              "," & chk_energizacao.Checked & "," & chk_corrente.Checked & "," & Num_cirurgia.Value & "," & Num_cirdist.Value & "," & Num_energ.Value &
              "," & Num_corrente.Value & ",1,""" & txtSintomas.Text & """,""" & txtMedico.Text.Replace("""", """""") & """," & chkTer.Checked & "," & chkQua.Checked & "," & chkQui.Checked & "," &
            IIf(mskhrter.MaskFull, """" & mskhrter.Text & """", "Null") & ", " &
            IIf(chk_operacao.Checked, """" & dtpOperacaoFC.Value & """", "Null") & ", " &
           IIf(msk_hroperacao.MaskFull And chk_operacao.Checked, """" & msk_hroperacao.Text & """", "Null") & ")"
            Else
                ' Only the row whose id_cadastro matches the label and whose id_tratamento matches
                ' column 0 of the grid's current row is changed. If the selection moved after Edit
                ' was pressed, a different treatment is overwritten.
                strSQL = "UPDATE tratamento SET " &
                  " [dt_tratamento]=""" & dtp_tratamento.Value & """, " &
                  " [dt_inicio_tratamento]=""" & dtp_inicioT2.Value & """, " &
                  " [dt_nova_avaliacao]=""" & dtp_retornoAv2.Value & """, " &
                  " [fl_cirurgia]=" & chk_cirurgia.Checked & ", " &
                  " [num_cirurgia]=" & Num_cirurgia.Value & ", " &
                  " [fl_cirurgia_dist]=" & chk_cirurgiaD.Checked & ", " &
                  " [num_cirdist]=" & Num_cirdist.Value & ", " &
                  " [fl_energizacao]=" & chk_energizacao.Checked & ", " &
                  " [num_energizacao]=" & Num_energ.Value & ", " &
                  " [fl_corrente]=" & chk_corrente.Checked & ", " &
                  " [num_corrente]=" & Num_corrente.Value & ", " &
                  " [nu_tratamento]= 1, " &
                  " [tx_sintomas]=""" & txtSintomas.Text & """, " &
                  " [nm_medico]=""" & txtMedico.Text.Replace("""", """""") & """, " &
                  " [hr_ter]=" & IIf(mskhrter.MaskFull, """" & mskhrter.Text & """", "Null") & ", " &
                  " [dt_operacao]=" & IIf(chk_operacao.Checked, """" & dtpOperacaoFC.Value & """", "Null") & ", " &
                  " [hr_operacao]=" & IIf(msk_hroperacao.MaskFull And chk_operacao.Checked, """" & msk_hroperacao.Text & """", "Null") & ", " &
                  " [fl_ter]=" & chkTer.Checked & ", " &
                  " [fl_qua]=" & chkQua.Checked & ", " &
                  " [fl_qui]=" & chkQui.Checked & " WHERE id_cadastro = " & CInt(lblId_cadastro.Text) & " And id_tratamento = " & dgvTratamento(0, dgvTratamento.CurrentRow.Index).Value
            End If
            ' If the statement fails, Save and Cancel stay enabled, so the user can correct the
            ' data and try again.
            If Not ExecutaSQL(strSQL) Then Exit Sub
            btnSalvarT.Enabled = False
            btnCancelarT.Enabled = False
            btnCancelarT.Visible = False

            'Atualiza a Agenda

            If dtp_retornoAv2.Value > Date.Now Then
                'Verifica se a agenda já foi preenchida
                Dim strSelect As String
                ' Pending agenda entries, those not yet attended, are matched by the upper-cased
                ' patient name rather than by id_cadastro. Patients with the same name therefore
                ' share these entries.
                strSelect = "Select dt_agenda from agenda where ucase(nm_nome) = ? And fl_comparecimento=false"
                Cmd = New OleDbCommand
                If Conn.State = ConnectionState.Closed Then Conn.Open()
                Cmd.Connection = Conn
                Cmd.CommandText = strSelect
                Cmd.Parameters.AddWithValue("@nome", lbl_nomeT.Text.ToUpper)
                Dim agendamentos As OleDbDataReader = Cmd.ExecuteReader()
                Dim m As DialogResult
                ' Each pending row is handled on its own. With no date, the user is offered the
                ' return date. With the same date, the user is only informed. With a different
                ' date, the user is offered a reschedule. Several pending rows can produce several
                ' prompts.
                While agendamentos.Read
                    If IsDBNull(agendamentos("dt_agenda")) Then
                        m = MessageBox.Show(Me, "Agendar avaliação para o dia " & Format(dtp_retornoAv2.Value, "dd/MM/yyyy") & "?", "Agendar avaliação", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                        If m = DialogResult.Yes Then
                            ' Only pending rows with a null date are filled, so pending rows that
                            ' already have a date keep it.
                            strSQL = "UPDATE agenda set dt_agenda = """ & Format(dtp_retornoAv2.Value, "dd/MM/yyyy") & """ WHERE ucase(NM_NOME)='" & lbl_nomeT.Text.ToUpper.Replace("'", "''") & "' And dt_agenda Is Null And fl_comparecimento=false"
                            ExecutaSQL(strSQL)
                        End If
                    Else
                        ' The picker's time of day is dropped with .Date, so 10/05 at 14:30
                        ' matches a stored 10/05.
                        If CDate(agendamentos("dt_agenda")) = dtp_retornoAv2.Value.Date Then 'achou o mesmo dia
                            MessageBox.Show(Me, "Existe agendamento para avaliação no dia " & agendamentos("dt_agenda") & ".", "Agendar avaliação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            m = MessageBox.Show(Me, "Existe agendamento para avaliação no dia " & agendamentos("dt_agenda") & ".  Reagendar para o dia " & Format(dtp_retornoAv2.Value, "dd/MM/yyyy") & "?", "Agendar avaliação", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                            If m = DialogResult.Yes Then
                                ' Every pending row for the name gets the new date, including any
                                ' with a null date. For example, rows dated 01/06 and 08/06 both
                                ' become the chosen day.
                                strSQL = "UPDATE agenda set dt_agenda = """ & Format(dtp_retornoAv2.Value, "dd/MM/yyyy") & """ WHERE ucase(NM_NOME)='" & lbl_nomeT.Text.ToUpper.Replace("'", "''") & "' And fl_comparecimento=false"
                                ExecutaSQL(strSQL)
                            End If
                        End If
                    End If
                End While
                ' HasRows is checked after the loop, so a new agenda entry is offered only when
                ' the name has no pending entry at all.
                If Not agendamentos.HasRows Then
                    m = MessageBox.Show(Me, "Agendar avaliação para o dia " & Format(dtp_retornoAv2.Value, "dd/MM/yyyy") & "?", "Agendar avaliação", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                    If m = DialogResult.Yes Then
                        Cmd = New OleDbCommand
                        If Conn.State = ConnectionState.Closed Then Conn.Open()
                        Cmd.Connection = Conn
                        Cmd.CommandText = "INSERT INTO agenda (nm_nome, dt_agenda, fl_comparecimento) VALUES (?, ?, ?)"
                        Cmd.Parameters.AddWithValue("@nm_nome", lbl_nomeT.Text.ToUpper)
                        ' Only the date part is stored, which keeps the equality check above
                        ' working on later saves.
                        Cmd.Parameters.AddWithValue("@dt_agenda", dtp_retornoAv2.Value.Date)
                        Cmd.Parameters.AddWithValue("@fl_comparecimento", False)
                        Cmd.ExecuteNonQuery()
                    End If
                End If
                ' The reader is closed only after any insert, so the connection keeps the open
                ' reader during the agenda writes above.
                agendamentos.Close()
            End If

            ' The grid is rebuilt from the database, so it shows the new row, with its id, or the
            ' edited values. The form then returns to its idle state.
            dgvTratamento.Rows.Clear()
            PreencheTratamento(False)
            limpar_tratamento()
            btnIncluirT.Enabled = True
            inclui_tratamento = False
            GroupBox10.Enabled = False
            MessageBox.Show("Registros Atualizados com Sucesso.", "Atualização", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Presences are deleted before the treatment. If deleting them fails, the treatment row is
    ''' left in place.
    ''' </summary>
    Private Sub btnExcluirT_Click(sender As Object, e As EventArgs) Handles btnExcluirT.Click
        Btn_FichaCir.Enabled = False
        Btn_FichaAval.Enabled = False
        Btn_Desencarnados.Enabled = False

        Try
            Dim m As DialogResult
            ' If no grid row is current, reading CurrentRow.Index throws, and the Catch below
            ' shows the error message instead.
            m = MessageBox.Show(Me, "Tem certeza que deseja excluir o tratamento " & dgvTratamento(0, dgvTratamento.CurrentRow.Index).Value & "? Isso excluirá as presenças relacionadas a esse tratamento.", "Excluir registro de tratamento", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
            If m = DialogResult.No Then
                Exit Sub
            End If
            strSQL = "delete from presenca where id_cadastro=" & lblId_cadastro.Text & " And id_tratamento=" & dgvTratamento(0, dgvTratamento.CurrentRow.Index).Value
            If Not ExecutaSQL(strSQL) Then Exit Sub
            strSQL = "delete from tratamento where id_cadastro=" & lblId_cadastro.Text & " And id_tratamento=" & dgvTratamento(0, dgvTratamento.CurrentRow.Index).Value
            If Not ExecutaSQL(strSQL) Then Exit Sub

            ' The cancel handler is called directly, with 0 as the sender, to reset the treatment
            ' buttons and clear the fields.
            btnCancelarT_Click(0, e)
            btnCancelarT_Click(0, e)
            PreencheTratamento(False)
            ' The presence section is reset and reloaded, because its rows for the deleted
            ' treatment no longer exist.
            btn_cancelarP_Click(0, e)
            PreenchePresenca(False)
            MessageBox.Show("Registros Atualizados com Sucesso.", "Excluir Tratamento", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Among the treatment buttons, only Include is left enabled. The edit group is locked, and the
    ''' include flag is reset so that a later save cannot insert by mistake.
    ''' </summary>
    Private Sub btnCancelarT_Click(sender As Object, e As EventArgs) Handles btnCancelarT.Click
        btnCancelarT.Enabled = False
        btnCancelarT.Visible = False
        btnEditarT.Enabled = False
        btnIncluirT.Enabled = True
        btnSalvarT.Enabled = False
        btnExcluirT.Enabled = False
        GroupBox10.Enabled = False
        inclui_tratamento = False
        Btn_FichaCir.Enabled = False
        Btn_FichaAval.Enabled = False
        limpar_tratamento()
    End Sub

    Private Sub btnImprimirTratamento_Click(sender As Object, e As EventArgs) Handles btnImprimirTratamento.Click
        ' Nothing is printed when the patient has no treatment rows.
        If dgvTratamento.Rows.Count = 0 Then Exit Sub
        Form2.Text = "Tratamento"
        Form2.CrystalReportViewer1.ReportSource = LocalBanco & "Tratamento.rpt"
        Form2.CrystalReportViewer1.LogOnInfo.Item(0).ConnectionInfo.Password = "REPORT_PASSWORD"
        Form2.CrystalReportViewer1.ToolPanelView = ToolPanelViewType.GroupTree
        ' The report is limited to the patient selected in dgvDados. That grid must have a current
        ' row, or this line throws.
        Form2.CrystalReportViewer1.SelectionFormula = "{CADASTRO.ID_CADASTRO}=" & dgvDados(0, dgvDados.CurrentRow.Index).Value
        Form2.ShowDialog()
        ' ShowDialog blocks until the viewer closes, so the filter is cleared only afterwards.
        ' This stops it leaking into the next report shown in Form2.
        Form2.CrystalReportViewer1.SelectionFormula = ""
    End Sub
End Class
