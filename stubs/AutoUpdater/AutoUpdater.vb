' Stand-in for AutoUpdater.NET, which no registry serves: the two members Form1_Load calls. Start
' reads the update XML (<item><version/><url/></item>) in the background and, when its version is
' newer than the running program's, offers the download; an address that cannot be read is ignored.
Imports System.Threading

Namespace Global.AutoUpdaterDotNET

    Public Class AutoUpdater
        Public Shared Property ShowSkipButton As Boolean

        Public Shared Sub Start(appCast As String)
            Dim contexto = If(SynchronizationContext.Current, New SynchronizationContext)
            Dim versaoAtual = Reflection.Assembly.GetExecutingAssembly().GetName().Version
            Dim leitura As New Thread(
                Sub()
                    Try
                        Dim xml = XDocument.Load(appCast).Root
                        Dim versao = New Version(xml.Element("version").Value.Trim())
                        Dim endereco = xml.Element("url").Value.Trim()
                        If versaoAtual Is Nothing OrElse versao <= versaoAtual OrElse versao.ToString() = Pulada() Then Return
                        contexto.Post(Sub() Oferecer(versao, endereco), Nothing)
                    Catch
                    End Try
                End Sub)
            leitura.IsBackground = True
            leitura.Start()
        End Sub

        Private Shared ReadOnly ArquivoPulada As String = IO.Path.Combine(Windows.Forms.Application.StartupPath, "AutoUpdater.skip")

        Private Shared Function Pulada() As String
            Return If(IO.File.Exists(ArquivoPulada), IO.File.ReadAllText(ArquivoPulada), "")
        End Function

        Private Shared Sub Oferecer(versao As Version, endereco As String)
            Dim texto = "Há uma nova versão (" & versao.ToString() & ") disponível. Deseja baixá-la agora?"
            If ShowSkipButton Then texto &= vbCrLf & "(Cancelar pula esta versão.)"
            Dim resposta = MessageBox.Show(texto, "Atualização disponível",
                                           If(ShowSkipButton, MessageBoxButtons.YesNoCancel, MessageBoxButtons.YesNo))
            If resposta = DialogResult.Yes Then
                ' Here Yes only opens the download address through the shell, where
                ' AutoUpdater.NET downloads the update itself and starts its installation.
                Process.Start(endereco)
            ElseIf resposta = DialogResult.Cancel Then
                IO.File.WriteAllText(ArquivoPulada, versao.ToString())
            End If
        End Sub
    End Class

End Namespace
