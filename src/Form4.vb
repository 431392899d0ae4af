Public Class Form4
    Inherits System.Windows.Forms.Form
    Public Sub ConfiguraGridGeral()
    End Sub
    Public Sub ConfiguraGridGeral2()
    End Sub
End Class
