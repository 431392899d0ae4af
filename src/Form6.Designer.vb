<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form6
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
        Me.dgvGeral = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_nome = New System.Windows.Forms.TextBox()
        Me.chk_data = New System.Windows.Forms.CheckBox()
        Me.dtp_agenda = New System.Windows.Forms.DateTimePicker()
        Me.btn_incluir = New System.Windows.Forms.Button()
        Me.lblrecord = New System.Windows.Forms.Label()
        Me.btn_sair = New System.Windows.Forms.Button()
        CType(Me.dgvGeral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvGeral
        '
        Me.dgvGeral.AllowUserToAddRows = False
        Me.dgvGeral.AllowUserToDeleteRows = False
        Me.dgvGeral.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvGeral.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvGeral.Location = New System.Drawing.Point(12, 70)
        Me.dgvGeral.Name = "dgvGeral"
        Me.dgvGeral.ReadOnly = True
        Me.dgvGeral.Size = New System.Drawing.Size(576, 368)
        Me.dgvGeral.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Nome"
        '
        'txt_nome
        '
        Me.txt_nome.Location = New System.Drawing.Point(12, 29)
        Me.txt_nome.Name = "txt_nome"
        Me.txt_nome.Size = New System.Drawing.Size(250, 20)
        Me.txt_nome.TabIndex = 2
        '
        'chk_data
        '
        Me.chk_data.AutoSize = True
        Me.chk_data.Location = New System.Drawing.Point(272, 11)
        Me.chk_data.Name = "chk_data"
        Me.chk_data.Size = New System.Drawing.Size(110, 17)
        Me.chk_data.TabIndex = 3
        Me.chk_data.Text = "Data da avaliação"
        Me.chk_data.UseVisualStyleBackColor = True
        '
        'dtp_agenda
        '
        Me.dtp_agenda.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_agenda.Location = New System.Drawing.Point(272, 29)
        Me.dtp_agenda.Name = "dtp_agenda"
        Me.dtp_agenda.Size = New System.Drawing.Size(103, 20)
        Me.dtp_agenda.TabIndex = 4
        '
        'btn_incluir
        '
        Me.btn_incluir.Location = New System.Drawing.Point(385, 26)
        Me.btn_incluir.Name = "btn_incluir"
        Me.btn_incluir.Size = New System.Drawing.Size(75, 29)
        Me.btn_incluir.TabIndex = 5
        Me.btn_incluir.Text = "Incluir"
        Me.btn_incluir.UseVisualStyleBackColor = True
        '
        'lblrecord
        '
        Me.lblrecord.AutoSize = True
        Me.lblrecord.Location = New System.Drawing.Point(12, 52)
        Me.lblrecord.Name = "lblrecord"
        Me.lblrecord.Size = New System.Drawing.Size(13, 13)
        Me.lblrecord.TabIndex = 6
        Me.lblrecord.Text = "[]"
        '
        'btn_sair
        '
        Me.btn_sair.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_sair.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btn_sair.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btn_sair.Location = New System.Drawing.Point(500, 26)
        Me.btn_sair.Name = "btn_sair"
        Me.btn_sair.Size = New System.Drawing.Size(88, 29)
        Me.btn_sair.TabIndex = 7
        Me.btn_sair.Text = "Sair"
        Me.btn_sair.UseVisualStyleBackColor = True
        '
        'Form6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 450)
        Me.Controls.Add(Me.btn_sair)
        Me.Controls.Add(Me.lblrecord)
        Me.Controls.Add(Me.btn_incluir)
        Me.Controls.Add(Me.dtp_agenda)
        Me.Controls.Add(Me.chk_data)
        Me.Controls.Add(Me.txt_nome)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dgvGeral)
        Me.Name = "Form6"
        Me.Text = "Agenda de Avaliações"
        CType(Me.dgvGeral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dgvGeral As DataGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents txt_nome As TextBox
    Friend WithEvents chk_data As CheckBox
    Friend WithEvents dtp_agenda As DateTimePicker
    Friend WithEvents btn_incluir As Button
    Friend WithEvents lblrecord As Label
    Friend WithEvents btn_sair As Button
End Class
