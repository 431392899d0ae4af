Imports System.Text
Imports System.Security.Cryptography
Imports System.IO

Module modDataBase

    ''' <summary>
    ''' Shared state for the whole program. ConectarBancoDados has to set Conn before ExecutaSQL or
    ''' PreencheAfinidades runs. Otherwise Conn is Nothing and the state check throws. Cmd and
    ''' strSQL are overwritten by each helper that uses them.
    ''' </summary>
    Public Conn As OleDb.OleDbConnection
    Public Cmd As OleDb.OleDbCommand
    Public DS As DataSet
    Public DR As OleDb.OleDbDataReader
    Public DA As OleDb.OleDbDataAdapter
    Public strSQL As String
    Public strStmt As String
    ''' <summary>
    ''' The number of items from txt_qtd, stored by gravaArquivoini and written to the INI file. It
    ''' is never negative.
    ''' </summary>
    Public buscadinamica As Int32


    '================= CONEXÃO......
    Public Declare Auto Function GetPrivateProfileString Lib "Kernel32" (ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As StringBuilder, ByVal nSize As Int32, ByVal lpFileName As String) As Int32
    Public Declare Auto Function WritePrivateProfileString Lib "Kernel32" (ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Int32

    ''' <summary>
    ''' These initializers run on the module's first use. Each starts from the startup folder with
    ''' any \bin\debug or \bin\release part removed.
    ''' </summary>
    Public caminhoDados As String = MyPath(Application.StartupPath)
    Public caminhoDadosCEP As String = MyPath(Application.StartupPath)
    Public caminhoImagens As String = MyPath(Application.StartupPath)
    Public LocalBanco As String
    Public LocalCEPS As String
    Public LocalBackup As String
    Public MostraIdade As Boolean
    Public CorDestaque As String
    ''' <summary>
    ''' Builds the connection to the Access database file but does not open it. The callers below
    ''' open it when its state is Closed. The folder comes from the INI key, or from the program
    ''' folder when the key is empty.
    ''' </summary>
    Public Function ConectarBancoDados() As System.Data.OleDb.OleDbConnection
        Dim ArquivoINI As String = nomeArquivoINI()
        LocalBanco = LeArquivoINI(ArquivoINI, "Opcoes", "localbanco", "")
        If LocalBanco = "" Then
            caminhoDados = MyPath(Application.StartupPath)
        Else
            ' The stored folder already ends in a separator because gravaArquivoini adds one. That
            ' lets the file name be appended directly.
            caminhoDados = LocalBanco
        End If
        caminhoImagens = MyPath(Application.StartupPath) + "Imagens" + IO.Path.DirectorySeparatorChar
        Dim strConn As String

        ' ACE OLE DB 12 provider for an .accdb file. The password is part of the connection
        ' string.
        strConn = "Provider = Microsoft.ACE.OLEDB.12.0;"
        strConn = strConn & "Data Source = " + caminhoDados + "DALDERO.accdb;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
        Conn = New OleDb.OleDbConnection(strConn)
        Conn.ConnectionString = strConn

        Return Conn
    End Function

    Public tpusuario As Integer
    Public nmusuario As String

    ''' <summary>
    ''' Strips the build output folder so the debug and release builds find files in the project
    ''' folder. The match ignores case. For example, C:\App\bin\Debug becomes C:\App\. A trailing
    ''' separator is added if the result lacks one.
    ''' </summary>
    Public Function MyPath(ByVal AppPath As String) As String
        Dim strFindPath As String, strReplace As String
        strFindPath = "\bin\debug"
        strReplace = "\"

        MyPath = Replace(AppPath, strFindPath, strReplace, Compare:=CompareMethod.Text)
        strFindPath = "\bin\release"
        strReplace = "\"
        MyPath = Replace(MyPath, strFindPath, strReplace, Compare:=CompareMethod.Text)
        If Right(MyPath, 1) <> IO.Path.DirectorySeparatorChar Then MyPath &= IO.Path.DirectorySeparatorChar

    End Function

    ''' <summary>
    ''' Checks a CPF written in the formatted 14-character pattern ###.###.###-## and verifies both
    ''' check digits. The separator characters at positions 3, 7 and 11 are skipped by the
    ''' substrings but never checked.
    ''' </summary>
    Public Function ValidaCPF(ByVal CPF As String) As Boolean
        Dim i As Integer
        Dim j As Integer
        Dim d As Integer
        Dim temp As Integer
        Dim cpfs(9) As String
        cpfs(0) = "111.111.111-11"
        cpfs(1) = "222.222.222-22"
        cpfs(2) = "333.333.333-33"
        cpfs(3) = "444.444.444-44"
        cpfs(4) = "555.555.555-55"
        cpfs(5) = "666.666.666-66"
        cpfs(6) = "777.777.777-77"
        cpfs(7) = "888.888.888-88"
        cpfs(8) = "999.999.999-99"
        cpfs(9) = "000.000.000-00"

        CPF = CPF.Trim()
        For i = 0 To cpfs.Length - 1
            ' Rejects a wrong length, and rejects the ten numbers made of a single repeated digit.
            ' Those numbers pass the check-digit arithmetic even though they are not valid.
            If CPF.Length <> 14 Or cpfs(i).Equals(CPF) Then
                Return False
            End If
        Next
        ' Leaves the 11 digits alone: the first nine, then the two check digits.
        CPF = CPF.Substring(0, 3) + CPF.Substring(4, 3) +
            CPF.Substring(8, 3) + CPF.Substring(12)
        ' Pass 0 weighs digits 0 to 8 by 10 down to 2. Pass 1 weighs digits 0 to 9 by 11 down to
        ' 2. If pass 0 sums to 295, then 295 mod 11 is 9 and d is 11 - 9 = 2, which must equal the
        ' tenth digit.
        For j = 0 To 1
            temp = 0
            For i = 0 To 8 + j
                temp = temp + Val(CPF.Substring(i, 1)) * (10 + j - i)
            Next
            d = 11 - (temp - Int(temp / 11) * 11)
            ' A remainder of 0 or 1 gives 11 or 10, and the rule turns both into 0.
            If d = 10 Or d = 11 Then
                d = 0
            End If
            If d <> Val(CPF.Substring(9 + j, 1)) Then
                Return False
            End If
        Next
        Return True
    End Function
#Region "FUNCOES DE ARQUIVO INI"
    ''' <summary>
    ''' Returns default_value when the key or section is missing. Values longer than 499 characters
    ''' are cut off by the 500-character buffer. Key names are matched without regard to case.
    ''' </summary>
    Public Function LeArquivoINI(ByVal file_name As String, ByVal section_name As String, ByVal key_name As String, ByVal default_value As String) As String
        Dim sb As New System.Text.StringBuilder(500)
        GetPrivateProfileString(section_name, key_name, default_value, sb, 500, file_name)
        LeArquivoINI = sb.ToString()
    End Function


    ''' <summary>
    ''' The INI file lives in the program folder, after the build folder is stripped by MyPath.
    ''' </summary>
    Public Function nomeArquivoINI() As String
        Return MyPath(Application.StartupPath) + "DALDERO_config.ini"
    End Function
    ''' <summary>
    ''' Reads the options from Form5's controls, fills in defaults for empty fields and writes every
    ''' value under the Opcoes section. It also updates the matching module fields and Form1's age
    ''' panel, so the changes take effect at once.
    ''' </summary>
    Public Sub gravaArquivoini()
        Dim arquivoini As String = nomeArquivoINI()

        ' Val reads the leading number, so "12abc" gives 12 and text that is not a number gives 0.
        ' A negative value is stored as 0.
        If Val(Form5.txt_qtd.Text) >= 0 Then
            buscadinamica = Val(Form5.txt_qtd.Text)
        Else
            buscadinamica = 0

        End If
        If Form5.txt_localbanco.Text <> "" Then
            LocalBanco = Form5.txt_localbanco.Text
        Else
            LocalBanco = caminhoDados
        End If
        ' Each folder is made to end in a separator, because later code appends file names
        ' directly.
        If Right(LocalBanco, 1) <> IO.Path.DirectorySeparatorChar Then LocalBanco &= IO.Path.DirectorySeparatorChar
        If Form5.txt_localCEPS.Text <> "" Then
            LocalCEPS = Form5.txt_localCEPS.Text
        Else
            LocalCEPS = caminhoDados
        End If
        If Right(LocalCEPS, 1) <> IO.Path.DirectorySeparatorChar Then LocalCEPS &= IO.Path.DirectorySeparatorChar
        If Form5.txt_localbackup.Text <> "" Then
            LocalBackup = Form5.txt_localbackup.Text
        Else
            LocalBackup = "C:\DALDEROBackup\"
        End If
        If Right(LocalBackup, 1) <> IO.Path.DirectorySeparatorChar Then LocalBackup &= IO.Path.DirectorySeparatorChar
        MostraIdade = Form5.chk_idade.Checked
        If Form5.cbdestaque.Text <> "" Then
            CorDestaque = Form5.cbdestaque.Text
        Else
            CorDestaque = "preto"
        End If
        Form1.GBIdade.Visible = MostraIdade
        Call WritePrivateProfileString("Opcoes", "buscadinamica", CStr(buscadinamica), arquivoini)
        Call WritePrivateProfileString("Opcoes", "LocalBanco", LocalBanco, arquivoini)
        Call WritePrivateProfileString("Opcoes", "LocalCEPS", LocalCEPS, arquivoini)
        Call WritePrivateProfileString("Opcoes", "LocalBackup", LocalBackup, arquivoini)
        ' CStr of a Boolean writes True or False.
        Call WritePrivateProfileString("Opcoes", "MostraIdade", CStr(MostraIdade), arquivoini)
        Call WritePrivateProfileString("Opcoes", "CorDestaque", CorDestaque, arquivoini)


    End Sub

#End Region
    ''' <summary>
    ''' Runs a statement that returns no rows on the shared connection and leaves the connection
    ''' open. Returns True on success. On any error it shows the message and returns False.
    ''' </summary>
    Public Function ExecutaSQL(ByVal Sql As String) As Boolean
        Cmd = New OleDb.OleDbCommand

        If Conn.State = ConnectionState.Closed Then
            Conn.Open()
        End If

        Try
            With Cmd
                .Connection = Conn
                .CommandType = CommandType.Text
                .CommandText = Sql
                .ExecuteNonQuery()
                .Dispose()

            End With
            Return True
        Catch ex As Exception
            MsgBox("Error Update: " & ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>Fills combo with the afinidades in id order, and ids with the id_afinidade of each item.</summary>
    Public Sub PreencheAfinidades(combo As ComboBox, ids As List(Of Integer))
        combo.Items.Clear()
        ids.Clear()
        strSQL = "SELECT id_afinidade, ds_afinidade FROM afinidade ORDER BY id_afinidade"
        Try
            Cmd = New OleDb.OleDbCommand
            If Conn.State = ConnectionState.Closed Then Conn.Open()
            Cmd.Connection = Conn
            Cmd.CommandText = strSQL
            Dim dr As OleDb.OleDbDataReader = Cmd.ExecuteReader
            While dr.Read
                ' ids and the combo items are added in pairs, so ids(combo.SelectedIndex) gives
                ' the id of the selected text.
                ids.Add(CInt(dr.Item("id_afinidade")))
                combo.Items.Add(dr.Item("ds_afinidade").ToString)
            End While
            dr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Salt shared by every Criptografar call. Changing it changes every output.
    ''' </summary>
    Public sal As Byte() = Encoding.ASCII.GetBytes("SALT_PLACEHOLDER")
    ''' <summary>
    ''' Encrypts the message and returns the result as Base64. The key and IV are both derived from
    ''' a fixed password and salt, so the same message always gives the same output. The result is
    ''' also left in textoCifrado.
    ''' </summary>
    Public Function Criptografar(ByVal mensagem As String)
        Dim senha As String = "ENCRYPTION_PASSWORD_PLACEHOLDER"
        Dim derivar As New Rfc2898DeriveBytes(senha, sal)

        Dim algoritmo = New RijndaelManaged

        ' The first 16 derived bytes make a 128-bit key. The next 16 make the IV, which matches
        ' Rijndael's default 128-bit block.
        algoritmo.Key = derivar.GetBytes(16)
        algoritmo.IV = derivar.GetBytes(16)
        ' UTF-16 gives two bytes per character. With the default PKCS7 padding, a three-character
        ' message is 6 bytes, which pads to 16 bytes and then to 24 Base64 characters. An empty
        ' message still gives one 16-byte block.
        Dim mensagemPlana As Byte() = New UnicodeEncoding().GetBytes(mensagem)

        Using entrada As New MemoryStream(mensagemPlana)
            Using saida As New MemoryStream()
                ' In Read mode, reading from the CryptoStream pulls plain bytes from entrada and
                ' returns the encrypted bytes.
                Using codificador As New CryptoStream(entrada,
                                                      algoritmo.CreateEncryptor(),
                                                      CryptoStreamMode.Read)
                    moveBytes(codificador, saida)
                    textoCifrado = saida.ToArray()
                End Using
            End Using
        End Using


        Return Convert.ToBase64String(textoCifrado)
    End Function
    Public textoCifrado() As Byte
    ''' <summary>
    ''' Copies one stream into another in chunks until Read returns 0, writing only the count
    ''' actually read each time.
    ''' </summary>
    Public Sub moveBytes(ByVal fonte As Stream, ByVal destino As Stream)
        Dim buffer As Byte() = New Byte(2048) {}
        ' New Byte(2048) holds 2049 bytes, but at most 2048 are requested per read.
        Dim cont As Integer = fonte.Read(buffer, 0, buffer.Length - 1)
        While cont <> 0
            destino.Write(buffer, 0, cont)
            cont = fonte.Read(buffer, 0, buffer.Length - 1)
        End While
    End Sub
    ''' <summary>
    ''' Copies the database file into the backup folder from the INI file, falling back to defaults
    ''' when settings are empty. Any failure is shown in a message box.
    ''' </summary>
    Public Sub fazerbackup()
        Try
            Dim ArquivoINI As String = nomeArquivoINI()
            LocalBanco = LeArquivoINI(ArquivoINI, "Opcoes", "LocalBanco", "")
            If LocalBanco = "" Then
                LocalBanco = MyPath(Application.StartupPath)
            End If
            LocalBackup = LeArquivoINI(ArquivoINI, "Opcoes", "LocalBackup", "")
            If LocalBackup = "" Then
                LocalBackup = "C:\DALDEROBackup\"
            End If
            ' The copy is named with the day, month and four-digit year and no separators, so two
            ' backups on the same day target the same file. AllDialogs shows the shell's dialogs,
            ' and DoNothing makes a user cancel end quietly without an exception.
            My.Computer.FileSystem.CopyFile(LocalBanco + "DALDERO.accdb", LocalBackup + "DALDERO_" + Format(Date.Now(), "ddMMyyyy") + ".accdb", FileIO.UIOption.AllDialogs, FileIO.UICancelOption.DoNothing)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Accepts only the exact HH:MM form. For example, "09:30" passes, "24:00" fails on the hour
    ''' and "9:30" fails on length.
    ''' </summary>
    Public Function validaHora(ByVal ValHora As String) As Boolean
        Dim sHoraHoras, sHoraMinutos, sPonto As String

        If Len(ValHora) <> 5 Then
            Return False
        End If

        sHoraHoras = Mid(ValHora, 1, 2)
        sHoraMinutos = Mid(ValHora, 4, 2)
        sPonto = Mid(ValHora, 3, 1)


        'Verifica se os numeros forma digitado.
        If (Not Validanumero(sHoraHoras)) OrElse (CInt(sHoraHoras) < 0 Or CInt(sHoraHoras) > 23) Then
            Return False
        End If


        If (Not Validanumero(sHoraMinutos)) OrElse (CInt(sHoraMinutos) < 0 Or CInt(sHoraMinutos) > 59) Then
            Return False

        End If
        If sPonto <> ":" Then

            Return False

        End If
        validaHora = True

    End Function

    Public Function Validanumero(ByVal strText As String) As Boolean
        Validanumero = IsNumeric(strText)
    End Function
    ''' <summary>
    ''' Returns the age as years, months and days, borrowing a month when the day of the month has
    ''' not yet come round. Any exception shows a message and returns an empty string.
    ''' </summary>
    Public Function CalculaIdade(ByVal dataNascimento As Date) As String
        Dim dataAtual As Date = Date.Today

        Dim anos = dataAtual.Year - dataNascimento.Year
        Dim meses = dataAtual.Month - dataNascimento.Month
        Dim dias = dataAtual.Day - dataNascimento.Day

        Try
            ' When the birth month has not yet arrived, one year is borrowed. For example, months
            ' 3 - 11 = -8 becomes 4 months, and days 10 - 20 = -10 then borrow February's 28 days
            ' in a non-leap year, giving 3 months and 18 days.
            If meses < 0 OrElse meses = 0 AndAlso dias < 0 Then
                anos -= 1
                meses += 12
                If dias < 0 Then
                    meses -= 1
                    ' Math.Max with the birth day keeps the day count from going negative when the
                    ' birth day is later than the previous month's last day.
                    Dim qnt_dias = Math.Max(Date.DaysInMonth(dataAtual.AddMonths(-1).Year, dataAtual.AddMonths(-1).Month), dataNascimento.Day)
                    dias += qnt_dias
                End If
            End If

            ' Handles a day shortfall in a month after the birthday month. For birth day 25 in
            ' month 1 and today's day 5 in month 3: 2 months become 1, and the days are 28 - 25 +
            ' 5 = 8.
            If dias < 0 Then
                meses -= 1
                Dim qnt_dias = Math.Max(Date.DaysInMonth(dataAtual.AddMonths(-1).Year, dataAtual.AddMonths(-1).Month), dataNascimento.Day)
                dias = qnt_dias - dataNascimento.Day + dataAtual.Day
            End If

            Return anos & " anos, " & meses & " meses e " & dias & " dias."
        Catch ex As Exception
            MsgBox("Data de nascimento inválida.")
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Replaces each accented letter with the plain letter at the same index in the second string,
    ''' so both strings must stay the same length and order. For example, "São José" becomes "Sao
    ''' Jose".
    ''' </summary>
    Public Function Limpa_Texto(ByVal texto As String)
        Dim x As Integer
        Dim comAcento As String = "ÄÅÁÂÀÃäáâàãÉÊËÈéêëèÍÎÏÌíîïìÖÓÔÒÕöóôòõÜÚÛüúûùÇçÑñ"
        Dim semAcento As String = "AAAAAAaaaaaEEEEeeeeIIIIiiiiOOOOOoooooUUUuuuuCcNn"

        For x = 0 To comAcento.Length - 1
            texto = texto.Replace(comAcento.Chars(x).ToString(), _
                semAcento.Chars(x).ToString())

        Next
        ' Then removes apostrophes, slashes and periods, so "a.b/c'd" becomes "abcd".
        texto = texto.Replace("'", "")
        texto = texto.Replace("/", "")
        texto = texto.Replace(".", "")

        Return texto
    End Function

End Module
