''' <summary>
''' Lists the desencarnados linked to each registered person whose latest treatment has a
''' new-evaluation date from now on. The user ticks which of them to list, and the ticked ones are
''' printed through a report viewer. PreencheGridDesobsessao runs on load and on each search,
''' filling dgvDesobsessao from an OleDb query on the shared Conn and Cmd. A click in the checkbox
''' column writes fl_listar straight back to the database. Both the fill and the click handler
''' address cells by index, so they rely on the column order ConfiguraGridDesobsessao creates.
''' </summary>
Public Class FrmDesobsessao

    Private Sub FrmDesobsessao_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call PreencheGridDesobsessao()
    End Sub

    ''' <summary>
    ''' Builds seven columns whose indices matter: 0 holds the cadastro id, 1 the hidden id_desenc,
    ''' 2 to 5 display text, and 6 the Listar checkbox.
    ''' </summary>
    Public Sub ConfiguraGridDesobsessao()
        With dgvDesobsessao
            .RowHeadersVisible = False
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToResizeRows = False
            .MultiSelect = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .ReadOnly = False
            .Font = New Font("Tahoma", 9)
            .Columns.Add("ID_CADASTRO", "Cadastro")
            .Columns.Add("ID_DESENC", "Id_desenc")
            .Columns.Add("NM_Nome", "Titular")
            .Columns.Add("nm_desencarnado", "Desencarnado")
            .Columns.Add("Endereco", "Endereço")
            .Columns.Add("Afinidade", "Afinidade")

            Dim Listar As New DataGridViewCheckBoxColumn
            .Columns.Add(Listar)
            Listar.HeaderText = "Listar"
            Listar.Name = "chkListar"

            ' Column 1 only carries id_desenc for the update key, so it is hidden.
            .Columns(1).Visible = False
            .Columns(0).Width = 100
            .Columns(1).Width = 100
            .Columns(2).Width = 250
            .Columns(3).Width = 250
            .Columns(4).Width = 300
            .Columns(5).Width = 100
            .Columns(6).Width = 50

            .AlternatingRowsDefaultCellStyle.BackColor = Color.AliceBlue
            With .ColumnHeadersDefaultCellStyle
                .BackColor = Color.Navy
                .ForeColor = Color.Black
                .Font = New Font("Tahoma", 9, FontStyle.Bold)
            End With
        End With
    End Sub

    ''' <summary>
    ''' Clears the grid and reloads it, filtered by txt_busca when it has text. The record count
    ''' label changes only if the query finishes without an exception.
    ''' </summary>
    Private Sub PreencheGridDesobsessao()
        Dim BUSCA As String
        Dim sNome As String = ""


        ' The search text passes through Limpa_Texto and is bound as a parameter instead of being
        ' joined into the SQL.
        If txt_busca.Text <> "" Then
            sNome = modDataBase.Limpa_Texto(txt_busca.Text)
            BUSCA = " and ucase(CADASTRO.nm_nome_l) like ? "
        Else
            BUSCA = ""
        End If

        dgvDesobsessao.Rows.Clear()
        ' The address is assembled in SQL, and each part after TX_ENDERECO gets ", " only when it
        ' is not an empty string. For example, TX_ENDERECO "Rua A", NU_NUMERO "10" and an empty
        ' TX_COMPLEMENTO give "Rua A, 10" before the district. The subquery keeps only each
        ' person's latest DT_NOVA_AVALIACAO. The RIGHT JOIN keeps desencarnados that have no
        ' AFINIDADE, and their Afinidade cell comes out empty.
        modDataBase.strSQL = "Select AFINIDADE.DS_AFINIDADE AS AFINIDADE,CADASTRO.ID_CADASTRO AS CADASTRO, CADASTRO.NM_NOME As NOME," &
           "(CADASTRO.TX_ENDERECO & iif(CADASTRO.NU_NUMERO='','',', ' & CADASTRO.NU_NUMERO)  & iif(CADASTRO.TX_COMPLEMENTO='','',', ' & CADASTRO.TX_COMPLEMENTO) & iif(CADASTRO.NM_BAIRRO='','',', ' & CADASTRO.NM_BAIRRO) & iif(CADASTRO.NM_CIDADE='','',', ' & CADASTRO.NM_CIDADE) & iif(CADASTRO.SG_ESTADO='','',', ' & CADASTRO.SG_ESTADO)) as endereco, " &
           "DESENCARNADOS.NM_NOME AS DESENCARNADO, DESENCARNADOS.fl_listar, DESENCARNADOS.id_desenc, TRATAMENTO.DT_NOVA_AVALIACAO " &
           "FROM(CADASTRO INNER JOIN TRATAMENTO On CADASTRO.[ID_CADASTRO] = TRATAMENTO.[ID_CADASTRO]) " &
           "INNER Join(AFINIDADE RIGHT JOIN DESENCARNADOS On AFINIDADE.[ID_AFINIDADE] = DESENCARNADOS.[ID_AFINIDADE]) On CADASTRO.[ID_CADASTRO] = DESENCARNADOS.[ID_CADASTRO] where Tratamento.DT_NOVA_AVALIACAO >= Now and TRATAMENTO.DT_NOVA_AVALIACAO=(select max(TRATAMENTO.DT_NOVA_AVALIACAO) as  DT_NOVA_AVALIACAO from TRATAMENTO where tratamento.id_cadastro=cadastro.id_cadastro)  And DESENCARNADOS.NM_NOME Is Not null " &
           BUSCA & " order by CADASTRO.NM_NOME"

        Try
            Dim dr As OleDb.OleDbDataReader
            Dim Linha As Long
            ' A new command is created on each call, so the single parameter added below is the
            ' only one it holds.
            Cmd = New OleDb.OleDbCommand
            ' The shared Conn is opened only when it is closed, and it stays open afterward.
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Cmd.Connection = Conn
            Cmd.CommandText = strSQL
            ' OleDb binds parameters by position to the ? in BUSCA, so the name "@nome" is not
            ' matched. A cleaned search text "ana" is bound as "%ANA%", which matches any
            ' uppercased nm_nome_l containing ANA.
            If BUSCA <> "" Then Cmd.Parameters.AddWithValue("@nome", "%" & sNome.ToUpper & "%")
            dr = Cmd.ExecuteReader
            ' Linha starts at RowCount, which is 0 after the Clear above. It advances once per
            ' record, so each record's values are written into the row at that index.
            Linha = dgvDesobsessao.RowCount
            While dr.Read
                With dgvDesobsessao
                    .Rows.Add(Linha)
                    .Rows(Linha).Cells(0).Value = dr.Item("cadastro").ToString
                    .Rows(Linha).Cells(1).Value = dr.Item("id_desenc").ToString
                    .Rows(Linha).Cells(2).Value = dr.Item("nome").ToString
                    .Rows(Linha).Cells(3).Value = dr.Item("DESENCARNADO").ToString
                    .Rows(Linha).Cells(4).Value = dr.Item("endereco").ToString
                    .Rows(Linha).Cells(5).Value = dr.Item("AFINIDADE").ToString
                    ' The raw fl_listar value goes into the checkbox cell, while the other cells
                    ' are converted to strings.
                    .Rows(Linha).Cells(6).Value = dr.Item("fl_listar")
                End With
                Linha += 1
            End While
            lblrecord.Text = "[Total : " & dgvDesobsessao.RowCount & " registros]"
            dr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub dgvDesobsessao_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvDesobsessao.CellClick
        Try
            ' Only a cell of column 6 toggles; a header click comes with row -1. The new value is
            ' written to the database at once, keyed by the ids in cells 0 and 1 of the current row.
            If e.RowIndex >= 0 And e.ColumnIndex = 6 Then
                dgvDesobsessao.CurrentCell.Value = Not (dgvDesobsessao.CurrentCell.Value)

                ' The toggled Boolean is joined as text, giving for example "[fl_listar]=True
                ' WHERE id_cadastro = 12 And id_desenc=3".
                strSQL = "UPDATE desencarnados SET  [fl_listar]=" & dgvDesobsessao.CurrentCell.Value & " WHERE id_cadastro = " & dgvDesobsessao.Item(0, dgvDesobsessao.CurrentRow.Index).Value & " And " & " id_desenc=" & dgvDesobsessao.Item(1, dgvDesobsessao.CurrentRow.Index).Value
                ' When ExecutaSQL returns False, the cell is flipped back so the grid keeps
                ' showing the stored value.
                If Not ExecutaSQL(strSQL) Then dgvDesobsessao.CurrentCell.Value = Not (dgvDesobsessao.CurrentCell.Value)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btn_busca_Click(sender As Object, e As EventArgs) Handles btn_busca.Click
        ' Reruns the query with the current txt_busca text.
        Call PreencheGridDesobsessao()

    End Sub

    ''' <summary>
    ''' Opens Desobsessao.rpt from the LocalBanco path in the shared Form2 viewer. It selects rows
    ''' with fl_listar true and a new-evaluation date from today on, adding a name filter when
    ''' txt_busca has text; a search for "ana" becomes Like '*ANA*'.
    ''' </summary>
    Private Sub btn_imprimir_Click(sender As Object, e As EventArgs) Handles btn_imprimir.Click
        Form2.CrystalReportViewer1.ReportSource = LocalBanco & "Desobsessao.rpt"
        Form2.CrystalReportViewer1.LogOnInfo.Item(0).ConnectionInfo.Password = "<DB_PASSWORD>"
        If txt_busca.Text <> "" Then
            Form2.CrystalReportViewer1.SelectionFormula = "{TRATAMENTO.DT_NOVA_AVALIACAO}>=CurrentDate And {DESENCARNADOS.fl_listar}=true and {CADASTRO.nm_nome_l} Like '*" & Limpa_Texto(txt_busca.Text.ToUpper) & "*'"
        Else
            Form2.CrystalReportViewer1.SelectionFormula = "{TRATAMENTO.DT_NOVA_AVALIACAO}>=CurrentDate And {DESENCARNADOS.fl_listar}=true"
        End If
        ' Shows the group tree panel beside the report.
        Form2.CrystalReportViewer1.ToolPanelView = CrystalDecisions.Windows.Forms.ToolPanelViewType.GroupTree
        Form2.ShowDialog()
        ' ShowDialog blocks until the viewer closes. Clearing the formula afterward stops it from
        ' carrying into the next report shown in Form2.
        Form2.CrystalReportViewer1.SelectionFormula = ""
    End Sub

    Private Sub btnSair_Click(sender As Object, e As EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub
End Class
