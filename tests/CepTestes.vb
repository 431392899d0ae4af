Imports System.Reflection
Imports Mono.Data.Sqlite

''' <summary>
''' Covers the CEP lookup window Form10, used alone or from Form1's address fields, and the About
''' box.
''' </summary>
Public Class CepTestes

    <Fact>
    Public Sub Busca_CEP_acha_o_CEP_pela_rua_e_preenche_o_endereco_da_ficha()
        Iniciar()
        NaInterface(
            Sub()
                Dim form1 = Forms.Form1
                ' Searches by street and double-clicks the first result, which closes the lookup
                ' and fills Form1.
                Dim buscar As Action(Of Form) =
                    Sub(f)
                        Dim busca = CType(f, Form10)
                        busca.txtLogradouro.Text = "Rio Branco"
                        busca.btnLocalizar.PerformClick()
                        DuploClique(busca.dgvCEP, 0)
                    End Sub
                form1.TabControl1.SelectedIndex = 1
                ' Adicionar leaves the record in editing, so btnBuscaCEP opens the lookup.
                form1.btnAdicionar.PerformClick()
                ' Responder returns the names of the windows it handled, here Form10 alone.
                Assert.Equal({"Form10"}, Responder(Sub() form1.btnBuscaCEP.PerformClick(), buscar))
                Assert.Equal({"20040020", "Avenida Rio Branco", "Centro", "Rio de Janeiro", "RJ"},
                             {form1.txtCEP.Text, form1.txtendereco.Text, form1.txtbairro.Text, form1.txtcidade.Text, form1.cbuf.Text})
                Assert.False(Forms.Form10.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub Busca_CEP_recusa_a_busca_vazia_filtra_pela_cidade_e_mostra_o_CEP_com_8_digitos()
        Iniciar()
        ' CEPS.accdb is opened as a SQLite database; this adds a São Paulo street with the same
        ' name, whose CEP has only 7 digits.
        Using conexao As New SqliteConnection("Data Source=" & Pasta & "CEPS.accdb"),
              comando As New SqliteCommand("INSERT INTO ceps VALUES (1012000, 'Rua', 'Rio Branco', 'Centro', 'São Paulo', 'SP')", conexao)
            conexao.Open()
            comando.ExecuteNonQuery()
        End Using
        NaInterface(
            Sub()
                Dim busca = Forms.Form10
                busca.Show()
                ' An empty street only brings a message, and the search is not run.
                Assert.Equal({"Informe o logradouro."}, Responder(Sub() busca.btnLocalizar.PerformClick(), DialogResult.OK))
                Assert.Equal(0, busca.dgvCEP.RowCount)

                ' The search ignores case and finds both streets.
                busca.txtLogradouro.Text = "rio branco"
                busca.btnLocalizar.PerformClick()
                Assert.Equal("[Total : 2 registros]", busca.lblrecord.Text)
                ' The 7-digit CEP is padded with a leading zero to 8 digits.
                Assert.Equal({"01012000", "Rua Rio Branco"}, {busca.dgvCEP(0, 1).Value, busca.dgvCEP(1, 1).Value})

                ' Adding the city leaves just the Rio de Janeiro street.
                busca.txtCidade.Text = "Rio de Janeiro"
                busca.btnLocalizar.PerformClick()
                Assert.Equal("[Total : 1 registros]", busca.lblrecord.Text)
                Assert.Equal({"20040020", "Avenida Rio Branco", "Centro", "Rio de Janeiro", "RJ"},
                             busca.dgvCEP.Rows(0).Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value))
                busca.btnSair.PerformClick()
                Assert.False(busca.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub Sobre_mostra_titulo_versao_descricao_e_copyright()
        Iniciar()
        NaInterface(
            Sub()
                Dim textos As String() = Nothing
                Dim ler As Action(Of Form) =
                    Sub(f)
                        Dim sobre = CType(f, AboutBox1)
                        textos = {sobre.lblTitulo.Text, sobre.lblVersao.Text, sobre.txtDescricao.Text, sobre.lblCopyright.Text}
                        sobre.btnOK.PerformClick()
                    End Sub
                Assert.Equal({"AboutBox1"}, Responder(Sub() Forms.Form1.SobreToolStripMenuItem.PerformClick(), ler))
                Assert.Equal({"DALDERO", "Versão 1.0.0.0", "Cadastro, tratamentos e presenças do centro espírita", "Copyright © DALDERO"}, textos)
                ' Form1's title ends with the same version text the About box shows.
                Assert.EndsWith(" - " & textos(1), Forms.Form1.Text)
                Assert.False(Forms.AboutBox1.Visible)
            End Sub)
    End Sub

End Class
