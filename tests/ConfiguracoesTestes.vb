Imports System.Drawing
Imports System.Reflection

Public Class ConfiguracoesTestes

    ''' <summary>
    ''' A fresh folder path under the temp folder, ending in a separator so file names can be
    ''' appended; it is not created here.
    ''' </summary>
    Private Shared Function Temporaria() As String
        Return IO.Path.Combine(IO.Path.GetTempPath(), "daldero_" & Guid.NewGuid().ToString("N")) & IO.Path.DirectorySeparatorChar
    End Function

    ''' <summary>
    ''' Answers Mono's file dialog: types the file name and clicks its Open button. The dialog's
    ''' thumbnail thread holds its lock while it waits in Control.Invoke, and Open stops that thread
    ''' under the same lock: messages are pumped until the lock is free, and it is held across the click.
    ''' </summary>
    Private Shared Function Escolher(arquivo As String) As Action(Of Form)
        Return Sub(janela)
                   Const privado = BindingFlags.NonPublic Or BindingFlags.Instance
                   ' The form given is the dialog's window; its private owner field holds the
                   ' FileDialog itself.
                   Dim dialogo = janela.GetType().GetField("owner", privado).GetValue(janela)
                   CType(GetType(FileDialog).GetField("fileNameComboBox", privado).GetValue(dialogo), ComboBox).Text = arquivo
                   Dim vista = GetType(FileDialog).GetField("mwfFileView", privado).GetValue(dialogo)
                   Dim miniaturas = vista.GetType().GetField("thumbCreator", privado).GetValue(vista)
                   ' With no thumbnail creator, a new object serves as the lock, which TryEnter
                   ' takes at once.
                   Dim trava = If(miniaturas Is Nothing, New Object, miniaturas.GetType().GetField("lockobject", privado).GetValue(miniaturas))
                   ' Waiting 10 ms per try and pumping messages in between lets the thumbnail
                   ' thread finish its Invoke and release the lock.
                   While Not Threading.Monitor.TryEnter(trava, 10)
                       Application.DoEvents()
                   End While
                   Try
                       CType(GetType(FileDialog).GetField("openSaveButton", privado).GetValue(dialogo), Button).PerformClick()
                   Finally
                       ' The lock is released even if the click throws.
                       Threading.Monitor.Exit(trava)
                   End Try
               End Sub
    End Function

    <Fact>
    Public Sub Opcoes_grava_seis_configuracoes_lidas_ao_reiniciar_e_o_fechamento_faz_o_backup_na_pasta()
        ' The backup folder does not exist yet; saving the options creates it.
        Dim backup = Temporaria()
        Try
            Iniciar()
            ' Three names start with "Ma" and two with "Mar", which checks the search threshold
            ' after the restart.
            Consultar("INSERT INTO cadastro (nm_nome, nm_nome_l) VALUES ('Maria', 'MARIA'), ('Mariana', 'MARIANA'), ('José', 'JOSE')")
            ' An empty INI, so every setting read after the restart comes from this form.
            IO.File.WriteAllText(nomeArquivoINI(), "")
            Dim opcoes As Form5 = Nothing
            Dim preencher As Action(Of Form) =
                Sub(f)
                    opcoes = f
                    opcoes.txt_qtd.Text = "3"
                    ' Folders typed without their last separator.
                    opcoes.txt_localbanco.Text = Pasta.TrimEnd(IO.Path.DirectorySeparatorChar)
                    opcoes.txt_localCEPS.Text = backup
                    opcoes.txt_localbackup.Text = backup.TrimEnd(IO.Path.DirectorySeparatorChar)
                    opcoes.chk_idade.Checked = True
                    opcoes.cbdestaque.Text = "azul"
                    opcoes.btn_ok.PerformClick()
                End Sub
            NaInterface(Sub() Assert.Equal({"Form5"}, Responder(Sub() Forms.Form1.OpçõesToolStripMenuItem.PerformClick(), preencher)))
            Assert.True(IO.Directory.Exists(backup))
            Assert.Contains("LocalBanco=" & Pasta, IO.File.ReadAllText(nomeArquivoINI()))

            ' After the restart, only the login window appears, answered as admin.
            Assert.Equal({"LoginForm1"}, Reiniciar(Login("admin", "admin")))
            NaInterface(
                Sub()
                    Dim form1 = Forms.Form1
                    form1.txtProcura.Text = "Ma"
                    ' "Ma" has 2 characters, under the threshold of 3, so all three rows stay.
                    Assert.Equal(3, form1.dgvDados.RowCount)
                    form1.txtProcura.Text = "Mar"
                    Assert.Equal(2, form1.dgvDados.RowCount)
                    form1.TabControl1.SelectedIndex = 1
                    Assert.True(form1.GBIdade.Visible)
                    Assert.Equal("azul", CorDestaque)
                    ' The form is closed without OK, just to read the values loaded into it.
                    Responder(Sub() form1.OpçõesToolStripMenuItem.PerformClick(), CType(Sub(f)
                                                                                           opcoes = f
                                                                                           f.Close()
                                                                                       End Sub, Action(Of Form)))
                    Assert.Equal({"3", Pasta, backup, backup, "True", "azul"},
                                 {opcoes.txt_qtd.Text, opcoes.txt_localbanco.Text, opcoes.txt_localCEPS.Text,
                                  opcoes.txt_localbackup.Text, opcoes.chk_idade.Checked.ToString(), opcoes.cbdestaque.Text})
                    ' An emptied quantity saves as 0.
                    Responder(Sub() form1.OpçõesToolStripMenuItem.PerformClick(), CType(Sub(f)
                                                                                           CType(f, Form5).txt_qtd.Clear()
                                                                                           CType(f, Form5).btn_ok.PerformClick()
                                                                                       End Sub, Action(Of Form)))
                    Assert.Equal(0, buscadinamica)
                    ' Closing Form1 from code asks nothing and writes the day's backup file into
                    ' the backup folder.
                    Assert.Empty(Responder(Sub() form1.Close()))
                End Sub)
            Assert.True(IO.File.Exists(backup & "DALDERO_" & Date.Today.ToString("ddMMyyyy") & ".accdb"))
        Finally
            If IO.Directory.Exists(backup) Then IO.Directory.Delete(backup, True)
        End Try
    End Sub

    <Fact>
    Public Sub Sair_pergunta_antes_e_so_o_primeiro_fechamento_do_dia_copia_o_banco()
        Dim backup = Temporaria()
        ' Today's backup file already exists with known text, so any copy on closing would show.
        Dim hoje = backup & "DALDERO_" & Date.Today.ToString("ddMMyyyy") & ".accdb"
        Try
            Iniciar()
            IO.Directory.CreateDirectory(backup)
            IO.File.WriteAllText(hoje, "primeira")
            ' The backup folder is set straight in the INI.
            WritePrivateProfileString("Opcoes", "LocalBackup", backup, nomeArquivoINI())
            NaInterface(
                Sub()
                    Dim form1 = Forms.Form1
                    Dim sair As Action =
                        Sub()
                            form1.btnSair.PerformClick()
                            form1.SairToolStripMenuItem.PerformClick()
                        End Sub
                    ' Both exit controls ask first, and No keeps Form1 open.
                    Assert.Equal({"Tem certeza que deseja sair?", "Tem certeza que deseja sair?"}, Responder(sair, DialogResult.No, DialogResult.No))
                    Assert.True(form1.Visible)
                    ' Closing from code asks nothing.
                    Assert.Empty(Responder(Sub() form1.Close()))
                End Sub)
            ' The existing backup file keeps its text.
            Assert.Equal("primeira", IO.File.ReadAllText(hoje))
        Finally
            IO.Directory.Delete(backup, True)
        End Try
    End Sub

    <Fact>
    Public Sub Foto_de_Procurar_vai_para_Imagens_volta_ao_reabrir_e_os_botoes_poem_o_marcador()
        Dim origem = Temporaria()
        ' A random name, so the copy in Imagens cannot clash with other runs.
        Dim nome = "foto_" & Guid.NewGuid().ToString("N") & ".png"
        Dim copia = Pasta & "Imagens/" & nome, guardada = ""
        Try
            IO.Directory.CreateDirectory(origem)
            Using foto As New Bitmap(7, 5)
                foto.Save(origem & nome, Imaging.ImageFormat.Png)
            End Using
            Iniciar()
            ' Another person's picture of the same name, which stays as it is.
            Using outra As New Bitmap(3, 3)
                outra.Save(copia, Imaging.ImageFormat.Png)
            End Using
            NaInterface(
                Sub()
                    Dim form1 = Forms.Form1
                    Dim vistas As New List(Of Size)
                    Dim ver = Sub() vistas.Add(form1.picImagem.Image.Size)
                    Dim passos As Action =
                        Sub()
                            form1.btnAdicionar.PerformClick() : ver()
                            form1.btncancelar.PerformClick()
                            form1.btnAdicionar.PerformClick()
                            form1.txtnome.Text = "Maria"
                            ' Procurar opens the file dialog, answered by Escolher with the 7×5
                            ' picture.
                            form1.btnProcurar.PerformClick() : ver()
                            form1.btnSalvar.PerformClick() : ver()
                            ' The stored name ends with "_" plus the original name, so it does not
                            ' overwrite the picture already there.
                            guardada = Pasta & "Imagens/" & Consultar("SELECT nm_foto FROM cadastro")(0)(0)
                            Assert.EndsWith("_" & nome, guardada)
                            Assert.True(IO.File.Exists(guardada))
                            DuploClique(form1.dgvDados, 0) : ver()
                            form1.btnEditar.PerformClick()
                            ' Cancelling the edit shows the marker.
                            form1.btncancelar.PerformClick() : ver()
                            DuploClique(form1.dgvDados, 0)
                            form1.btnEditar.PerformClick()
                            ' Removing the picture shows the marker, and the following successful
                            ' save deletes the stored file.
                            form1.btnDeletarImagem.PerformClick() : ver()
                            ' A write that fails keeps the stored picture.
                            Recusar("UPDATE ON cadastro")
                            ' With updates on cadastro refused, this save fails and the stored
                            ' file stays.
                            form1.btnSalvar.PerformClick()
                            Assert.True(IO.File.Exists(guardada))
                            Aceitar()
                            form1.btnSalvar.PerformClick()
                        End Sub
                    form1.TabControl1.SelectedIndex = 1
                    ' The file dialog is answered by Escolher and each message with OK; the texts
                    ' come back in the order shown.
                    Dim vistos = Responder(passos, Escolher(origem & nome), DialogResult.OK, DialogResult.OK, DialogResult.OK)
                    Dim marcador = Image.FromFile(Pasta & "Imagens/people.png").Size, foto = New Size(7, 5)
                    ' Marker after Adicionar, photo after Procurar, marker after saving, photo on
                    ' reopening, marker after cancelling and after removing.
                    Assert.Equal({marcador, foto, marcador, foto, marcador, marcador}, vistas)
                    ' The refused save is the third text; the first text is empty.
                    Assert.StartsWith("Error Update:", vistos(2))
                    vistos.RemoveAt(2)
                    Assert.Equal({"", "Registros Atualizados com Sucesso.", "Registros Atualizados com Sucesso."}, vistos)
                End Sub)
            ' The final save deleted the stored picture and cleared nm_foto.
            Assert.False(IO.File.Exists(guardada))
            ' The other picture with the plain name is untouched.
            Assert.Equal(New Size(3, 3), Image.FromFile(copia).Size)
            Assert.Equal("", Consultar("SELECT nm_foto FROM cadastro")(0)(0))
        Finally
            IO.Directory.Delete(origem, True)
            ' The copy under the plain name is removed, along with the source folder.
            IO.File.Delete(copia)
        End Try
    End Sub

End Class
