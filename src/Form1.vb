Imports Microsoft.Win32
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private PK As Integer
    Private novoNomeArquivo As String
    Private originalNomeImagem As String
    ''' <summary>
    ''' A Stream keeps its underlying resource open until it is closed or disposed. Code that
    ''' replaces this field should release the stream it held before.
    ''' </summary>
    Private streamPic As IO.Stream
    Private vNOVO As Boolean
    Private vEDITAR As Boolean
    Private inclui_tratamento As Boolean
    Private inclui_avaliacao As Boolean
    Private inclui_presenca As Boolean

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents ties every Handles-clause handler to whatever control instance the field
    ''' currently holds. Assigning a new control here moves those handlers to it, and assigning
    ''' Nothing detaches them.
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
    Friend WithEvents Button7 As Button
    Friend WithEvents Button6 As Button
    ''' <summary>
    ''' The Text of a MaskedTextBox depends on TextMaskFormat, which decides whether mask literals
    ''' and prompt characters are included. Check that setting before parsing the date or comparing
    ''' the text.
    ''' </summary>
    Friend WithEvents mskdtnascimento As MaskedTextBox
    ''' <summary>
    ''' The same TextMaskFormat rule applies here. A partly filled mask still returns text, so test
    ''' MaskCompleted when a full entry is required.
    ''' </summary>
    Friend WithEvents mskCPF As MaskedTextBox
    Friend WithEvents Button8 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents dgvpresenca As DataGridView
    Friend WithEvents lbl_nomeP As Label
    Friend WithEvents lblrecord As Label
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents ArquivoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ConfiguraçõesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PresençaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PresençaToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents RelatóriosToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SairToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Btn_Desencarnados As Button
    Friend WithEvents GBIdade As GroupBox
    Friend WithEvents Label16 As Label
    Friend WithEvents CuraToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DesobsessãoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Button1 As Button
    Friend WithEvents btn_prontuario As Button
    ''' <summary>
    ''' Value is a Decimal and must stay between Minimum and Maximum. Setting it outside that range
    ''' throws ArgumentOutOfRangeException, so clamp any stored count before assigning it to any of
    ''' the four counters.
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
    Friend WithEvents chk_operacao As System.Windows.Forms.CheckBox
End Class
