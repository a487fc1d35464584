''' <summary>
''' Checks how connecting and disconnecting enable the main window's controls, and what the
''' engine-information dialog lists once connected. Usable collects the names of enabled controls on
''' the form and inside DTOAdminFrame, leaving out labels and the frame itself. The names are sorted
''' so they can be compared with the expected arrays directly. ConnectTests start disconnected;
''' EngineInfoTests start connected as admin.
''' </summary>
Public Class ConnectTests
    Inherits ProgramTest

    Private Shared Function Usable(ByVal main As DTOTestForm) As String()
        Return (From c In main.Controls.Cast(Of Control)().Concat(main.DTOAdminFrame.Controls.Cast(Of Control)())
                Where c.Enabled AndAlso c IsNot main.DTOAdminFrame AndAlso Not TypeOf c Is Label
                Select c.Name Order By Name).ToArray()
    End Function

    <Fact>
    Public Sub StartsDisconnected()
        Assert.Equal({"BrowseCommand", "CancelCommand", "ConnectionServer", "OKCommand"}, Usable(Main))
        ' Typing a server name is what enables Connect, which is missing from the start-up list
        ' above.
        Run(Sub() Main.ConnectionServer.Text = "localhost")
        Assert.True(Main.ConnectCommand.Enabled)
    End Sub

    <Fact>
    Public Sub ConnectsThenDisconnects()
        Connect(Main, "localhost")
        Assert.Empty(Said)
        Assert.False(Main.ConnectCommand.Enabled)
        Assert.False(Main.BrowseCommand.Enabled)
        Assert.True(Main.DisconnectCommand.Enabled)
        Assert.True(Main.CatalogCommand.Enabled)
        Assert.True(Main.CopyDatabase.Enabled)
        Assert.True(Main.CategoryText.Enabled)

        Click(Main.DisconnectCommand)
        ' Unlike at start-up, ConnectCommand is enabled here, matching the typed server that still
        ' sits in the box.
        Assert.Equal({"BrowseCommand", "CancelCommand", "ConnectCommand", "ConnectionServer", "OKCommand"}, Usable(Main))
    End Sub

    <Fact>
    Public Sub UnknownServerStaysDisconnected()
        Connect(Main, "nosuchserver")
        Assert.Equal({"Error: Could not connect to server named: 'nosuchserver'"}, Said)
        Assert.True(Main.ConnectCommand.Enabled)
        Assert.False(Main.DisconnectCommand.Enabled)
    End Sub

    <Fact>
    Public Sub CancelledLoginDoesNotConnect()
        Run(Sub()
                Main.ConnectionServer.Text = "localhost"
                Main.ConnectCommand.PerformClick()
            End Sub, Answer(Of ConnectForm)(Sub(f) f.CancelCommand.PerformClick()))
        Assert.True(Main.ConnectCommand.Enabled)
        Assert.False(Main.DisconnectCommand.Enabled)
    End Sub
End Class

Public Class EngineInfoTests
    Inherits ConnectedTest

    <Fact>
    Public Sub ListsVersionsAndEngineType()
        Dim lines As String() = Nothing
        Click(Main.GetEngineInfoCmd, Answer(Of GetEngineInfoFrm)(Sub(f)
                                                                     ' Each line is trimmed before comparison, so the
                                                                     ' first expected line is empty.
                                                                     lines = f.EngineInfoList.Items.Cast(Of String)().Select(Function(l) l.Trim()).ToArray()
                                                                     f.CloseCommand.PerformClick()
                                                                 End Sub))
        Assert.Equal({"", "MajorVersion    :1", "MinorVersion    :0", "dbuApiVersion   :1", "Server Engine", "ClientServerType:1"}, lines)
    End Sub
End Class
