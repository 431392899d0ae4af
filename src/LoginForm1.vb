''' <summary>
''' Checks a user name and password against the usuario table and, on a match, records the user in
''' the shared nmusuario and tpusuario before closing. The typed password goes through Criptografar
''' and is compared in the query itself, so a wrong name and a wrong password both simply return no
''' row. Cancel closes with nmusuario empty, and a failed query shows the error and leaves the form
''' open for another try.
''' </summary>
Public Class LoginForm1

    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click
        If txt_usuario.Text = "" Or txt_senha.Text = "" Then
            MessageBox.Show("Informe o usuário e a senha.", "Login", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' The password is compared as Criptografar stores it.
        strSQL = "SELECT nm_usuario, tp_usuario FROM usuario WHERE nm_usuario = ? AND tx_senha = ?"
        Try
            Cmd = New OleDb.OleDbCommand
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Cmd.Connection = Conn
            Cmd.CommandText = strSQL
            Cmd.Parameters.AddWithValue("@nm_usuario", txt_usuario.Text)
            Cmd.Parameters.AddWithValue("@tx_senha", Criptografar(txt_senha.Text))
            Dim dr As OleDb.OleDbDataReader = Cmd.ExecuteReader
            If dr.Read Then
                nmusuario = dr("nm_usuario").ToString
                tpusuario = CInt(dr("tp_usuario"))
                dr.Close()
                Me.Close()
            Else
                dr.Close()
                MessageBox.Show("Usuário ou senha inválidos.", "Login", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txt_senha.Clear()
                txt_senha.Select()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btn_cancelar_Click(sender As Object, e As EventArgs) Handles btn_cancelar.Click
        ' With no user, Form1_Load ends the program.
        nmusuario = ""
        Me.Close()
    End Sub
End Class
