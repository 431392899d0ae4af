''' <summary>
''' Trocar Senha: the user who logged in (nmusuario) gives the current password and the new one
''' twice. Passwords are compared and stored as Criptografar gives them.
''' </summary>
Public Class Form9

    Private Sub Form9_Load(sender As Object, e As EventArgs) Handles Me.Load
        lbl_usuario.Text = "Usuário: " & nmusuario
        txt_senha_atual.Clear()
        txt_nova_senha.Clear()
        txt_confirma.Clear()
    End Sub

    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click
        If txt_senha_atual.Text = "" Or txt_nova_senha.Text = "" Or txt_confirma.Text = "" Then
            MessageBox.Show("Preencha a senha atual, a nova senha e a confirmação.", "Trocar Senha")
            Exit Sub
        End If
        If txt_nova_senha.Text <> txt_confirma.Text Then
            MessageBox.Show("A nova senha e a confirmação não conferem.", "Trocar Senha")
            Exit Sub
        End If

        ' The row is changed only when the current password matches, so no row changed means it
        ' was wrong.
        strSQL = "UPDATE usuario SET tx_senha = ? WHERE nm_usuario = ? AND tx_senha = ?"
        Try
            Cmd = New OleDb.OleDbCommand
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Cmd.Connection = Conn
            Cmd.CommandText = strSQL
            Cmd.Parameters.AddWithValue("@tx_senha_nova", Criptografar(txt_nova_senha.Text))
            Cmd.Parameters.AddWithValue("@nm_usuario", nmusuario)
            Cmd.Parameters.AddWithValue("@tx_senha", Criptografar(txt_senha_atual.Text))
            Dim alterados As Integer = Cmd.ExecuteNonQuery()
            Cmd.Dispose()
            If alterados = 0 Then
                MessageBox.Show("Senha atual incorreta.", "Trocar Senha")
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try

        MessageBox.Show("Senha alterada com sucesso.", "Trocar Senha")
        Me.Close()
    End Sub

    Private Sub btn_sair_Click(sender As Object, e As EventArgs) Handles btn_sair.Click
        Me.Close()
    End Sub
End Class
