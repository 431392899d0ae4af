' Backs the main form's treatment tab, report buttons and a few maintenance actions, sharing the
' form-level connection Conn, the command Cmd and the strSQL string with the rest of the class. A
' click on the treatment grid copies the selected row into the editing controls and enables the
' report buttons. Those buttons fill Crystal Reports parameters or a selection formula and show
' them in the shared Form2 viewer. Closing the form makes a dated copy of the database once per
' day, and the exit button closes the connection before quitting the application.
Imports System.Data.OleDb
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub dgvTratamento_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvTratamento.CellContentClick
        ' With an empty grid there is no current row, so the row reads below would fail.
        If dgvTratamento.Rows.Count = 0 Then
            Exit Sub
        End If


        btnEditarT.Enabled = True
        btnExcluirT.Enabled = True

        ' Empty date cells fall back to today, so a row whose first date column holds "" shows the
        ' current date. IIf evaluates both branches, so the cell value is converted to a date only
        ' after the choice is made, at assignment.
        dtp_tratamento.Value = IIf(dgvTratamento.Item(1, dgvTratamento.CurrentRow.Index).Value = "", Date.Today, dgvTratamento.Item(1, dgvTratamento.CurrentRow.Index).Value)
        dtp_inicioT2.Value = IIf(dgvTratamento.Item(2, dgvTratamento.CurrentRow.Index).Value = "", Date.Today, dgvTratamento.Item(2, dgvTratamento.CurrentRow.Index).Value)
        dtp_retornoAv2.Value = IIf(dgvTratamento.Item(3, dgvTratamento.CurrentRow.Index).Value = "", Date.Today, dgvTratamento.Item(3, dgvTratamento.CurrentRow.Index).Value)

        ' A DBNull count becomes 0, which leaves the box unchecked; a stored 3 gives 3 > 0 and
        ' checks it. Setting Checked can raise chk_cirurgia_CheckedChanged, which resets
        ' Num_cirurgia to 0, so the count must be assigned on the next line and not before.
        chk_cirurgia.Checked = IIf(IsDBNull(dgvTratamento.Item(4, dgvTratamento.CurrentRow.Index).Value), 0, dgvTratamento.Item(4, dgvTratamento.CurrentRow.Index).Value) > 0
        Num_cirurgia.Value = IIf(IsDBNull(dgvTratamento.Item(4, dgvTratamento.CurrentRow.Index).Value), 0, dgvTratamento.Item(4, dgvTratamento.CurrentRow.Index).Value)

        ' Same pattern for column 5: the check box is set first so its CheckedChanged reset does
        ' not overwrite the count loaded right after.
        chk_cirurgiaD.Checked = IIf(IsDBNull(dgvTratamento.Item(5, dgvTratamento.CurrentRow.Index).Value), 0, dgvTratamento.Item(5, dgvTratamento.CurrentRow.Index).Value) > 0
        Num_cirdist.Value = IIf(IsDBNull(dgvTratamento.Item(5, dgvTratamento.CurrentRow.Index).Value), 0, dgvTratamento.Item(5, dgvTratamento.CurrentRow.Index).Value)

        ' Same pattern for column 6 and Num_corrente.
        chk_corrente.Checked = IIf(IsDBNull(dgvTratamento.Item(6, dgvTratamento.CurrentRow.Index).Value), 0, dgvTratamento.Item(6, dgvTratamento.CurrentRow.Index).Value) > 0
        Num_corrente.Value = IIf(IsDBNull(dgvTratamento.Item(6, dgvTratamento.CurrentRow.Index).Value), 0, dgvTratamento.Item(6, dgvTratamento.CurrentRow.Index).Value)

        ' Column 7 goes to chk_energizacao and Num_energ; chk_energizacao has no CheckedChanged
        ' handler in this class.
        chk_energizacao.Checked = IIf(IsDBNull(dgvTratamento.Item(7, dgvTratamento.CurrentRow.Index).Value), 0, dgvTratamento.Item(7, dgvTratamento.CurrentRow.Index).Value) > 0
        Num_energ.Value = IIf(IsDBNull(dgvTratamento.Item(7, dgvTratamento.CurrentRow.Index).Value), 0, dgvTratamento.Item(7, dgvTratamento.CurrentRow.Index).Value)

        txtSintomas.Text = dgvTratamento.Item(8, dgvTratamento.CurrentRow.Index).Value
        txtMedico.Text = dgvTratamento.Item(9, dgvTratamento.CurrentRow.Index).Value

        ' Columns 10 to 12 hold Boolean flags for the three weekday check boxes; they are assigned
        ' directly, without a DBNull fallback.
        chkTer.Checked = dgvTratamento.Item(10, dgvTratamento.CurrentRow.Index).Value
        chkQua.Checked = dgvTratamento.Item(11, dgvTratamento.CurrentRow.Index).Value
        chkQui.Checked = dgvTratamento.Item(12, dgvTratamento.CurrentRow.Index).Value

        mskhrter.Text = dgvTratamento.Item(13, dgvTratamento.CurrentRow.Index).Value
        ' Column 14 drives two controls: the operation date, with today as the fallback, and,
        ' further down, whether chk_operacao is checked. An empty cell therefore means there is no
        ' operation date.
        dtpOperacaoFC.Value = IIf(dgvTratamento.Item(14, dgvTratamento.CurrentRow.Index).Value = "", Date.Today, dgvTratamento.Item(14, dgvTratamento.CurrentRow.Index).Value)
        msk_hroperacao.Text = dgvTratamento.Item(15, dgvTratamento.CurrentRow.Index).Value
        chk_operacao.Checked = dgvTratamento.Item(14, dgvTratamento.CurrentRow.Index).Value <> ""
        txt_qtdTratamento.Text = dgvTratamento.Item(16, dgvTratamento.CurrentRow.Index).Value

        ' The report buttons become usable only after a row has been chosen. This is also the only
        ' place in this class that re-enables Btn_FichaCir after it disables itself.
        Btn_FichaCir.Enabled = True
        Btn_FichaAval.Enabled = True
        Btn_Desencarnados.Enabled = True
    End Sub

    Private Sub btnSair_Click(sender As Object, e As EventArgs) Handles btnSair.Click
        Dim resultm As DialogResult
        resultm = MessageBox.Show(Me, "Tem certeza que deseja sair?", "Sair", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
        If resultm = DialogResult.No Then
            Exit Sub
        End If
        ' Closing only when the connection is open avoids calling Close on a connection that is
        ' already closed.
        If Conn.State = ConnectionState.Open Then
            Conn.Close()
        End If

        ' Application.Exit raises FormClosing on the open forms, so the daily backup check in
        ' Form1_FormClosing still runs after the connection is closed above.
        Application.Exit()
    End Sub

    Private Sub CadastrarUsuárioToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CadastrarUsuárioToolStripMenuItem.Click
        Form8.ShowDialog()
    End Sub

    Private Sub TrocarSenhaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TrocarSenhaToolStripMenuItem.Click
        Form9.ShowDialog()
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As System.Object,
    ByVal e As System.Windows.Forms.FormClosingEventArgs) _
    Handles Me.FormClosing

        ' The backup folder comes from the Opcoes/LocalBackup INI entry, with a fixed folder as
        ' the default. The value is joined straight to the file name, so it must end with a
        ' backslash.
        Dim iniFile As String = nomeArquivoINI()
        LocalBackup = LeArquivoINI(iniFile, "Opcoes", "LocalBackup", "")
        If LocalBackup = "" Then
            LocalBackup = "C:\DALDEROBackup\"
        End If
        ' The file name carries the day, month and four-digit year, zero-padded, as
        ' DALDERO_ddMMyyyy.accdb. This gives one backup file per calendar day.
        Dim arquivo As String = LocalBackup & "DALDERO_" & Format(Now, "ddMMyyyy") & ".accdb"

        ' A backup already present for today is kept, so fazerbackup runs at most once per day
        ' however often the form is closed.
        If Not File.Exists(arquivo) Then
            fazerbackup()
        End If
    End Sub

    Private Sub btnBuscaCEP_Click(sender As Object, e As EventArgs) Handles btnBuscaCEP.Click
        Form10.ShowDialog()
    End Sub

    Private Sub btnPreencherNomeLimpo_Click(sender As Object, e As EventArgs) Handles btnPreencherNomeLimpo.Click
        ' transferir somente nome normalizado 
        strSQL = "select id_cadastro, nm_nome from cadastro "

        ' The connection is opened on demand and left open afterwards for the rest of the form to
        ' use.
        Cmd = New OleDbCommand()
        If Conn.State = ConnectionState.Closed Then
            Conn.Open()
        End If

        Cmd.Connection = Conn
        Cmd.CommandText = strSQL
        Dim dados As OleDbDataReader = Cmd.ExecuteReader()

        ' One update command is reused for every row read, so only its text and parameters change
        ' inside the loop.
        Dim atualizaNome As OleDbCommand = New OleDbCommand()
        atualizaNome.Connection = Conn
        atualizaNome.CommandType = CommandType.Text

        ' Each row read from cadastro gets its nm_nome passed through Limpa_Texto and stored in
        ' nm_nome_l of the same row, matched by id_cadastro.
        Do While dados.Read()
            strSQL = "UPDATE cadastro SET " &
                " [nm_nome_l]=?" &
                " WHERE id_cadastro = ?"

            atualizaNome.CommandText = strSQL
            ' OleDb binds "?" placeholders by position, not by name. The parameters must be
            ' cleared for each row and re-added in placeholder order, name first and then id, or
            ' the previous row's values would stay in the collection.
            atualizaNome.Parameters.Clear()
            atualizaNome.Parameters.AddWithValue("@nm_nome_l", Limpa_Texto(dados("nm_nome").ToString()))
            atualizaNome.Parameters.AddWithValue("@id_cadastro", dados("id_cadastro"))
            atualizaNome.ExecuteNonQuery()
        Loop
        dados.Close()
        atualizaNome.Dispose()
    End Sub

    Private Sub txtcorrente_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Only digits and control keys such as Backspace get through; setting Handled drops any
        ' other key before it reaches the text box.
        If Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
    Private Sub txtcirurgia_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
    Private Sub txtenergizacao_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
    Private Sub txt_qtdATratamento_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' The only digit filter here with a Handles clause, so it keeps the treatment quantity field
    ''' numeric.
    ''' </summary>
    Private Sub txt_qtdTratamento_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_qtdTratamento.KeyPress
        If Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Restores the idle state of the presence panel: the edit group is locked, only the include
    ''' button stays active, and limpar_presenca empties the fields.
    ''' </summary>
    Private Sub btn_cancelarP_Click(sender As Object, e As EventArgs) Handles btn_cancelarP.Click
        btn_cancelarP.Enabled = False
        btn_cancelarP.Visible = False
        GroupBox8.Enabled = False
        btn_incP.Enabled = True

        btn_salvarP.Enabled = False
        btnDeletarP.Enabled = False
        btn_editarP.Enabled = False
        limpar_presenca()
    End Sub

    Private Sub btn_editarP_Click(sender As Object, e As EventArgs) Handles btn_editarP.Click

        ' "[]" and an empty label both mean no person is loaded, so there is nothing to edit.
        If lbl_nomeP.Text = "[]" Or lbl_nomeP.Text = "" Then
            Exit Sub
        Else
            If dgvpresenca.Rows.Count = 0 Then
                Exit Sub
            End If
            GroupBox8.Enabled = True
            ' Clears the shared inclui_presenca flag, then enables the save button. Include is
            ' disabled and cancel is shown so the user either saves or cancels.
            inclui_presenca = False

            btn_editarP.Enabled = False
            btnDeletarP.Enabled = False
            btn_salvarP.Enabled = True
            btn_incP.Enabled = False
            btn_cancelarP.Visible = True
            btn_cancelarP.Enabled = True
        End If

    End Sub

    Private Sub Btn_FichaCir_Click(sender As Object, e As EventArgs) Handles Btn_FichaCir.Click
        ' The button disables itself before any check, so a validation failure leaves it off until
        ' another grid row is clicked.
        Btn_FichaCir.Enabled = False
        If dgvTratamento.Rows.Count < 1 Then
            Exit Sub
        End If

        ' A fully typed time must pass validaHora. A partly typed one is accepted only when
        ' nothing but the ":" literal remains after trimming, which means the field was left
        ' blank. For example "14:3" with a digit missing is rejected.
        If msk_hroperacao.MaskFull = True Then
            If validaHora(msk_hroperacao.Text) = False Then
                MessageBox.Show("Favor fornecer uma hora válida para operação.", "Erro na hora")
                Exit Sub
            End If

        Else
            If Trim(msk_hroperacao.Text) <> ":" Then
                MessageBox.Show("Favor fornecer uma hora válida para operação.", "Erro na hora")
                Exit Sub
            End If

        End If
        'teste hora curativo
        If mskhrter.MaskFull = True Then
            If validaHora(mskhrter.Text) = False Then
                MessageBox.Show("Favor fornecer uma hora válida para operação.", "Erro na hora")
                Exit Sub
            End If

        Else
            If Trim(mskhrter.Text) <> ":" Then
                MessageBox.Show("Favor fornecer uma hora válida para operação.", "Erro na hora")
                Exit Sub
            End If

        End If

        Form2.Text = "Ficha Cirúrgica"
        Dim parametros As New ParameterFields()
        Dim campo_Nome As New ParameterField()
        Dim campo_dt_operacao As New ParameterField()
        Dim campo_hr_operacao As New ParameterField()
        Dim campo_hr_curativo As New ParameterField()
        Dim campo_sintomas As New ParameterField()
        Dim campo_quarta As New ParameterField()
        Dim campo_quinta As New ParameterField()
        Dim campo_nm_medico As New ParameterField()
        Dim campo_terca As New ParameterField()

        Dim nome As New ParameterDiscreteValue()
        Dim dt_operacao As New ParameterDiscreteValue()
        Dim hr_operacao As New ParameterDiscreteValue()
        Dim hr_curativo As New ParameterDiscreteValue()
        Dim sint As New ParameterDiscreteValue()
        Dim qua As New ParameterDiscreteValue()
        Dim quin As New ParameterDiscreteValue()
        Dim medico As New ParameterDiscreteValue()
        Dim ter As New ParameterDiscreteValue()

        ' Blank inputs become fill-in lines so the printed form can be completed by hand: 50
        ' underscores for the name, 45 for the doctor and 400 after "Sintoma(s): ".
        Dim p_nome As String = IIf(lbl_nomeT.Text = "", StrDup(50, "_"), lbl_nomeT.Text)
        ' The operation date is printed only when chk_operacao is checked, which the grid click
        ' sets from column 14. Otherwise a "__/__/____" blank is used.
        Dim p_dt_op As String = IIf(chk_operacao.Checked = True, Format(dtpOperacaoFC.Value, "dd/MM/yyyy"), "__/__/____")
        Dim p_hr_op As String = IIf(msk_hroperacao.MaskFull = True, msk_hroperacao.Text, "__:__")
        Dim p_hr_curativo As String = IIf(mskhrter.MaskFull = True, mskhrter.Text, "__:__")
        Dim p_sintomas As String = "Sintoma(s): " & IIf(txtSintomas.Text = "", StrDup(400, "_"), txtSintomas.Text)
        ' Each weekday prints as a marked or unmarked option, "(X)" or "( )", ahead of the day
        ' name.
        Dim p_quarta As String = IIf(chkQua.Checked = True, "(X) quarta-feira", "( ) quarta-feira")
        Dim p_quinta As String = IIf(chkQui.Checked = True, "(X) quinta-feira", "( ) quinta-feira")
        Dim p_medico As String = IIf(txtMedico.Text = "", StrDup(45, "_"), txtMedico.Text.ToUpper)
        Dim p_terca As String = IIf(chkTer.Checked = True, "(X) terça-feira", "( ) terça-feira")

        ' Each ParameterFieldName must match a parameter defined in FichaCirurgia.rpt, and each
        ' field carries exactly one discrete value.
        campo_Nome.ParameterFieldName = "nome"
        nome.Value = p_nome
        campo_Nome.CurrentValues.Add(nome)
        parametros.Add(campo_Nome)

        campo_dt_operacao.ParameterFieldName = "dt_operacao"
        dt_operacao.Value = p_dt_op
        campo_dt_operacao.CurrentValues.Add(dt_operacao)
        parametros.Add(campo_dt_operacao)

        campo_hr_operacao.ParameterFieldName = "hr_operacao"
        hr_operacao.Value = p_hr_op
        campo_hr_operacao.CurrentValues.Add(hr_operacao)
        parametros.Add(campo_hr_operacao)

        campo_hr_curativo.ParameterFieldName = "hr_curativo"
        hr_curativo.Value = p_hr_curativo
        campo_hr_curativo.CurrentValues.Add(hr_curativo)
        parametros.Add(campo_hr_curativo)

        campo_sintomas.ParameterFieldName = "sintomas"
        sint.Value = p_sintomas
        campo_sintomas.CurrentValues.Add(sint)
        parametros.Add(campo_sintomas)

        campo_quarta.ParameterFieldName = "quarta"
        qua.Value = p_quarta
        campo_quarta.CurrentValues.Add(qua)
        parametros.Add(campo_quarta)

        campo_quinta.ParameterFieldName = "quinta"
        quin.Value = p_quinta
        campo_quinta.CurrentValues.Add(quin)
        parametros.Add(campo_quinta)

        campo_nm_medico.ParameterFieldName = "nm_medico"
        medico.Value = p_medico
        campo_nm_medico.CurrentValues.Add(medico)
        parametros.Add(campo_nm_medico)

        campo_terca.ParameterFieldName = "terca"
        ter.Value = p_terca
        campo_terca.CurrentValues.Add(ter)
        parametros.Add(campo_terca)

        ' Parameters are assigned before the report source and before ShowDialog, so the viewer
        ' opens the report with them already filled.
        Form2.CrystalReportViewer1.ParameterFieldInfo = parametros

        Form2.CrystalReportViewer1.ReportSource = LocalBanco & "FichaCirurgia.rpt"
        Form2.Ficha1.ReportOptions.EnableSaveDataWithReport = False
        Form2.CrystalReportViewer1.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None

        Form2.ShowDialog()
    End Sub

    Private Sub Btn_FichaAval_Click(sender As Object, e As EventArgs) Handles Btn_FichaAval.Click

        Form2.Text = "Ficha de Avaliação"
        ' Form2's caption is changed before this guard, so an empty grid still leaves the new
        ' title on the shared viewer form.
        If dgvTratamento.Rows.Count < 1 Then
            Exit Sub
        End If

        Dim parametros As New ParameterFields()

        Dim campo_pimagem As New ParameterField()

        Dim pimagem As New ParameterDiscreteValue()

        'imagens
        campo_pimagem.ParameterFieldName = "pimagem"
        ' Passes caminhoImagens to the report's pimagem parameter.
        pimagem.Value = caminhoImagens
        campo_pimagem.CurrentValues.Add(pimagem)
        parametros.Add(campo_pimagem)

        Form2.CrystalReportViewer1.ParameterFieldInfo = parametros

        Form2.CrystalReportViewer1.ReportSource = LocalBanco & "FichaAvaliacao.rpt"
        Form2.CrystalReportViewer1.LogOnInfo(0).ConnectionInfo.Password = "YOUR_DB_PASSWORD"

        ' The record shown comes from column 0 of the current dgvDados row, not from the treatment
        ' grid. An id of 42 gives the formula {CADASTRO.ID_CADASTRO}=42.
        Form2.CrystalReportViewer1.SelectionFormula = "{CADASTRO.ID_CADASTRO}=" & dgvDados.Item(0, dgvDados.CurrentRow.Index).Value

        Form2.Ficha1.ReportOptions.EnableSaveDataWithReport = False
        Form2.CrystalReportViewer1.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
        Form2.ShowDialog()
        ' Form2 is shared by the report buttons, so the filter is cleared after the dialog closes
        ' to keep it from carrying over to the next report.
        Form2.CrystalReportViewer1.SelectionFormula = ""
        Form2.CrystalReportViewer1.ResetText()
    End Sub

    Private Sub Btn_Desencarnados_Click(sender As Object, e As EventArgs) Handles Btn_Desencarnados.Click
        If lbl_nomeT.Text = "[]" Or lbl_nomeT.Text = "" Then
            Exit Sub
        End If
        ' The id and name are copied into Form3 before ShowDialog, so they are set when the dialog
        ' opens.
        Form3.id_cadastro = lblId_cadastro.Text
        Form3.lblnome.Text = lbl_nomeT.Text
        Form3.ShowDialog()
    End Sub

    Private Sub mskdtnascimento_TextChanged(sender As Object, e As EventArgs) Handles mskdtnascimento.TextChanged
        Try

            ' Age is computed only once every mask position is filled. A partly typed date clears
            ' the label instead.
            If mskdtnascimento.MaskFull = True Then
                lblIdade.Text = CalculaIdade(CDate(mskdtnascimento.Text))
            Else
                lblIdade.Text = ""
            End If
        Catch ex As Exception
            ' Any conversion error from CDate or CalculaIdade, such as a complete but impossible
            ' day and month, shows this message and leaves the label as it was.
            MessageBox.Show("Data de nascimento inválida.")
        End Try
    End Sub

    Private Sub DesobsessãoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DesobsessãoToolStripMenuItem.Click
        FrmDesobsessao.ShowDialog()
    End Sub

    Private Sub CuraToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CuraToolStripMenuItem.Click
        FrmCuraIrrPrece.ShowDialog()
    End Sub

    Private Sub btnDependente_Click(sender As Object, e As EventArgs) Handles btnDependente.Click
        If lbl_nomeT.Text = "[]" Or lbl_nomeT.Text = "" Then
            Exit Sub
        End If
        ' Same hand-off as the previous button, but to FrmDependente.
        FrmDependente.id_cadastro = lblId_cadastro.Text
        FrmDependente.lblnome.Text = lbl_nomeT.Text
        FrmDependente.ShowDialog()
    End Sub

    Private Sub btn_prontuario_Click(sender As Object, e As EventArgs) Handles btn_prontuario.Click


        Form2.Text = "Prontuário"

        Dim parametros As New ParameterFields()

        Dim campo_destaque As New ParameterField()

        Dim destaque_cor As New ParameterDiscreteValue()

        ' An empty CorDestaque setting falls back to "preto" for the report's destaque parameter.
        destaque_cor.Value = IIf(CorDestaque = "", "preto", CorDestaque)
        campo_destaque.ParameterFieldName = "destaque"
        campo_destaque.CurrentValues.Add(destaque_cor)
        parametros.Add(campo_destaque)

        Form2.CrystalReportViewer1.ParameterFieldInfo = parametros
        Form2.Ficha1.ReportOptions.EnableSaveDataWithReport = False
        Form2.CrystalReportViewer1.ReportSource = LocalBanco & "Prontuario.rpt"
        ' The chart is filtered to the person selected in dgvDados, and the filter is cleared
        ' again after the dialog closes.
        Form2.CrystalReportViewer1.SelectionFormula = "{CADASTRO.ID_CADASTRO}=" & dgvDados.Item(0, dgvDados.CurrentRow.Index).Value
        Form2.CrystalReportViewer1.LogOnInfo(0).ConnectionInfo.Password = "YOUR_DB_PASSWORD"
        Form2.CrystalReportViewer1.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
        Form2.ShowDialog()
        Form2.CrystalReportViewer1.SelectionFormula = ""
    End Sub
    Private Sub chk_cirurgia_CheckedChanged(sender As Object, e As EventArgs) Handles chk_cirurgia.CheckedChanged
        ' The count box appears only while its check box is ticked.
        If chk_cirurgia.Checked = True Then
            Num_cirurgia.Visible = True
            Num_cirurgia.Enabled = True
        Else
            Num_cirurgia.Enabled = False
            Num_cirurgia.Visible = False
        End If
        ' The count is reset to 0 in both branches. Unticking discards the number, and ticking
        ' starts it from zero, which is why the grid click loads counts after setting Checked.
        Num_cirurgia.Value = 0
    End Sub
    Private Sub chk_cirurgiaD_CheckedChanged(sender As Object, e As EventArgs) Handles chk_cirurgiaD.CheckedChanged
        ' Same show, hide and reset behavior for the distance-surgery count.
        If chk_cirurgiaD.Checked = True Then
            Num_cirdist.Visible = True
            Num_cirdist.Enabled = True
        Else
            Num_cirdist.Enabled = False
            Num_cirdist.Visible = False
        End If
        Num_cirdist.Value = 0
    End Sub
    Private Sub chk_corrente_CheckedChanged(sender As Object, e As EventArgs) Handles chk_corrente.CheckedChanged
        ' Same show, hide and reset behavior for the current count.
        If chk_corrente.Checked = True Then
            Num_corrente.Visible = True
            Num_corrente.Enabled = True
        Else
            Num_corrente.Enabled = False
            Num_corrente.Visible = False
        End If
        Num_corrente.Value = 0
    End Sub

End Class
