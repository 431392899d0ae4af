''' <summary>
''' Cadastrar Usuário: lists the users with their type, adds one with a password and its
''' confirmation, and deletes the selected one. Passwords are stored as Criptografar gives them.
''' </summary>
Public Class Form8

    Private Sub Form8_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Index 0 is the ordinary user type, so a new user is not made an administrador unless
        ' that is chosen.
        cb_tipo.SelectedIndex = 0
        Call PreencheGridUsuario()
    End Sub

    ''' <summary>
    ''' Columns are appended on each call, so it is meant to run once; cells are filled by index, 0
    ''' the name and 1 the type.
    ''' </summary>
    Public Sub ConfiguragridUsuario()
        With dgvUsuario
            .RowHeadersVisible = False
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToResizeRows = False
            .MultiSelect = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .ReadOnly = True
            .Font = New Font("Tahoma", 9)
            .Columns.Add("nm_usuario", "Usuário")
            .Columns.Add("tipo", "Tipo")

            .Columns(0).Width = 200
            .Columns(1).Width = 150

            .AlternatingRowsDefaultCellStyle.BackColor = Color.AliceBlue
            With .ColumnHeadersDefaultCellStyle
                .BackColor = Color.Navy
                .ForeColor = Color.Black
                .Font = New Font("Tahoma", 9, FontStyle.Bold)
            End With
        End With
    End Sub

    Private Sub PreencheGridUsuario()
        dgvUsuario.Rows.Clear()
        ' tp_usuario: 1 administrador, 0 usuário.
        strSQL = "SELECT nm_usuario, IIF(tp_usuario=1,'administrador','usuário') AS tipo FROM usuario ORDER BY nm_usuario"
        Try
            Dim dr As OleDb.OleDbDataReader
            Dim Linha As Long
            Cmd = New OleDb.OleDbCommand
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Cmd.Connection = Conn
            Cmd.CommandText = strSQL
            dr = Cmd.ExecuteReader
            Linha = dgvUsuario.RowCount
            While dr.Read
                With dgvUsuario
                    .Rows.Add(Linha)
                    .Rows(Linha).Cells(0).Value = dr.Item("nm_usuario").ToString
                    .Rows(Linha).Cells(1).Value = dr.Item("tipo").ToString
                End With
                Linha += 1
            End While
            lblrecord.Text = "[Total : " & dgvUsuario.RowCount & " registros]"
            dr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btn_incluir_Click(sender As Object, e As EventArgs) Handles btn_incluir.Click
        ' Only empty fields are refused; text made of spaces passes.
        If txt_usuario.Text = "" Or txt_senha.Text = "" Or txt_confirma.Text = "" Then
            MessageBox.Show("Preencha o usuário, a senha e a confirmação.", "Cadastrar Usuário")
            Exit Sub
        End If
        If txt_senha.Text <> txt_confirma.Text Then
            MessageBox.Show("A senha e a confirmação não conferem.", "Cadastrar Usuário")
            Exit Sub
        End If

        Try
            Cmd = New OleDb.OleDbCommand
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Cmd.Connection = Conn
            strSQL = "SELECT nm_usuario FROM usuario WHERE nm_usuario = ?"
            Cmd.CommandText = strSQL
            Cmd.Parameters.AddWithValue("@nm_usuario", txt_usuario.Text)
            Dim dr As OleDb.OleDbDataReader = Cmd.ExecuteReader
            ' Only whether a row exists matters; the reader is closed before the INSERT runs on
            ' the same connection.
            Dim existe As Boolean = dr.HasRows
            dr.Close()
            If existe Then
                MessageBox.Show("Usuário já cadastrado.", "Cadastrar Usuário")
                ' Leaving here keeps the typed fields so the name can be changed.
                Exit Sub
            End If

            ' The type list holds usuário then administrador, so its index is tp_usuario.
            strSQL = "INSERT INTO usuario (nm_usuario, tx_senha, tp_usuario) VALUES (?, ?, ?)"
            ' A fresh command, so the parameter added for the SELECT does not end up in front of
            ' the INSERT's three.
            Cmd = New OleDb.OleDbCommand
            Cmd.Connection = Conn
            Cmd.CommandText = strSQL
            Cmd.Parameters.AddWithValue("@nm_usuario", txt_usuario.Text)
            ' Only the value Criptografar returns is stored, never the typed text.
            Cmd.Parameters.AddWithValue("@tx_senha", Criptografar(txt_senha.Text))
            Cmd.Parameters.AddWithValue("@tp_usuario", cb_tipo.SelectedIndex)
            Cmd.ExecuteNonQuery()
            Cmd.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' On failure the fields stay filled and the success message is skipped.
            Exit Sub
        End Try

        txt_usuario.Clear()
        txt_senha.Clear()
        txt_confirma.Clear()
        Call PreencheGridUsuario()
        MessageBox.Show("Usuário cadastrado com sucesso.", "Cadastrar Usuário")
    End Sub

    Private Sub btn_excluir_Click(sender As Object, e As EventArgs) Handles btn_excluir.Click
        If dgvUsuario.CurrentRow Is Nothing Then Return
        ' The name from cell 0 is both shown in the question and used as the key of the delete.
        Dim usuario As String = dgvUsuario(0, dgvUsuario.CurrentRow.Index).Value

        If MessageBox.Show("Tem certeza que deseja excluir o usuário " & usuario & "?", "Excluir Usuário",
                           MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then Exit Sub

        Try
            Cmd = New OleDb.OleDbCommand
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Cmd.Connection = Conn
            ' Rows are removed by name, the same field the duplicate check tests before an insert.
            strSQL = "DELETE FROM usuario WHERE nm_usuario = ?"
            Cmd.CommandText = strSQL
            Cmd.Parameters.AddWithValue("@nm_usuario", usuario)
            Cmd.ExecuteNonQuery()
            Cmd.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' Reloaded even when the delete failed, so the grid shows what the table holds.
        Call PreencheGridUsuario()
    End Sub

    Private Sub btn_sair_Click(sender As Object, e As EventArgs) Handles btn_sair.Click
        Me.Close()
    End Sub
End Class
