''' <summary>
''' The agenda of evaluations in date order. A name goes in with or without a date; the
''' Compareceu checkbox is saved at once. The entries not yet attended are the ones the treatment
''' save (btnSalvarT_Click in Form1) looks up by name to propose or move a review date; with none,
''' it proposes a new entry.
''' </summary>
Public Class Form6

    Private Sub Form6_Load(sender As Object, e As EventArgs) Handles Me.Load
        txt_nome.Clear()
        chk_data.Checked = False
        dtp_agenda.Value = Date.Today
        Call PreencheGridGeral()
    End Sub

    ''' <summary>
    ''' Cell 0 holds the hidden agenda id and cell 3 the Compareceu checkbox. Columns are appended
    ''' on each call, so it runs once.
    ''' </summary>
    Public Sub ConfiguraGridGeral()
        With dgvGeral
            .RowHeadersVisible = False
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToResizeRows = False
            .MultiSelect = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            ' Read only, so a click toggles the box only through CellClick, which saves it.
            .ReadOnly = True
            .Font = New Font("Tahoma", 9)
            .Columns.Add("ID_AGENDA", "Agenda")
            .Columns.Add("NM_Nome", "Nome")
            .Columns.Add("DT_AGENDA", "Data")

            Dim Compareceu As New DataGridViewCheckBoxColumn
            .Columns.Add(Compareceu)
            Compareceu.HeaderText = "Compareceu"
            Compareceu.Name = "chkCompareceu"

            .Columns(0).Visible = False
            .Columns(1).Width = 330
            .Columns(2).Width = 100
            .Columns(3).Width = 90

            .AlternatingRowsDefaultCellStyle.BackColor = Color.AliceBlue
            With .ColumnHeadersDefaultCellStyle
                .BackColor = Color.Navy
                .ForeColor = Color.Black
                .Font = New Font("Tahoma", 9, FontStyle.Bold)
            End With
        End With
    End Sub

    Private Sub PreencheGridGeral()
        dgvGeral.Rows.Clear()
        ' Entries with no date come first.
        strSQL = "SELECT id_agenda, nm_nome, format(dt_agenda,'dd/mm/yyyy') AS data, fl_comparecimento " &
            "FROM agenda ORDER BY dt_agenda, nm_nome"

        Try
            Dim dr As OleDb.OleDbDataReader
            Dim Linha As Long
            Cmd = New OleDb.OleDbCommand
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Cmd.Connection = Conn
            Cmd.CommandText = strSQL
            dr = Cmd.ExecuteReader
            Linha = dgvGeral.RowCount
            While dr.Read
                With dgvGeral
                    .Rows.Add(Linha)
                    .Rows(Linha).Cells(0).Value = dr.Item("id_agenda").ToString
                    .Rows(Linha).Cells(1).Value = dr.Item("nm_nome").ToString
                    .Rows(Linha).Cells(2).Value = dr.Item("data").ToString
                    .Rows(Linha).Cells(3).Value = dr.Item("fl_comparecimento")
                End With
                Linha += 1
            End While
            lblrecord.Text = "[Total : " & dgvGeral.RowCount & " registros]"
            dr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btn_incluir_Click(sender As Object, e As EventArgs) Handles btn_incluir.Click
        If Trim(txt_nome.Text) = "" Then
            MessageBox.Show("Informe o nome.", "Agenda")
            Exit Sub
        End If
        Try
            Cmd = New OleDb.OleDbCommand
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Cmd.Connection = Conn
            Cmd.CommandText = "INSERT INTO agenda (nm_nome, dt_agenda, fl_comparecimento) VALUES (?, ?, ?)"
            ' The name is kept in upper case, as the treatment save compares it with
            ' ucase(nm_nome). With the box unticked the entry has no date.
            Cmd.Parameters.AddWithValue("@nm_nome", Trim(txt_nome.Text).ToUpper)
            Cmd.Parameters.AddWithValue("@dt_agenda", If(chk_data.Checked, CObj(dtp_agenda.Value.Date), DBNull.Value))
            Cmd.Parameters.AddWithValue("@fl_comparecimento", False)
            Cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        txt_nome.Clear()
        Call PreencheGridGeral()
    End Sub

    Private Sub dgvGeral_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvGeral.CellClick
        ' Only the Compareceu column toggles; a header click comes with row -1.
        If e.RowIndex < 0 Or e.ColumnIndex <> 3 Then Exit Sub
        Try
            With dgvGeral.Rows(e.RowIndex)
                .Cells(3).Value = Not CBool(.Cells(3).Value)
                Cmd = New OleDb.OleDbCommand
                If Conn.State = ConnectionState.Closed Then Conn.Open()
                Cmd.Connection = Conn
                Cmd.CommandText = "UPDATE agenda SET fl_comparecimento = ? WHERE id_agenda = ?"
                Cmd.Parameters.AddWithValue("@fl_comparecimento", CBool(.Cells(3).Value))
                Cmd.Parameters.AddWithValue("@id_agenda", CInt(.Cells(0).Value))
                Cmd.ExecuteNonQuery()
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btn_sair_Click(sender As Object, e As EventArgs) Handles btn_sair.Click
        Me.Close()
    End Sub
End Class
