''' <summary>The browse dialogs, through the native stand-in of the Windows shell.</summary>
Public Class BrowseTests
    Inherits ProgramTest

    ''' <summary>
    ''' Click passes no answers, so Browse must fill the box without opening a modal dialog; a
    ''' message box would be closed automatically, but any other modal dialog would fail the run.
    ''' </summary>
    <Fact>
    Public Sub ComputerBrowseFillsTheServerBoxWithThisMachine()
        Click(Main.BrowseCommand)
        Assert.Equal(Environment.MachineName, Main.ConnectionServer.Text)
        Connect(Main, Main.ConnectionServer.Text)
        Assert.True(Main.DisconnectCommand.Enabled)
        ' The catalog dialog copies the server name from the connection box. With the machine name
        ' instead of localhost, IsLocalCheck stays unchecked.
        Click(Main.CatalogCommand, Answer(Of DBNamesForm)(Sub(f)
                                                              Assert.Equal(Environment.MachineName, f.ServerNameText.Text)
                                                              Assert.False(f.IsLocalCheck.Checked)
                                                              f.OKCommand.PerformClick()
                                                          End Sub))
    End Sub

    <Fact>
    Public Sub FolderBrowseTakesTheStartFolderOrTheCurrentOne()
        ' The form is shown directly rather than through a click. The Finally block closes it even
        ' when an assertion fails.
        Dim form = AddModDatabaseForm.DefInstance
        Try
            Run(Sub()
                    form.Show()
                    form.AddCommand.PerformClick()
                    ' Add starts the data locations with the current directory as the only row.
                    Assert.Equal({Environment.CurrentDirectory}, Rows(form.DataLocationsListView))
                    form.DDFLocationText.Text = "/tmp"
                    form.BrowseCommand.PerformClick()
                    Assert.Equal("/tmp", form.DDFLocationText.Text)
                    ' An empty box makes Browse fall back to the current directory.
                    form.DDFLocationText.Text = ""
                    form.BrowseCommand.PerformClick()
                    Assert.Equal(Environment.CurrentDirectory, form.DDFLocationText.Text)
                End Sub)
        Finally
            Run(Sub() form.Close())
        End Try
    End Sub
End Class
