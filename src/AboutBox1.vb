''' <summary>Sobre: the program's title, version, description and copyright, from My.Application.Info.</summary>
Public Class AboutBox1

    Private Sub AboutBox1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = String.Format("Sobre {0}", My.Application.Info.Title)
        lblTitulo.Text = My.Application.Info.Title
        ' The same text as the version in Form1's title.
        lblVersao.Text = String.Format("Versão {0}", My.Application.Info.Version.ToString)
        txtDescricao.Text = My.Application.Info.Description
        lblCopyright.Text = My.Application.Info.Copyright
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
End Class
