<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDependente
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
        Me.chk_prece = New System.Windows.Forms.CheckBox()
        Me.chk_cura = New System.Windows.Forms.CheckBox()
        Me.chk_irradiacao = New System.Windows.Forms.CheckBox()
        Me.lblrecord = New System.Windows.Forms.Label()
        Me.dgvDependente = New System.Windows.Forms.DataGridView()
        Me.btn_editar = New System.Windows.Forms.Button()
        Me.btn_salvar = New System.Windows.Forms.Button()
        Me.btn_excluir = New System.Windows.Forms.Button()
        Me.btn_sair = New System.Windows.Forms.Button()
        CType(Me.dgvDependente, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.txt_nome.MaxLength = 50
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
        'chk_prece
        '
        Me.chk_prece.AutoSize = True
        Me.chk_prece.Location = New System.Drawing.Point(12, 84)
        Me.chk_prece.Name = "chk_prece"
        Me.chk_prece.Size = New System.Drawing.Size(54, 17)
        Me.chk_prece.TabIndex = 5
        Me.chk_prece.Text = "Prece"
        Me.chk_prece.UseVisualStyleBackColor = True
        '
        'chk_cura
        '
        Me.chk_cura.AutoSize = True
        Me.chk_cura.Location = New System.Drawing.Point(80, 84)
        Me.chk_cura.Name = "chk_cura"
        Me.chk_cura.Size = New System.Drawing.Size(47, 17)
        Me.chk_cura.TabIndex = 6
        Me.chk_cura.Text = "Cura"
        Me.chk_cura.UseVisualStyleBackColor = True
        '
        'chk_irradiacao
        '
        Me.chk_irradiacao.AutoSize = True
        Me.chk_irradiacao.Location = New System.Drawing.Point(140, 84)
        Me.chk_irradiacao.Name = "chk_irradiacao"
        Me.chk_irradiacao.Size = New System.Drawing.Size(74, 17)
        Me.chk_irradiacao.TabIndex = 7
        Me.chk_irradiacao.Text = "Irradiação"
        Me.chk_irradiacao.UseVisualStyleBackColor = True
        '
        'lblrecord
        '
        Me.lblrecord.AutoSize = True
        Me.lblrecord.Location = New System.Drawing.Point(12, 110)
        Me.lblrecord.Name = "lblrecord"
        Me.lblrecord.Size = New System.Drawing.Size(13, 13)
        Me.lblrecord.TabIndex = 8
        Me.lblrecord.Text = "[]"
        '
        'dgvDependente
        '
        Me.dgvDependente.AllowUserToAddRows = False
        Me.dgvDependente.AllowUserToDeleteRows = False
        Me.dgvDependente.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvDependente.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDependente.Location = New System.Drawing.Point(12, 126)
        Me.dgvDependente.Name = "dgvDependente"
        Me.dgvDependente.ReadOnly = True
        Me.dgvDependente.Size = New System.Drawing.Size(560, 250)
        Me.dgvDependente.TabIndex = 9
        '
        'btn_editar
        '
        Me.btn_editar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_editar.Location = New System.Drawing.Point(12, 385)
        Me.btn_editar.Name = "btn_editar"
        Me.btn_editar.Size = New System.Drawing.Size(88, 29)
        Me.btn_editar.TabIndex = 10
        Me.btn_editar.Text = "Editar"
        Me.btn_editar.UseVisualStyleBackColor = True
        '
        'btn_salvar
        '
        Me.btn_salvar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_salvar.Location = New System.Drawing.Point(106, 385)
        Me.btn_salvar.Name = "btn_salvar"
        Me.btn_salvar.Size = New System.Drawing.Size(88, 29)
        Me.btn_salvar.TabIndex = 11
        Me.btn_salvar.Text = "Salvar"
        Me.btn_salvar.UseVisualStyleBackColor = True
        '
        'btn_excluir
        '
        Me.btn_excluir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_excluir.Location = New System.Drawing.Point(200, 385)
        Me.btn_excluir.Name = "btn_excluir"
        Me.btn_excluir.Size = New System.Drawing.Size(88, 29)
        Me.btn_excluir.TabIndex = 12
        Me.btn_excluir.Text = "Excluir"
        Me.btn_excluir.UseVisualStyleBackColor = True
        '
        'btn_sair
        '
        Me.btn_sair.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_sair.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_sair.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btn_sair.Location = New System.Drawing.Point(484, 385)
        Me.btn_sair.Name = "btn_sair"
        Me.btn_sair.Size = New System.Drawing.Size(88, 29)
        Me.btn_sair.TabIndex = 13
        Me.btn_sair.Text = "Sair"
        Me.btn_sair.UseVisualStyleBackColor = True
        '
        'FrmDependente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 426)
        Me.Controls.Add(Me.btn_sair)
        Me.Controls.Add(Me.btn_excluir)
        Me.Controls.Add(Me.btn_salvar)
        Me.Controls.Add(Me.btn_editar)
        Me.Controls.Add(Me.dgvDependente)
        Me.Controls.Add(Me.lblrecord)
        Me.Controls.Add(Me.chk_irradiacao)
        Me.Controls.Add(Me.chk_cura)
        Me.Controls.Add(Me.chk_prece)
        Me.Controls.Add(Me.cb_afinidade)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt_nome)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblnome)
        Me.Name = "FrmDependente"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Dependentes"
        CType(Me.dgvDependente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblnome As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txt_nome As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents cb_afinidade As ComboBox
    Friend WithEvents chk_prece As CheckBox
    Friend WithEvents chk_cura As CheckBox
    Friend WithEvents chk_irradiacao As CheckBox
    Friend WithEvents lblrecord As Label
    Friend WithEvents dgvDependente As DataGridView
    Friend WithEvents btn_editar As Button
    Friend WithEvents btn_salvar As Button
    Friend WithEvents btn_excluir As Button
    Friend WithEvents btn_sair As Button
End Class
