Public Class FrmDependente
    Inherits System.Windows.Forms.Form
    Public id_cadastro As Integer
    Friend lblnome As New Label
    Public Sub ConfiguraGridDependente()
    End Sub
End Class
