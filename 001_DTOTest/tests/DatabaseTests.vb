''' <summary>The main window's buttons that work on DEMODATA.</summary>
Public Class DemoDataTests
    Inherits ConnectedTest

    <Fact>
    Public Sub SecureAndUnsecureShowInIsDatabaseSecured()
        ' Said is cleared at each Run, so each assertion sees only the message of the
        ' IsDatabaseSecured click just before it.
        Click(Main.pvSecureDatabase)
        Click(Main.IsDatabaseSecured)
        Assert.Equal({"Information: Database Is Secure"}, Said)
        Click(Main.pvUnSecureDatabase)
        Click(Main.IsDatabaseSecured)
        Assert.Equal({"Error: Database Is Not Secure"}, Said)
    End Sub

    <Fact>
    Public Sub OpenOnceThenClose()
        ' The second open and the second close each fail, and the test ends with the database
        ' closed, as it began.
        Click(Main.OpenDatabase)
        Assert.Equal({"Information: Database Opened"}, Said)
        Click(Main.OpenDatabase)
        Assert.Equal({"Error: Open Database Failed: The database is open."}, Said)
        Click(Main.CloseDatabase)
        Assert.Equal({"Information: Database Closed"}, Said)
        Click(Main.CloseDatabase)
        Assert.Equal({"Error: Close Database Failed: The database is not open."}, Said)
    End Sub

    <Fact>
    Public Sub CopyShowsInTheCatalogOnce()
        ' Both clicks copy to DEMOCOPY, so the second collides with the copy made by the first.
        Click(Main.CopyDatabase)
        Assert.Equal({"Information: Database Copied to DEMOCOPY"}, Said)
        Click(Main.CopyDatabase)
        Assert.Equal({"Error: Copy Database Failed: A database of that name exists already."}, Said)
        Click(Main.CatalogCommand, Answer(Of DBNamesForm)(Sub(f)
                                                              ' The copy keeps DEMODATA's DDF location. It is
                                                              ' deleted before OK so that later tests start
                                                              ' without it.
                                                              f.DatabaseCombo.SelectedItem = "DEMOCOPY"
                                                              Assert.Equal("C:\DATA\DEMODATA", f.DDFLocationText.Text)
                                                              Assert.True(f.IntegrityCheck.Checked)
                                                              f.DeleteCommand.PerformClick()
                                                              f.OKCommand.PerformClick()
                                                          End Sub))
    End Sub
End Class

''' <summary>The monitor screens; each test opens DEMODATA first and closes it at its end.</summary>
Public Class MonitorTests
    Inherits ConnectedTest

    ''' <summary>
    ''' The base constructor runs first, so DEMODATA is opened only after ConnectedTest has
    ''' connected.
    ''' </summary>
    Public Sub New()
        Click(Main.OpenDatabase)
    End Sub

    ''' <summary>
    ''' Dispose calls Finish before Quit disconnects. Tests that close the database themselves
    ''' reopen it, so this close always has an open database to close.
    ''' </summary>
    Protected Overrides Sub Finish()
        Click(Main.CloseDatabase)
    End Sub

    ''' <summary>
    ''' File, Protocol, Client and Usage info all open a GeneralInfoForm. The work runs inside its
    ''' answer, and OK is pressed afterwards.
    ''' </summary>
    Private Sub Monitor(ByVal button As Button, ByVal work As Action(Of GeneralInfoForm))
        Click(button, Answer(Of GeneralInfoForm)(Sub(f)
                                                     work(f)
                                                     f.OKCommand.PerformClick()
                                                 End Sub))
    End Sub

    <Fact>
    Public Sub FileInfoShowsTheOpenFilesAndTheirHandles()
        Monitor(Main.FileInfoCommand, Sub(f)
                                          ' The open DEMODATA holds three files, listed in this
                                          ' order.
                                          Assert.Equal({"C:\DATA\DEMODATA\FILE.DDF", "C:\DATA\DEMODATA\FIELD.DDF", "C:\DATA\DEMODATA\INDEX.DDF"},
                                                       f.TopListView.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
                                          ' The first row is cut at its last " |", which drops the
                                          ' final column, before the trailing figures ending in
                                          ' 4096 are checked.
                                          Assert.EndsWith("| 0 | 0 | 0 | 0 | 0 | 0 | 4096", Rows(f.TopListView)(0).Substring(0, Rows(f.TopListView)(0).LastIndexOf(" |")))
                                          Assert.Empty(Rows(f.BottomListView))
                                          ' Handle details appear only for a clicked file row;
                                          ' ClickRow selects the row and raises the list's Click.
                                          ClickRow(f.TopListView, 0)
                                          Assert.Equal({" 1 | Normal | No | No | None | admin"}, Rows(f.BottomListView))
                                      End Sub)
        Assert.Empty(Said)
    End Sub

    <Fact>
    Public Sub ProtocolListsTheFiguresAboveAndEachWayInBelow()
        Monitor(Main.ProtocolCommand, Sub(f)
                                          Dim figures = Driver.Rows(f.TopListView)
                                          Dim rows = Driver.Rows(f.BottomListView)
                                          Assert.Equal("Protocol Info", f.Text)
                                          Assert.Equal(2, f.TopListView.Columns.Count)
                                          ' The top list has 12 figure rows; the seventh and
                                          ' twelfth are checked by index.
                                          Assert.Equal(12, figures.Count)
                                          Assert.Equal("Current Active Threads | 1", figures(6))
                                          Assert.Equal("Number of Protocols | 2", figures(11))
                                          Assert.Equal(4, f.BottomListView.Columns.Count)
                                          Assert.Equal(2, rows.Count)
                                          ' The double spaces come from " | " followed by the
                                          ' leading space of each cell. Protocol 1 needs non-zero
                                          ' second and fourth columns and 1 in the third; protocol
                                          ' 2 needs 0 in the third.
                                          Assert.Matches("^ 1 \|  [1-9]\d* \|  1 \|  [1-9]\d*$", rows(0))
                                          Assert.Matches("^ 2 \|  \d+ \|  0 \|  \d+$", rows(1))
                                      End Sub)
    End Sub

    <Fact>
    Public Sub ClientInfoShowsTheClientsHoldingFilesAndDisconnectsThem()
        ' Another program connects through the host name and holds SAMPLEDB open.
        Dim other As New DTOLib2.DtoSession
        Try
            ' The second session logs in as other through the machine name, so its row can be told
            ' apart from admin's, which came through localhost.
            other.Connect(Environment.MachineName, "other", "")
            Dim sample As New DTOLib2.DtoDatabase With {.Name = "SAMPLEDB", .Session = other}
            sample.Open()
            Monitor(Main.ClientInfoCommand, Sub(f)
                                                ' users reads the column at index 17 of each client
                                                ' row and is evaluated again after each disconnect.
                                                Dim users = Function() f.TopListView.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(17).Text).ToList()
                                                Assert.Equal({"admin", "other"}, users())
                                                ' With no row selected, Disconnect removes no
                                                ' client.
                                                f.DisconnectCommand.PerformClick()
                                                Assert.Equal({"admin", "other"}, users())
                                                Assert.Equal("localhost", f.TopListView.Items(0).SubItems(4).Text)
                                                Assert.Equal(Environment.MachineName, f.TopListView.Items(1).SubItems(4).Text)
                                                ClickRow(f.TopListView, 0)
                                                Assert.Equal({"C:\DATA\DEMODATA\FILE.DDF | Normal | None | None | None",
                                                              "C:\DATA\DEMODATA\FIELD.DDF | Normal | None | None | None",
                                                              "C:\DATA\DEMODATA\INDEX.DDF | Normal | None | None | None"}, Rows(f.BottomListView))
                                                ' Row 0 is deselected so that clicking row 1 leaves
                                                ' it as the only selection.
                                                f.TopListView.Items(0).Selected = False
                                                ClickRow(f.TopListView, 1)
                                                Assert.Equal("C:\DATA\SAMPLEDB\INDEX.DDF | Normal | None | None | None", Rows(f.BottomListView)(2))
                                                f.DisconnectCommand.PerformClick()
                                                Assert.Equal({"admin"}, users())
                                                Assert.Equal(18, f.TopListView.Columns.Count)
                                                Assert.Equal(5, f.BottomListView.Columns.Count)
                                                ClickRow(f.TopListView, 0)
                                                ' Disconnecting admin, the program's own client,
                                                ' empties the list and disables Disconnect.
                                                f.DisconnectCommand.PerformClick()
                                                Assert.Empty(users())
                                                Assert.False(f.DisconnectCommand.Enabled)
                                            End Sub)
            Assert.Empty(Said)
            ' Because its client was disconnected, the program's DEMODATA is no longer open and
            ' the close fails. Reopening it lets Finish close it.
            Click(Main.CloseDatabase)
            Assert.Equal({"Error: Close Database Failed: The database is not open."}, Said)
            Click(Main.OpenDatabase)
        Finally
            ' The Finally block ends the second session even when an assertion fails.
            other.Disconnect()
        End Try
    End Sub

    <Fact>
    Public Sub UsageFollowsWhatIsOpenAndListsEachRowOnce()
        Dim rows As List(Of String) = Nothing
        Monitor(Main.UsageCommand, Sub(f) rows = Driver.Rows(f.TopListView))
        ' Usage has 20 rows both with and without the database open. With it open, there are three
        ' files, three handles and one client.
        Assert.Equal(20, rows.Count)
        Assert.Contains("Current Files In Use | 3", rows)
        Assert.Contains("Current Handles In Use | 3", rows)
        Assert.Contains("Current Clients | 1", rows)
        ' After closing, the same figures drop to zero. Opening again leaves Finish a database to
        ' close.
        Click(Main.CloseDatabase)
        Monitor(Main.UsageCommand, Sub(f) rows = Driver.Rows(f.TopListView))
        Assert.Equal(20, rows.Count)
        Assert.Contains("Current Files In Use | 0", rows)
        Assert.Contains("Current Handles In Use | 0", rows)
        Assert.Contains("Current Clients | 0", rows)
        Click(Main.OpenDatabase)
    End Sub

    <Fact>
    Public Sub SQLConnectionIsListedAndDisconnected()
        ' Only the start and the middle of the row are checked; its other columns are not
        ' compared.
        Click(Main.SQLConnectionsDataCommand, Answer(Of SQLConnectionForm)(Sub(f)
                                                                               Dim rows = Driver.Rows(f.SQLConnectionListView)
                                                                               Assert.Single(rows)
                                                                               Assert.StartsWith(Environment.MachineName & " | DEMODATA | ", rows(0))
                                                                               Assert.Contains(" | localhost | admin | Idle | ", rows(0))
                                                                               ' With no row selected, Disconnect leaves the single
                                                                               ' connection listed.
                                                                               f.DisconnectCommand.PerformClick()
                                                                               Assert.Single(Driver.Rows(f.SQLConnectionListView))
                                                                               f.SQLConnectionListView.Items(0).Selected = True
                                                                               f.DisconnectCommand.PerformClick()
                                                                               Assert.Empty(Driver.Rows(f.SQLConnectionListView))
                                                                               Assert.False(f.DisconnectCommand.Enabled)
                                                                               f.OKCommand.PerformClick()
                                                                           End Sub))
        ' After the SQL connection is disconnected, DEMODATA is no longer open, so the close fails
        ' and the database is reopened for Finish.
        Click(Main.CloseDatabase)
        Assert.Equal({"Error: Close Database Failed: The database is not open."}, Said)
        Click(Main.OpenDatabase)
    End Sub
End Class
