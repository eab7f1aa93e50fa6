' The forms of these tests share one display, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class HostTests

    <Fact>
    Public Sub MainOpensTheFormAndSafeShutdownEndsIt()
        Dim shown As Boolean
        Dim stillRunning As Boolean
        Using closer As New Windows.Forms.Timer With {.Interval = 300}
            AddHandler closer.Tick,
                Sub()
                    Dim form = Application.OpenForms.OfType(Of BatchRenameForm)().Single()
                    If shown Then
                        ' The safe shutdown did not end the program: close it, so the test ends.
                        stillRunning = True
                        form.Close()
                    Else
                        shown = form.Visible
                        ShutdownHelper.SafeShutdown()
                    End If
                End Sub
            closer.Start()
            Host.Main()
        End Using
        Assert.True(shown)
        Assert.False(stillRunning)
    End Sub

End Class
