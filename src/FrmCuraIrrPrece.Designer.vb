<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCuraIrrPrece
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
        Me.dgvCura = New System.Windows.Forms.DataGridView()
        Me.btn_busca = New System.Windows.Forms.Button()
        Me.txt_busca = New System.Windows.Forms.TextBox()
        Me.lblrecord = New System.Windows.Forms.Label()
        Me.btn_sair = New System.Windows.Forms.Button()
        CType(Me.dgvCura, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvCura
        '
        Me.dgvCura.AllowUserToAddRows = False
        Me.dgvCura.AllowUserToDeleteRows = False
        Me.dgvCura.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvCura.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCura.Location = New System.Drawing.Point(12, 70)
        Me.dgvCura.Name = "dgvCura"
        Me.dgvCura.ReadOnly = True
        Me.dgvCura.Size = New System.Drawing.Size(776, 368)
        Me.dgvCura.TabIndex = 0
        '
        'btn_busca
        '
        Me.btn_busca.Location = New System.Drawing.Point(408, 26)
        Me.btn_busca.Name = "btn_busca"
        Me.btn_busca.Size = New System.Drawing.Size(75, 29)
        Me.btn_busca.TabIndex = 1
        Me.btn_busca.Text = "Localizar"
        Me.btn_busca.UseVisualStyleBackColor = True
        '
        'txt_busca
        '
        Me.txt_busca.Location = New System.Drawing.Point(12, 29)
        Me.txt_busca.Name = "txt_busca"
        Me.txt_busca.Size = New System.Drawing.Size(390, 20)
        Me.txt_busca.TabIndex = 2
        '
        'lblrecord
        '
        Me.lblrecord.AutoSize = True
        Me.lblrecord.Location = New System.Drawing.Point(12, 52)
        Me.lblrecord.Name = "lblrecord"
        Me.lblrecord.Size = New System.Drawing.Size(13, 13)
        Me.lblrecord.TabIndex = 3
        Me.lblrecord.Text = "[]"
        '
        'btn_sair
        '
        Me.btn_sair.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_sair.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btn_sair.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btn_sair.Location = New System.Drawing.Point(700, 26)
        Me.btn_sair.Name = "btn_sair"
        Me.btn_sair.Size = New System.Drawing.Size(88, 29)
        Me.btn_sair.TabIndex = 4
        Me.btn_sair.Text = "Sair"
        Me.btn_sair.UseVisualStyleBackColor = True
        '
        'FrmCuraIrrPrece
        '
        Me.AcceptButton = Me.btn_busca
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.btn_sair)
        Me.Controls.Add(Me.lblrecord)
        Me.Controls.Add(Me.txt_busca)
        Me.Controls.Add(Me.btn_busca)
        Me.Controls.Add(Me.dgvCura)
        Me.Name = "FrmCuraIrrPrece"
        Me.Text = "Cura / Irradiação / Prece"
        CType(Me.dgvCura, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dgvCura As DataGridView
    Friend WithEvents btn_busca As Button
    Friend WithEvents txt_busca As TextBox
    Friend WithEvents lblrecord As Label
    Friend WithEvents btn_sair As Button
End Class
