' Stand-in for the one member of My.Computer.FileSystem that fazerbackup calls: Mono's Visual
' Basic runtime throws DirectoryNotFoundException from CopyFile with a UIOption even for a good
' path, so the copy is handed to the overload without one (no dialogs: the copy is not replaced).
Namespace My

    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property FileSystem As New CopiaSemDialogo
    End Class

    Friend Class CopiaSemDialogo
        Public Sub CopyFile(sourceFileName As String, destinationFileName As String,
                            showUI As FileIO.UIOption, onUserCancel As FileIO.UICancelOption)
            Microsoft.VisualBasic.FileIO.FileSystem.CopyFile(sourceFileName, destinationFileName)
        End Sub
    End Class

End Namespace
