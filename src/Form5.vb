''' <summary>
''' Lets the user view and change option settings kept in an INI file. On load, each key is read
''' from the "Opcoes" section with a default. The value is stored in a shared variable such as
''' LocalBanco or CorDestaque and shown in its control, and empty paths fall back to caminhoDados or
''' a fixed backup folder. The browse buttons put the folder of the chosen database file into its
''' text box, and the create button makes the backup folder on demand. OK first tries to create the
''' backup folder, then calls gravaArquivoini and closes the form.
''' </summary>
Public Class Form5

    Private Sub Form5_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim arquivoIni As String = nomeArquivoINI()

        ' A missing INI file only triggers this notice; the reads below still run with their
        ' default arguments.
        If System.IO.File.Exists(arquivoIni) = False Then
            MsgBox("Serão carregados os valores padrão do sistema.")
        End If

        ' The value goes both into buscadinamica and into txt_qtd, whose KeyPress handler below
        ' accepts only digits.
        buscadinamica = LeArquivoINI(arquivoIni, "Opcoes", "buscadinamica", 0)
        txt_qtd.Text = buscadinamica

        LocalBanco = LeArquivoINI(arquivoIni, "Opcoes", "localbanco", "")
        ' An empty value sends the database folder to caminhoDados; the CEP folder below follows
        ' the same rule.
        If LocalBanco = "" Then
            LocalBanco = caminhoDados
        End If
        txt_localbanco.Text = LocalBanco

        LocalCEPS = LeArquivoINI(arquivoIni, "Opcoes", "localCEPS", "")
        If LocalCEPS = "" Then
            LocalCEPS = caminhoDados
        End If
        txt_localCEPS.Text = LocalCEPS

        LocalBackup = LeArquivoINI(arquivoIni, "Opcoes", "LocalBackup", "")
        If LocalBackup = "" Then
            LocalBackup = "C:\DALDEROBackup\"
        End If
        txt_localbackup.Text = LocalBackup

        chk_idade.Checked = LeArquivoINI(arquivoIni, "Opcoes", "MostraIdade", False)

        'INSERIR CORES DE DESTAQUE
        cbdestaque.Items.Clear()
        cbdestaque.Items.Add("azul")
        cbdestaque.Items.Add("preto")
        cbdestaque.Items.Add("verde")
        cbdestaque.Items.Add("vermelho")

        CorDestaque = LeArquivoINI(arquivoIni, "Opcoes", "CorDestaque", "preto")
        cbdestaque.Text = CorDestaque

    End Sub

    Private Sub btn_ok_Click(sender As System.Object, e As System.EventArgs) Handles btn_ok.Click
        Try
            ' If the typed path can't be made into a directory, the box is reset to the fixed
            ' default before gravaArquivoini runs; that default folder is not created here.
            Dim DiretorioBackup As System.IO.DirectoryInfo = New System.IO.DirectoryInfo(txt_localbackup.Text)
            If DiretorioBackup.Exists = False Then
                DiretorioBackup.Create()
            End If
        Catch ex As Exception
            txt_localbackup.Text = "C:\DALDEROBackup\"
        End Try


        gravaArquivoini()
        Me.Close()
    End Sub

    Private Sub btnLocalBanco_Click(sender As System.Object, e As System.EventArgs) Handles btnLocalBanco.Click
        Dim openFileDialog = New OpenFileDialog()
        openFileDialog.Title = "Localização do banco"
        openFileDialog.FileName = "Nome Arquivo"
        openFileDialog.Filter = "Arquivos Banco Access (DALDERO.accdb)|DALDERO.accdb"

        openFileDialog.ShowDialog()
        Dim url As String = openFileDialog.FileName

        ' The dialog starts with the placeholder name "Nome Arquivo". If it is still there when
        ' the dialog closes, nothing was picked, so the path is treated as invalid.
        If (openFileDialog.FileName = "Nome Arquivo") Then
            url = Nothing
        End If

        If (url = Nothing) Then
            MessageBox.Show("Arquivo Inválido", "Abrir", MessageBoxButtons.OK)
        Else
            ' Only the folder is kept, with its trailing backslash. For example,
            ' "D:\dados\DALDERO.accdb" becomes "D:\dados\".
            txt_localbanco.Text = url.Replace("DALDERO.accdb", "")
        End If
    End Sub

    Private Sub btnLocalCEPS_Click(sender As System.Object, e As System.EventArgs) Handles btnLocalCEPS.Click
        Dim openFileDialog = New OpenFileDialog()

        openFileDialog.Title = "Localização do banco"
        openFileDialog.FileName = "Nome Arquivo"
        openFileDialog.Filter = "Arquivos Banco Access (CEPS.accdb)|CEPS.accdb"

        openFileDialog.ShowDialog()
        Dim url As String = openFileDialog.FileName

        If (openFileDialog.FileName = "Nome Arquivo") Then
            url = Nothing
        End If

        If (url = Nothing) Then
            MessageBox.Show("Arquivo Inválido", "Abrir", MessageBoxButtons.OK)
        Else
            ' Keeps only the folder with its trailing backslash, so "E:\ceps\CEPS.accdb" becomes
            ' "E:\ceps\".
            txt_localCEPS.Text = url.Replace("CEPS.accdb", "")
        End If
    End Sub

    Private Sub btnCriarLocal_Click(sender As System.Object, e As System.EventArgs) Handles btnCriarLocal.Click
        Try
            ' Unlike OK, this reports each outcome and leaves the text box as it is when the path
            ' is invalid.
            Dim DiretorioBackup As System.IO.DirectoryInfo = New System.IO.DirectoryInfo(txt_localbackup.Text)
            If DiretorioBackup.Exists = False Then
                DiretorioBackup.Create()
                MessageBox.Show("Caminho criado!", "Diretório", MessageBoxButtons.OK)
            Else
                MessageBox.Show("Caminho já existe!", "Diretório", MessageBoxButtons.OK)
            End If
        Catch ex As Exception
            MessageBox.Show("Caminho Inválido", "Diretório", MessageBoxButtons.OK)
        End Try
    End Sub

    Private Sub txt_qtd_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt_qtd.KeyPress
        ' Digits and control keys such as Backspace pass through. Any other key is dropped by
        ' setting Handled.
        If Not Char.IsDigit(e.KeyChar) AndAlso
      Not Char.IsControl(e.KeyChar) Then
            e.Handled = True

        End If
    End Sub
End Class
