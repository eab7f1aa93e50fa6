' Stand-in for one member of Visual Basic's run-time, FileSystem.Rename: Mono's run-time throws "File
' already exists" when a file is renamed to its own name, where Windows' goes on. The form's
' unqualified Rename binds here, before the project's import of Microsoft.VisualBasic.
Module FileSystemRename

    Public Sub Rename(OldPath As String, NewPath As String)
        If OldPath = NewPath Then Return
        Microsoft.VisualBasic.FileSystem.Rename(OldPath, NewPath)
    End Sub

End Module
