''' <summary>The browse dialogs, through the native stand-in of the Windows shell.</summary>
Public Class BrowseTests

    <Fact>
    Public Sub ComputerBrowseFillsTheServerBoxWithThisMachine()
        Dim main = StartProgram()
        Try
            Click(main.BrowseCommand)
            Assert.Equal(Environment.MachineName, main.ConnectionServer.Text)
            Connect(main, main.ConnectionServer.Text)
            Assert.True(main.DisconnectCommand.Enabled)
            Click(main.CatalogCommand, Answer(Of DBNamesForm)(Sub(f)
                                                                  Assert.Equal(Environment.MachineName, f.ServerNameText.Text)
                                                                  Assert.False(f.IsLocalCheck.Checked)
                                                                  f.OKCommand.PerformClick()
                                                              End Sub))
        Finally
            Quit(main)
        End Try
    End Sub

    <Fact>
    Public Sub FolderBrowseTakesTheStartFolderOrTheCurrentOne()
        Dim form = AddModDatabaseForm.DefInstance
        Try
            Run(Sub()
                    form.Show()
                    form.AddCommand.PerformClick()
                    Assert.Equal({Environment.CurrentDirectory}, Rows(form.DataLocationsListView))
                    form.DDFLocationText.Text = "/tmp"
                    form.BrowseCommand.PerformClick()
                    Assert.Equal("/tmp", form.DDFLocationText.Text)
                    form.DDFLocationText.Text = ""
                    form.BrowseCommand.PerformClick()
                    Assert.Equal(Environment.CurrentDirectory, form.DDFLocationText.Text)
                End Sub)
        Finally
            Run(Sub() form.Close())
        End Try
    End Sub
End Class
