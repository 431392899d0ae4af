''' <summary>
''' For the date chosen in dtp_data (today when the form opens): the attendances recorded that
''' day, and the treatments given on that weekday whose review date has not passed. Read only.
''' </summary>
Public Class Form4

    Private Sub Form4_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' If this changes the value, ValueChanged fills both grids too; the explicit calls below
        ' cover a picker that already showed today, when the event does not fire.
        dtp_data.Value = Date.Today
        Call PreencheGridGeral()
        Call PreencheGridGeral2()
    End Sub

    ''' <summary>
    ''' Any change of date reloads both grids, so they always describe the same day.
    ''' </summary>
    Private Sub dtp_data_ValueChanged(sender As Object, e As EventArgs) Handles dtp_data.ValueChanged
        Call PreencheGridGeral()
        Call PreencheGridGeral2()
    End Sub

    ''' <summary>The attendances grid. Columns are appended on each call, so it runs once.</summary>
    Public Sub ConfiguraGridGeral()
        ' The three checkbox columns are created up front so they can be added and named inside
        ' the With block; they show the Boolean flags as ticks.
        Dim chkE As New DataGridViewCheckBoxColumn
        Dim chkC As New DataGridViewCheckBoxColumn
        Dim chkCo As New DataGridViewCheckBoxColumn
        With dgvGeral
            .RowHeadersVisible = False
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToResizeRows = False
            .MultiSelect = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .ReadOnly = True
            .Font = New Font("Tahoma", 9)
            .Columns.Add("ID_CADASTRO", "Cadastro")
            .Columns.Add("NM_Nome", "Nome")
            .Columns.Add("ID_TRATAMENTO", "Tratamento")
            .Columns.Add(chkE)
            chkE.HeaderText = "Energização"
            chkE.Name = "chkEnergizacao"
            .Columns.Add(chkC)
            chkC.HeaderText = "Cirurgia"
            chkC.Name = "chkCirurgia"
            .Columns.Add(chkCo)
            chkCo.HeaderText = "Corrente"
            chkCo.Name = "chkCorrente"

            ' Widths are set by index in the order the columns were added; 3 to 5 are the three
            ' checkbox columns.
            .Columns(0).Width = 80
            .Columns(1).Width = 330
            .Columns(2).Width = 90
            .Columns(3).Width = 90
            .Columns(4).Width = 90
            .Columns(5).Width = 90
            .AlternatingRowsDefaultCellStyle.BackColor = Color.AliceBlue
            With .ColumnHeadersDefaultCellStyle
                .BackColor = Color.Navy
                .ForeColor = Color.Black
                .Font = New Font("Tahoma", 9, FontStyle.Bold)
            End With
        End With
    End Sub

    ''' <summary>The treatments grid. Columns are appended on each call, so it runs once.</summary>
    Public Sub ConfiguraGridGeral2()
        With dgvGeral2
            .RowHeadersVisible = False
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToResizeRows = False
            .MultiSelect = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .ReadOnly = True
            .Font = New Font("Tahoma", 9)
            ' Unlike the attendances grid, this one has only text columns, since the query formats
            ' the date and time itself.
            .Columns.Add("ID_CADASTRO", "Cadastro")
            .Columns.Add("NM_Nome", "Nome")
            .Columns.Add("ID_TRATAMENTO", "Tratamento")
            .Columns.Add("dt_nova_avaliacao", "Data Nova Avaliação")
            .Columns.Add("hr_ter", "Hora Curativo")

            .Columns(0).Width = 80
            .Columns(1).Width = 330
            .Columns(2).Width = 90
            .Columns(3).Width = 150
            .Columns(4).Width = 100
            .AlternatingRowsDefaultCellStyle.BackColor = Color.AliceBlue
            With .ColumnHeadersDefaultCellStyle
                .BackColor = Color.Navy
                .ForeColor = Color.Black
                .Font = New Font("Tahoma", 9, FontStyle.Bold)
            End With
        End With
    End Sub

    Private Sub PreencheGridGeral()
        ' Clearing first lets Linha start at 0 for the row-by-row fill.
        dgvGeral.Rows.Clear()
        ' An attendance date may carry a time of day, so the day runs up to the next midnight.
        strSQL = "SELECT FORMAT(c.id_cadastro,'00000') AS cadastro, c.nm_nome, FORMAT(p.id_tratamento,'00000') AS tratamento, " &
            "p.fl_energizacao, p.fl_cirurgia, p.fl_corrente " &
            "FROM cadastro c INNER JOIN presenca p ON c.id_cadastro = p.id_cadastro " &
            "WHERE p.dt_presenca >= ? AND p.dt_presenca < ? ORDER BY c.nm_nome, p.id_tratamento"
        ' FORMAT pads ids to five digits, so 42 shows as 00042; the inner join leaves out
        ' attendances whose id_cadastro has no cadastro row.
        Try
            Dim dr As OleDb.OleDbDataReader
            Dim Linha As Long
            Cmd = New OleDb.OleDbCommand
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Cmd.Connection = Conn
            Cmd.CommandText = strSQL
            ' .Date drops the picker's time of day; for a chosen day D the range is D at 00:00 up
            ' to, but not including, the following midnight.
            Cmd.Parameters.AddWithValue("@inicio", dtp_data.Value.Date)
            Cmd.Parameters.AddWithValue("@fim", dtp_data.Value.Date.AddDays(1))
            dr = Cmd.ExecuteReader
            Linha = dgvGeral.RowCount
            While dr.Read
                With dgvGeral
                    .Rows.Add(Linha)
                    .Rows(Linha).Cells(0).Value = dr.Item("cadastro").ToString
                    .Rows(Linha).Cells(1).Value = dr.Item("nm_nome").ToString.ToUpper
                    .Rows(Linha).Cells(2).Value = dr.Item("tratamento").ToString
                    ' The flags are stored raw, not as text, so the checkbox columns can show
                    ' them.
                    .Rows(Linha).Cells(3).Value = dr.Item("fl_energizacao")
                    .Rows(Linha).Cells(4).Value = dr.Item("fl_cirurgia")
                    .Rows(Linha).Cells(5).Value = dr.Item("fl_corrente")
                End With
                Linha += 1
            End While
            lblrecord.Text = "[Total : " & dgvGeral.RowCount & " registros]"
            dr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub PreencheGridGeral2()
        ' Holds the name of the weekday column to test; it is set only from the three fixed names
        ' below, so the SQL built from it can contain nothing else.
        Dim dia As String
        dgvGeral2.Rows.Clear()
        ' Treatments are given on Tuesdays, Wednesdays and Thursdays only.
        Select Case dtp_data.Value.DayOfWeek
            Case DayOfWeek.Tuesday : dia = "fl_ter"
            Case DayOfWeek.Wednesday : dia = "fl_qua"
            Case DayOfWeek.Thursday : dia = "fl_qui"
            ' Any other day lists nothing: the grid is already empty and only the count label is
            ' updated before returning without a query.
            Case Else
                lblrecord2.Text = "[Total : 0 registros]"
                Exit Sub
        End Select

        ' The dressing time is the one time the treatment tab keeps (hr_ter, Hora Curativo).
        strSQL = "SELECT FORMAT(c.id_cadastro,'00000') AS cadastro, c.nm_nome, FORMAT(t.id_tratamento,'00000') AS tratamento, " &
            "format(t.dt_nova_avaliacao,'dd/mm/yyyy') AS nova_avaliacao, format(t.hr_ter,'HH:MM') AS hr_curativo " &
            "FROM cadastro c INNER JOIN tratamento t ON c.id_cadastro = t.id_cadastro " &
            "WHERE t." & dia & " = True AND t.dt_nova_avaliacao >= ? ORDER BY t.hr_ter, c.nm_nome"
        ' Rows are ordered by the raw hr_ter, not the formatted text, so they come in time order
        ' and then by name.
        Try
            Dim dr As OleDb.OleDbDataReader
            Dim Linha As Long
            Cmd = New OleDb.OleDbCommand
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Cmd.Connection = Conn
            Cmd.CommandText = strSQL
            ' Compared with the chosen day at midnight, so a treatment whose review falls on that
            ' very day is still listed.
            Cmd.Parameters.AddWithValue("@dia", dtp_data.Value.Date)
            dr = Cmd.ExecuteReader
            Linha = dgvGeral2.RowCount
            While dr.Read
                With dgvGeral2
                    .Rows.Add(Linha)
                    .Rows(Linha).Cells(0).Value = dr.Item("cadastro").ToString
                    .Rows(Linha).Cells(1).Value = dr.Item("nm_nome").ToString.ToUpper
                    .Rows(Linha).Cells(2).Value = dr.Item("tratamento").ToString
                    ' Both arrive already formatted by the query; a missing date or time gives an
                    ' empty cell.
                    .Rows(Linha).Cells(3).Value = dr.Item("nova_avaliacao").ToString
                    .Rows(Linha).Cells(4).Value = dr.Item("hr_curativo").ToString
                End With
                Linha += 1
            End While
            ' Counts only this grid; lblrecord keeps the attendances count.
            lblrecord2.Text = "[Total : " & dgvGeral2.RowCount & " registros]"
            dr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btn_sair_Click(sender As Object, e As EventArgs) Handles btn_sair.Click
        Me.Close()
    End Sub
End Class
