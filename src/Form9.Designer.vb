<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form9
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
        Me.lbl_usuario = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_senha_atual = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_nova_senha = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_confirma = New System.Windows.Forms.TextBox()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.btn_sair = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbl_usuario
        '
        Me.lbl_usuario.AutoSize = True
        Me.lbl_usuario.Location = New System.Drawing.Point(20, 16)
        Me.lbl_usuario.Name = "lbl_usuario"
        Me.lbl_usuario.Size = New System.Drawing.Size(46, 13)
        Me.lbl_usuario.TabIndex = 0
        Me.lbl_usuario.Text = "Usuário:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Senha atual:"
        '
        'txt_senha_atual
        '
        Me.txt_senha_atual.Location = New System.Drawing.Point(23, 60)
        Me.txt_senha_atual.Name = "txt_senha_atual"
        Me.txt_senha_atual.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_senha_atual.Size = New System.Drawing.Size(220, 20)
        Me.txt_senha_atual.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 90)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Nova senha:"
        '
        'txt_nova_senha
        '
        Me.txt_nova_senha.Location = New System.Drawing.Point(23, 106)
        Me.txt_nova_senha.Name = "txt_nova_senha"
        Me.txt_nova_senha.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_nova_senha.Size = New System.Drawing.Size(220, 20)
        Me.txt_nova_senha.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 136)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(139, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Confirmação da nova senha:"
        '
        'txt_confirma
        '
        Me.txt_confirma.Location = New System.Drawing.Point(23, 152)
        Me.txt_confirma.Name = "txt_confirma"
        Me.txt_confirma.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_confirma.Size = New System.Drawing.Size(220, 20)
        Me.txt_confirma.TabIndex = 6
        '
        'btn_ok
        '
        Me.btn_ok.Location = New System.Drawing.Point(87, 188)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(75, 26)
        Me.btn_ok.TabIndex = 7
        Me.btn_ok.Text = "Salvar"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'btn_sair
        '
        Me.btn_sair.Location = New System.Drawing.Point(168, 188)
        Me.btn_sair.Name = "btn_sair"
        Me.btn_sair.Size = New System.Drawing.Size(75, 26)
        Me.btn_sair.TabIndex = 8
        Me.btn_sair.Text = "Sair"
        Me.btn_sair.UseVisualStyleBackColor = True
        '
        'Form9
        '
        Me.AcceptButton = Me.btn_ok
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btn_sair
        Me.ClientSize = New System.Drawing.Size(266, 232)
        Me.Controls.Add(Me.btn_sair)
        Me.Controls.Add(Me.btn_ok)
        Me.Controls.Add(Me.txt_confirma)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt_nova_senha)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt_senha_atual)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbl_usuario)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form9"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Trocar Senha"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lbl_usuario As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txt_senha_atual As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txt_nova_senha As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txt_confirma As TextBox
    Friend WithEvents btn_ok As Button
    Friend WithEvents btn_sair As Button
End Class
