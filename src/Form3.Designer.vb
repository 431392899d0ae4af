<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblnome = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_nome = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cb_afinidade = New System.Windows.Forms.ComboBox()
        Me.chk_listar = New System.Windows.Forms.CheckBox()
        Me.lblrecord = New System.Windows.Forms.Label()
        Me.dgvDesencarnados = New System.Windows.Forms.DataGridView()
        Me.btn_editar = New System.Windows.Forms.Button()
        Me.btn_salvar = New System.Windows.Forms.Button()
        Me.btn_excluir = New System.Windows.Forms.Button()
        Me.btn_imprimir = New System.Windows.Forms.Button()
        Me.btn_sair = New System.Windows.Forms.Button()
        CType(Me.dgvDesencarnados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblnome
        '
        Me.lblnome.AutoSize = True
        Me.lblnome.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnome.Location = New System.Drawing.Point(12, 9)
        Me.lblnome.Name = "lblnome"
        Me.lblnome.Size = New System.Drawing.Size(17, 16)
        Me.lblnome.TabIndex = 0
        Me.lblnome.Text = "[]"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Nome:"
        '
        'txt_nome
        '
        Me.txt_nome.Location = New System.Drawing.Point(12, 56)
        Me.txt_nome.Name = "txt_nome"
        Me.txt_nome.Size = New System.Drawing.Size(300, 20)
        Me.txt_nome.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(325, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Afinidade:"
        '
        'cb_afinidade
        '
        Me.cb_afinidade.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_afinidade.FormattingEnabled = True
        Me.cb_afinidade.Location = New System.Drawing.Point(325, 56)
        Me.cb_afinidade.Name = "cb_afinidade"
        Me.cb_afinidade.Size = New System.Drawing.Size(150, 21)
        Me.cb_afinidade.TabIndex = 4
        '
        'chk_listar
        '
        Me.chk_listar.AutoSize = True
        Me.chk_listar.Location = New System.Drawing.Point(490, 58)
        Me.chk_listar.Name = "chk_listar"
        Me.chk_listar.Size = New System.Drawing.Size(53, 17)
        Me.chk_listar.TabIndex = 5
        Me.chk_listar.Text = "Listar"
        Me.chk_listar.UseVisualStyleBackColor = True
        '
        'lblrecord
        '
        Me.lblrecord.AutoSize = True
        Me.lblrecord.Location = New System.Drawing.Point(12, 85)
        Me.lblrecord.Name = "lblrecord"
        Me.lblrecord.Size = New System.Drawing.Size(13, 13)
        Me.lblrecord.TabIndex = 6
        Me.lblrecord.Text = "[]"
        '
        'dgvDesencarnados
        '
        Me.dgvDesencarnados.AllowUserToAddRows = False
        Me.dgvDesencarnados.AllowUserToDeleteRows = False
        Me.dgvDesencarnados.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvDesencarnados.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDesencarnados.Location = New System.Drawing.Point(12, 101)
        Me.dgvDesencarnados.Name = "dgvDesencarnados"
        Me.dgvDesencarnados.ReadOnly = True
        Me.dgvDesencarnados.Size = New System.Drawing.Size(560, 250)
        Me.dgvDesencarnados.TabIndex = 7
        '
        'btn_editar
        '
        Me.btn_editar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_editar.Location = New System.Drawing.Point(12, 360)
        Me.btn_editar.Name = "btn_editar"
        Me.btn_editar.Size = New System.Drawing.Size(88, 29)
        Me.btn_editar.TabIndex = 8
        Me.btn_editar.Text = "Editar"
        Me.btn_editar.UseVisualStyleBackColor = True
        '
        'btn_salvar
        '
        Me.btn_salvar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_salvar.Location = New System.Drawing.Point(106, 360)
        Me.btn_salvar.Name = "btn_salvar"
        Me.btn_salvar.Size = New System.Drawing.Size(88, 29)
        Me.btn_salvar.TabIndex = 9
        Me.btn_salvar.Text = "Salvar"
        Me.btn_salvar.UseVisualStyleBackColor = True
        '
        'btn_excluir
        '
        Me.btn_excluir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_excluir.Location = New System.Drawing.Point(200, 360)
        Me.btn_excluir.Name = "btn_excluir"
        Me.btn_excluir.Size = New System.Drawing.Size(88, 29)
        Me.btn_excluir.TabIndex = 10
        Me.btn_excluir.Text = "Excluir"
        Me.btn_excluir.UseVisualStyleBackColor = True
        '
        'btn_imprimir
        '
        Me.btn_imprimir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_imprimir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_imprimir.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btn_imprimir.Location = New System.Drawing.Point(390, 360)
        Me.btn_imprimir.Name = "btn_imprimir"
        Me.btn_imprimir.Size = New System.Drawing.Size(88, 29)
        Me.btn_imprimir.TabIndex = 11
        Me.btn_imprimir.Text = "Imprimir"
        Me.btn_imprimir.UseVisualStyleBackColor = True
        '
        'btn_sair
        '
        Me.btn_sair.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_sair.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_sair.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btn_sair.Location = New System.Drawing.Point(484, 360)
        Me.btn_sair.Name = "btn_sair"
        Me.btn_sair.Size = New System.Drawing.Size(88, 29)
        Me.btn_sair.TabIndex = 12
        Me.btn_sair.Text = "Sair"
        Me.btn_sair.UseVisualStyleBackColor = True
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 401)
        Me.Controls.Add(Me.btn_sair)
        Me.Controls.Add(Me.btn_imprimir)
        Me.Controls.Add(Me.btn_excluir)
        Me.Controls.Add(Me.btn_salvar)
        Me.Controls.Add(Me.btn_editar)
        Me.Controls.Add(Me.dgvDesencarnados)
        Me.Controls.Add(Me.lblrecord)
        Me.Controls.Add(Me.chk_listar)
        Me.Controls.Add(Me.cb_afinidade)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt_nome)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblnome)
        Me.Name = "Form3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Desencarnados"
        CType(Me.dgvDesencarnados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblnome As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txt_nome As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents cb_afinidade As ComboBox
    Friend WithEvents chk_listar As CheckBox
    Friend WithEvents lblrecord As Label
    Friend WithEvents dgvDesencarnados As DataGridView
    Friend WithEvents btn_editar As Button
    Friend WithEvents btn_salvar As Button
    Friend WithEvents btn_excluir As Button
    Friend WithEvents btn_imprimir As Button
    Friend WithEvents btn_sair As Button
End Class
