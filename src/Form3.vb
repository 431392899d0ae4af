Public Class Form3
    Inherits System.Windows.Forms.Form
    Public id_cadastro As Integer
    Friend lblnome As New Label
    Public Sub ConfiguraGridDesencarnados()
    End Sub
    Public Sub PreencheCombo()
    End Sub
End Class
