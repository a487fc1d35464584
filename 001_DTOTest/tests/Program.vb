''' <summary>Each test starts the program and connects to localhost; at its end it disconnects and closes.</summary>
Public MustInherit Class ConnectedTest
    Implements IDisposable

    Friend ReadOnly Main As DTOTestForm = StartProgram()

    Protected Sub New()
        Connect(Main, "localhost")
    End Sub

    Protected Overridable Sub Finish()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Finish()
        Quit(Main)
    End Sub
End Class
