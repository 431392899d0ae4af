''' <summary>
''' A person's deceased relatives (desencarnados), each with its afinidade and the Listar flag that
''' FrmDesobsessao shows. Form1 sets id_cadastro and lblnome before ShowDialog.
''' </summary>
Public Class Form3
    ''' <summary>
    ''' Every query, insert, update, delete and the report filter is limited to this person, and it
    ''' has to be set before Load, which fills the grid.
    ''' </summary>
    Public id_cadastro As Integer
    ' The id_afinidade of each item of cb_afinidade, in the same order.
    Private afinidades As New List(Of Integer)
    ' The id_desenc of the relative being edited; 0 while a new one is typed.
    Private id_desenc As Integer

    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Resetting id_desenc to 0 first makes the next Salvar an insert rather than an update of
        ' a relative left from an earlier edit.
        Call LimpaCampos()
        Call PreencheGridDesencarnados()
    End Sub

    ''' <summary>
    ''' Cells are addressed by index: 0 id_desenc, 1 name, 2 id_afinidade (hidden), 3 afinidade,
    ''' 4 Listar. Columns are appended on each call, so it runs once, from Form1_Load.
    ''' </summary>
    Public Sub ConfiguraGridDesencarnados()
        With dgvDesencarnados
            .RowHeadersVisible = False
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToResizeRows = False
            .MultiSelect = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .ReadOnly = True
            .Font = New Font("Tahoma", 9)
            .Columns.Add("ID_DESENC", "Nº")
            .Columns.Add("NM_NOME", "Nome")
            .Columns.Add("ID_AFINIDADE", "Id_afinidade")
            .Columns.Add("DS_AFINIDADE", "Afinidade")

            ' A checkbox column so the Boolean fl_listar shows as a tick; it is added first and
            ' named afterwards, which works because the same object is referenced.
            Dim Listar As New DataGridViewCheckBoxColumn
            .Columns.Add(Listar)
            Listar.HeaderText = "Listar"
            Listar.Name = "chkListar"

            ' Hidden, yet kept so that editing can turn the stored id back into a combo position.
            .Columns(2).Visible = False
            .Columns(0).Width = 50
            .Columns(1).Width = 300
            .Columns(3).Width = 120
            .Columns(4).Width = 50

            .AlternatingRowsDefaultCellStyle.BackColor = Color.AliceBlue
            With .ColumnHeadersDefaultCellStyle
                .BackColor = Color.Navy
                .ForeColor = Color.Black
                .Font = New Font("Tahoma", 9, FontStyle.Bold)
            End With
        End With
    End Sub

    Public Sub PreencheCombo()
        ' cb_afinidade and afinidades are filled in one call, keeping the index pairing that
        ' editing and saving rely on.
        PreencheAfinidades(cb_afinidade, afinidades)
    End Sub

    Private Sub PreencheGridDesencarnados()
        dgvDesencarnados.Rows.Clear()
        ' The LEFT JOIN keeps relatives with no afinidade.
        strSQL = "SELECT d.id_desenc, d.nm_nome, d.id_afinidade, a.ds_afinidade, d.fl_listar " &
            "FROM desencarnados d LEFT JOIN afinidade a ON d.id_afinidade = a.id_afinidade " &
            "WHERE d.id_cadastro = ? ORDER BY d.id_desenc"
        Try
            Dim dr As OleDb.OleDbDataReader
            Dim Linha As Long
            Cmd = New OleDb.OleDbCommand
            ' Uses the shared Conn and leaves it open after the reader closes, for the next
            ' command.
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Cmd.Connection = Conn
            Cmd.CommandText = strSQL
            Cmd.Parameters.AddWithValue("@id_cadastro", id_cadastro)
            dr = Cmd.ExecuteReader
            Linha = dgvDesencarnados.RowCount
            While dr.Read
                With dgvDesencarnados
                    .Rows.Add(Linha)
                    .Rows(Linha).Cells(0).Value = dr.Item("id_desenc").ToString
                    .Rows(Linha).Cells(1).Value = dr.Item("nm_nome").ToString
                    ' A relative with no afinidade brings DBNull, which ToString turns into an
                    ' empty cell here and in the description column.
                    .Rows(Linha).Cells(2).Value = dr.Item("id_afinidade").ToString
                    .Rows(Linha).Cells(3).Value = dr.Item("ds_afinidade").ToString
                    ' Stored raw, not as text, so the checkbox column can show it and btn_editar
                    ' can assign it straight to chk_listar.
                    .Rows(Linha).Cells(4).Value = dr.Item("fl_listar")
                End With
                Linha += 1
            End While
            lblrecord.Text = "[Total : " & dgvDesencarnados.RowCount & " registros]"
            dr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub LimpaCampos()
        id_desenc = 0
        txt_nome.Clear()
        cb_afinidade.SelectedIndex = -1
        chk_listar.Checked = False
    End Sub

    Private Sub btn_editar_Click(sender As Object, e As EventArgs) Handles btn_editar.Click
        If dgvDesencarnados.CurrentRow Is Nothing Then Exit Sub
        Dim Linha As Integer = dgvDesencarnados.CurrentRow.Index
        ' The cell holds text; assigning it to the Integer converts it, and a non-zero id_desenc
        ' makes the next Salvar an UPDATE.
        id_desenc = dgvDesencarnados.Item(0, Linha).Value
        txt_nome.Text = dgvDesencarnados.Item(1, Linha).Value
        ' A blank id_afinidade gives 0, which is no item, so nothing is selected.
        cb_afinidade.SelectedIndex = afinidades.IndexOf(CInt(Val(dgvDesencarnados.Item(2, Linha).Value)))
        chk_listar.Checked = dgvDesencarnados.Item(4, Linha).Value
        txt_nome.Select()
    End Sub

    Private Sub btn_salvar_Click(sender As Object, e As EventArgs) Handles btn_salvar.Click
        If txt_nome.Text.Trim = "" Then
            MessageBox.Show("Informe o nome do desencarnado.", "Desencarnados")
            txt_nome.Select()
            Exit Sub
        End If
        ' With no afinidade chosen the column is written as DBNull, which the LEFT JOIN in the
        ' grid query still lists.
        Dim afinidade As Object = DBNull.Value
        If cb_afinidade.SelectedIndex >= 0 Then afinidade = afinidades(cb_afinidade.SelectedIndex)
        Try
            ' Both statements take their values in the same order.
            If id_desenc = 0 Then
                ' The grid holds all of the person's relatives, so this is their next number.
                id_desenc = Form1.novotrat(dgvDesencarnados)
                ' A relative is identified by id_cadastro together with id_desenc, as the UPDATE
                ' and DELETE both filter on the pair.
                strSQL = "INSERT INTO desencarnados (nm_nome, id_afinidade, fl_listar, id_cadastro, id_desenc) VALUES (?, ?, ?, ?, ?)"
            Else
                strSQL = "UPDATE desencarnados SET nm_nome = ?, id_afinidade = ?, fl_listar = ? WHERE id_cadastro = ? AND id_desenc = ?"
            End If
            Cmd = New OleDb.OleDbCommand
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Cmd.Connection = Conn
            Cmd.CommandText = strSQL
            Cmd.Parameters.AddWithValue("@nm_nome", txt_nome.Text.Trim)
            Cmd.Parameters.AddWithValue("@id_afinidade", afinidade)
            Cmd.Parameters.AddWithValue("@fl_listar", chk_listar.Checked)
            ' The five parameters are added in the order of the ? markers, since OleDb matches
            ' them by position and ignores the @ names.
            Cmd.Parameters.AddWithValue("@id_cadastro", id_cadastro)
            Cmd.Parameters.AddWithValue("@id_desenc", id_desenc)
            Cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' Runs whether or not the command failed, so the fields are emptied, id_desenc returns to
        ' 0 and the grid shows what the table now holds.
        Call LimpaCampos()
        Call PreencheGridDesencarnados()
    End Sub

    Private Sub btn_excluir_Click(sender As Object, e As EventArgs) Handles btn_excluir.Click
        If dgvDesencarnados.CurrentRow Is Nothing Then Exit Sub
        Dim Linha As Integer = dgvDesencarnados.CurrentRow.Index
        If MessageBox.Show("Tem certeza que deseja excluir " & dgvDesencarnados.Item(1, Linha).Value & "?", "Excluir Desencarnado",
            MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then Exit Sub
        Try
            strSQL = "DELETE FROM desencarnados WHERE id_cadastro = ? AND id_desenc = ?"
            Cmd = New OleDb.OleDbCommand
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Cmd.Connection = Conn
            Cmd.CommandText = strSQL
            Cmd.Parameters.AddWithValue("@id_cadastro", id_cadastro)
            ' The id is read from cell 0 of the selected row and converted from its text form.
            Cmd.Parameters.AddWithValue("@id_desenc", CInt(dgvDesencarnados.Item(0, Linha).Value))
            Cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Call LimpaCampos()
        Call PreencheGridDesencarnados()
    End Sub

    Private Sub btn_imprimir_Click(sender As Object, e As EventArgs) Handles btn_imprimir.Click
        Form2.Text = "Desencarnados"
        Form2.CrystalReportViewer1.ReportSource = LocalBanco & "Desencarnados.rpt"
        Form2.CrystalReportViewer1.LogOnInfo(0).ConnectionInfo.Password = "YOUR_REPORT_PASSWORD"
        ' Limits the report to this person's relatives; id_cadastro is numeric, so it is joined
        ' unquoted.
        Form2.CrystalReportViewer1.SelectionFormula = "{DESENCARNADOS.ID_CADASTRO}=" & id_cadastro
        Form2.CrystalReportViewer1.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.None
        ' ShowDialog waits until the viewer is closed, so the reset below happens after the report
        ' has been seen.
        Form2.ShowDialog()
        ' Form2 is shared by every report, so the filter must not carry over to the next one.
        Form2.CrystalReportViewer1.SelectionFormula = ""
    End Sub

    Private Sub btn_sair_Click(sender As Object, e As EventArgs) Handles btn_sair.Click
        Me.Close()
    End Sub
End Class
