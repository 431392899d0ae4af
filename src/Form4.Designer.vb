<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtp_data = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dgvGeral = New System.Windows.Forms.DataGridView()
        Me.lblrecord = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dgvGeral2 = New System.Windows.Forms.DataGridView()
        Me.lblrecord2 = New System.Windows.Forms.Label()
        Me.btn_sair = New System.Windows.Forms.Button()
        CType(Me.dgvGeral, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvGeral2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Data"
        '
        'dtp_data
        '
        Me.dtp_data.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_data.Location = New System.Drawing.Point(12, 29)
        Me.dtp_data.Name = "dtp_data"
        Me.dtp_data.Size = New System.Drawing.Size(103, 20)
        Me.dtp_data.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(12, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(140, 14)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Presenças do dia"
        '
        'dgvGeral
        '
        Me.dgvGeral.AllowUserToAddRows = False
        Me.dgvGeral.AllowUserToDeleteRows = False
        Me.dgvGeral.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvGeral.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvGeral.Location = New System.Drawing.Point(12, 78)
        Me.dgvGeral.Name = "dgvGeral"
        Me.dgvGeral.ReadOnly = True
        Me.dgvGeral.Size = New System.Drawing.Size(776, 200)
        Me.dgvGeral.TabIndex = 3
        '
        'lblrecord
        '
        Me.lblrecord.AutoSize = True
        Me.lblrecord.Location = New System.Drawing.Point(12, 282)
        Me.lblrecord.Name = "lblrecord"
        Me.lblrecord.Size = New System.Drawing.Size(13, 13)
        Me.lblrecord.TabIndex = 4
        Me.lblrecord.Text = "[]"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(12, 305)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 14)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Tratamentos do dia"
        '
        'dgvGeral2
        '
        Me.dgvGeral2.AllowUserToAddRows = False
        Me.dgvGeral2.AllowUserToDeleteRows = False
        Me.dgvGeral2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvGeral2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvGeral2.Location = New System.Drawing.Point(12, 323)
        Me.dgvGeral2.Name = "dgvGeral2"
        Me.dgvGeral2.ReadOnly = True
        Me.dgvGeral2.Size = New System.Drawing.Size(776, 200)
        Me.dgvGeral2.TabIndex = 6
        '
        'lblrecord2
        '
        Me.lblrecord2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblrecord2.AutoSize = True
        Me.lblrecord2.Location = New System.Drawing.Point(12, 527)
        Me.lblrecord2.Name = "lblrecord2"
        Me.lblrecord2.Size = New System.Drawing.Size(13, 13)
        Me.lblrecord2.TabIndex = 7
        Me.lblrecord2.Text = "[]"
        '
        'btn_sair
        '
        Me.btn_sair.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_sair.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_sair.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btn_sair.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btn_sair.Location = New System.Drawing.Point(700, 26)
        Me.btn_sair.Name = "btn_sair"
        Me.btn_sair.Size = New System.Drawing.Size(88, 29)
        Me.btn_sair.TabIndex = 8
        Me.btn_sair.Text = "Sair"
        Me.btn_sair.UseVisualStyleBackColor = True
        '
        'Form4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 550)
        Me.Controls.Add(Me.btn_sair)
        Me.Controls.Add(Me.lblrecord2)
        Me.Controls.Add(Me.dgvGeral2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblrecord)
        Me.Controls.Add(Me.dgvGeral)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dtp_data)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Form4"
        Me.Text = "Presença Geral"
        CType(Me.dgvGeral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvGeral2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents dtp_data As DateTimePicker
    Friend WithEvents Label2 As Label
    Friend WithEvents dgvGeral As DataGridView
    Friend WithEvents lblrecord As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents dgvGeral2 As DataGridView
    Friend WithEvents lblrecord2 As Label
    Friend WithEvents btn_sair As Button
End Class
