<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDesobsessao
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDesobsessao))
        Me.dgvDesobsessao = New System.Windows.Forms.DataGridView()
        Me.btn_busca = New System.Windows.Forms.Button()
        Me.txt_busca = New System.Windows.Forms.TextBox()
        Me.btn_imprimir = New System.Windows.Forms.Button()
        Me.lblrecord = New System.Windows.Forms.Label()
        Me.btnSair = New System.Windows.Forms.Button()
        CType(Me.dgvDesobsessao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvDesobsessao
        '
        Me.dgvDesobsessao.AllowUserToAddRows = False
        Me.dgvDesobsessao.AllowUserToDeleteRows = False
        Me.dgvDesobsessao.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvDesobsessao.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDesobsessao.Location = New System.Drawing.Point(12, 70)
        Me.dgvDesobsessao.Name = "dgvDesobsessao"
        Me.dgvDesobsessao.ReadOnly = True
        Me.dgvDesobsessao.Size = New System.Drawing.Size(776, 368)
        Me.dgvDesobsessao.TabIndex = 0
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
        'btn_imprimir
        '
        Me.btn_imprimir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_imprimir.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btn_imprimir.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btn_imprimir.Image = CType(resources.GetObject("btn_imprimir.Image"), System.Drawing.Image)
        Me.btn_imprimir.Location = New System.Drawing.Point(591, 26)
        Me.btn_imprimir.Name = "btn_imprimir"
        Me.btn_imprimir.Size = New System.Drawing.Size(88, 29)
        Me.btn_imprimir.TabIndex = 60
        Me.btn_imprimir.Text = "Imprimir"
        Me.btn_imprimir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_imprimir.UseVisualStyleBackColor = True
        '
        'lblrecord
        '
        Me.lblrecord.AutoSize = True
        Me.lblrecord.Location = New System.Drawing.Point(12, 52)
        Me.lblrecord.Name = "lblrecord"
        Me.lblrecord.Size = New System.Drawing.Size(13, 13)
        Me.lblrecord.TabIndex = 61
        Me.lblrecord.Text = "[]"
        '
        'btnSair
        '
        Me.btnSair.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSair.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnSair.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnSair.Image = CType(resources.GetObject("Button12.Image"), System.Drawing.Image)
        Me.btnSair.Location = New System.Drawing.Point(700, 26)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(88, 29)
        Me.btnSair.TabIndex = 62
        Me.btnSair.Text = "Sair"
        Me.btnSair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSair.UseVisualStyleBackColor = True
        '
        'FrmDesobsessao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.btnSair)
        Me.Controls.Add(Me.lblrecord)
        Me.Controls.Add(Me.btn_imprimir)
        Me.Controls.Add(Me.txt_busca)
        Me.Controls.Add(Me.btn_busca)
        Me.Controls.Add(Me.dgvDesobsessao)
        Me.Name = "FrmDesobsessao"
        Me.Text = "Desobsessao"
        CType(Me.dgvDesobsessao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dgvDesobsessao As DataGridView
    Friend WithEvents btn_busca As Button
    Friend WithEvents txt_busca As TextBox
    Friend WithEvents btn_imprimir As Button
    Friend WithEvents lblrecord As Label
    Friend WithEvents btnSair As Button
End Class
