''' <summary>
''' Drives Form1's treatment editor (TabPage5) and attendance editor (TabPage4) for the first
''' person, all on the program's thread. Hours typed into masked boxes are validated: 2530 is
''' rejected with a message, 0830 is accepted and shown back as 08:30. Treatment numbers are
''' zero-padded to five digits, and attendance numbers count from 1 per person and treatment.
''' Recusar adds a trigger that aborts one kind of write, so a failure shows only the error message
''' and leaves the save or delete button enabled; after Aceitar the retry succeeds. Deleting a
''' treatment also removes its attendance rows.
''' </summary>
Public Class TratamentoTestes

    <Fact>
    Public Sub Tratamento_valida_horas_numera_mostra_edita_exclui_e_cancela()
        Iniciar()
        Consultar("INSERT INTO cadastro (nm_nome, nm_nome_l) VALUES ('Ana', 'ANA')")
        Consultar("INSERT INTO presenca (id_cadastro, id_tratamento, id_presenca) VALUES (1, 1, 1), (1, 2, 1)")
        NaInterface(Sub()
            Dim f = Forms.Form1
            AbrirFicha(f.TabPage5)
            f.btnIncluirT.PerformClick()
            f.chk_energizacao.Checked = True
            Responder(Sub() f.btnSalvarT.PerformClick(), DialogResult.OK)
            f.btnIncluirT.PerformClick()
            f.dtp_tratamento.Value = #12/1/2026#
            f.chk_cirurgia.Checked = True
            f.Num_cirurgia.Value = 3
            f.chkTer.Checked = True
            f.chk_operacao.Checked = True
            Assert.True(f.GroupBox5.Visible)
            f.dtpOperacaoFC.Value = #12/22/2026#
            f.msk_hroperacao.Text = "1430"
            f.mskhrter.Text = "2530"
            Dim vistos = Responder(Sub() f.btnSalvarT.PerformClick(), DialogResult.OK)
            f.mskhrter.Text = "0830"
            vistos.AddRange(Responder(Sub() f.btnSalvarT.PerformClick(), DialogResult.OK))
            Assert.Equal({"Favor fornecer uma hora válida para TER.", "Registros Atualizados com Sucesso."}, vistos)
            Assert.Equal({"00002", "01/12/2026", 3L, True, "08:30", "22/12/2026 00:00:00", "14:30"}, {f.dgvTratamento(0, 1).Value, f.dgvTratamento(1, 1).Value, f.dgvTratamento(4, 1).Value, f.dgvTratamento(10, 1).Value, f.dgvTratamento(13, 1).Value, f.dgvTratamento(14, 1).Value, f.dgvTratamento(15, 1).Value})
            Clicar(f.dgvTratamento, 1)
            Assert.Equal({#12/1/2026#, #12/22/2026#, "08:30", "14:30", 3D, True, True}, {f.dtp_tratamento.Value, f.dtpOperacaoFC.Value, f.mskhrter.Text, f.msk_hroperacao.Text, f.Num_cirurgia.Value, f.chkTer.Checked, f.chk_operacao.Checked})
            f.btnEditarT.PerformClick()
            f.Num_cirurgia.Value = 5
            f.chk_operacao.Checked = False
            ' Writes that fail: the error alone, and Salvar stays.
            Recusar("UPDATE ON tratamento")
            Assert.StartsWith("Error Update:", Assert.Single(Responder(Sub() f.btnSalvarT.PerformClick(), DialogResult.OK)))
            Assert.True(f.btnSalvarT.Enabled)
            Aceitar()
            Responder(Sub() f.btnSalvarT.PerformClick(), DialogResult.OK)
            Assert.Equal({5L, ""}, {f.dgvTratamento(4, 1).Value, f.dgvTratamento(14, 1).Value})
            Clicar(f.dgvTratamento, 0)
            Recusar("DELETE ON presenca")
            Assert.Equal(2, Responder(Sub() f.btnExcluirT.PerformClick(), DialogResult.Yes, DialogResult.OK).Count)
            Aceitar()
            Responder(Sub() f.btnExcluirT.PerformClick(), DialogResult.Yes, DialogResult.OK)
            Assert.Equal({"00002"}, Coluna(f.dgvTratamento, 0))
            f.btnIncluirT.PerformClick()
            f.btnCancelarT.PerformClick()
            Assert.False(f.GroupBox10.Enabled)
        End Sub)
        Assert.Equal({2L}, Consultar("SELECT id_tratamento FROM presenca").Select(Function(l) l(0)))
    End Sub

    <Fact>
    Public Sub Presenca_numerada_por_pessoa_e_tratamento_editada_e_excluida()
        Iniciar()
        Consultar("INSERT INTO cadastro (nm_nome, nm_nome_l) VALUES ('Ana', 'ANA'), ('Bia', 'BIA')")
        Consultar("INSERT INTO tratamento (id_cadastro, id_tratamento, dt_tratamento) VALUES (1, 1, '2026-12-01 00:00:00'), (1, 2, NULL), (2, 2, NULL), (2, 3, NULL)")
        Consultar("INSERT INTO presenca (id_cadastro, id_tratamento, id_presenca) VALUES (2, 2, 7)")
        NaInterface(Sub()
            Dim f = Forms.Form1
            AbrirFicha(f.TabPage4)
            For Each dia In {1, 2, 3}
                f.btn_incP.PerformClick()
                f.CBTrat.Text = If(dia = 1, "00001", "00002")
                f.dtp_presenca.Value = New Date(2026, 12, dia)
                f.chkCirurgia.Checked = True
                Responder(Sub() f.btn_salvarP.PerformClick(), DialogResult.OK)
            Next
            Assert.Equal({"00001", "00002", "00002"}, Coluna(f.dgvpresenca, 1))
            Assert.Equal({"1", "1", "2"}, Coluna(f.dgvpresenca, 2))
            Assert.Equal({True, False, False}, Coluna(f.dgvpresenca, 7))
            Clicar(f.dgvpresenca, 2)
            Assert.Equal({"00002", #12/3/2026#, True}, {f.CBTrat.Text, f.dtp_presenca.Value, f.chkCirurgia.Checked})
            f.btn_editarP.PerformClick()
            f.dtp_presenca.Value = #12/31/2026#
            Responder(Sub() f.btn_salvarP.PerformClick(), DialogResult.OK)
            ' Moved onto treatment 1, whose attendance 1 exists: the error alone, and Salvar stays.
            Clicar(f.dgvpresenca, 1)
            f.btn_editarP.PerformClick()
            f.CBTrat.Text = "00001"
            Dim vistos = Responder(Sub() f.btn_salvarP.PerformClick(), DialogResult.OK)
            Assert.StartsWith("Error Update:", Assert.Single(vistos))
            Assert.True(f.btn_salvarP.Enabled)
            Clicar(f.dgvpresenca, 0)
            Recusar("DELETE ON presenca")
            Assert.Equal(2, Responder(Sub() f.btnDeletarP.PerformClick(), DialogResult.Yes, DialogResult.OK).Count)
            Assert.True(f.btnDeletarP.Enabled)
            Aceitar()
            Responder(Sub() f.btnDeletarP.PerformClick(), DialogResult.Yes, DialogResult.OK)
            Assert.Equal({"02/12/2026", "31/12/2026"}, Coluna(f.dgvpresenca, 3))
            ' Bia's treatments are 2 and 3: both listed, the last chosen.
            Clicar(f.dgvDados, 1)
            Assert.Empty(Responder(Sub() f.btn_incP.PerformClick()))
            Assert.Equal({"00002", "00003", "00003"}, {f.CBTrat.Items(0), f.CBTrat.Items(1), f.CBTrat.Text})
        End Sub)
    End Sub

End Class
