''' <summary>
''' Runs the batch rename form as the program's message loop; Shutdown ends it.
''' </summary>
Public NotInheritable Class Host

    <STAThread()>
    Public Shared Sub Main()
        Application.Run(New BatchRenameForm())
    End Sub

    Public Shared Sub Shutdown()
        Application.Exit()
    End Sub

End Class
