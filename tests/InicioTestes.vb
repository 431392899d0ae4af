''' <summary>
''' Checks the program's start on a fresh database holding one person. Showing Form1 opens the login
''' dialog, which is answered as admin, and then the message about loading default values.
''' Afterwards the title carries the version, the settings menu is visible, and the grid lists that
''' single record by its uppercase name.
''' </summary>
Public Class InicioTestes

    <Fact>
    Public Sub Inicio_entra_com_o_administrador_e_lista_os_cadastros()
        NovoBanco()
        Consultar("INSERT INTO cadastro (nm_nome, nm_nome_l) VALUES ('Maria da Silva', 'MARIA DA SILVA')")
        Dim vistos As List(Of String) = Nothing
        NaInterface(Sub() vistos = Responder(Sub() Forms.Form1.Show(), Login("admin", "admin"), DialogResult.OK))
        NaInterface(Sub()
                        Dim form1 = Forms.Form1
                        Assert.Equal({"LoginForm1", "Serão carregados os valores padrão do sistema."}, vistos)
                        Assert.Contains("Versão 1.0.0.0", form1.Text)
                        Assert.True(form1.ConfiguraçõesToolStripMenuItem.Visible)
                        Assert.Equal(1, form1.dgvDados.RowCount)
                        Assert.Equal("MARIA DA SILVA", form1.dgvDados(1, 0).Value)
                    End Sub)
    End Sub

End Class
