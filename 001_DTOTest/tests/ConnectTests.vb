Public Class ConnectTests

    Private Shared Function Usable(ByVal main As DTOTestForm) As String()
        Return (From c In main.Controls.Cast(Of Control)().Concat(main.DTOAdminFrame.Controls.Cast(Of Control)())
                Where c.Enabled AndAlso c IsNot main.DTOAdminFrame AndAlso Not TypeOf c Is Label
                Select c.Name Order By Name).ToArray()
    End Function

    <Fact>
    Public Sub StartsDisconnected()
        Dim main = StartProgram()
        Try
            Assert.Equal({"BrowseCommand", "CancelCommand", "ConnectionServer", "OKCommand"}, Usable(main))
            Run(Sub() main.ConnectionServer.Text = "localhost")
            Assert.True(main.ConnectCommand.Enabled)
        Finally
            Quit(main)
        End Try
    End Sub

    <Fact>
    Public Sub ConnectsThenDisconnects()
        Dim main = StartProgram()
        Try
            Connect(main, "localhost")
            Assert.Empty(Said)
            Assert.False(main.ConnectCommand.Enabled)
            Assert.False(main.BrowseCommand.Enabled)
            Assert.True(main.DisconnectCommand.Enabled)
            Assert.True(main.CatalogCommand.Enabled)
            Assert.True(main.CopyDatabase.Enabled)
            Assert.True(main.CategoryText.Enabled)

            Click(main.DisconnectCommand)
            Assert.Equal({"BrowseCommand", "CancelCommand", "ConnectCommand", "ConnectionServer", "OKCommand"}, Usable(main))
        Finally
            Quit(main)
        End Try
    End Sub

    <Fact>
    Public Sub UnknownServerStaysDisconnected()
        Dim main = StartProgram()
        Try
            Connect(main, "nosuchserver")
            Assert.Equal({"Error: Could not connect to server named: 'nosuchserver'"}, Said)
            Assert.True(main.ConnectCommand.Enabled)
            Assert.False(main.DisconnectCommand.Enabled)
        Finally
            Quit(main)
        End Try
    End Sub

    <Fact>
    Public Sub CancelledLoginDoesNotConnect()
        Dim main = StartProgram()
        Try
            Run(Sub()
                    main.ConnectionServer.Text = "localhost"
                    main.ConnectCommand.PerformClick()
                End Sub, Answer(Of ConnectForm)(Sub(f) f.CancelCommand.PerformClick()))
            Assert.True(main.ConnectCommand.Enabled)
            Assert.False(main.DisconnectCommand.Enabled)
        Finally
            Quit(main)
        End Try
    End Sub
End Class

Public Class EngineInfoTests
    Inherits ConnectedTest

    <Fact>
    Public Sub ListsVersionsAndEngineType()
        Dim lines As String() = Nothing
        Click(Main.GetEngineInfoCmd, Answer(Of GetEngineInfoFrm)(Sub(f)
                                                                     lines = f.List1.Items.Cast(Of String)().Select(Function(l) l.Trim()).ToArray()
                                                                     f.Command1.PerformClick()
                                                                 End Sub))
        Assert.Equal({"", "MajorVersion    :1", "MinorVersion    :0", "dbuApiVersion   :1", "Server Engine", "ClientServerType:1"}, lines)
    End Sub
End Class
