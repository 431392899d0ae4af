''' <summary>
''' Drives Form1 and the activity windows it opens from its menus (the cura list, the agenda and the
''' presence view) against a freshly seeded database, checking both what the grids show and what is
''' stored. IniciarComPessoa seeds Ana Lima plus any extra SQL, logs in and double-clicks the first
''' grid row so that she is the loaded person. Each menu window is handled by Responder with an
''' Action(Of Form) that inspects its controls and closes it with its exit button. SalvarTratamento
''' saves a treatment from the treatment tab and returns the message texts it answered with Yes,
''' then OK. Dates come from Date.Today, so the dd/MM/yyyy texts and weekday filters hold on any run
''' day.
''' </summary>
Public Class AtividadesTestes

    ''' <summary>Starts Form1 on a database set up by sql and loads its first person.</summary>
    Private Shared Sub IniciarComPessoa(ParamArray sql As String())
        NovoBanco()
        ' Ana is inserted before the extra rows in sql, which refer to her as id_cadastro 1.
        Consultar("INSERT INTO cadastro (nm_nome, nm_nome_l) VALUES ('Ana Lima', 'ANA LIMA')")
        For Each comando In sql
            Consultar(comando)
        Next
        NaInterface(Sub()
                        ' The login window is answered with the admin credentials before Form1 is
                        ' used.
                        Responder(Sub() Forms.Form1.Show(), Login("admin", "admin"), DialogResult.OK)
                        ' The current cell must be set first, because the double-click loads the
                        ' row that holds it.
                        Forms.Form1.dgvDados.CurrentCell = Forms.Form1.dgvDados(0, 0)
                        Disparar(Forms.Form1.dgvDados, "OnDoubleClick", EventArgs.Empty)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Cura_lista_pessoas_e_dependentes_e_grava_a_marca_na_hora()
        ' Pedro is Ana's dependent (id_cadastro 1), so the list holds two people and one
        ' dependent.
        IniciarComPessoa("INSERT INTO cadastro (nm_nome, nm_nome_l) VALUES ('José Reis', 'JOSE REIS')",
                         "INSERT INTO dependente (id_cadastro, id_dependente, nm_nome, id_afinidade) VALUES (1, 1, 'Pedro Lima', 3)")
        NaInterface(Sub() Responder(Sub() Forms.Form1.CuraToolStripMenuItem.PerformClick(), CType(
            Sub(janela)
                Dim f = CType(janela, FrmCuraIrrPrece)
                ' Three rows: Ana, José and Pedro.
                Assert.Equal("[Total : 3 registros]", f.lblrecord.Text)
                f.txt_busca.Text = "lima"
                f.btn_busca.PerformClick()
                Assert.Equal({"ANA LIMA", "PEDRO LIMA"}, {f.dgvCura(2, 0).Value, f.dgvCura(2, 1).Value})
                ' Column 3 of a dependent's row shows the name of the person it belongs to.
                Assert.Equal("ANA LIMA", f.dgvCura(3, 1).Value)
                ' Clicking column 4 ticks Prece at once, with no save step; the second window
                ' checks that the ticks persisted.
                Disparar(f.dgvCura, "OnCellClick", New DataGridViewCellEventArgs(4, 0))
                Disparar(f.dgvCura, "OnCellClick", New DataGridViewCellEventArgs(4, 1))
                f.txt_busca.Clear()
                f.btn_sair.PerformClick()
            End Sub, Action(Of Form))))
        NaInterface(Sub() Responder(Sub() Forms.Form1.CuraToolStripMenuItem.PerformClick(), CType(
            Sub(janela)
                Dim f = CType(janela, FrmCuraIrrPrece)
                ' Ana, José, Pedro: Prece ticked for Ana and her dependent only.
                Assert.Equal({True, False, True}, {f.dgvCura(4, 0).Value, f.dgvCura(4, 1).Value, f.dgvCura(4, 2).Value})
                ' Ticking column 4 leaves column 5 unticked.
                Assert.False(CBool(f.dgvCura(5, 0).Value))
                f.btn_sair.PerformClick()
            End Sub, Action(Of Form))))
        ' The dependent's tick is written to the dependente table itself.
        Assert.True(CBool(Consultar("SELECT fl_prece FROM dependente")(0)(0)))
    End Sub

    ''' <summary>Includes a treatment for the loaded person with its review in dias days.</summary>
    Private Shared Function SalvarTratamento(dias As Integer) As List(Of String)
        Dim vistos As List(Of String) = Nothing
        NaInterface(Sub()
                        Dim f1 = Forms.Form1
                        ' Tab index 2 holds the treatment controls.
                        f1.TabControl1.SelectedIndex = 2
                        f1.btnIncluirT.PerformClick()
                        f1.chk_energizacao.Checked = True
                        f1.dtp_retornoAv2.Value = Date.Today.AddDays(dias)
                        ' Yes answers the question about scheduling the review, and OK answers the
                        ' success message.
                        vistos = Responder(Sub() f1.btnSalvarT.PerformClick(), DialogResult.Yes, DialogResult.OK)
                    End Sub)
        Return vistos
    End Function

    <Fact>
    Public Sub Agenda_sem_data_recebe_a_avaliacao_proposta_ate_o_comparecimento()
        IniciarComPessoa()
        ' Formatted as the agenda grid and the question show it.
        Dim avaliacao = Date.Today.AddDays(7).ToString("dd/MM/yyyy")
        NaInterface(Sub() Responder(Sub() Forms.Form1.AgendaToolStripMenuItem.PerformClick(), CType(
            Sub(janela)
                Dim f = CType(janela, Form6)
                f.txt_nome.Text = "Ana Lima"
                f.btn_incluir.PerformClick()
                f.txt_nome.Text = "Bruno Dias"
                ' Only Bruno gets a date; Ana is added without one.
                f.chk_data.Checked = True
                f.dtp_agenda.Value = Date.Today.AddDays(3)
                f.btn_incluir.PerformClick()
                ' Ana, who has no date, comes first, and her date column is empty.
                Assert.Equal({"ANA LIMA", ""}, {f.dgvGeral(1, 0).Value, f.dgvGeral(2, 0).Value})
                f.btn_sair.PerformClick()
            End Sub, Action(Of Form))))

        ' A review 7 days away is offered as the date for Ana's undated entry.
        Assert.Equal({"Agendar avaliação para o dia " & avaliacao & "?", "Registros Atualizados com Sucesso."}, SalvarTratamento(7))

        NaInterface(Sub() Responder(Sub() Forms.Form1.AgendaToolStripMenuItem.PerformClick(), CType(
            Sub(janela)
                Dim f = CType(janela, Form6)
                ' Bruno (in 3 days) comes before Ana (in 7).
                Assert.Equal("[Total : 2 registros]", f.lblrecord.Text)
                ' Ana now has the review date, which places her in row 1, after Bruno.
                Assert.Equal({"ANA LIMA", avaliacao}, {f.dgvGeral(1, 1).Value, f.dgvGeral(2, 1).Value})
                ' Clicking column 3 on Ana's row marks her as attended, which the final query
                ' shows as True.
                Disparar(f.dgvGeral, "OnCellClick", New DataGridViewCellEventArgs(3, 1))
                f.btn_sair.PerformClick()
            End Sub, Action(Of Form))))

        ' Attended: the next review is a new entry, and moving it leaves the attended one as it was.
        Assert.Equal({"Agendar avaliação para o dia " & Date.Today.AddDays(14).ToString("dd/MM/yyyy") & "?", "Registros Atualizados com Sucesso."}, SalvarTratamento(14))
        ' A pending entry 14 days away already exists, so a save with 21 days starts with that
        ' notice; the final query shows it was moved to 21.
        Assert.StartsWith("Existe agendamento para avaliação no dia " & Date.Today.AddDays(14).ToString("dd/MM/yyyy"), SalvarTratamento(21)(0))
        ' The attended entry keeps its 7-day date, and the second entry holds the moved 21-day
        ' one.
        Assert.Equal({New Object() {True, Date.Today.AddDays(7)}, New Object() {False, Date.Today.AddDays(21)}},
                     Consultar("SELECT fl_comparecimento, dt_agenda FROM agenda WHERE nm_nome = 'ANA LIMA' ORDER BY id_agenda"))
    End Sub

    <Fact>
    Public Sub Presenca_geral_lista_as_presencas_do_dia_e_os_tratamentos_do_dia_da_semana()
        ' Next Tuesday, 1 to 7 days ahead and never today: on a Tuesday (2-2+6) Mod 7 + 1 = 7, and
        ' on a Wednesday (2-3+6) Mod 7 + 1 = 6.
        Dim terca = Date.Today.AddDays(((DayOfWeek.Tuesday - Date.Today.DayOfWeek + 6) Mod 7) + 1)
        ' The review date falls the day after terca, so terca still lists the Tuesday treatment;
        ' only hr_ter's time part is shown, as 14:30.
        IniciarComPessoa("INSERT INTO tratamento (id_cadastro, id_tratamento, dt_nova_avaliacao, fl_ter, hr_ter) VALUES (1, 1, '" &
                         terca.AddDays(1).ToString("yyyy-MM-dd") & " 00:00:00', 1, '1899-12-30 14:30:00')")
        NaInterface(Sub()
                        Dim f1 = Forms.Form1
                        ' Tab index 3 holds the presence controls; the presence is recorded for
                        ' the current date.
                        f1.TabControl1.SelectedIndex = 3
                        f1.btn_incP.PerformClick()
                        f1.CBTrat.Text = "00001"
                        f1.chkCirurgia.Checked = True
                        Responder(Sub() f1.btn_salvarP.PerformClick(), DialogResult.OK)
                    End Sub)
        NaInterface(Sub() Responder(Sub() Forms.Form1.PresençaToolStripMenuItem.PerformClick(), CType(
            Sub(janela)
                Dim f = CType(janela, Form4)
                ' The ticked surgery box shows in column 4, while column 3 stays False.
                Assert.Equal({"ANA LIMA", "00001", True, False}, {f.dgvGeral(1, 0).Value, f.dgvGeral(2, 0).Value, f.dgvGeral(4, 0).Value, f.dgvGeral(3, 0).Value})
                f.dtp_data.Value = terca
                ' terca is never today, so today's presence drops out of the first grid.
                Assert.Equal(0, f.dgvGeral.RowCount)
                Assert.Equal({"ANA LIMA", "14:30"}, {f.dgvGeral2(1, 0).Value, f.dgvGeral2(4, 0).Value})
                ' Not on a Wednesday, nor once the review date has passed.
                f.dtp_data.Value = terca.AddDays(1)
                Assert.Equal("[Total : 0 registros]", f.lblrecord2.Text)
                ' A week later the review date has passed, so the treatment is not listed.
                f.dtp_data.Value = terca.AddDays(7)
                Assert.Equal(0, f.dgvGeral2.RowCount)
                f.btn_sair.PerformClick()
            End Sub, Action(Of Form))))
    End Sub

End Class
