Public Class Form8
    Inherits System.Windows.Forms.Form
    Public Sub ConfiguragridUsuario()
    End Sub
End Class
