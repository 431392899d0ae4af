Public Class Form10
    Inherits System.Windows.Forms.Form
    Public Sub ConfiguraGridCEP()
    End Sub
End Class
