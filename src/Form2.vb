''' <summary>
''' Declares no code of its own; Form3 sets its title and report viewer, then shows it.
''' </summary>
Public Class Form2

End Class
