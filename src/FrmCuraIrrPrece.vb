Public Class FrmCuraIrrPrece
    Inherits System.Windows.Forms.Form
    Public Sub ConfiguraGridCura()
    End Sub
End Class
