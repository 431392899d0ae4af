Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.btnPreencherNomeLimpo = New System.Windows.Forms.Button()
        Me.btnSair = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnImprimirLista = New System.Windows.Forms.Button()
        Me.btnAtualizar = New System.Windows.Forms.Button()
        Me.txtProcura = New System.Windows.Forms.TextBox()
        Me.lblRecordCount = New System.Windows.Forms.Label()
        Me.dgvDados = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.btnProximo = New System.Windows.Forms.Button()
        Me.btnAnterior = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.btnDeletarImagem = New System.Windows.Forms.Button()
        Me.btnProcurar = New System.Windows.Forms.Button()
        Me.picImagem = New System.Windows.Forms.PictureBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtemail = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txttelefone = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnBuscaCEP = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtCEP = New System.Windows.Forms.TextBox()
        Me.cbuf = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtcidade = New System.Windows.Forms.TextBox()
        Me.txtbairro = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtcomplemento = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtnumero = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtendereco = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GBIdade = New System.Windows.Forms.GroupBox()
        Me.lblIdade = New System.Windows.Forms.Label()
        Me.mskCPF = New System.Windows.Forms.MaskedTextBox()
        Me.mskdtnascimento = New System.Windows.Forms.MaskedTextBox()
        Me.lblId_cadastro = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cbsexo = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtnomemae = New System.Windows.Forms.TextBox()
        Me.txtnome = New System.Windows.Forms.TextBox()
        Me.btnImprimirFicha = New System.Windows.Forms.Button()
        Me.btncancelar = New System.Windows.Forms.Button()
        Me.btnEditar = New System.Windows.Forms.Button()
        Me.btnDeletar = New System.Windows.Forms.Button()
        Me.btnSalvar = New System.Windows.Forms.Button()
        Me.btnAdicionar = New System.Windows.Forms.Button()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.btn_prontuario = New System.Windows.Forms.Button()
        Me.btnDependente = New System.Windows.Forms.Button()
        Me.Btn_Desencarnados = New System.Windows.Forms.Button()
        Me.Btn_FichaAval = New System.Windows.Forms.Button()
        Me.Btn_FichaCir = New System.Windows.Forms.Button()
        Me.lblRecordTratamento = New System.Windows.Forms.Label()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.chkQui = New System.Windows.Forms.CheckBox()
        Me.chkQua = New System.Windows.Forms.CheckBox()
        Me.chkTer = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.msk_hroperacao = New System.Windows.Forms.MaskedTextBox()
        Me.dtpOperacaoFC = New System.Windows.Forms.DateTimePicker()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.dtp_retornoAv2 = New System.Windows.Forms.DateTimePicker()
        Me.dtp_inicioT2 = New System.Windows.Forms.DateTimePicker()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Num_energ = New System.Windows.Forms.NumericUpDown()
        Me.Num_corrente = New System.Windows.Forms.NumericUpDown()
        Me.Num_cirdist = New System.Windows.Forms.NumericUpDown()
        Me.Num_cirurgia = New System.Windows.Forms.NumericUpDown()
        Me.chk_corrente = New System.Windows.Forms.CheckBox()
        Me.chk_energizacao = New System.Windows.Forms.CheckBox()
        Me.chk_cirurgiaD = New System.Windows.Forms.CheckBox()
        Me.chk_cirurgia = New System.Windows.Forms.CheckBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.mskhrqui = New System.Windows.Forms.MaskedTextBox()
        Me.mskhrqua = New System.Windows.Forms.MaskedTextBox()
        Me.mskhrter = New System.Windows.Forms.MaskedTextBox()
        Me.txtMedico = New System.Windows.Forms.TextBox()
        Me.txtSintomas = New System.Windows.Forms.TextBox()
        Me.txt_qtdTratamento = New System.Windows.Forms.TextBox()
        Me.dtp_tratamento = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.dgvTratamento = New System.Windows.Forms.DataGridView()
        Me.lbl_nomeT = New System.Windows.Forms.Label()
        Me.btnImprimirTratamento = New System.Windows.Forms.Button()
        Me.btnCancelarT = New System.Windows.Forms.Button()
        Me.btnEditarT = New System.Windows.Forms.Button()
        Me.btnExcluirT = New System.Windows.Forms.Button()
        Me.btnSalvarT = New System.Windows.Forms.Button()
        Me.btnIncluirT = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.btn_editarP = New System.Windows.Forms.Button()
        Me.btn_cancelarP = New System.Windows.Forms.Button()
        Me.btnDeletarP = New System.Windows.Forms.Button()
        Me.btn_salvarP = New System.Windows.Forms.Button()
        Me.btn_incP = New System.Windows.Forms.Button()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.dtp_presenca = New System.Windows.Forms.DateTimePicker()
        Me.chkOmbroAmigo = New System.Windows.Forms.CheckBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.CBTrat = New System.Windows.Forms.ComboBox()
        Me.chkCorrente = New System.Windows.Forms.CheckBox()
        Me.chkCirurgia = New System.Windows.Forms.CheckBox()
        Me.chkEnergizacao = New System.Windows.Forms.CheckBox()
        Me.lblrecord = New System.Windows.Forms.Label()
        Me.lbl_nomeP = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.dgvpresenca = New System.Windows.Forms.DataGridView()
        Me.btn_ImpP = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ArquivoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SairToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrocarSenhaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfiguraçõesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpçõesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadastrarUsuárioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AtividadesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AgendaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CuraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DesobsessãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PresençaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelatóriosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListaAniversariantesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SobreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.chk_operacao = New System.Windows.Forms.CheckBox()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvDados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.picImagem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GBIdade.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        CType(Me.Num_energ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_corrente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_cirdist, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_cirurgia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        CType(Me.dgvTratamento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.dgvpresenca, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 24)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1100, 618)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.btnPreencherNomeLimpo)
        Me.TabPage1.Controls.Add(Me.btnSair)
        Me.TabPage1.Controls.Add(Me.PictureBox1)
        Me.TabPage1.Controls.Add(Me.btnImprimirLista)
        Me.TabPage1.Controls.Add(Me.btnAtualizar)
        Me.TabPage1.Controls.Add(Me.txtProcura)
        Me.TabPage1.Controls.Add(Me.lblRecordCount)
        Me.TabPage1.Controls.Add(Me.dgvDados)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1092, 592)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Cadastro"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'btnPreencherNomeLimpo
        '
        Me.btnPreencherNomeLimpo.Location = New System.Drawing.Point(508, 44)
        Me.btnPreencherNomeLimpo.Name = "btnPreencherNomeLimpo"
        Me.btnPreencherNomeLimpo.Size = New System.Drawing.Size(121, 28)
        Me.btnPreencherNomeLimpo.TabIndex = 61
        Me.btnPreencherNomeLimpo.Text = "Preencher nome limpo"
        Me.btnPreencherNomeLimpo.UseVisualStyleBackColor = True
        Me.btnPreencherNomeLimpo.Visible = False
        '
        'btnSair
        '
        Me.btnSair.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSair.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnSair.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnSair.Image = CType(resources.GetObject("Button12.Image"), System.Drawing.Image)
        Me.btnSair.Location = New System.Drawing.Point(900, 20)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.Size = New System.Drawing.Size(88, 29)
        Me.btnSair.TabIndex = 60
        Me.btnSair.Text = "Sair"
        Me.btnSair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSair.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(1012, 7)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(62, 65)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 59
        Me.PictureBox1.TabStop = False
        '
        'btnImprimirLista
        '
        Me.btnImprimirLista.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImprimirLista.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnImprimirLista.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnImprimirLista.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.btnImprimirLista.Location = New System.Drawing.Point(772, 20)
        Me.btnImprimirLista.Name = "btnImprimirLista"
        Me.btnImprimirLista.Size = New System.Drawing.Size(88, 29)
        Me.btnImprimirLista.TabIndex = 58
        Me.btnImprimirLista.Text = "Imprimir"
        Me.btnImprimirLista.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnImprimirLista.UseVisualStyleBackColor = True
        '
        'btnAtualizar
        '
        Me.btnAtualizar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAtualizar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnAtualizar.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnAtualizar.Image = CType(resources.GetObject("btnAtualizar.Image"), System.Drawing.Image)
        Me.btnAtualizar.Location = New System.Drawing.Point(648, 20)
        Me.btnAtualizar.Name = "btnAtualizar"
        Me.btnAtualizar.Size = New System.Drawing.Size(88, 29)
        Me.btnAtualizar.TabIndex = 57
        Me.btnAtualizar.Text = "Atualizar"
        Me.btnAtualizar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAtualizar.UseVisualStyleBackColor = True
        '
        'txtProcura
        '
        Me.txtProcura.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtProcura.Location = New System.Drawing.Point(59, 24)
        Me.txtProcura.Name = "txtProcura"
        Me.txtProcura.Size = New System.Drawing.Size(397, 22)
        Me.txtProcura.TabIndex = 0
        '
        'lblRecordCount
        '
        Me.lblRecordCount.AutoSize = True
        Me.lblRecordCount.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblRecordCount.Location = New System.Drawing.Point(480, 27)
        Me.lblRecordCount.Name = "lblRecordCount"
        Me.lblRecordCount.Size = New System.Drawing.Size(17, 14)
        Me.lblRecordCount.TabIndex = 55
        Me.lblRecordCount.Text = "[]"
        '
        'dgvDados
        '
        Me.dgvDados.AllowUserToAddRows = False
        Me.dgvDados.AllowUserToDeleteRows = False
        Me.dgvDados.AllowUserToOrderColumns = True
        Me.dgvDados.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvDados.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDados.Location = New System.Drawing.Point(8, 78)
        Me.dgvDados.Name = "dgvDados"
        Me.dgvDados.ReadOnly = True
        Me.dgvDados.RowHeadersVisible = False
        Me.dgvDados.RowTemplate.Height = 28
        Me.dgvDados.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDados.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDados.Size = New System.Drawing.Size(1066, 469)
        Me.dgvDados.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nome"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btnProximo)
        Me.TabPage2.Controls.Add(Me.btnAnterior)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Controls.Add(Me.btnImprimirFicha)
        Me.TabPage2.Controls.Add(Me.btncancelar)
        Me.TabPage2.Controls.Add(Me.btnEditar)
        Me.TabPage2.Controls.Add(Me.btnDeletar)
        Me.TabPage2.Controls.Add(Me.btnSalvar)
        Me.TabPage2.Controls.Add(Me.btnAdicionar)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1092, 592)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Ficha"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'btnProximo
        '
        Me.btnProximo.Location = New System.Drawing.Point(653, 542)
        Me.btnProximo.Name = "btnProximo"
        Me.btnProximo.Size = New System.Drawing.Size(88, 26)
        Me.btnProximo.TabIndex = 22
        Me.btnProximo.Text = ">"
        Me.btnProximo.UseVisualStyleBackColor = True
        '
        'btnAnterior
        '
        Me.btnAnterior.Location = New System.Drawing.Point(559, 542)
        Me.btnAnterior.Name = "btnAnterior"
        Me.btnAnterior.Size = New System.Drawing.Size(88, 26)
        Me.btnAnterior.TabIndex = 21
        Me.btnAnterior.Text = "<"
        Me.btnAnterior.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.btnDeletarImagem)
        Me.GroupBox4.Controls.Add(Me.btnProcurar)
        Me.GroupBox4.Controls.Add(Me.picImagem)
        Me.GroupBox4.Location = New System.Drawing.Point(866, 23)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(201, 208)
        Me.GroupBox4.TabIndex = 44
        Me.GroupBox4.TabStop = False
        '
        'btnDeletarImagem
        '
        Me.btnDeletarImagem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDeletarImagem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnDeletarImagem.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnDeletarImagem.Location = New System.Drawing.Point(113, 172)
        Me.btnDeletarImagem.Name = "btnDeletarImagem"
        Me.btnDeletarImagem.Size = New System.Drawing.Size(70, 26)
        Me.btnDeletarImagem.TabIndex = 14
        Me.btnDeletarImagem.Text = "&Deletar"
        Me.btnDeletarImagem.UseVisualStyleBackColor = True
        '
        'btnProcurar
        '
        Me.btnProcurar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnProcurar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnProcurar.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnProcurar.Location = New System.Drawing.Point(16, 172)
        Me.btnProcurar.Name = "btnProcurar"
        Me.btnProcurar.Size = New System.Drawing.Size(70, 26)
        Me.btnProcurar.TabIndex = 13
        Me.btnProcurar.Text = "Procurar"
        Me.btnProcurar.UseVisualStyleBackColor = True
        '
        'picImagem
        '
        Me.picImagem.BackColor = System.Drawing.Color.Gainsboro
        Me.picImagem.Image = CType(resources.GetObject("picImagem.Image"), System.Drawing.Image)
        Me.picImagem.Location = New System.Drawing.Point(16, 12)
        Me.picImagem.Name = "picImagem"
        Me.picImagem.Size = New System.Drawing.Size(167, 154)
        Me.picImagem.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picImagem.TabIndex = 12
        Me.picImagem.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.txtemail)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.txttelefone)
        Me.GroupBox3.Enabled = False
        Me.GroupBox3.Location = New System.Drawing.Point(22, 424)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(424, 102)
        Me.GroupBox3.TabIndex = 39
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Contato"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 60)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(38, 13)
        Me.Label14.TabIndex = 36
        Me.Label14.Text = "E-mail:"
        '
        'txtemail
        '
        Me.txtemail.Location = New System.Drawing.Point(79, 60)
        Me.txtemail.Name = "txtemail"
        Me.txtemail.Size = New System.Drawing.Size(318, 20)
        Me.txtemail.TabIndex = 14
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(5, 26)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(52, 13)
        Me.Label13.TabIndex = 34
        Me.Label13.Text = "Telefone:"
        '
        'txttelefone
        '
        Me.txttelefone.Location = New System.Drawing.Point(79, 19)
        Me.txttelefone.Name = "txttelefone"
        Me.txttelefone.Size = New System.Drawing.Size(318, 20)
        Me.txttelefone.TabIndex = 13
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnBuscaCEP)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.txtCEP)
        Me.GroupBox2.Controls.Add(Me.cbuf)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.txtcidade)
        Me.GroupBox2.Controls.Add(Me.txtbairro)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.txtcomplemento)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.txtnumero)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.txtendereco)
        Me.GroupBox2.Enabled = False
        Me.GroupBox2.Location = New System.Drawing.Point(18, 224)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(820, 185)
        Me.GroupBox2.TabIndex = 38
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Residência"
        '
        'btnBuscaCEP
        '
        Me.btnBuscaCEP.Location = New System.Drawing.Point(306, 141)
        Me.btnBuscaCEP.Name = "btnBuscaCEP"
        Me.btnBuscaCEP.Size = New System.Drawing.Size(95, 20)
        Me.btnBuscaCEP.TabIndex = 11
        Me.btnBuscaCEP.Text = "Busca CEP"
        Me.btnBuscaCEP.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(9, 149)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(31, 13)
        Me.Label12.TabIndex = 32
        Me.Label12.Text = "CEP:"
        '
        'txtCEP
        '
        Me.txtCEP.Location = New System.Drawing.Point(83, 142)
        Me.txtCEP.Name = "txtCEP"
        Me.txtCEP.Size = New System.Drawing.Size(137, 20)
        Me.txtCEP.TabIndex = 10
        '
        'cbuf
        '
        Me.cbuf.FormattingEnabled = True
        Me.cbuf.Location = New System.Drawing.Point(475, 146)
        Me.cbuf.Name = "cbuf"
        Me.cbuf.Size = New System.Drawing.Size(82, 21)
        Me.cbuf.TabIndex = 12
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(426, 149)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(24, 13)
        Me.Label11.TabIndex = 29
        Me.Label11.Text = "UF:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(426, 117)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(43, 13)
        Me.Label10.TabIndex = 28
        Me.Label10.Text = "Cidade:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(9, 117)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 13)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "Bairro:"
        '
        'txtcidade
        '
        Me.txtcidade.Location = New System.Drawing.Point(475, 109)
        Me.txtcidade.Name = "txtcidade"
        Me.txtcidade.Size = New System.Drawing.Size(318, 20)
        Me.txtcidade.TabIndex = 9
        '
        'txtbairro
        '
        Me.txtbairro.Location = New System.Drawing.Point(83, 109)
        Me.txtbairro.Name = "txtbairro"
        Me.txtbairro.Size = New System.Drawing.Size(318, 20)
        Me.txtbairro.TabIndex = 8
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(9, 87)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(74, 13)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "Complemento:"
        '
        'txtcomplemento
        '
        Me.txtcomplemento.Location = New System.Drawing.Point(83, 79)
        Me.txtcomplemento.Name = "txtcomplemento"
        Me.txtcomplemento.Size = New System.Drawing.Size(707, 20)
        Me.txtcomplemento.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 60)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(47, 13)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "Número:"
        '
        'txtnumero
        '
        Me.txtnumero.Location = New System.Drawing.Point(83, 53)
        Me.txtnumero.Name = "txtnumero"
        Me.txtnumero.Size = New System.Drawing.Size(123, 20)
        Me.txtnumero.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 34)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 13)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Endereço:"
        '
        'txtendereco
        '
        Me.txtendereco.Location = New System.Drawing.Point(83, 27)
        Me.txtendereco.Name = "txtendereco"
        Me.txtendereco.Size = New System.Drawing.Size(707, 20)
        Me.txtendereco.TabIndex = 5
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GBIdade)
        Me.GroupBox1.Controls.Add(Me.mskCPF)
        Me.GroupBox1.Controls.Add(Me.mskdtnascimento)
        Me.GroupBox1.Controls.Add(Me.lblId_cadastro)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.cbsexo)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtnomemae)
        Me.GroupBox1.Controls.Add(Me.txtnome)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Location = New System.Drawing.Point(15, 23)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(823, 173)
        Me.GroupBox1.TabIndex = 37
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dados Pessoais"
        '
        'GBIdade
        '
        Me.GBIdade.Controls.Add(Me.lblIdade)
        Me.GBIdade.Location = New System.Drawing.Point(572, 70)
        Me.GBIdade.Name = "GBIdade"
        Me.GBIdade.Size = New System.Drawing.Size(220, 44)
        Me.GBIdade.TabIndex = 22
        Me.GBIdade.TabStop = False
        Me.GBIdade.Text = "Idade:"
        Me.GBIdade.Visible = False
        '
        'lblIdade
        '
        Me.lblIdade.AutoSize = True
        Me.lblIdade.Location = New System.Drawing.Point(6, 16)
        Me.lblIdade.Name = "lblIdade"
        Me.lblIdade.Size = New System.Drawing.Size(0, 13)
        Me.lblIdade.TabIndex = 1
        '
        'mskCPF
        '
        Me.mskCPF.Location = New System.Drawing.Point(86, 120)
        Me.mskCPF.Mask = "000,000,000-00"
        Me.mskCPF.Name = "mskCPF"
        Me.mskCPF.Size = New System.Drawing.Size(123, 20)
        Me.mskCPF.TabIndex = 4
        '
        'mskdtnascimento
        '
        Me.mskdtnascimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mskdtnascimento.Location = New System.Drawing.Point(681, 25)
        Me.mskdtnascimento.Mask = "00/00/0000"
        Me.mskdtnascimento.Name = "mskdtnascimento"
        Me.mskdtnascimento.Size = New System.Drawing.Size(111, 22)
        Me.mskdtnascimento.TabIndex = 2
        Me.mskdtnascimento.ValidatingType = GetType(Date)
        '
        'lblId_cadastro
        '
        Me.lblId_cadastro.AutoSize = True
        Me.lblId_cadastro.Location = New System.Drawing.Point(386, 127)
        Me.lblId_cadastro.Name = "lblId_cadastro"
        Me.lblId_cadastro.Size = New System.Drawing.Size(18, 13)
        Me.lblId_cadastro.TabIndex = 21
        Me.lblId_cadastro.Text = "ID"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(438, 33)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(34, 13)
        Me.Label15.TabIndex = 20
        Me.Label15.Text = "Sexo:"
        '
        'cbsexo
        '
        Me.cbsexo.FormattingEnabled = True
        Me.cbsexo.Items.AddRange(New Object() {"FEM", "MASC"})
        Me.cbsexo.Location = New System.Drawing.Point(478, 26)
        Me.cbsexo.Name = "cbsexo"
        Me.cbsexo.Size = New System.Drawing.Size(63, 21)
        Me.cbsexo.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 123)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 13)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "CPF:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 73)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 13)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Nome da mãe:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(569, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(107, 13)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Data de Nascimento:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Nome:"
        '
        'txtnomemae
        '
        Me.txtnomemae.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnomemae.Location = New System.Drawing.Point(86, 66)
        Me.txtnomemae.Name = "txtnomemae"
        Me.txtnomemae.Size = New System.Drawing.Size(318, 22)
        Me.txtnomemae.TabIndex = 3
        '
        'txtnome
        '
        Me.txtnome.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnome.Location = New System.Drawing.Point(86, 26)
        Me.txtnome.Name = "txtnome"
        Me.txtnome.Size = New System.Drawing.Size(321, 22)
        Me.txtnome.TabIndex = 0
        '
        'btnImprimirFicha
        '
        Me.btnImprimirFicha.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImprimirFicha.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnImprimirFicha.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnImprimirFicha.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.btnImprimirFicha.Location = New System.Drawing.Point(653, 497)
        Me.btnImprimirFicha.Name = "btnImprimirFicha"
        Me.btnImprimirFicha.Size = New System.Drawing.Size(88, 29)
        Me.btnImprimirFicha.TabIndex = 20
        Me.btnImprimirFicha.Text = "Imprimir"
        Me.btnImprimirFicha.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnImprimirFicha.UseVisualStyleBackColor = True
        '
        'btncancelar
        '
        Me.btncancelar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btncancelar.Enabled = False
        Me.btncancelar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btncancelar.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btncancelar.Image = CType(resources.GetObject("btncancelar.Image"), System.Drawing.Image)
        Me.btncancelar.Location = New System.Drawing.Point(559, 497)
        Me.btncancelar.Name = "btncancelar"
        Me.btncancelar.Size = New System.Drawing.Size(88, 29)
        Me.btncancelar.TabIndex = 19
        Me.btncancelar.Text = "Cancelar"
        Me.btncancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btncancelar.UseVisualStyleBackColor = True
        Me.btncancelar.Visible = False
        '
        'btnEditar
        '
        Me.btnEditar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEditar.Enabled = False
        Me.btnEditar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnEditar.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnEditar.Image = CType(resources.GetObject("btnEditar.Image"), System.Drawing.Image)
        Me.btnEditar.Location = New System.Drawing.Point(468, 450)
        Me.btnEditar.Name = "btnEditar"
        Me.btnEditar.Size = New System.Drawing.Size(88, 29)
        Me.btnEditar.TabIndex = 15
        Me.btnEditar.Text = "Editar"
        Me.btnEditar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnEditar.UseVisualStyleBackColor = True
        '
        'btnDeletar
        '
        Me.btnDeletar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDeletar.Enabled = False
        Me.btnDeletar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnDeletar.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnDeletar.Image = CType(resources.GetObject("btnDeletar.Image"), System.Drawing.Image)
        Me.btnDeletar.Location = New System.Drawing.Point(747, 450)
        Me.btnDeletar.Name = "btnDeletar"
        Me.btnDeletar.Size = New System.Drawing.Size(88, 29)
        Me.btnDeletar.TabIndex = 18
        Me.btnDeletar.Text = "Excluir"
        Me.btnDeletar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnDeletar.UseVisualStyleBackColor = True
        '
        'btnSalvar
        '
        Me.btnSalvar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSalvar.Enabled = False
        Me.btnSalvar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnSalvar.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnSalvar.Image = CType(resources.GetObject("btnSalvar.Image"), System.Drawing.Image)
        Me.btnSalvar.Location = New System.Drawing.Point(653, 450)
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.Size = New System.Drawing.Size(88, 29)
        Me.btnSalvar.TabIndex = 17
        Me.btnSalvar.Text = "Salvar"
        Me.btnSalvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSalvar.UseVisualStyleBackColor = True
        '
        'btnAdicionar
        '
        Me.btnAdicionar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAdicionar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnAdicionar.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnAdicionar.Image = CType(resources.GetObject("btnAdicionar.Image"), System.Drawing.Image)
        Me.btnAdicionar.Location = New System.Drawing.Point(559, 450)
        Me.btnAdicionar.Name = "btnAdicionar"
        Me.btnAdicionar.Size = New System.Drawing.Size(88, 29)
        Me.btnAdicionar.TabIndex = 16
        Me.btnAdicionar.Text = "Incluir Novo"
        Me.btnAdicionar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAdicionar.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.btn_prontuario)
        Me.TabPage5.Controls.Add(Me.btnDependente)
        Me.TabPage5.Controls.Add(Me.Btn_Desencarnados)
        Me.TabPage5.Controls.Add(Me.Btn_FichaAval)
        Me.TabPage5.Controls.Add(Me.Btn_FichaCir)
        Me.TabPage5.Controls.Add(Me.lblRecordTratamento)
        Me.TabPage5.Controls.Add(Me.GroupBox10)
        Me.TabPage5.Controls.Add(Me.GroupBox9)
        Me.TabPage5.Controls.Add(Me.lbl_nomeT)
        Me.TabPage5.Controls.Add(Me.btnImprimirTratamento)
        Me.TabPage5.Controls.Add(Me.btnCancelarT)
        Me.TabPage5.Controls.Add(Me.btnEditarT)
        Me.TabPage5.Controls.Add(Me.btnExcluirT)
        Me.TabPage5.Controls.Add(Me.btnSalvarT)
        Me.TabPage5.Controls.Add(Me.btnIncluirT)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(1092, 592)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Avaliação/Tratamento"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'btn_prontuario
        '
        Me.btn_prontuario.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_prontuario.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btn_prontuario.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btn_prontuario.Image = CType(resources.GetObject("btn_prontuario.Image"), System.Drawing.Image)
        Me.btn_prontuario.Location = New System.Drawing.Point(869, 506)
        Me.btn_prontuario.Name = "btn_prontuario"
        Me.btn_prontuario.Size = New System.Drawing.Size(130, 29)
        Me.btn_prontuario.TabIndex = 69
        Me.btn_prontuario.Text = "Prontuário"
        Me.btn_prontuario.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_prontuario.UseVisualStyleBackColor = True
        '
        'btnDependente
        '
        Me.btnDependente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDependente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDependente.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnDependente.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.btnDependente.Location = New System.Drawing.Point(869, 366)
        Me.btnDependente.Name = "btnDependente"
        Me.btnDependente.Size = New System.Drawing.Size(130, 29)
        Me.btnDependente.TabIndex = 67
        Me.btnDependente.Text = "Dependente"
        Me.btnDependente.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnDependente.UseVisualStyleBackColor = True
        '
        'Btn_Desencarnados
        '
        Me.Btn_Desencarnados.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_Desencarnados.Enabled = False
        Me.Btn_Desencarnados.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Desencarnados.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Btn_Desencarnados.Image = CType(resources.GetObject("Btn_Desencarnados.Image"), System.Drawing.Image)
        Me.Btn_Desencarnados.Location = New System.Drawing.Point(869, 401)
        Me.Btn_Desencarnados.Name = "Btn_Desencarnados"
        Me.Btn_Desencarnados.Size = New System.Drawing.Size(130, 29)
        Me.Btn_Desencarnados.TabIndex = 66
        Me.Btn_Desencarnados.Text = "Desencarnados"
        Me.Btn_Desencarnados.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Btn_Desencarnados.UseVisualStyleBackColor = True
        '
        'Btn_FichaAval
        '
        Me.Btn_FichaAval.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_FichaAval.Enabled = False
        Me.Btn_FichaAval.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Btn_FichaAval.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Btn_FichaAval.Image = CType(resources.GetObject("Btn_FichaAval.Image"), System.Drawing.Image)
        Me.Btn_FichaAval.Location = New System.Drawing.Point(869, 436)
        Me.Btn_FichaAval.Name = "Btn_FichaAval"
        Me.Btn_FichaAval.Size = New System.Drawing.Size(130, 29)
        Me.Btn_FichaAval.TabIndex = 65
        Me.Btn_FichaAval.Text = "Ficha Avaliação"
        Me.Btn_FichaAval.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Btn_FichaAval.UseVisualStyleBackColor = True
        '
        'Btn_FichaCir
        '
        Me.Btn_FichaCir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_FichaCir.Enabled = False
        Me.Btn_FichaCir.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Btn_FichaCir.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Btn_FichaCir.Image = CType(resources.GetObject("Btn_FichaCir.Image"), System.Drawing.Image)
        Me.Btn_FichaCir.Location = New System.Drawing.Point(869, 471)
        Me.Btn_FichaCir.Name = "Btn_FichaCir"
        Me.Btn_FichaCir.Size = New System.Drawing.Size(130, 29)
        Me.Btn_FichaCir.TabIndex = 64
        Me.Btn_FichaCir.Text = "Ficha Cirúrgica"
        Me.Btn_FichaCir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Btn_FichaCir.UseVisualStyleBackColor = True
        '
        'lblRecordTratamento
        '
        Me.lblRecordTratamento.AutoSize = True
        Me.lblRecordTratamento.Location = New System.Drawing.Point(645, 33)
        Me.lblRecordTratamento.Name = "lblRecordTratamento"
        Me.lblRecordTratamento.Size = New System.Drawing.Size(13, 13)
        Me.lblRecordTratamento.TabIndex = 63
        Me.lblRecordTratamento.Text = "[]"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.chk_operacao)
        Me.GroupBox10.Controls.Add(Me.chkQui)
        Me.GroupBox10.Controls.Add(Me.chkQua)
        Me.GroupBox10.Controls.Add(Me.chkTer)
        Me.GroupBox10.Controls.Add(Me.GroupBox5)
        Me.GroupBox10.Controls.Add(Me.Label17)
        Me.GroupBox10.Controls.Add(Me.dtp_retornoAv2)
        Me.GroupBox10.Controls.Add(Me.dtp_inicioT2)
        Me.GroupBox10.Controls.Add(Me.Label34)
        Me.GroupBox10.Controls.Add(Me.Label33)
        Me.GroupBox10.Controls.Add(Me.Label29)
        Me.GroupBox10.Controls.Add(Me.Label28)
        Me.GroupBox10.Controls.Add(Me.Label27)
        Me.GroupBox10.Controls.Add(Me.GroupBox11)
        Me.GroupBox10.Controls.Add(Me.Label26)
        Me.GroupBox10.Controls.Add(Me.mskhrqui)
        Me.GroupBox10.Controls.Add(Me.mskhrqua)
        Me.GroupBox10.Controls.Add(Me.mskhrter)
        Me.GroupBox10.Controls.Add(Me.txtMedico)
        Me.GroupBox10.Controls.Add(Me.txtSintomas)
        Me.GroupBox10.Controls.Add(Me.txt_qtdTratamento)
        Me.GroupBox10.Controls.Add(Me.dtp_tratamento)
        Me.GroupBox10.Enabled = False
        Me.GroupBox10.Location = New System.Drawing.Point(8, 235)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(813, 351)
        Me.GroupBox10.TabIndex = 4
        Me.GroupBox10.TabStop = False
        '
        'chkQui
        '
        Me.chkQui.AutoSize = True
        Me.chkQui.Location = New System.Drawing.Point(158, 254)
        Me.chkQui.Name = "chkQui"
        Me.chkQui.Size = New System.Drawing.Size(59, 17)
        Me.chkQui.TabIndex = 72
        Me.chkQui.Text = "5ª feira"
        Me.chkQui.UseVisualStyleBackColor = True
        '
        'chkQua
        '
        Me.chkQua.AutoSize = True
        Me.chkQua.Location = New System.Drawing.Point(90, 254)
        Me.chkQua.Name = "chkQua"
        Me.chkQua.Size = New System.Drawing.Size(59, 17)
        Me.chkQua.TabIndex = 71
        Me.chkQua.Text = "4ª feira"
        Me.chkQua.UseVisualStyleBackColor = True
        '
        'chkTer
        '
        Me.chkTer.AutoSize = True
        Me.chkTer.Location = New System.Drawing.Point(25, 254)
        Me.chkTer.Name = "chkTer"
        Me.chkTer.Size = New System.Drawing.Size(59, 17)
        Me.chkTer.TabIndex = 70
        Me.chkTer.Text = "3ª feira"
        Me.chkTer.UseVisualStyleBackColor = True
        '
        'chk_operacao
        '
        Me.chk_operacao.AutoSize = True
        Me.chk_operacao.Location = New System.Drawing.Point(25, 307)
        Me.chk_operacao.Name = "chk_operacao"
        Me.chk_operacao.Size = New System.Drawing.Size(122, 17)
        Me.chk_operacao.TabIndex = 73
        Me.chk_operacao.Text = "Operação Espiritual"
        Me.chk_operacao.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.msk_hroperacao)
        Me.GroupBox5.Controls.Add(Me.dtpOperacaoFC)
        Me.GroupBox5.Location = New System.Drawing.Point(158, 288)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(313, 53)
        Me.GroupBox5.TabIndex = 69
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Operação espiritual"
        Me.GroupBox5.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(176, 28)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(33, 13)
        Me.Label18.TabIndex = 65
        Me.Label18.Text = "Hora:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(7, 24)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(33, 13)
        Me.Label19.TabIndex = 64
        Me.Label19.Text = "Data:"
        '
        'msk_hroperacao
        '
        Me.msk_hroperacao.Location = New System.Drawing.Point(215, 21)
        Me.msk_hroperacao.Mask = "00:00"
        Me.msk_hroperacao.Name = "msk_hroperacao"
        Me.msk_hroperacao.Size = New System.Drawing.Size(69, 20)
        Me.msk_hroperacao.TabIndex = 4
        Me.msk_hroperacao.ValidatingType = GetType(Date)
        '
        'dtpOperacaoFC
        '
        Me.dtpOperacaoFC.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpOperacaoFC.Location = New System.Drawing.Point(46, 20)
        Me.dtpOperacaoFC.Name = "dtpOperacaoFC"
        Me.dtpOperacaoFC.Size = New System.Drawing.Size(108, 20)
        Me.dtpOperacaoFC.TabIndex = 3
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(235, 255)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(94, 19)
        Me.Label17.TabIndex = 25
        Me.Label17.Text = "Hora do Curativo"
        '
        'dtp_retornoAv2
        '
        Me.dtp_retornoAv2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_retornoAv2.Location = New System.Drawing.Point(640, 288)
        Me.dtp_retornoAv2.Name = "dtp_retornoAv2"
        Me.dtp_retornoAv2.Size = New System.Drawing.Size(133, 20)
        Me.dtp_retornoAv2.TabIndex = 19
        '
        'dtp_inicioT2
        '
        Me.dtp_inicioT2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_inicioT2.Location = New System.Drawing.Point(640, 55)
        Me.dtp_inicioT2.Name = "dtp_inicioT2"
        Me.dtp_inicioT2.Size = New System.Drawing.Size(133, 20)
        Me.dtp_inicioT2.TabIndex = 12
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(483, 294)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(151, 19)
        Me.Label34.TabIndex = 24
        Me.Label34.Text = "Retorno para nova avaliação:"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(483, 56)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(151, 19)
        Me.Label33.TabIndex = 23
        Me.Label33.Text = "Início do tratamento:"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(483, 154)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(132, 19)
        Me.Label29.TabIndex = 19
        Me.Label29.Text = "Médico:"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(22, 158)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(391, 18)
        Me.Label28.TabIndex = 18
        Me.Label28.Text = "Sintomas/Observações:"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(483, 96)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(151, 36)
        Me.Label27.TabIndex = 17
        Me.Label27.Text = "Quantidade de vezes para o tratamento:"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Num_energ)
        Me.GroupBox11.Controls.Add(Me.Num_corrente)
        Me.GroupBox11.Controls.Add(Me.Num_cirdist)
        Me.GroupBox11.Controls.Add(Me.Num_cirurgia)
        Me.GroupBox11.Controls.Add(Me.chk_corrente)
        Me.GroupBox11.Controls.Add(Me.chk_energizacao)
        Me.GroupBox11.Controls.Add(Me.chk_cirurgiaD)
        Me.GroupBox11.Controls.Add(Me.chk_cirurgia)
        Me.GroupBox11.Location = New System.Drawing.Point(23, 55)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(449, 90)
        Me.GroupBox11.TabIndex = 16
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Tratamento:"
        '
        'Num_energ
        '
        Me.Num_energ.Enabled = False
        Me.Num_energ.Location = New System.Drawing.Point(344, 56)
        Me.Num_energ.Name = "Num_energ"
        Me.Num_energ.Size = New System.Drawing.Size(61, 20)
        Me.Num_energ.TabIndex = 14
        Me.Num_energ.Visible = False
        '
        'Num_corrente
        '
        Me.Num_corrente.Enabled = False
        Me.Num_corrente.Location = New System.Drawing.Point(247, 57)
        Me.Num_corrente.Name = "Num_corrente"
        Me.Num_corrente.Size = New System.Drawing.Size(61, 20)
        Me.Num_corrente.TabIndex = 13
        Me.Num_corrente.Visible = False
        '
        'Num_cirdist
        '
        Me.Num_cirdist.Enabled = False
        Me.Num_cirdist.Location = New System.Drawing.Point(110, 56)
        Me.Num_cirdist.Name = "Num_cirdist"
        Me.Num_cirdist.Size = New System.Drawing.Size(61, 20)
        Me.Num_cirdist.TabIndex = 12
        Me.Num_cirdist.Visible = False
        '
        'Num_cirurgia
        '
        Me.Num_cirurgia.Enabled = False
        Me.Num_cirurgia.Location = New System.Drawing.Point(10, 56)
        Me.Num_cirurgia.Name = "Num_cirurgia"
        Me.Num_cirurgia.Size = New System.Drawing.Size(61, 20)
        Me.Num_cirurgia.TabIndex = 11
        Me.Num_cirurgia.Visible = False
        '
        'chk_corrente
        '
        Me.chk_corrente.AutoSize = True
        Me.chk_corrente.Location = New System.Drawing.Point(247, 33)
        Me.chk_corrente.Name = "chk_corrente"
        Me.chk_corrente.Size = New System.Drawing.Size(66, 17)
        Me.chk_corrente.TabIndex = 9
        Me.chk_corrente.Text = "Corrente"
        Me.chk_corrente.UseVisualStyleBackColor = True
        '
        'chk_energizacao
        '
        Me.chk_energizacao.AutoSize = True
        Me.chk_energizacao.Location = New System.Drawing.Point(344, 33)
        Me.chk_energizacao.Name = "chk_energizacao"
        Me.chk_energizacao.Size = New System.Drawing.Size(85, 17)
        Me.chk_energizacao.TabIndex = 10
        Me.chk_energizacao.Text = "Energização"
        Me.chk_energizacao.UseVisualStyleBackColor = True
        '
        'chk_cirurgiaD
        '
        Me.chk_cirurgiaD.AutoSize = True
        Me.chk_cirurgiaD.Location = New System.Drawing.Point(110, 33)
        Me.chk_cirurgiaD.Name = "chk_cirurgiaD"
        Me.chk_cirurgiaD.Size = New System.Drawing.Size(115, 17)
        Me.chk_cirurgiaD.TabIndex = 8
        Me.chk_cirurgiaD.Text = "Cirurgia à distância"
        Me.chk_cirurgiaD.UseVisualStyleBackColor = True
        '
        'chk_cirurgia
        '
        Me.chk_cirurgia.AutoSize = True
        Me.chk_cirurgia.Location = New System.Drawing.Point(10, 33)
        Me.chk_cirurgia.Name = "chk_cirurgia"
        Me.chk_cirurgia.Size = New System.Drawing.Size(61, 17)
        Me.chk_cirurgia.TabIndex = 7
        Me.chk_cirurgia.Text = "Cirurgia"
        Me.chk_cirurgia.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(20, 19)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(33, 13)
        Me.Label26.TabIndex = 15
        Me.Label26.Text = "Data:"
        '
        'mskhrqui
        '
        Me.mskhrqui.Location = New System.Drawing.Point(694, 255)
        Me.mskhrqui.Mask = "00:00"
        Me.mskhrqui.Name = "mskhrqui"
        Me.mskhrqui.Size = New System.Drawing.Size(68, 20)
        Me.mskhrqui.TabIndex = 18
        Me.mskhrqui.ValidatingType = GetType(Date)
        Me.mskhrqui.Visible = False
        '
        'mskhrqua
        '
        Me.mskhrqua.Location = New System.Drawing.Point(603, 255)
        Me.mskhrqua.Mask = "00:00"
        Me.mskhrqua.Name = "mskhrqua"
        Me.mskhrqua.Size = New System.Drawing.Size(71, 20)
        Me.mskhrqua.TabIndex = 17
        Me.mskhrqua.ValidatingType = GetType(Date)
        Me.mskhrqua.Visible = False
        '
        'mskhrter
        '
        Me.mskhrter.Location = New System.Drawing.Point(348, 252)
        Me.mskhrter.Mask = "00:00"
        Me.mskhrter.Name = "mskhrter"
        Me.mskhrter.Size = New System.Drawing.Size(69, 20)
        Me.mskhrter.TabIndex = 16
        Me.mskhrter.ValidatingType = GetType(Date)
        '
        'txtMedico
        '
        Me.txtMedico.Location = New System.Drawing.Point(486, 179)
        Me.txtMedico.Multiline = True
        Me.txtMedico.Name = "txtMedico"
        Me.txtMedico.Size = New System.Drawing.Size(276, 64)
        Me.txtMedico.TabIndex = 15
        '
        'txtSintomas
        '
        Me.txtSintomas.Location = New System.Drawing.Point(23, 179)
        Me.txtSintomas.Multiline = True
        Me.txtSintomas.Name = "txtSintomas"
        Me.txtSintomas.Size = New System.Drawing.Size(449, 64)
        Me.txtSintomas.TabIndex = 14
        '
        'txt_qtdTratamento
        '
        Me.txt_qtdTratamento.Location = New System.Drawing.Point(640, 96)
        Me.txt_qtdTratamento.Name = "txt_qtdTratamento"
        Me.txt_qtdTratamento.ReadOnly = True
        Me.txt_qtdTratamento.Size = New System.Drawing.Size(83, 20)
        Me.txt_qtdTratamento.TabIndex = 13
        '
        'dtp_tratamento
        '
        Me.dtp_tratamento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_tratamento.Location = New System.Drawing.Point(80, 18)
        Me.dtp_tratamento.Name = "dtp_tratamento"
        Me.dtp_tratamento.Size = New System.Drawing.Size(137, 20)
        Me.dtp_tratamento.TabIndex = 0
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.dgvTratamento)
        Me.GroupBox9.Location = New System.Drawing.Point(8, 60)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(1046, 169)
        Me.GroupBox9.TabIndex = 3
        Me.GroupBox9.TabStop = False
        '
        'dgvTratamento
        '
        Me.dgvTratamento.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTratamento.Location = New System.Drawing.Point(6, 10)
        Me.dgvTratamento.Name = "dgvTratamento"
        Me.dgvTratamento.Size = New System.Drawing.Size(1033, 153)
        Me.dgvTratamento.TabIndex = 0
        '
        'lbl_nomeT
        '
        Me.lbl_nomeT.AutoSize = True
        Me.lbl_nomeT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_nomeT.Location = New System.Drawing.Point(11, 30)
        Me.lbl_nomeT.Name = "lbl_nomeT"
        Me.lbl_nomeT.Size = New System.Drawing.Size(17, 16)
        Me.lbl_nomeT.TabIndex = 2
        Me.lbl_nomeT.Text = "[]"
        '
        'btnImprimirTratamento
        '
        Me.btnImprimirTratamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnImprimirTratamento.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnImprimirTratamento.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnImprimirTratamento.Image = CType(resources.GetObject("Button11.Image"), System.Drawing.Image)
        Me.btnImprimirTratamento.Location = New System.Drawing.Point(869, 541)
        Me.btnImprimirTratamento.Name = "btnImprimirTratamento"
        Me.btnImprimirTratamento.Size = New System.Drawing.Size(130, 29)
        Me.btnImprimirTratamento.TabIndex = 26
        Me.btnImprimirTratamento.Text = "Tratamento"
        Me.btnImprimirTratamento.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnImprimirTratamento.UseVisualStyleBackColor = True
        '
        'btnCancelarT
        '
        Me.btnCancelarT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancelarT.Enabled = False
        Me.btnCancelarT.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnCancelarT.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnCancelarT.Image = CType(resources.GetObject("btnCancelarT.Image"), System.Drawing.Image)
        Me.btnCancelarT.Location = New System.Drawing.Point(891, 323)
        Me.btnCancelarT.Name = "btnCancelarT"
        Me.btnCancelarT.Size = New System.Drawing.Size(88, 29)
        Me.btnCancelarT.TabIndex = 24
        Me.btnCancelarT.Text = "Cancelar"
        Me.btnCancelarT.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnCancelarT.UseVisualStyleBackColor = True
        Me.btnCancelarT.Visible = False
        '
        'btnEditarT
        '
        Me.btnEditarT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEditarT.Enabled = False
        Me.btnEditarT.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnEditarT.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnEditarT.Image = CType(resources.GetObject("btnEditarT.Image"), System.Drawing.Image)
        Me.btnEditarT.Location = New System.Drawing.Point(959, 238)
        Me.btnEditarT.Name = "btnEditarT"
        Me.btnEditarT.Size = New System.Drawing.Size(88, 29)
        Me.btnEditarT.TabIndex = 20
        Me.btnEditarT.Text = "Editar"
        Me.btnEditarT.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnEditarT.UseVisualStyleBackColor = True
        '
        'btnExcluirT
        '
        Me.btnExcluirT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExcluirT.Enabled = False
        Me.btnExcluirT.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExcluirT.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnExcluirT.Image = CType(resources.GetObject("btnExcluirT.Image"), System.Drawing.Image)
        Me.btnExcluirT.Location = New System.Drawing.Point(959, 283)
        Me.btnExcluirT.Name = "btnExcluirT"
        Me.btnExcluirT.Size = New System.Drawing.Size(88, 29)
        Me.btnExcluirT.TabIndex = 23
        Me.btnExcluirT.Text = "Excluir"
        Me.btnExcluirT.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnExcluirT.UseVisualStyleBackColor = True
        '
        'btnSalvarT
        '
        Me.btnSalvarT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSalvarT.Enabled = False
        Me.btnSalvarT.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnSalvarT.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnSalvarT.Image = CType(resources.GetObject("btnSalvarT.Image"), System.Drawing.Image)
        Me.btnSalvarT.Location = New System.Drawing.Point(846, 283)
        Me.btnSalvarT.Name = "btnSalvarT"
        Me.btnSalvarT.Size = New System.Drawing.Size(88, 29)
        Me.btnSalvarT.TabIndex = 22
        Me.btnSalvarT.Text = "Salvar"
        Me.btnSalvarT.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSalvarT.UseVisualStyleBackColor = True
        '
        'btnIncluirT
        '
        Me.btnIncluirT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnIncluirT.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnIncluirT.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnIncluirT.Image = CType(resources.GetObject("btnIncluirT.Image"), System.Drawing.Image)
        Me.btnIncluirT.Location = New System.Drawing.Point(846, 238)
        Me.btnIncluirT.Name = "btnIncluirT"
        Me.btnIncluirT.Size = New System.Drawing.Size(88, 29)
        Me.btnIncluirT.TabIndex = 21
        Me.btnIncluirT.Text = "Incluir Novo"
        Me.btnIncluirT.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnIncluirT.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.btn_editarP)
        Me.TabPage4.Controls.Add(Me.btn_cancelarP)
        Me.TabPage4.Controls.Add(Me.btnDeletarP)
        Me.TabPage4.Controls.Add(Me.btn_salvarP)
        Me.TabPage4.Controls.Add(Me.btn_incP)
        Me.TabPage4.Controls.Add(Me.GroupBox8)
        Me.TabPage4.Controls.Add(Me.lblrecord)
        Me.TabPage4.Controls.Add(Me.lbl_nomeP)
        Me.TabPage4.Controls.Add(Me.GroupBox7)
        Me.TabPage4.Controls.Add(Me.btn_ImpP)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(1092, 592)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Presença"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'btn_editarP
        '
        Me.btn_editarP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_editarP.Enabled = False
        Me.btn_editarP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btn_editarP.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btn_editarP.Image = CType(resources.GetObject("btn_editarP.Image"), System.Drawing.Image)
        Me.btn_editarP.Location = New System.Drawing.Point(823, 379)
        Me.btn_editarP.Name = "btn_editarP"
        Me.btn_editarP.Size = New System.Drawing.Size(88, 29)
        Me.btn_editarP.TabIndex = 62
        Me.btn_editarP.Text = "Editar"
        Me.btn_editarP.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_editarP.UseVisualStyleBackColor = True
        '
        'btn_cancelarP
        '
        Me.btn_cancelarP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_cancelarP.Enabled = False
        Me.btn_cancelarP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btn_cancelarP.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btn_cancelarP.Image = CType(resources.GetObject("btn_cancelarP.Image"), System.Drawing.Image)
        Me.btn_cancelarP.Location = New System.Drawing.Point(823, 484)
        Me.btn_cancelarP.Name = "btn_cancelarP"
        Me.btn_cancelarP.Size = New System.Drawing.Size(88, 29)
        Me.btn_cancelarP.TabIndex = 61
        Me.btn_cancelarP.Text = "Cancelar"
        Me.btn_cancelarP.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_cancelarP.UseVisualStyleBackColor = True
        '
        'btnDeletarP
        '
        Me.btnDeletarP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDeletarP.Enabled = False
        Me.btnDeletarP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnDeletarP.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnDeletarP.Image = CType(resources.GetObject("btnDeletarP.Image"), System.Drawing.Image)
        Me.btnDeletarP.Location = New System.Drawing.Point(823, 449)
        Me.btnDeletarP.Name = "btnDeletarP"
        Me.btnDeletarP.Size = New System.Drawing.Size(88, 29)
        Me.btnDeletarP.TabIndex = 53
        Me.btnDeletarP.Text = "Excluir"
        Me.btnDeletarP.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnDeletarP.UseVisualStyleBackColor = True
        '
        'btn_salvarP
        '
        Me.btn_salvarP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_salvarP.Enabled = False
        Me.btn_salvarP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btn_salvarP.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btn_salvarP.Image = CType(resources.GetObject("btn_salvarP.Image"), System.Drawing.Image)
        Me.btn_salvarP.Location = New System.Drawing.Point(823, 414)
        Me.btn_salvarP.Name = "btn_salvarP"
        Me.btn_salvarP.Size = New System.Drawing.Size(88, 29)
        Me.btn_salvarP.TabIndex = 52
        Me.btn_salvarP.Text = "Salvar"
        Me.btn_salvarP.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_salvarP.UseVisualStyleBackColor = True
        '
        'btn_incP
        '
        Me.btn_incP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_incP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btn_incP.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btn_incP.Image = CType(resources.GetObject("btn_incP.Image"), System.Drawing.Image)
        Me.btn_incP.Location = New System.Drawing.Point(823, 344)
        Me.btn_incP.Name = "btn_incP"
        Me.btn_incP.Size = New System.Drawing.Size(88, 29)
        Me.btn_incP.TabIndex = 51
        Me.btn_incP.Text = "Incluir Novo"
        Me.btn_incP.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_incP.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.dtp_presenca)
        Me.GroupBox8.Controls.Add(Me.chkOmbroAmigo)
        Me.GroupBox8.Controls.Add(Me.Label23)
        Me.GroupBox8.Controls.Add(Me.Label22)
        Me.GroupBox8.Controls.Add(Me.CBTrat)
        Me.GroupBox8.Controls.Add(Me.chkCorrente)
        Me.GroupBox8.Controls.Add(Me.chkCirurgia)
        Me.GroupBox8.Controls.Add(Me.chkEnergizacao)
        Me.GroupBox8.Enabled = False
        Me.GroupBox8.Location = New System.Drawing.Point(772, 53)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(192, 278)
        Me.GroupBox8.TabIndex = 50
        Me.GroupBox8.TabStop = False
        '
        'dtp_presenca
        '
        Me.dtp_presenca.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_presenca.Location = New System.Drawing.Point(45, 106)
        Me.dtp_presenca.Name = "dtp_presenca"
        Me.dtp_presenca.Size = New System.Drawing.Size(103, 20)
        Me.dtp_presenca.TabIndex = 8
        '
        'chkOmbroAmigo
        '
        Me.chkOmbroAmigo.AutoSize = True
        Me.chkOmbroAmigo.Location = New System.Drawing.Point(45, 241)
        Me.chkOmbroAmigo.Name = "chkOmbroAmigo"
        Me.chkOmbroAmigo.Size = New System.Drawing.Size(88, 17)
        Me.chkOmbroAmigo.TabIndex = 7
        Me.chkOmbroAmigo.Text = "Ombro amigo"
        Me.chkOmbroAmigo.UseVisualStyleBackColor = True
        Me.chkOmbroAmigo.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(48, 83)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(30, 13)
        Me.Label23.TabIndex = 6
        Me.Label23.Text = "Data"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(45, 29)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(61, 13)
        Me.Label22.TabIndex = 4
        Me.Label22.Text = "Tratamento"
        '
        'CBTrat
        '
        Me.CBTrat.FormattingEnabled = True
        Me.CBTrat.Location = New System.Drawing.Point(45, 45)
        Me.CBTrat.Name = "CBTrat"
        Me.CBTrat.Size = New System.Drawing.Size(103, 21)
        Me.CBTrat.TabIndex = 3
        '
        'chkCorrente
        '
        Me.chkCorrente.AutoSize = True
        Me.chkCorrente.Location = New System.Drawing.Point(46, 215)
        Me.chkCorrente.Name = "chkCorrente"
        Me.chkCorrente.Size = New System.Drawing.Size(66, 17)
        Me.chkCorrente.TabIndex = 2
        Me.chkCorrente.Text = "Corrente"
        Me.chkCorrente.UseVisualStyleBackColor = True
        '
        'chkCirurgia
        '
        Me.chkCirurgia.AutoSize = True
        Me.chkCirurgia.Location = New System.Drawing.Point(45, 180)
        Me.chkCirurgia.Name = "chkCirurgia"
        Me.chkCirurgia.Size = New System.Drawing.Size(61, 17)
        Me.chkCirurgia.TabIndex = 1
        Me.chkCirurgia.Text = "Cirurgia"
        Me.chkCirurgia.UseVisualStyleBackColor = True
        '
        'chkEnergizacao
        '
        Me.chkEnergizacao.AutoSize = True
        Me.chkEnergizacao.Location = New System.Drawing.Point(46, 147)
        Me.chkEnergizacao.Name = "chkEnergizacao"
        Me.chkEnergizacao.Size = New System.Drawing.Size(85, 17)
        Me.chkEnergizacao.TabIndex = 0
        Me.chkEnergizacao.Text = "Energização"
        Me.chkEnergizacao.UseVisualStyleBackColor = True
        '
        'lblrecord
        '
        Me.lblrecord.AutoSize = True
        Me.lblrecord.Location = New System.Drawing.Point(769, 21)
        Me.lblrecord.Name = "lblrecord"
        Me.lblrecord.Size = New System.Drawing.Size(13, 13)
        Me.lblrecord.TabIndex = 2
        Me.lblrecord.Text = "[]"
        '
        'lbl_nomeP
        '
        Me.lbl_nomeP.AutoSize = True
        Me.lbl_nomeP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_nomeP.Location = New System.Drawing.Point(11, 18)
        Me.lbl_nomeP.Name = "lbl_nomeP"
        Me.lbl_nomeP.Size = New System.Drawing.Size(17, 16)
        Me.lbl_nomeP.TabIndex = 1
        Me.lbl_nomeP.Text = "[]"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.dgvpresenca)
        Me.GroupBox7.Location = New System.Drawing.Point(8, 53)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(732, 505)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        '
        'dgvpresenca
        '
        Me.dgvpresenca.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvpresenca.Location = New System.Drawing.Point(6, 19)
        Me.dgvpresenca.Name = "dgvpresenca"
        Me.dgvpresenca.Size = New System.Drawing.Size(710, 476)
        Me.dgvpresenca.TabIndex = 0
        '
        'btn_ImpP
        '
        Me.btn_ImpP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_ImpP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btn_ImpP.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btn_ImpP.Image = CType(resources.GetObject("btn_ImpP.Image"), System.Drawing.Image)
        Me.btn_ImpP.Location = New System.Drawing.Point(823, 519)
        Me.btn_ImpP.Name = "btn_ImpP"
        Me.btn_ImpP.Size = New System.Drawing.Size(88, 29)
        Me.btn_ImpP.TabIndex = 49
        Me.btn_ImpP.Text = "Imprimir"
        Me.btn_ImpP.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_ImpP.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArquivoToolStripMenuItem, Me.ConfiguraçõesToolStripMenuItem, Me.AtividadesToolStripMenuItem, Me.RelatóriosToolStripMenuItem, Me.SobreToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1100, 24)
        Me.MenuStrip1.TabIndex = 60
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ArquivoToolStripMenuItem
        '
        Me.ArquivoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SairToolStripMenuItem, Me.TrocarSenhaToolStripMenuItem})
        Me.ArquivoToolStripMenuItem.Name = "ArquivoToolStripMenuItem"
        Me.ArquivoToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.ArquivoToolStripMenuItem.Text = "Arquivo"
        '
        'SairToolStripMenuItem
        '
        Me.SairToolStripMenuItem.Name = "SairToolStripMenuItem"
        Me.SairToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.SairToolStripMenuItem.Text = "Sair"
        '
        'TrocarSenhaToolStripMenuItem
        '
        Me.TrocarSenhaToolStripMenuItem.Name = "TrocarSenhaToolStripMenuItem"
        Me.TrocarSenhaToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.TrocarSenhaToolStripMenuItem.Text = "Trocar Senha"
        '
        'ConfiguraçõesToolStripMenuItem
        '
        Me.ConfiguraçõesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpçõesToolStripMenuItem, Me.CadastrarUsuárioToolStripMenuItem})
        Me.ConfiguraçõesToolStripMenuItem.Name = "ConfiguraçõesToolStripMenuItem"
        Me.ConfiguraçõesToolStripMenuItem.Size = New System.Drawing.Size(96, 20)
        Me.ConfiguraçõesToolStripMenuItem.Text = "Configurações"
        '
        'OpçõesToolStripMenuItem
        '
        Me.OpçõesToolStripMenuItem.Name = "OpçõesToolStripMenuItem"
        Me.OpçõesToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.OpçõesToolStripMenuItem.Text = "Opções"
        '
        'CadastrarUsuárioToolStripMenuItem
        '
        Me.CadastrarUsuárioToolStripMenuItem.Name = "CadastrarUsuárioToolStripMenuItem"
        Me.CadastrarUsuárioToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.CadastrarUsuárioToolStripMenuItem.Text = "Cadastrar Usuário"
        '
        'AtividadesToolStripMenuItem
        '
        Me.AtividadesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AgendaToolStripMenuItem, Me.CuraToolStripMenuItem, Me.DesobsessãoToolStripMenuItem, Me.PresençaToolStripMenuItem})
        Me.AtividadesToolStripMenuItem.Name = "AtividadesToolStripMenuItem"
        Me.AtividadesToolStripMenuItem.Size = New System.Drawing.Size(74, 20)
        Me.AtividadesToolStripMenuItem.Text = "Atividades"
        '
        'AgendaToolStripMenuItem
        '
        Me.AgendaToolStripMenuItem.Name = "AgendaToolStripMenuItem"
        Me.AgendaToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.AgendaToolStripMenuItem.Text = "Agenda"
        '
        'CuraToolStripMenuItem
        '
        Me.CuraToolStripMenuItem.Name = "CuraToolStripMenuItem"
        Me.CuraToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.CuraToolStripMenuItem.Text = "Cura / Irradiação / Prece"
        '
        'DesobsessãoToolStripMenuItem
        '
        Me.DesobsessãoToolStripMenuItem.Name = "DesobsessãoToolStripMenuItem"
        Me.DesobsessãoToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.DesobsessãoToolStripMenuItem.Text = "Desobsessão"
        '
        'PresençaToolStripMenuItem
        '
        Me.PresençaToolStripMenuItem.Name = "PresençaToolStripMenuItem"
        Me.PresençaToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.PresençaToolStripMenuItem.Text = "Presença"
        '
        'RelatóriosToolStripMenuItem
        '
        Me.RelatóriosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListaAniversariantesToolStripMenuItem})
        Me.RelatóriosToolStripMenuItem.Name = "RelatóriosToolStripMenuItem"
        Me.RelatóriosToolStripMenuItem.Size = New System.Drawing.Size(71, 20)
        Me.RelatóriosToolStripMenuItem.Text = "Relatórios"
        '
        'ListaAniversariantesToolStripMenuItem
        '
        Me.ListaAniversariantesToolStripMenuItem.Name = "ListaAniversariantesToolStripMenuItem"
        Me.ListaAniversariantesToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.ListaAniversariantesToolStripMenuItem.Text = "Lista de Aniversariantes"
        '
        'SobreToolStripMenuItem
        '
        Me.SobreToolStripMenuItem.Name = "SobreToolStripMenuItem"
        Me.SobreToolStripMenuItem.Size = New System.Drawing.Size(49, 20)
        Me.SobreToolStripMenuItem.Text = "Sobre"
        '
        'chk_operacao
        '
        Me.chk_operacao.AutoSize = True
        Me.chk_operacao.Location = New System.Drawing.Point(25, 293)
        Me.chk_operacao.Name = "chk_operacao"
        Me.chk_operacao.Size = New System.Drawing.Size(118, 17)
        Me.chk_operacao.TabIndex = 73
        Me.chk_operacao.Text = "Operação Espiritual"
        Me.chk_operacao.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1100, 642)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.IsMdiContainer = True
        Me.Name = "Form1"
        Me.Text = "Al"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvDados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.picImagem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GBIdade.ResumeLayout(False)
        Me.GBIdade.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        CType(Me.Num_energ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_corrente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_cirdist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_cirurgia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        CType(Me.dgvTratamento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        CType(Me.dgvpresenca, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
