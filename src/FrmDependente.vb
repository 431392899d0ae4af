''' <summary>
''' A person's dependents, each with its afinidade and the prece, cura and irradiação flags.
''' Form1 sets id_cadastro and lblnome before ShowDialog.
''' </summary>
Public Class FrmDependente
    ''' <summary>
    ''' Every query here filters or writes by this id, so it must be set before the form loads.
    ''' </summary>
    Public id_cadastro As Integer
    ' The id_afinidade of each item of cb_afinidade, in the same order.
    Private afinidades As New List(Of Integer)
    ' The ID_DEPENDENTE of the dependent being edited; 0 while a new one is typed.
    Private id_dependente As Integer

    ''' <summary>
    ''' PreencheAfinidades must run first: it fills both cb_afinidade and afinidades in the same
    ''' order, which LimpaCampos and btn_editar rely on when they set SelectedIndex.
    ''' </summary>
    Private Sub FrmDependente_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call PreencheAfinidades(cb_afinidade, afinidades)
        Call LimpaCampos()
        Call PreencheGridDependente()
    End Sub

    ''' <summary>
    ''' Cells are addressed by index: 0 ID_DEPENDENTE, 1 name, 2 ID_AFINIDADE (hidden),
    ''' 3 afinidade, 4 prece, 5 cura, 6 irradiação. Columns are appended on each call, so it runs
    ''' once, from Form1_Load.
    ''' </summary>
    Public Sub ConfiguraGridDependente()
        ' Added after the four text columns, so they take indexes 4, 5 and 6, as btn_editar reads
        ' them.
        Dim chkPrece As New DataGridViewCheckBoxColumn
        Dim chkCura As New DataGridViewCheckBoxColumn
        Dim chkIrradiacao As New DataGridViewCheckBoxColumn
        With dgvDependente
            .RowHeadersVisible = False
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToResizeRows = False
            .MultiSelect = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .ReadOnly = True
            .Font = New Font("Tahoma", 9)
            ' Column 0 shows the dependent number, which btn_editar and btn_excluir read back as
            ' its id.
            .Columns.Add("ID_DEPENDENTE", "Nº")
            .Columns.Add("NM_NOME", "Nome")
            .Columns.Add("ID_AFINIDADE", "Id_afinidade")
            .Columns.Add("DS_AFINIDADE", "Afinidade")
            .Columns.Add(chkPrece)
            chkPrece.HeaderText = "Prece"
            chkPrece.Name = "chkPrece"
            .Columns.Add(chkCura)
            chkCura.HeaderText = "Cura"
            chkCura.Name = "chkCura"
            .Columns.Add(chkIrradiacao)
            chkIrradiacao.HeaderText = "Irradiação"
            chkIrradiacao.Name = "chkIrradiacao"

            ' Hidden but still read by btn_editar to select the matching afinidade in
            ' cb_afinidade.
            .Columns(2).Visible = False
            .Columns(0).Width = 50
            .Columns(1).Width = 250
            .Columns(3).Width = 100
            .Columns(4).Width = 50
            .Columns(5).Width = 50
            .Columns(6).Width = 60

            .AlternatingRowsDefaultCellStyle.BackColor = Color.AliceBlue
            With .ColumnHeadersDefaultCellStyle
                .BackColor = Color.Navy
                .ForeColor = Color.Black
                .Font = New Font("Tahoma", 9, FontStyle.Bold)
            End With
        End With
    End Sub

    Private Sub PreencheGridDependente()
        ' Rows are rebuilt from scratch on every call, which happens after each save and each
        ' delete.
        dgvDependente.Rows.Clear()
        ' The LEFT JOIN keeps dependents with no afinidade.
        strSQL = "SELECT d.id_dependente, d.nm_nome, d.id_afinidade, a.ds_afinidade, d.fl_prece, d.fl_cura, d.fl_irradiacao " &
            "FROM dependente d LEFT JOIN afinidade a ON d.id_afinidade = a.id_afinidade " &
            "WHERE d.id_cadastro = ? ORDER BY d.id_dependente"
        Try
            Dim dr As OleDb.OleDbDataReader
            Dim Linha As Long
            Cmd = New OleDb.OleDbCommand
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Cmd.Connection = Conn
            Cmd.CommandText = strSQL
            Cmd.Parameters.AddWithValue("@id_cadastro", id_cadastro)
            dr = Cmd.ExecuteReader
            Linha = dgvDependente.RowCount
            While dr.Read
                With dgvDependente
                    .Rows.Add(Linha)
                    .Rows(Linha).Cells(0).Value = dr.Item("id_dependente").ToString
                    .Rows(Linha).Cells(1).Value = dr.Item("nm_nome").ToString
                    ' A dependent with no afinidade has Null here and gets an empty string, which
                    ' btn_editar's Val turns into 0.
                    .Rows(Linha).Cells(2).Value = dr.Item("id_afinidade").ToString
                    .Rows(Linha).Cells(3).Value = dr.Item("ds_afinidade").ToString
                    ' Flags are kept as read so btn_editar can assign them straight to the check
                    ' boxes' Checked.
                    .Rows(Linha).Cells(4).Value = dr.Item("fl_prece")
                    .Rows(Linha).Cells(5).Value = dr.Item("fl_cura")
                    .Rows(Linha).Cells(6).Value = dr.Item("fl_irradiacao")
                End With
                Linha += 1
            End While
            lblrecord.Text = "[Total : " & dgvDependente.RowCount & " registros]"
            dr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub LimpaCampos()
        ' Back to 0 means the next btn_salvar inserts a new dependent instead of updating one.
        id_dependente = 0
        txt_nome.Clear()
        cb_afinidade.SelectedIndex = -1
        chk_prece.Checked = False
        chk_cura.Checked = False
        chk_irradiacao.Checked = False
    End Sub

    Private Sub btn_editar_Click(sender As Object, e As EventArgs) Handles btn_editar.Click
        If dgvDependente.CurrentRow Is Nothing Then Exit Sub
        Dim Linha As Integer = dgvDependente.CurrentRow.Index
        ' The cell holds the id as text, converted back to Integer by the assignment; this nonzero
        ' value makes btn_salvar update instead of insert.
        id_dependente = dgvDependente.Item(0, Linha).Value
        txt_nome.Text = dgvDependente.Item(1, Linha).Value
        ' A blank ID_AFINIDADE gives 0, which is no item, so nothing is selected.
        cb_afinidade.SelectedIndex = afinidades.IndexOf(CInt(Val(dgvDependente.Item(2, Linha).Value)))
        chk_prece.Checked = dgvDependente.Item(4, Linha).Value
        chk_cura.Checked = dgvDependente.Item(5, Linha).Value
        chk_irradiacao.Checked = dgvDependente.Item(6, Linha).Value
        txt_nome.Select()
    End Sub

    Private Sub btn_salvar_Click(sender As Object, e As EventArgs) Handles btn_salvar.Click
        ' Blank or spaces-only names are refused; the name is saved trimmed.
        If txt_nome.Text.Trim = "" Then
            MessageBox.Show("Informe o nome do dependente.", "Dependente")
            txt_nome.Select()
            Exit Sub
        End If
        ' With nothing selected the column is written as Null, which the grid's LEFT JOIN still
        ' lists.
        Dim afinidade As Object = DBNull.Value
        If cb_afinidade.SelectedIndex >= 0 Then afinidade = afinidades(cb_afinidade.SelectedIndex)
        Try
            ' Both statements take their values in the same order.
            If id_dependente = 0 Then
                ' The grid holds all of the person's dependents, so this is their next number.
                id_dependente = Form1.novotrat(dgvDependente)
                strSQL = "INSERT INTO dependente (NM_NOME, ID_AFINIDADE, FL_PRECE, FL_CURA, FL_IRRADIACAO, ID_CADASTRO, ID_DEPENDENTE) VALUES (?, ?, ?, ?, ?, ?, ?)"
            Else
                strSQL = "UPDATE dependente SET NM_NOME = ?, ID_AFINIDADE = ?, FL_PRECE = ?, FL_CURA = ?, FL_IRRADIACAO = ? WHERE ID_CADASTRO = ? AND ID_DEPENDENTE = ?"
            End If
            Cmd = New OleDb.OleDbCommand
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Cmd.Connection = Conn
            Cmd.CommandText = strSQL
            ' The seven values go in the order both statements expect: name, afinidade, the three
            ' flags, then id_cadastro and id_dependente, which the INSERT lists last as columns
            ' and the UPDATE uses in its WHERE.
            Cmd.Parameters.AddWithValue("@nm_nome", txt_nome.Text.Trim)
            Cmd.Parameters.AddWithValue("@id_afinidade", afinidade)
            Cmd.Parameters.AddWithValue("@fl_prece", chk_prece.Checked)
            Cmd.Parameters.AddWithValue("@fl_cura", chk_cura.Checked)
            Cmd.Parameters.AddWithValue("@fl_irradiacao", chk_irradiacao.Checked)
            Cmd.Parameters.AddWithValue("@id_cadastro", id_cadastro)
            Cmd.Parameters.AddWithValue("@id_dependente", id_dependente)
            Cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' Runs whether or not the save succeeded, so the fields are emptied and id_dependente
        ' returns to 0 either way, then the grid shows what the table now holds.
        Call LimpaCampos()
        Call PreencheGridDependente()
    End Sub

    Private Sub btn_excluir_Click(sender As Object, e As EventArgs) Handles btn_excluir.Click
        If dgvDependente.CurrentRow Is Nothing Then Exit Sub
        Dim Linha As Integer = dgvDependente.CurrentRow.Index
        If MessageBox.Show("Tem certeza que deseja excluir " & dgvDependente.Item(1, Linha).Value & "?", "Excluir Dependente",
            MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then Exit Sub
        Try
            ' Both ids are matched, as in the UPDATE, since id_dependente is numbered within each
            ' person.
            strSQL = "DELETE FROM dependente WHERE ID_CADASTRO = ? AND ID_DEPENDENTE = ?"
            Cmd = New OleDb.OleDbCommand
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Cmd.Connection = Conn
            Cmd.CommandText = strSQL
            Cmd.Parameters.AddWithValue("@id_cadastro", id_cadastro)
            ' The grid's id text is turned back into an Integer for the positional ? after
            ' id_cadastro.
            Cmd.Parameters.AddWithValue("@id_dependente", CInt(dgvDependente.Item(0, Linha).Value))
            Cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' Clearing also drops any edit in progress, even of another dependent, before the grid is
        ' reloaded.
        Call LimpaCampos()
        Call PreencheGridDependente()
    End Sub

    Private Sub btn_sair_Click(sender As Object, e As EventArgs) Handles btn_sair.Click
        Me.Close()
    End Sub
End Class
