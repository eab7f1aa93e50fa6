''' <summary>
''' Calls Host.Shutdown and discards any exception it throws, so callers never see failures.
''' </summary>
Public NotInheritable Class ShutdownHelper

    Public Sub New()
    End Sub

    Public Shared Sub SafeShutdown()
        Try
            Host.Shutdown()
        Catch

        End Try
    End Sub

End Class
