''' <summary>
''' Checks the data-source list and the Catalog screen of a connected program against DEMODATA and
''' SAMPLEDB. Catalog wraps each test's work in an answer for DBNamesForm that presses OK last. It
''' then appends further answers, which Driver hands out in order to each modal dialog the work
''' opens, such as the Add or Modify screen that Fill completes. Names reads the combo's items and
''' SelectDatabase picks one by its text. Each test that creates a database deletes it before the
''' screen closes.
''' </summary>
Public Class DSNTests
    Inherits ConnectedTest

    <Fact>
    Public Sub ListsOneDataSourcePerDatabase()
        Dim rows As List(Of String) = Nothing
        Click(Main.DSNCommand, Answer(Of DSNForm)(Sub(f)
                                                      ' The rows are captured while the dialog is still
                                                      ' open and asserted after Click returns. Each row is
                                                      ' name, description and database joined by " | ".
                                                      rows = Driver.Rows(f.DSNListView)
                                                      Assert.Equal(3, f.DSNListView.Columns.Count)
                                                      ' Fits compares the summed column widths with the
                                                      ' list's client width, so all three columns must
                                                      ' show without scrolling.
                                                      Assert.True(Fits(f.DSNListView))
                                                      f.OKCommand.PerformClick()
                                                  End Sub))
        Assert.Contains("DEMODATA | Data source of DEMODATA | DEMODATA", rows)
        Assert.Contains("SAMPLEDB | Data source of SAMPLEDB | SAMPLEDB", rows)
    End Sub
End Class

''' <summary>The Catalog screen; databases a test adds, it deletes again.</summary>
Public Class CatalogTests
    Inherits ConnectedTest

    Private Shared Function Names(ByVal f As DBNamesForm) As String()
        Return f.DatabaseCombo.Items.Cast(Of String)().ToArray()
    End Function

    Private Shared Sub SelectDatabase(ByVal f As DBNamesForm, ByVal name As String)
        ' A name that is not in the list gives IndexOf -1, which clears the selection instead of
        ' throwing.
        f.DatabaseCombo.SelectedIndex = Array.IndexOf(Names(f), name)
    End Sub

    ''' <summary>Fills the Add or Modify screen and presses OK.</summary>
    Private Shared Function Fill(ByVal name As String, ByVal ddf As String, ByVal bound As Boolean, ParamArray ByVal data() As String) As Action(Of Form)
        ' The list is cleared first so it holds exactly data. Integrity is always set opposite to
        ' Bound: Fill(..., True, ...) gives Bound checked and Integrity unchecked.
        Return Answer(Of AddModDatabaseForm)(Sub(a)
                                                 a.NameText.Text = name
                                                 a.DDFLocationText.Text = ddf
                                                 a.DataLocationsListView.Items.Clear()
                                                 For Each d In data
                                                     a.DataLocationsListView.Items.Add(d)
                                                 Next
                                                 a.BoundCheck.Checked = bound
                                                 a.IntegrityCheck.Checked = Not bound
                                                 a.OKCommand.PerformClick()
                                             End Sub)
    End Function

    Private Sub Catalog(ByVal work As Action(Of DBNamesForm), ParamArray ByVal more() As Action(Of Form))
        ' The DBNamesForm answer goes first because the Catalog click opens that dialog before any
        ' dialog the work opens.
        Click(Main.CatalogCommand, {Answer(Of DBNamesForm)(Sub(f)
                                                               work(f)
                                                               f.OKCommand.PerformClick()
                                                           End Sub)}.Concat(more).ToArray())
    End Sub

    <Fact>
    Public Sub ShowsTheChosenDatabase()
        Catalog(Sub(f)
                    Assert.Contains("DEMODATA", Names(f))
                    SelectDatabase(f, "SAMPLEDB")
                    Assert.Equal("C:\DATA\SAMPLEDB", f.DDFLocationText.Text)
                    Assert.Equal({"C:\DATA\SAMPLEDB", "D:\DATA\SAMPLEDB"}, Rows(f.DataLocationsListView))
                    Assert.True(f.BoundCheck.Checked)
                    Assert.True(f.IntegrityCheck.Checked)
                    SelectDatabase(f, "DEMODATA")
                    Assert.Equal({"C:\DATA\DEMODATA"}, Rows(f.DataLocationsListView))
                    Assert.False(f.BoundCheck.Checked)
                    Assert.Equal("localhost", f.ServerNameText.Text)
                    Assert.True(f.IsLocalCheck.Checked)
                End Sub)
    End Sub

    <Fact>
    Public Sub NewAddsAndDeleteRemoves()
        Catalog(Sub(f)
                    f.NewCommand.PerformClick()
                    ' Said holds only the message boxes of the current Run, so this is the one
                    ' message from New.
                    Assert.Equal({"Create Success: Create database successful"}, Said)
                    SelectDatabase(f, "NEWDB")
                    Assert.Equal("C:\NEW", f.DDFLocationText.Text)
                    Assert.Equal({"C:\NEW\A", "C:\NEW\B"}, Rows(f.DataLocationsListView))
                    Assert.True(f.BoundCheck.Checked)
                    Assert.False(f.IntegrityCheck.Checked)
                    f.DeleteCommand.PerformClick()
                    ' Said.Last is needed because Said still holds the create message from earlier
                    ' in this Run.
                    Assert.Equal("Delete Successful: Database successfully deleted", Said.Last())
                    Assert.DoesNotContain("NEWDB", Names(f))
                End Sub, Fill("NEWDB", "C:\NEW", True, "C:\NEW\A", "C:\NEW\B"))
    End Sub

    <Fact>
    Public Sub NewRefusesEmptyFieldsAndExistingNames()
        Catalog(Sub(f)
                    Dim count = Names(f).Length
                    ' Two presses take two answers. The first enters only a name, so OK is
                    ' refused, the screen stays visible, and Cancel closes it. The second names
                    ' the existing SAMPLEDB, which the create refuses. Neither press changes the
                    ' count.
                    f.NewCommand.PerformClick()
                    f.NewCommand.PerformClick()
                    Assert.Equal(count, Names(f).Length)
                End Sub, Answer(Of AddModDatabaseForm)(Sub(a)
                                                           Assert.Equal("Add Database", a.Text)
                                                           a.NameText.Text = "EMPTYDB"
                                                           a.OKCommand.PerformClick()
                                                           Assert.True(a.Visible)
                                                           a.CancelCommand.PerformClick()
                                                       End Sub), Fill("SAMPLEDB", "C:\X", False, "C:\X"))
        ' Invalid Input comes from the refused OK on the first screen; Failed comes from creating
        ' the existing SAMPLEDB.
        Assert.Equal({"Invalid Input: Please enter Database Name, DDF Location, and Data Location",
                      "Failed: Create database failed"}, Said)
    End Sub

    <Fact>
    Public Sub ModifyChangesNameLocationsAndFlags()
        Catalog(Sub(f)
                    f.NewCommand.PerformClick()
                    SelectDatabase(f, "MODDB")
                    ' Modify opens the third answer, which checks MODDB's current values and then
                    ' renames it to MODDB2 with other locations and flags, so MODDB leaves the
                    ' list.
                    f.ModifyCommand.PerformClick()
                    Assert.DoesNotContain("MODDB", Names(f))
                    SelectDatabase(f, "MODDB2")
                    Assert.Equal("D:\MOD2", f.DDFLocationText.Text)
                    Assert.Equal({"D:\MOD2\DATA"}, Rows(f.DataLocationsListView))
                    Assert.False(f.BoundCheck.Checked)
                    Assert.True(f.IntegrityCheck.Checked)
                    f.DeleteCommand.PerformClick()
                    ' With nothing chosen, as in an empty catalog, Modify does nothing.
                    f.DatabaseCombo.SelectedIndex = -1
                    f.ModifyCommand.PerformClick()
                End Sub, Fill("MODDB", "C:\MOD", True, "C:\MOD\DATA"),
                Answer(Of AddModDatabaseForm)(Sub(a)
                                                  Assert.Equal("Modify Database", a.Text)
                                                  Assert.Equal("MODDB", a.NameText.Text)
                                                  Assert.Equal({"C:\MOD\DATA"}, Rows(a.DataLocationsListView))
                                                  Assert.True(a.BoundCheck.Checked)
                                                  ' Fill returns an Action(Of Form), so calling it
                                                  ' here applies it at once to the open Modify screen
                                                  ' instead of queuing another answer.
                                                  Fill("MODDB2", "D:\MOD2", False, "D:\MOD2\DATA")(a)
                                              End Sub))
    End Sub
End Class
