' Declares a Windows Forms window's controls and a few private fields that hold its state. Every
' control is a Friend WithEvents field, so handlers in this class can bind to it with a Handles
' clause, and other code in the same assembly can reach it. Assigning a new control to such a
' field moves those handlers from the old control to the new one. The DesignerGenerated attribute
' marks the class as one the Forms designer maintains, and Partial lets the class span more than
' one declaration.
Imports Microsoft.Win32
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Because these fields are WithEvents, setting one to Nothing also detaches its Handles-bound
    ''' handlers, so the control stops raising into this class through that field.
    ''' </summary>
    Friend WithEvents btn_ImpP As Button
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents Label22 As Label
    Friend WithEvents CBTrat As ComboBox
    Friend WithEvents chkCorrente As CheckBox
    Friend WithEvents chkCirurgia As CheckBox
    Friend WithEvents chkEnergizacao As CheckBox
    Friend WithEvents Label23 As Label
    Friend WithEvents btnDeletarP As Button
    Friend WithEvents btn_salvarP As Button
    Friend WithEvents btn_incP As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents OpçõesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SobreToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ListaAniversariantesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AgendaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents btnCancelarT As Button
    Friend WithEvents btnEditarT As Button
    Friend WithEvents btnExcluirT As Button
    Friend WithEvents btnSalvarT As Button
    Friend WithEvents btnIncluirT As Button
    Friend WithEvents GroupBox9 As GroupBox
    Friend WithEvents dgvTratamento As DataGridView
    Friend WithEvents lbl_nomeT As Label
    Friend WithEvents GroupBox10 As GroupBox
    Friend WithEvents GroupBox11 As GroupBox
    Friend WithEvents chk_corrente As CheckBox
    Friend WithEvents chk_energizacao As CheckBox
    Friend WithEvents chk_cirurgiaD As CheckBox
    Friend WithEvents chk_cirurgia As CheckBox
    Friend WithEvents Label26 As Label
    Friend WithEvents txtMedico As TextBox
    Friend WithEvents txtSintomas As TextBox
    Friend WithEvents txt_qtdTratamento As TextBox
    ''' <summary>
    ''' A DateTimePicker's Value always holds a DateTime, even when the user never changed it, so
    ''' reading Value never yields an empty date.
    ''' </summary>
    Friend WithEvents dtp_tratamento As DateTimePicker
    Friend WithEvents Label34 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label27 As Label
    ''' <summary>
    ''' With the default TextMaskFormat, a MaskedTextBox's Text includes the mask's literal
    ''' characters, so code that parses it sees the separators as well as the typed digits.
    ''' </summary>
    Friend WithEvents mskhrqui As MaskedTextBox
    Friend WithEvents mskhrqua As MaskedTextBox
    Friend WithEvents mskhrter As MaskedTextBox
    Friend WithEvents btnImprimirTratamento As Button
    Friend WithEvents chkOmbroAmigo As CheckBox
    Friend WithEvents btnSair As Button
    Friend WithEvents CadastrarUsuárioToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TrocarSenhaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents btnBuscaCEP As Button
    Friend WithEvents btnPreencherNomeLimpo As Button
    Friend WithEvents btn_cancelarP As Button
    Friend WithEvents dtp_retornoAv2 As DateTimePicker
    Friend WithEvents dtp_inicioT2 As DateTimePicker
    Friend WithEvents dtp_presenca As DateTimePicker
    Friend WithEvents btn_editarP As Button
    Friend WithEvents lblRecordTratamento As Label
    Friend WithEvents Btn_FichaCir As Button
    Friend WithEvents Btn_FichaAval As Button

    ''' <summary>
    ''' An Integer field starts at 0 until assigned, so 0 is what any reader sees before the first
    ''' assignment.
    ''' </summary>
    Private PK As Integer
    Private novoNomeArquivo As String
    Private originalNomeImagem As String
    ''' <summary>
    ''' The field keeps a single IO.Stream alive between event handlers. Since Stream is
    ''' IDisposable, the stream stays open until it is disposed, even after the field is reassigned.
    ''' </summary>
    Private streamPic As IO.Stream
    ''' <summary>
    ''' Like the other Boolean fields here, this one starts as False, so both flags read False until
    ''' code sets them.
    ''' </summary>
    Private vNOVO As Boolean
    Private vEDITAR As Boolean
    ''' <summary>
    ''' These three flags share the False default and are independent fields, so any combination of
    ''' them can be True at once unless code elsewhere in the class resets them.
    ''' </summary>
    Private inclui_tratamento As Boolean
    Private inclui_avaliacao As Boolean
    Private inclui_presenca As Boolean

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The main tab control and its pages; the Friend WithEvents pattern is the same as in the
    ''' block above.
    ''' </summary>
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents Label1 As Label
    Friend WithEvents txtnome As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtnomemae As TextBox
    Friend WithEvents dgvDados As DataGridView
    Friend WithEvents lblRecordCount As Label
    Friend WithEvents txtProcura As TextBox
    Friend WithEvents btnAtualizar As Button
    Friend WithEvents btnDeletarImagem As Button
    Friend WithEvents btnProcurar As Button
    Friend WithEvents picImagem As PictureBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents txtnumero As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtendereco As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents txtcidade As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txtbairro As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtcomplemento As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents txtemail As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents txttelefone As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents txtCEP As TextBox
    Friend WithEvents cbuf As ComboBox
    Friend WithEvents Label11 As Label
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label15 As Label
    Friend WithEvents cbsexo As ComboBox
    Friend WithEvents btnDeletar As Button
    Friend WithEvents btnSalvar As Button
    Friend WithEvents btnAdicionar As Button
    Friend WithEvents btnEditar As Button
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents lblId_cadastro As Label
    Friend WithEvents btncancelar As Button
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents btnProximo As Button
    Friend WithEvents btnAnterior As Button
    ''' <summary>
    ''' The date and CPF fields are MaskedTextBoxes, so their Text can be incomplete while the mask
    ''' is only partly filled. Check MaskCompleted before trusting the value.
    ''' </summary>
    Friend WithEvents mskdtnascimento As MaskedTextBox
    Friend WithEvents mskCPF As MaskedTextBox
    Friend WithEvents btnImprimirFicha As Button
    Friend WithEvents btnImprimirLista As Button
    Friend WithEvents GroupBox7 As GroupBox
    ''' <summary>
    ''' Like the other DataGridViews here, this grid fills its rows from whatever source or rows
    ''' code assigns to it. It holds no data at declaration.
    ''' </summary>
    Friend WithEvents dgvpresenca As DataGridView
    Friend WithEvents lbl_nomeP As Label
    Friend WithEvents lblrecord As Label
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents ArquivoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ConfiguraçõesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AtividadesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PresençaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RelatóriosToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SairToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Btn_Desencarnados As Button
    Friend WithEvents GBIdade As GroupBox
    Friend WithEvents lblIdade As Label
    Friend WithEvents CuraToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DesobsessãoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents btnDependente As Button
    Friend WithEvents btn_prontuario As Button
    ''' <summary>
    ''' A NumericUpDown exposes Value as a Decimal that is clamped between Minimum and Maximum. Code
    ''' that needs an Integer must convert it.
    ''' </summary>
    Friend WithEvents Num_cirurgia As NumericUpDown
    Friend WithEvents Num_energ As NumericUpDown
    Friend WithEvents Num_corrente As NumericUpDown
    Friend WithEvents Num_cirdist As NumericUpDown
    Friend WithEvents Label17 As Label
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents msk_hroperacao As MaskedTextBox
    Friend WithEvents dtpOperacaoFC As DateTimePicker
    Friend WithEvents chkQui As CheckBox
    Friend WithEvents chkQua As CheckBox
    Friend WithEvents chkTer As CheckBox
    ''' <summary>
    ''' This field names its type with the full System.Windows.Forms namespace, while the other
    ''' CheckBox fields use the short form.
    ''' </summary>
    Friend WithEvents chk_operacao As System.Windows.Forms.CheckBox
End Class
