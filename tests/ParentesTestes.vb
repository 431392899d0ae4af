''' <summary>
''' Exercises the deceased-relatives form (Form3) and the dependents form (FrmDependente), each
''' opened from Form1 for the person selected in its grid. AbrirBruno rebuilds the database with two
''' people, logs in and selects the second, whose treatment has a review date ahead. Abrir clicks a
''' Form1 button and runs a session on the modal window, and its Finally presses btn_sair so control
''' returns even when an assertion fails. The tests save, edit, reopen and delete rows and check the
''' stored values with Consultar. They also check that deleting a person removes only that person's
''' rows and that relatives marked Listar appear in FrmDesobsessao.
''' </summary>
Public Class ParentesTestes

    ''' <summary>
    ''' Ana (1) and Bruno (2, with a treatment whose review date is ahead); Form1 shown, Bruno
    ''' picked in the list and the Avaliação/Tratamento tab open.
    ''' </summary>
    Private Sub AbrirBruno()
        NovoBanco()
        Consultar("INSERT INTO cadastro (nm_nome, nm_nome_l) VALUES ('Ana', 'ANA'), ('Bruno', 'BRUNO')")
        Consultar("INSERT INTO tratamento (id_cadastro, id_tratamento, dt_nova_avaliacao) VALUES (2, 1, '2099-01-01 00:00:00')")
        NaInterface(Sub()
                        Responder(Sub() Forms.Form1.Show(), Login("admin", "admin"), DialogResult.OK)
                        Forms.Form1.dgvDados.CurrentCell = Forms.Form1.dgvDados(0, 1)
                        Forms.Form1.TabControl1.SelectedTab = Forms.Form1.TabPage5
                    End Sub)
    End Sub

    ''' <summary>Clicks botao and runs sessao on the window it opens, then closes it with Sair.</summary>
    Private Function Abrir(Of T As Form)(botao As Func(Of Button), sessao As Action(Of T)) As List(Of String)
        Dim vistos As List(Of String) = Nothing
        NaInterface(Sub() vistos = Responder(Sub() botao().PerformClick(),
                                             CType(Sub(janela)
                                                       Try
                                                           sessao(CType(janela, T))
                                                       Finally
                                                           CType(janela.Controls("btn_sair"), Button).PerformClick()
                                                       End Try
                                                   End Sub, Action(Of Form))))
        Return vistos
    End Function

    <Fact>
    Public Sub Desencarnados_inclui_edita_imprime_reabre_e_exclui()
        AbrirBruno()
        Dim nome = "", recusa As List(Of String) = Nothing, relatorio As List(Of String) = Nothing, relatorioTexto = "", formula = ""
        Dim vistos = Abrir(Of Form3)(Function() Forms.Form1.Btn_Desencarnados,
            Sub(f)
                nome = f.lblnome.Text
                recusa = ResponderSobre(Sub() f.btn_salvar.PerformClick(), DialogResult.OK)
                f.txt_nome.Text = "José" : f.cb_afinidade.SelectedIndex = 0 : f.chk_listar.Checked = True
                f.btn_salvar.PerformClick()
                f.txt_nome.Text = "Maria" : f.cb_afinidade.SelectedIndex = 1
                f.btn_salvar.PerformClick()
                f.dgvDesencarnados.CurrentCell = f.dgvDesencarnados(1, 0)
                f.btn_editar.PerformClick()
                f.txt_nome.Text = "José Souza"
                f.btn_salvar.PerformClick()
                relatorio = ResponderSobre(Sub() f.btn_imprimir.PerformClick(),
                                  CType(Sub(r)
                                            relatorioTexto = Forms.Form2.CrystalReportViewer1.Text
                                            r.Close()
                                        End Sub, Action(Of Form)))
                formula = Forms.Form2.CrystalReportViewer1.SelectionFormula
            End Sub)
        Assert.Equal({"Form3"}, vistos)
        Assert.Equal("BRUNO", nome)
        Assert.Equal({"Informe o nome do desencarnado."}, recusa)
        Assert.Equal({"Form2"}, relatorio)
        Assert.Contains("Relatório: Desencarnados.rpt", relatorioTexto)
        Assert.Contains("Fórmula de seleção: {DESENCARNADOS.ID_CADASTRO}=2", relatorioTexto)
        Assert.Equal("", formula)
        Dim salvos = Consultar("SELECT id_desenc, nm_nome, id_afinidade, fl_listar FROM desencarnados WHERE id_cadastro = 2 ORDER BY id_desenc")
        Assert.Equal({New Object() {1L, "José Souza", 1L, True}, New Object() {2L, "Maria", 2L, False}}, salvos)

        Dim lista = "", contagem = ""
        Abrir(Of Form3)(Function() Forms.Form1.Btn_Desencarnados,
            Sub(f)
                lista = String.Join(";", f.dgvDesencarnados.Rows.Cast(Of DataGridViewRow).Select(Function(l) $"{l.Cells(0).Value} {l.Cells(1).Value} {l.Cells(3).Value} {l.Cells(4).Value}"))
                contagem = f.lblrecord.Text
                f.dgvDesencarnados.CurrentCell = f.dgvDesencarnados(1, 1)
                ResponderSobre(Sub() f.btn_excluir.PerformClick(), DialogResult.Yes)
            End Sub)
        Assert.Equal("1 José Souza Pai True;2 Maria Mãe False", lista)
        Assert.Equal("[Total : 2 registros]", contagem)
        Assert.Equal({New Object() {"José Souza"}}, Consultar("SELECT nm_nome FROM desencarnados"))
    End Sub

    <Fact>
    Public Sub Dependentes_inclui_edita_reabre_e_exclui()
        AbrirBruno()
        Dim recusa As List(Of String) = Nothing
        Dim vistos = Abrir(Of FrmDependente)(Function() Forms.Form1.btnDependente,
            Sub(f)
                recusa = ResponderSobre(Sub() f.btn_salvar.PerformClick(), DialogResult.OK)
                f.txt_nome.Text = "Carla" : f.cb_afinidade.SelectedIndex = 2 : f.chk_prece.Checked = True : f.chk_irradiacao.Checked = True
                f.btn_salvar.PerformClick()
                f.txt_nome.Text = "Davi" : f.chk_cura.Checked = True : f.chk_irradiacao.Checked = True
                f.btn_salvar.PerformClick()
                f.dgvDependente.CurrentCell = f.dgvDependente(1, 1)
                f.btn_editar.PerformClick()
                f.txt_nome.Text = "Davi Lima"
                f.btn_salvar.PerformClick()
            End Sub)
        Assert.Equal({"FrmDependente"}, vistos)
        Assert.Equal({"Informe o nome do dependente."}, recusa)
        Assert.Equal({New Object() {1L, "Carla", 3L, True, False, True}, New Object() {2L, "Davi Lima", DBNull.Value, False, True, True}},
                     Consultar("SELECT id_dependente, nm_nome, id_afinidade, fl_prece, fl_cura, fl_irradiacao FROM dependente WHERE id_cadastro = 2 ORDER BY id_dependente"))

        Dim nome = "", lista = ""
        Abrir(Of FrmDependente)(Function() Forms.Form1.btnDependente,
            Sub(f)
                nome = f.lblnome.Text
                lista = String.Join(";", f.dgvDependente.Rows.Cast(Of DataGridViewRow).Select(Function(l) String.Join(" ", l.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value))))
                f.dgvDependente.CurrentCell = f.dgvDependente(1, 0)
                ResponderSobre(Sub() f.btn_excluir.PerformClick(), DialogResult.Yes)
            End Sub)
        Assert.Equal("BRUNO", nome)
        Assert.Equal("1 Carla 3 Filho(a) True False True;2 Davi Lima   False True True", lista)
        Assert.Equal({New Object() {"Davi Lima"}}, Consultar("SELECT nm_nome FROM dependente"))

        ' Opened for Ana, the form shows her (no) dependents, not Bruno's.
        NaInterface(Sub() Forms.Form1.dgvDados.CurrentCell = Forms.Form1.dgvDados(0, 0))
        Abrir(Of FrmDependente)(Function() Forms.Form1.btnDependente, Sub(f) lista = f.lblnome.Text & " " & f.lblrecord.Text)
        Assert.Equal("ANA [Total : 0 registros]", lista)
    End Sub

    <Fact>
    Public Sub Desencarnado_marcado_Listar_aparece_na_Desobsessao()
        AbrirBruno()
        Abrir(Of Form3)(Function() Forms.Form1.Btn_Desencarnados,
            Sub(f)
                f.txt_nome.Text = "José" : f.chk_listar.Checked = True
                f.btn_salvar.PerformClick()
            End Sub)
        Dim lista = ""
        NaInterface(Sub() Responder(Sub() Forms.Form1.DesobsessãoToolStripMenuItem.PerformClick(),
                                    CType(Sub(j)
                                              lista = String.Join(";", Forms.FrmDesobsessao.dgvDesobsessao.Rows.Cast(Of DataGridViewRow).Select(Function(l) $"{l.Cells(2).Value} {l.Cells(3).Value} {l.Cells(6).Value}"))
                                              ' Sair closes this screen, even while another form is the active one.
                                              Forms.Form1.Activate()
                                              CType(j, FrmDesobsessao).btnSair.PerformClick()
                                          End Sub, Action(Of Form))))
        Assert.Equal("Bruno José True", lista)
        NaInterface(Sub() Assert.Equal({False, True}, {Forms.FrmDesobsessao.Visible, Forms.Form1.Visible}))
    End Sub

    <Fact>
    Public Sub Excluir_o_cadastro_leva_desencarnados_e_dependentes()
        AbrirBruno()
        For Each tabela In {"desencarnados (id_cadastro, id_desenc", "dependente (id_cadastro, id_dependente"}
            Consultar($"INSERT INTO {tabela}, nm_nome) VALUES (1, 1, 'da Ana'), (2, 1, 'do Bruno')")
        Next
        NaInterface(Sub()
                        Forms.Form1.TabControl1.SelectedTab = Forms.Form1.TabPage2
                        Responder(Sub() Forms.Form1.btnDeletar.PerformClick(), DialogResult.Yes, DialogResult.OK)
                    End Sub)
        Assert.Equal({New Object() {"da Ana"}, New Object() {"da Ana"}},
                     Consultar("SELECT nm_nome FROM desencarnados UNION ALL SELECT nm_nome FROM dependente"))
    End Sub

End Class
