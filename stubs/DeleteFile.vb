' Stand-in for one member of Mono's Visual Basic runtime that fails here: its
' My.Computer.FileSystem.DeleteFile hands the file on to DeleteDirectory, which throws
' DirectoryNotFoundException for every file. The program's My.Computer.FileSystem is this class
' instead, with the one member the program calls; the rest of the runtime is used as it is.
Namespace My

    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property FileSystem As New Computer_FileSystem
    End Class

    Friend Class Computer_FileSystem

        ''' <summary>
        ''' Deletes the file at once: the program asks for no dialog and no recycle bin.
        ''' </summary>
        Public Sub DeleteFile(ByVal file As String, ByVal showUI As FileIO.UIOption, ByVal recycle As FileIO.RecycleOption)
            IO.File.Delete(file)
        End Sub

    End Class

End Namespace
