''' <summary>
''' Drives the user-management screens through their real buttons and checks both the messages they
''' show and the database afterward. Each test starts from a new database, runs its steps inside
''' NaInterface, and gives Responder a callback that fills in whichever dialog opens. Clicar and
''' Entrar turn each click into the text of the message it raised, so a list records the dialog's
''' decisions in order. Outcomes are then confirmed through nmusuario, menu visibility or a row
''' count.
''' </summary>
Public Class UsuariosTestes

    ''' <summary>Clicks a button of the open dialog and answers the message it shows ("" when none).</summary>
    Private Shared Function Clicar(botao As Button, Optional resposta As DialogResult = DialogResult.OK) As String
        ' Joining with "|" gives one entry per click, so a click that shows no message becomes ""
        ' and two messages from one click stay in a single entry.
        Return String.Join("|", ResponderSobre(Sub() botao.PerformClick(), resposta))
    End Function

    ''' <summary>Answers LoginForm1 with a user, trying each password in turn.</summary>
    Private Shared Function Entrar(mensagens As List(Of String), usuario As String, ParamArray senhas As String()) As Action(Of Form)
        ' The handler keeps one user name and tries the passwords in the given order, adding one
        ' entry per attempt, so the last password is the one expected to close the dialog.
        Return Sub(janela)
                   Dim login = CType(janela, LoginForm1)
                   login.txt_usuario.Text = usuario
                   For Each senha In senhas
                       login.txt_senha.Text = senha
                       mensagens.Add(Clicar(login.btn_ok))
                   Next
               End Sub
    End Function

    <Fact>
    Public Sub Login_recusa_senha_errada_e_campo_vazio_e_fica_aberto()
        NovoBanco()
        Dim mensagens As New List(Of String)
        Dim vistos As List(Of String) = Nothing
        ' A wrong password, then an empty one, then the right one: the accepted click shows no
        ' message, hence the final "" in the expected list.
        NaInterface(Sub() vistos = Responder(Sub() Forms.Form1.Show(), Entrar(mensagens, "admin", "errada", "", "admin"), DialogResult.OK))
        Assert.Equal({"Usuário ou senha inválidos.", "Informe o usuário e a senha.", ""}, mensagens)
        Assert.Equal({"LoginForm1", "Serão carregados os valores padrão do sistema."}, vistos)
        Assert.Equal("admin", nmusuario)
    End Sub

    <Fact>
    Public Sub Login_cancelar_encerra_o_programa()
        NovoBanco()
        ' Application.Exit raises Form1's FormClosing, whose daily backup lands in the working folder.
        Dim copia = "C:\DALDEROBackup\DALDERO_" & Format(Now, "ddMMyyyy") & ".accdb"
        ' Records whether the dated backup already existed, so the cleanup at the end deletes only
        ' a file this test produced.
        Dim havia = IO.File.Exists(copia)
        NaInterface(Sub()
                        ' Form1 is held before Application.Run so it can be checked as disposed
                        ' once the message loop has ended.
                        Dim form1 = Forms.Form1
                        ' As the program's start does: Application.Run returns when the program ends.
                        Dim vistos = Responder(Sub() Application.Run(form1),
                                               CType(Sub(f) CType(f, LoginForm1).btn_cancelar.PerformClick(), Action(Of Form)))
                        Assert.Equal({"LoginForm1"}, vistos)
                        Assert.True(form1.IsDisposed)
                        Assert.Equal("", nmusuario)
                    End Sub)
        If Not havia Then IO.File.Delete(copia)
    End Sub

    <Fact>
    Public Sub Cadastrar_usuario_lista_inclui_exclui_e_o_usuario_entra_sem_configuracoes()
        Iniciar()
        Dim linhas As New List(Of String)
        NaInterface(Sub() Responder(Sub() Forms.Form1.CadastrarUsuárioToolStripMenuItem.PerformClick(),
            CType(Sub(f)
                      Dim form8 = CType(f, Form8)
                      ' Each entry is user name, password (also typed as confirmation) and cb_tipo
                      ' index; index 0 lists as "usuário" and 1 as "administrador" in the grid
                      ' rows checked below.
                      For Each dados In {New Object() {"joao", "s1", 0}, New Object() {"maria", "s2", 1}}
                          form8.txt_usuario.Text = dados(0)
                          form8.txt_senha.Text = dados(1)
                          form8.txt_confirma.Text = dados(1)
                          form8.cb_tipo.SelectedIndex = dados(2)
                          linhas.Add(Clicar(form8.btn_incluir))
                      Next
                      linhas.Add(form8.lblrecord.Text)
                      For Each linha As DataGridViewRow In form8.dgvUsuario.Rows
                          linhas.Add(linha.Cells(0).Value & " " & linha.Cells(1).Value)
                      Next
                      ' Row 2 is maria, after admin and joao, so the confirmation names maria, and
                      ' answering Yes takes the total from 3 to 2.
                      form8.dgvUsuario.CurrentCell = form8.dgvUsuario(0, 2)
                      linhas.Add(Clicar(form8.btn_excluir, DialogResult.Yes))
                      linhas.Add(form8.lblrecord.Text)
                      form8.btn_sair.PerformClick()
                  End Sub, Action(Of Form))))
        Assert.Equal({"Usuário cadastrado com sucesso.", "Usuário cadastrado com sucesso.", "[Total : 3 registros]",
                      "admin administrador", "joao usuário", "maria administrador",
                      "Tem certeza que deseja excluir o usuário maria?", "[Total : 2 registros]"}, linhas)
        ' The count comes back as a Long, hence 2L: admin and joao remain.
        Assert.Equal(2L, Consultar("SELECT COUNT(*) FROM usuario")(0)(0))

        ' Logging in as joao, added with type index 0, must succeed and leave the Configurações
        ' menu hidden.
        Reiniciar(Login("joao", "s1"), DialogResult.OK)
        NaInterface(Sub()
                        Assert.Equal("joao", nmusuario)
                        Assert.False(Forms.Form1.ConfiguraçõesToolStripMenuItem.Visible)
                    End Sub)
    End Sub

    <Fact>
    Public Sub Cadastrar_usuario_recusa_campo_vazio_senhas_diferentes_e_nome_existente()
        Iniciar()
        Dim mensagens As New List(Of String)
        NaInterface(Sub() Responder(Sub() Forms.Form1.CadastrarUsuárioToolStripMenuItem.PerformClick(),
            CType(Sub(f)
                      Dim form8 = CType(f, Form8)
                      ' Each case trips one check in turn: empty confirmation, differing
                      ' confirmation, then "admin", the one user already present, as the count of
                      ' 1 below confirms.
                      For Each dados In {({"joao", "s1", ""}), ({"joao", "s1", "s2"}), ({"admin", "s1", "s1"})}
                          form8.txt_usuario.Text = dados(0)
                          form8.txt_senha.Text = dados(1)
                          form8.txt_confirma.Text = dados(2)
                          mensagens.Add(Clicar(form8.btn_incluir))
                      Next
                      form8.btn_sair.PerformClick()
                  End Sub, Action(Of Form))))
        Assert.Equal({"Preencha o usuário, a senha e a confirmação.", "A senha e a confirmação não conferem.",
                      "Usuário já cadastrado."}, mensagens)
        Assert.Equal(1L, Consultar("SELECT COUNT(*) FROM usuario")(0)(0))
    End Sub

    <Fact>
    Public Sub Trocar_senha_confere_a_atual_e_vale_no_proximo_login()
        Iniciar()
        Dim mensagens As New List(Of String)
        NaInterface(Sub() Responder(Sub() Forms.Form1.TrocarSenhaToolStripMenuItem.PerformClick(),
            CType(Sub(f)
                      Dim form9 = CType(f, Form9)
                      ' Only the third case, the right current password with a matching
                      ' confirmation, changes the stored password.
                      For Each dados In {({"errada", "nova", "nova"}), ({"admin", "nova", "outra"}), ({"admin", "nova", "nova"})}
                          form9.txt_senha_atual.Text = dados(0)
                          form9.txt_nova_senha.Text = dados(1)
                          form9.txt_confirma.Text = dados(2)
                          mensagens.Add(Clicar(form9.btn_ok))
                      Next
                  End Sub, Action(Of Form))))
        Assert.Equal({"Senha atual incorreta.", "A nova senha e a confirmação não conferem.", "Senha alterada com sucesso."}, mensagens)

        mensagens.Clear()
        ' After the restart "admin" is refused and "nova" accepted without a message, so the
        ' change was saved.
        Reiniciar(Entrar(mensagens, "admin", "admin", "nova"), DialogResult.OK)
        Assert.Equal({"Usuário ou senha inválidos.", ""}, mensagens)
        Assert.Equal("admin", nmusuario)
    End Sub

End Class
