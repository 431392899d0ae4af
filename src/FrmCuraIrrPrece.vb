''' <summary>
''' Lists the people and their dependents with the Prece, Cura and Irradiação flags. A click on
''' one of the three checkbox columns saves the flag at once.
''' </summary>
Public Class FrmCuraIrrPrece

    ' The flag saved by each checkbox column, from column 4 on.
    Private ReadOnly campos As String() = {"fl_prece", "fl_cura", "fl_irradiacao"}

    Private Sub FrmCuraIrrPrece_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Rows are filled by column index, so ConfiguraGridCura must already have run once on this
        ' grid; with no search text every person and dependent is listed.
        Call PreencheGridCura()
    End Sub

    ''' <summary>
    ''' Cells are addressed by index: 0 is the person id, 1 the dependent id (empty on a person's
    ''' row), 4 to 6 the flags. Columns are appended on each call, so it runs once.
    ''' </summary>
    Public Sub ConfiguraGridCura()
        With dgvCura
            .RowHeadersVisible = False
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToResizeRows = False
            .MultiSelect = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            ' Read only, so a click toggles the box only through CellClick, which saves it.
            .ReadOnly = True
            .Font = New Font("Tahoma", 9)
            .Columns.Add("ID_CADASTRO", "Cadastro")
            .Columns.Add("ID_DEPENDENTE", "Dependente")
            .Columns.Add("NM_Nome", "Nome")
            .Columns.Add("Titular", "Dependente de")

            ' The titles follow the order of campos, so column 4 saves fl_prece, column 5 fl_cura
            ' and column 6 fl_irradiacao, as CellClick picks the field with campos(column - 4).
            For Each titulo In {"Prece", "Cura", "Irradiação"}
                Dim marca As New DataGridViewCheckBoxColumn
                .Columns.Add(marca)
                marca.HeaderText = titulo
                marca.Name = "chk" & titulo
            Next

            ' Hidden but still read: CellClick tests it to choose between the cadastro and
            ' dependente tables.
            .Columns(1).Visible = False
            .Columns(0).Width = 80
            .Columns(2).Width = 280
            .Columns(3).Width = 250
            .Columns(4).Width = 50
            .Columns(5).Width = 50
            .Columns(6).Width = 70

            .AlternatingRowsDefaultCellStyle.BackColor = Color.AliceBlue
            With .ColumnHeadersDefaultCellStyle
                .BackColor = Color.Navy
                .ForeColor = Color.Black
                .Font = New Font("Tahoma", 9, FontStyle.Bold)
            End With
        End With
    End Sub

    Private Sub PreencheGridCura()
        Dim BUSCA1 As String = ""
        Dim BUSCA2 As String = ""
        Dim sNome As String = ""

        ' A search filters both halves of the union, each with its own parameter.
        If txt_busca.Text <> "" Then
            ' The text is cleaned by Limpa_Texto, upper-cased and wrapped for LIKE, so "maria"
            ' becomes "%MARIA%" and matches any name containing it in any case, since the column
            ' side goes through ucase too.
            sNome = "%" & modDataBase.Limpa_Texto(txt_busca.Text).ToUpper & "%"
            BUSCA1 = " WHERE ucase(c.nm_nome_l) like ? "
            BUSCA2 = " WHERE ucase(d.nm_nome) like ? "
        End If

        dgvCura.Rows.Clear()
        ' A person's row carries Null as dependent, which ToString turns into the empty string
        ' CellClick looks for, and a dependent's row shows its holder's name as titular. FORMAT
        ' pads the id to five digits, 42 giving "00042", which CInt turns back into 42. ORDER BY
        ' nome sorts the whole union, persons and dependents mixed.
        strSQL = "SELECT FORMAT(c.id_cadastro,'00000') AS cadastro, Null AS dependente, c.nm_nome AS nome, '' AS titular, " &
            "c.fl_prece, c.fl_cura, c.fl_irradiacao FROM cadastro c " & BUSCA1 &
            " UNION ALL SELECT FORMAT(d.id_cadastro,'00000'), d.id_dependente, d.nm_nome, c.nm_nome, " &
            "d.fl_prece, d.fl_cura, d.fl_irradiacao FROM dependente d INNER JOIN cadastro c ON d.id_cadastro = c.id_cadastro " & BUSCA2 &
            " ORDER BY nome"

        Try
            Dim dr As OleDb.OleDbDataReader
            Dim Linha As Long
            Cmd = New OleDb.OleDbCommand
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Cmd.Connection = Conn
            Cmd.CommandText = strSQL
            ' Jet binds ? by position: the first value fills the person filter and the second the
            ' dependent filter, and both are added only when a search is active.
            If BUSCA1 <> "" Then
                Cmd.Parameters.AddWithValue("@nome", sNome)
                Cmd.Parameters.AddWithValue("@dependente", sNome)
            End If
            dr = Cmd.ExecuteReader
            ' Counts from the row count left after the Clear, so the first row read goes to index
            ' 0.
            Linha = dgvCura.RowCount
            While dr.Read
                With dgvCura
                    .Rows.Add(Linha)
                    .Rows(Linha).Cells(0).Value = dr.Item("cadastro").ToString
                    .Rows(Linha).Cells(1).Value = dr.Item("dependente").ToString
                    .Rows(Linha).Cells(2).Value = dr.Item("nome").ToString.ToUpper
                    .Rows(Linha).Cells(3).Value = dr.Item("titular").ToString.ToUpper
                    ' The flags are kept as read, not as text, so the checkbox cells and CBool in
                    ' CellClick get the stored value.
                    .Rows(Linha).Cells(4).Value = dr.Item("fl_prece")
                    .Rows(Linha).Cells(5).Value = dr.Item("fl_cura")
                    .Rows(Linha).Cells(6).Value = dr.Item("fl_irradiacao")
                End With
                Linha += 1
            End While
            ' The total counts persons and dependents together.
            lblrecord.Text = "[Total : " & dgvCura.RowCount & " registros]"
            dr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub dgvCura_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvCura.CellClick
        ' Only the checkbox columns toggle; a header click comes with row -1.
        If e.RowIndex < 0 Or e.ColumnIndex < 4 Then Exit Sub
        Try
            With dgvCura.Rows(e.RowIndex)
                ' The cell is flipped first and the value to save is read back from it, so the
                ' screen and the UPDATE carry the same value.
                .Cells(e.ColumnIndex).Value = Not CBool(.Cells(e.ColumnIndex).Value)
                Cmd = New OleDb.OleDbCommand
                If Conn.State = ConnectionState.Closed Then Conn.Open()
                Cmd.Connection = Conn
                Cmd.Parameters.AddWithValue("@valor", CBool(.Cells(e.ColumnIndex).Value))
                Cmd.Parameters.AddWithValue("@id_cadastro", CInt(.Cells(0).Value))
                ' An empty dependent cell marks a person's row, saved in cadastro by id_cadastro
                ' alone; otherwise both ids pick the dependent.
                If .Cells(1).Value = "" Then
                    Cmd.CommandText = "UPDATE cadastro SET " & campos(e.ColumnIndex - 4) & " = ? WHERE id_cadastro = ?"
                Else
                    ' The dependent id is added last because its ? comes last, after the value and
                    ' id_cadastro.
                    Cmd.CommandText = "UPDATE dependente SET " & campos(e.ColumnIndex - 4) & " = ? WHERE id_cadastro = ? AND id_dependente = ?"
                    Cmd.Parameters.AddWithValue("@id_dependente", CInt(.Cells(1).Value))
                End If
                Cmd.ExecuteNonQuery()
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btn_busca_Click(sender As Object, e As EventArgs) Handles btn_busca.Click
        ' Rebuilds the grid from the database with the current search text; an empty box lists
        ' everything again.
        Call PreencheGridCura()
    End Sub

    Private Sub btn_sair_Click(sender As Object, e As EventArgs) Handles btn_sair.Click
        Me.Close()
    End Sub
End Class
