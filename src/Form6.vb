Public Class Form6
    Inherits System.Windows.Forms.Form
    Public Sub ConfiguraGridGeral()
    End Sub
End Class
