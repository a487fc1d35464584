''' <summary>Each test starts the program; at its end it disconnects, when connected, and closes.</summary>
Public MustInherit Class ProgramTest
    Implements IDisposable

    Friend ReadOnly Main As DTOTestForm = StartProgram()

    Protected Overridable Sub Finish()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Finish()
        Quit(Main)
    End Sub
End Class

''' <summary>Each test starts the program connected to localhost.</summary>
Public MustInherit Class ConnectedTest
    Inherits ProgramTest

    Protected Sub New()
        Connect(Main, "localhost")
    End Sub
End Class
