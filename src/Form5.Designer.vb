<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form5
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
        Me.txt_qtd = New System.Windows.Forms.TextBox()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_localbanco = New System.Windows.Forms.TextBox()
        Me.btnLocalBanco = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_localCEPS = New System.Windows.Forms.TextBox()
        Me.btnLocalCEPS = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_localbackup = New System.Windows.Forms.TextBox()
        Me.btnCriarLocal = New System.Windows.Forms.Button()
        Me.chk_idade = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cbdestaque = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(26, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(236, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Quantidade de caracteres para início de busca: "
        '
        'txt_qtd
        '
        Me.txt_qtd.Location = New System.Drawing.Point(29, 47)
        Me.txt_qtd.Name = "txt_qtd"
        Me.txt_qtd.Size = New System.Drawing.Size(68, 20)
        Me.txt_qtd.TabIndex = 1
        '
        'btn_ok
        '
        Me.btn_ok.Location = New System.Drawing.Point(282, 450)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(64, 26)
        Me.btn_ok.TabIndex = 2
        Me.btn_ok.Text = "Ok"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(26, 166)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(204, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Localização do banco de dados principal:"
        '
        'txt_localbanco
        '
        Me.txt_localbanco.Location = New System.Drawing.Point(29, 182)
        Me.txt_localbanco.Name = "txt_localbanco"
        Me.txt_localbanco.Size = New System.Drawing.Size(245, 20)
        Me.txt_localbanco.TabIndex = 4
        '
        'btnLocalBanco
        '
        Me.btnLocalBanco.Location = New System.Drawing.Point(282, 183)
        Me.btnLocalBanco.Name = "btnLocalBanco"
        Me.btnLocalBanco.Size = New System.Drawing.Size(64, 19)
        Me.btnLocalBanco.TabIndex = 5
        Me.btnLocalBanco.Text = "Localizar"
        Me.btnLocalBanco.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(29, 227)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(146, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Localização do banco CEPS:"
        '
        'txt_localCEPS
        '
        Me.txt_localCEPS.Location = New System.Drawing.Point(32, 243)
        Me.txt_localCEPS.Name = "txt_localCEPS"
        Me.txt_localCEPS.Size = New System.Drawing.Size(242, 20)
        Me.txt_localCEPS.TabIndex = 7
        '
        'btnLocalCEPS
        '
        Me.btnLocalCEPS.Location = New System.Drawing.Point(282, 244)
        Me.btnLocalCEPS.Name = "btnLocalCEPS"
        Me.btnLocalCEPS.Size = New System.Drawing.Size(64, 19)
        Me.btnLocalCEPS.TabIndex = 8
        Me.btnLocalCEPS.Text = "Localizar"
        Me.btnLocalCEPS.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(29, 289)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(119, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Localização do Backup"
        '
        'txt_localbackup
        '
        Me.txt_localbackup.Location = New System.Drawing.Point(32, 305)
        Me.txt_localbackup.Name = "txt_localbackup"
        Me.txt_localbackup.Size = New System.Drawing.Size(242, 20)
        Me.txt_localbackup.TabIndex = 10
        '
        'btnCriarLocal
        '
        Me.btnCriarLocal.Location = New System.Drawing.Point(282, 306)
        Me.btnCriarLocal.Name = "btnCriarLocal"
        Me.btnCriarLocal.Size = New System.Drawing.Size(64, 19)
        Me.btnCriarLocal.TabIndex = 11
        Me.btnCriarLocal.Text = "Criar local"
        Me.btnCriarLocal.UseVisualStyleBackColor = True
        '
        'chk_idade
        '
        Me.chk_idade.AutoSize = True
        Me.chk_idade.Location = New System.Drawing.Point(32, 351)
        Me.chk_idade.Name = "chk_idade"
        Me.chk_idade.Size = New System.Drawing.Size(200, 17)
        Me.chk_idade.TabIndex = 12
        Me.chk_idade.Text = "Mostrar idade na ficha (somente tela)"
        Me.chk_idade.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(29, 90)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(126, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Cor de destaque de texto"
        '
        'cbdestaque
        '
        Me.cbdestaque.FormattingEnabled = True
        Me.cbdestaque.Location = New System.Drawing.Point(29, 106)
        Me.cbdestaque.Name = "cbdestaque"
        Me.cbdestaque.Size = New System.Drawing.Size(126, 21)
        Me.cbdestaque.TabIndex = 14
        '
        'Form5
        '
        Me.AcceptButton = Me.btn_ok
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(423, 500)
        Me.Controls.Add(Me.cbdestaque)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.chk_idade)
        Me.Controls.Add(Me.btnCriarLocal)
        Me.Controls.Add(Me.txt_localbackup)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnLocalCEPS)
        Me.Controls.Add(Me.txt_localCEPS)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnLocalBanco)
        Me.Controls.Add(Me.txt_localbanco)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btn_ok)
        Me.Controls.Add(Me.txt_qtd)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Form5"
        Me.Text = "Opções"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_qtd As System.Windows.Forms.TextBox
    Friend WithEvents btn_ok As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_localbanco As System.Windows.Forms.TextBox
    Friend WithEvents btnLocalBanco As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_localCEPS As System.Windows.Forms.TextBox
    Friend WithEvents btnLocalCEPS As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_localbackup As System.Windows.Forms.TextBox
    Friend WithEvents btnCriarLocal As System.Windows.Forms.Button
    Friend WithEvents chk_idade As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbdestaque As System.Windows.Forms.ComboBox
End Class
