''' <summary>
''' Exercises Form1's person register: listing and search, opening a record with photo and age,
''' inclusion with its checks, editing, deletion with every related row, and filling the clean-name
''' column. Each test calls Iniciar, seeds cadastro and its related tables through Consultar, drives
''' the controls inside NaInterface, and checks grids, labels and message texts, then the stored
''' rows. The grid shows names upper-cased with their accents, and searches are matched without
''' accents, so "araújo" finds ÁLVARO ARAÚJO. Form messages are answered by Responder, and a refused
''' table operation set by Recusar shows how a failed write is reported.
''' </summary>
Public Class CadastroTestes

    <Fact>
    Public Sub Lista_por_nome_e_busca_pelo_nome_limpo()
        Iniciar()
        ' The rows go in out of order and in mixed case; the grid sorts them Álvaro, Bruno, Carla.
        Consultar("INSERT INTO cadastro (nm_nome, nm_nome_l) VALUES ('Carla Cação', 'CARLA CACAO'), ('bruno', 'BRUNO'), ('Álvaro Araújo', 'ALVARO ARAUJO')")
        NaInterface(Sub()
            Dim f = Forms.Form1
            f.btnAtualizar.PerformClick()
            Assert.Equal({"ÁLVARO ARAÚJO", "BRUNO", "CARLA CAÇÃO"}, Coluna(f.dgvDados, 1))
            f.txtProcura.Text = "araújo"
            f.btnAtualizar.PerformClick()
            Assert.Equal({"ÁLVARO ARAÚJO"}, Coluna(f.dgvDados, 1))
            ' With buscadinamica at 3, typing three characters filters the grid without clicking
            ' Atualizar.
            buscadinamica = 3
            f.txtProcura.Text = "Caç"
            Assert.Equal({"CARLA CAÇÃO"}, Coluna(f.dgvDados, 1))
        End Sub)
    End Sub

    <Fact>
    Public Sub Abre_a_ficha_com_foto_idade_tratamentos_e_presencas()
        Iniciar()
        ' Bia was born thirty years ago tomorrow, and has no CPF and no photo name.
        Consultar("INSERT INTO cadastro (nm_nome, nm_nome_l, dt_nascimento, nu_cpf, cd_sexo, nm_foto) VALUES ('Ana', 'ANA', '1990-05-02 00:00:00', '529.982.247-25', 3, 'ana.png'), ('Bia', 'BIA', '" & Date.Today.AddYears(-30).AddDays(1).ToString("yyyy-MM-dd") & " 00:00:00', NULL, 0, '')")
        Consultar("INSERT INTO tratamento (id_cadastro, id_tratamento) VALUES (1, 1)")
        Consultar("INSERT INTO presenca (id_cadastro, id_tratamento, id_presenca) VALUES (1, 1, 1)")
        NaInterface(Sub()
            Dim f = Forms.Form1
            ' A 2×3 picture, so a width of 2 in the picture box identifies Ana's photo.
            Using foto As New Drawing.Bitmap(2, 3)
                foto.Save(caminhoImagens & "ana.png")
            End Using
            ' MostraIdade makes the age group box visible, as asserted below.
            MostraIdade = True
            AbrirFicha(f.TabPage1)
            ' The double-click opens the record on TabPage2 and fills it from the first row.
            Disparar(f.dgvDados, "OnDoubleClick", EventArgs.Empty)
            Assert.Same(f.TabPage2, f.TabControl1.SelectedTab)
            Assert.Equal({"00001", "Ana", "02/05/1990", "529.982.247-25", "FEM", CalculaIdade(#5/2/1990#)}, {f.lblId_cadastro.Text, f.txtnome.Text, f.mskdtnascimento.Text, f.mskCPF.Text, f.cbsexo.Text, f.lblIdade.Text})
            Assert.Equal({True, 2, 1, 1}, {f.GBIdade.Visible, f.picImagem.Image.Width, f.dgvTratamento.RowCount, f.dgvpresenca.RowCount})
            f.btnProximo.PerformClick()
            ' A width of 1 shows that Ana's picture was not kept for Bia.
            Assert.Equal({"Bia", 1, 0}, {f.txtnome.Text, f.picImagem.Image.Width, f.dgvTratamento.RowCount})
            ' Birthday tomorrow: one month short of a year, never 12 months.
            Assert.StartsWith("29 anos, 11 meses e ", f.lblIdade.Text)
            f.btnAnterior.PerformClick()
            Assert.Equal("Ana", f.txtnome.Text)
        End Sub)
    End Sub

    <Fact>
    Public Sub Inclui_validando_CPF_email_e_nome()
        Iniciar()
        NaInterface(Sub()
            Dim f = Forms.Form1
            f.TabControl1.SelectedTab = f.TabPage2
            f.btnAdicionar.PerformClick()
            f.btncancelar.PerformClick()
            f.btnAdicionar.PerformClick()
            ' Each save below fails on one field, which is then corrected, so the messages show
            ' the order of the checks: CPF, then e-mail, then name.
            f.mskCPF.Text = "11122233344"
            f.txtemail.Text = "sem arroba"
            Dim vistos = Responder(Sub() f.btnSalvar.PerformClick(), DialogResult.OK)
            f.mskCPF.Text = "52998224725"
            vistos.AddRange(Responder(Sub() f.btnSalvar.PerformClick(), DialogResult.OK))
            f.txtemail.Text = "jose@ex.com"
            vistos.AddRange(Responder(Sub() f.btnSalvar.PerformClick(), DialogResult.OK))
            f.txtnome.Text = "José d'Ávila"
            ' Typed as digits only, and read back as 15/03/1980.
            f.mskdtnascimento.Text = "15031980"
            f.cbsexo.Text = "MASC"
            vistos.AddRange(Responder(Sub() f.btnSalvar.PerformClick(), DialogResult.OK))
            Assert.Equal({"CPF inválido.", "E-mail inválido.", "Nome não pode ser vazio.", "Registros Atualizados com Sucesso."}, vistos)
            Assert.Equal({"00001", "JOSÉ D'ÁVILA", "15/03/1980", "MASC"}, {f.dgvDados(0, 0).Value, f.dgvDados(1, 0).Value, f.dgvDados(2, 0).Value, f.dgvDados(3, 0).Value})
        End Sub)
        ' The clean name drops both the accent and the apostrophe; the CPF is stored with its
        ' mask.
        Assert.Equal({"JOSE DAVILA", "529.982.247-25", "jose@ex.com"}, Consultar("SELECT nm_nome_l, nu_cpf, tx_email FROM cadastro")(0))
    End Sub

    <Fact>
    Public Sub Edita_a_ficha()
        Iniciar()
        Consultar("INSERT INTO cadastro (nm_nome, nm_nome_l, dt_nascimento) VALUES ('Ana', 'ANA', '1990-05-02 00:00:00')")
        NaInterface(Sub()
            Dim f = Forms.Form1
            AbrirFicha(f.TabPage2)
            f.btnEditar.PerformClick()
            f.txtnome.Text = "Ana Lúcia"
            f.mskdtnascimento.Text = "03041991"
            f.txtcidade.Text = "Recife"
            Responder(Sub() f.btnSalvar.PerformClick(), DialogResult.OK)
        End Sub)
        ' nm_nome keeps the typed case and accents, while nm_nome_l is upper-case without them.
        Assert.Equal({"Ana Lúcia", "ANA LUCIA", #4/3/1991#, "Recife"}, Consultar("SELECT nm_nome, nm_nome_l, dt_nascimento, nm_cidade FROM cadastro")(0))
    End Sub

    <Fact>
    Public Sub Exclui_a_pessoa_com_tratamentos_presencas_desencarnados_e_dependentes()
        Iniciar()
        Consultar("INSERT INTO cadastro (nm_nome, nm_nome_l) VALUES ('Ana', 'ANA')")
        Consultar("INSERT INTO tratamento (id_cadastro, id_tratamento) VALUES (1, 1)")
        Consultar("INSERT INTO presenca (id_cadastro, id_tratamento, id_presenca) VALUES (1, 1, 1)")
        Consultar("INSERT INTO desencarnados (id_cadastro, id_desenc, nm_nome) VALUES (1, 1, 'Pedro')")
        Consultar("INSERT INTO dependente (id_cadastro, id_dependente, nm_nome) VALUES (1, 1, 'Lia')")
        NaInterface(Sub()
            AbrirFicha(Forms.Form1.TabPage2)
            ' A delete that fails: the error alone, and Excluir stays.
            Recusar("DELETE ON presenca")
            Dim recusa = Responder(Sub() Forms.Form1.btnDeletar.PerformClick(), DialogResult.Yes, DialogResult.OK)
            ' Two texts: the confirmation, then the error, with no success message.
            Assert.Equal(2, recusa.Count)
            Assert.StartsWith("Error Update:", recusa(1))
            Assert.True(Forms.Form1.btnDeletar.Enabled)
            Aceitar()
            ' After Aceitar, the same deletion goes through.
            Dim vistos = Responder(Sub() Forms.Form1.btnDeletar.PerformClick(), DialogResult.Yes, DialogResult.OK)
            Assert.StartsWith("Tem certeza que deseja excluir o cadastro 00001, de ANA?", vistos(0))
            Assert.Equal({"Registros Atualizados com Sucesso."}, vistos.Skip(1))
        End Sub)
        ' No row for the person is left in any of the five tables.
        Assert.Empty(Consultar("SELECT id_cadastro FROM cadastro UNION ALL SELECT id_cadastro FROM tratamento UNION ALL SELECT id_cadastro FROM presenca UNION ALL SELECT id_cadastro FROM desencarnados UNION ALL SELECT id_cadastro FROM dependente"))
    End Sub

    <Fact>
    Public Sub Preenche_o_nome_limpo_de_todos()
        Iniciar()
        ' Both rows start with no clean name.
        Consultar("INSERT INTO cadastro (nm_nome) VALUES ('João Araújo'), ('Zé')")
        NaInterface(Sub()
            Forms.Form1.btnPreencherNomeLimpo.Visible = True
            Forms.Form1.btnPreencherNomeLimpo.PerformClick()
        End Sub)
        ' The button removes accents but keeps the case, unlike saving from the form, which
        ' upper-cases it.
        Assert.Equal({"Joao Araujo", "Ze"}, Consultar("SELECT nm_nome_l FROM cadastro ORDER BY id_cadastro").Select(Function(l) l(0)))
    End Sub

End Class
