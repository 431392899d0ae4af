''' <summary>
''' Checks which Crystal report each print button opens and with which selection formula and
''' parameters, by reading the lines Form2's viewer shows. Relatorio runs a click through Responder
''' and answers the windows in antes first. It then copies the viewer text from the next window,
''' closes that window and splits the text on CR/LF, dropping empty lines. DaFicha starts as
''' administrator, adds Ana with one treatment full of surgery data and one empty, opens her record
''' on the chosen tab, clicks the first treatment and prints. Dates come back in pt-BR form, missing
''' ones as underscore masks.
''' </summary>
Public Class RelatoriosTestes

    Private Shared ReadOnly DaAna As String = "Fórmula de seleção: {CADASTRO.ID_CADASTRO}=00001"

    ''' <summary>Runs clique, answers first the windows in antes, and gives back the lines Form2 showed.</summary>
    Private Shared Function Relatorio(clique As Action, ParamArray antes As Object()) As String()
        Dim texto = ""
        Responder(clique, antes.Append(CType(Sub(janela)
                                                  texto = Forms.Form2.CrystalReportViewer1.Text
                                                  janela.Close()
                                              End Sub, Action(Of Form))).ToArray())
        Return texto.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ''' <summary>
    ''' Ana, with treatment 1 (operation on 22/12/2026 at 14:30) and treatment 2 (none): her record
    ''' open, treatment 1 clicked, tab aba shown; then a click on botao. Gives back Form2's lines.
    ''' </summary>
    Private Shared Function DaFicha(aba As Func(Of Form1, TabPage), botao As Func(Of Form1, Button)) As String()
        Iniciar()
        Consultar("INSERT INTO cadastro (nm_nome, nm_nome_l) VALUES ('Ana', 'ANA')")
        Consultar("INSERT INTO tratamento (id_cadastro, id_tratamento, num_cirurgia, tx_sintomas, nm_medico, fl_ter, fl_qui, hr_ter, dt_operacao, hr_operacao) VALUES (1, 1, 1, 'dor', 'Dr. Luz', 1, 1, '1899-12-30 08:30:00', '2026-12-22 00:00:00', '1899-12-30 14:30:00'), (1, 2, 0, '', '', 0, 0, NULL, NULL, NULL)")
        Dim linhas As String() = Nothing
        NaInterface(Sub()
            AbrirFicha(aba(Forms.Form1))
            Clicar(Forms.Form1.dgvTratamento, 0)
            linhas = Relatorio(Sub() botao(Forms.Form1).PerformClick())
        End Sub)
        Return linhas
    End Function

    <Fact>
    Public Sub Imprimir_do_cadastro_lista_a_busca()
        Iniciar()
        NaInterface(Sub()
            Forms.Form1.txtProcura.Text = "joão"
            Assert.Equal({"Relatório: " & LocalBanco & "Lista.rpt", "Fórmula de seleção: {CADASTRO.nm_nome_l} Like '*JOAO*'"}, Relatorio(Sub() Forms.Form1.btnImprimirLista.PerformClick()).Take(2))
        End Sub)
    End Sub

    <Fact>
    Public Sub Imprimir_da_ficha()
        Dim linhas = DaFicha(Function(f) f.TabPage2, Function(f) f.btnImprimirFicha)
        Assert.Equal({"Relatório: " & LocalBanco & "Ficha.rpt", DaAna, "Parâmetros:", "  pimagem = " & caminhoImagens}, linhas)
    End Sub

    <Fact>
    Public Sub Tratamento()
        Dim linhas = DaFicha(Function(f) f.TabPage5, Function(f) f.btnImprimirTratamento).Take(2)
        Assert.Equal({"Relatório: " & LocalBanco & "Tratamento.rpt", DaAna}, linhas)
    End Sub

    <Fact>
    Public Sub Ficha_avaliacao()
        Dim linhas = DaFicha(Function(f) f.TabPage5, Function(f) f.Btn_FichaAval)
        Assert.Equal({"Relatório: " & LocalBanco & "FichaAvaliacao.rpt", DaAna, "Parâmetros:", "  pimagem = " & caminhoImagens}, linhas)
    End Sub

    <Fact>
    Public Sub Prontuario()
        Dim linhas = DaFicha(Function(f) f.TabPage5, Function(f) f.btn_prontuario)
        Assert.Equal({"Relatório: " & LocalBanco & "Prontuario.rpt", DaAna, "Parâmetros:", "  destaque = preto"}, linhas)
    End Sub

    <Fact>
    Public Sub Imprimir_da_presenca()
        Dim linhas = DaFicha(Function(f) f.TabPage4, Function(f) f.btn_ImpP).Take(2)
        Assert.Equal({"Relatório: " & LocalBanco & "Presenca.rpt", DaAna}, linhas)
    End Sub

    <Fact>
    Public Sub Ficha_cirurgica_depois_da_ficha_sem_a_formula_dela()
        DaFicha(Function(f) f.TabPage2, Function(f) f.btnImprimirFicha)
        NaInterface(Sub()
            Dim f = Forms.Form1
            f.TabControl1.SelectedTab = f.TabPage5
            Clicar(f.dgvTratamento, 0)
            Assert.Equal({"Relatório: " & LocalBanco & "FichaCirurgia.rpt", "Fórmula de seleção: ", "Parâmetros:", "  nome = ANA", "  dt_operacao = 22/12/2026", "  hr_operacao = 14:30", "  hr_curativo = 08:30", "  sintomas = Sintoma(s): dor", "  quarta = ( ) quarta-feira", "  quinta = (X) quinta-feira", "  nm_medico = DR. LUZ", "  terca = (X) terça-feira"}, Relatorio(Sub() f.Btn_FichaCir.PerformClick()))
            Clicar(f.dgvTratamento, 1)
            Assert.Equal({"  dt_operacao = __/__/____", "  hr_operacao = __:__"}, Relatorio(Sub() f.Btn_FichaCir.PerformClick()).Skip(4).Take(2))
        End Sub)
    End Sub

    <Fact>
    Public Sub Lista_de_aniversariantes()
        Iniciar()
        NaInterface(Sub() Assert.Equal({"Relatório: " & LocalBanco & "ListaAniversario.rpt", "Fórmula de seleção: "}, Relatorio(Sub() Forms.Form1.ListaAniversariantesToolStripMenuItem.PerformClick()).Take(2)))
    End Sub

    <Fact>
    Public Sub Desobsessao_lista_os_parentes_de_quem_tem_avaliacao_adiante_guarda_Listar_e_imprime()
        Iniciar()
        Consultar("INSERT INTO cadastro (nm_nome, nm_nome_l, tx_endereco, nu_numero, nm_bairro, nm_cidade, sg_estado) VALUES ('Ana', 'ANA', 'Rua A', '10', 'Centro', 'Recife', 'PE'), ('Bia', 'BIA', '', '', '', '', '')")
        Consultar("INSERT INTO tratamento (id_cadastro, id_tratamento, dt_nova_avaliacao) VALUES (1, 1, '2020-01-01'), (1, 2, '" & Today.AddDays(30).ToString("yyyy-MM-dd") & "'), (2, 1, '2020-01-01')")
        Consultar("INSERT INTO desencarnados (id_cadastro, id_desenc, nm_nome, id_afinidade) VALUES (1, 1, 'Pedro', 1), (1, 2, 'Paulo', NULL), (2, 1, 'Rui', 1)")
        Dim linhas As String() = Nothing
        NaInterface(Sub() linhas = Relatorio(Sub() Forms.Form1.DesobsessãoToolStripMenuItem.PerformClick(), CType(
            Sub(janela)
                Dim d = CType(janela, FrmDesobsessao)
                Assert.Equal({"Paulo", "Pedro"}, Coluna(d.dgvDesobsessao, 3).OrderBy(Function(n) n))
                Assert.Equal({"Ana", "Rua A, 10, Centro, Recife, PE"}, {d.dgvDesobsessao(2, 0).Value, d.dgvDesobsessao(4, 0).Value})
                Assert.Contains("Pai", Coluna(d.dgvDesobsessao, 5))
                Clicar(d.dgvDesobsessao, 0, 6)
                Assert.Equal({True, True}, {d.dgvDesobsessao(6, 0).Value, Consultar("SELECT fl_listar FROM desencarnados WHERE id_desenc = " & d.dgvDesobsessao(1, 0).Value)(0)(0)})
                d.txt_busca.Text = "bia"
                d.btn_busca.PerformClick()
                Assert.Equal("[Total : 0 registros]", d.lblrecord.Text)
                d.BeginInvoke(Sub()
                                  d.btn_imprimir.PerformClick()
                                  d.Close()
                              End Sub)
            End Sub, Action(Of Form))))
        Assert.Equal({"Relatório: " & LocalBanco & "Desobsessao.rpt", "Fórmula de seleção: {TRATAMENTO.DT_NOVA_AVALIACAO}>=CurrentDate And {DESENCARNADOS.fl_listar}=true and {CADASTRO.nm_nome_l} Like '*BIA*'"}, linhas.Take(2))
    End Sub

End Class
