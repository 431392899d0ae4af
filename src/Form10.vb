''' <summary>
''' Busca CEP: lists the CEPs of CEPS.accdb whose street holds the text typed and, when a city is
''' typed, whose city holds it too. Double-clicking a row puts its CEP into Form1's txtCEP, whose own
''' lookup then fills the address, and closes the form.
''' </summary>
Public Class Form10

    ''' <summary>Column 0 holds the CEP with its 8 digits, which the row choice hands to Form1.</summary>
    Public Sub ConfiguraGridCEP()
        ' Read-only, single, full-row selection keeps CurrentRow the one row the double-click
        ' hands back, and nothing typed into the grid can replace a CEP.
        With dgvCEP
            .RowHeadersVisible = False
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToResizeRows = False
            .MultiSelect = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .ReadOnly = True
            .Font = New Font("Tahoma", 9)

            ' Columns are appended rather than replaced, so a second call would add a duplicate
            ' set; cells are filled by index, not by these names.
            .Columns.Add("nu_cep", "CEP")
            .Columns.Add("logradouro", "Logradouro")
            .Columns.Add("nm_bairro", "Bairro")
            .Columns.Add("nm_muni", "Cidade")
            .Columns.Add("sg_uf", "UF")

            .Columns(0).Width = 80
            .Columns(1).Width = 300
            .Columns(2).Width = 150
            .Columns(3).Width = 150
            .Columns(4).Width = 40

            .AlternatingRowsDefaultCellStyle.BackColor = Color.AliceBlue
            With .ColumnHeadersDefaultCellStyle
                .BackColor = Color.Navy
                .ForeColor = Color.Black
                .Font = New Font("Tahoma", 9, FontStyle.Bold)
            End With
        End With
    End Sub

    Private Sub btnLocalizar_Click(sender As Object, e As EventArgs) Handles btnLocalizar.Click
        ' Without this check the pattern would be just two wildcards and every CEP in the table
        ' would be listed.
        If Trim(txtLogradouro.Text) = "" Then
            MessageBox.Show("Informe o logradouro.", "Busca CEP")
            txtLogradouro.Select()
            Exit Sub
        End If

        ' CEPS.accdb is found as Form1's txtCEP lookup finds it.
        LocalCEPS = LeArquivoINI(nomeArquivoINI(), "Opcoes", "localCEPS", "")
        ' The setting is used as a folder prefix with CEPS.accdb appended straight after it, so it
        ' has to end with a path separator.
        If LocalCEPS = "" Then
            caminhoDadosCEP = MyPath(Application.StartupPath)
        Else
            caminhoDadosCEP = LocalCEPS
        End If
        ' A connection of its own, opened and closed by this search, separate from the shared Conn
        ' the other forms use.
        Dim conCeps As New OleDb.OleDbConnection("Provider = Microsoft.ACE.OLEDB.12.0;Data Source = " & caminhoDadosCEP & "CEPS.accdb")

        ' FORMAT pads to eight digits, so 1234567 comes back as 01234567; the street type and
        ' description are joined with a space before matching, so text that runs from the type
        ' into the name is found.
        strSQL = "SELECT FORMAT(nu_cep,'00000000') AS cep, id_tipo_logr, te_descricao_cep, nm_bairro, nm_muni, sg_uf FROM ceps" &
            " WHERE (id_tipo_logr & ' ' & te_descricao_cep) LIKE ?"
        ' The city condition and its parameter are added under the same test, keeping the second ?
        ' and the second parameter together.
        If Trim(txtCidade.Text) <> "" Then strSQL = strSQL & " AND nm_muni LIKE ?"
        strSQL = strSQL & " ORDER BY nm_muni, te_descricao_cep"

        dgvCEP.Rows.Clear()
        Try
            Dim dr As OleDb.OleDbDataReader
            Dim Linha As Long
            Cmd = New OleDb.OleDbCommand
            If conCeps.State = ConnectionState.Closed Then conCeps.Open()
            Cmd.Connection = conCeps
            Cmd.CommandText = strSQL
            ' OleDb binds ? markers by position, not by the @ names; the typed text is wrapped in
            ' % so it matches anywhere in the field.
            Cmd.Parameters.AddWithValue("@logradouro", "%" & Trim(txtLogradouro.Text) & "%")
            If Trim(txtCidade.Text) <> "" Then Cmd.Parameters.AddWithValue("@cidade", "%" & Trim(txtCidade.Text) & "%")
            dr = Cmd.ExecuteReader
            ' Rows were cleared above, so Linha starts at 0 and tracks the index of each row as it
            ' is added.
            Linha = dgvCEP.RowCount
            While dr.Read
                With dgvCEP
                    .Rows.Add(Linha)
                    .Rows(Linha).Cells(0).Value = dr.Item("cep").ToString
                    .Rows(Linha).Cells(1).Value = dr.Item("id_tipo_logr").ToString & " " & dr.Item("te_descricao_cep").ToString
                    .Rows(Linha).Cells(2).Value = dr.Item("nm_bairro").ToString
                    .Rows(Linha).Cells(3).Value = dr.Item("nm_muni").ToString
                    .Rows(Linha).Cells(4).Value = dr.Item("sg_uf").ToString
                End With
                Linha += 1
            End While
            lblrecord.Text = "[Total : " & dgvCEP.RowCount & " registros]"
            dr.Close()
            conCeps.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub dgvCEP_DoubleClick(sender As Object, e As EventArgs) Handles dgvCEP.DoubleClick
        If dgvCEP.CurrentRow Is Nothing Then Return
        ' Cell 0 holds the text FORMAT produced, so a CEP beginning with 0 keeps all eight digits
        ' on its way to txtCEP.
        Form1.txtCEP.Text = dgvCEP(0, dgvCEP.CurrentRow.Index).Value
        Me.Close()
    End Sub

    Private Sub btnSair_Click(sender As Object, e As EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub
End Class
