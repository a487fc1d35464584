''' <summary>
''' Checks the category list, a category's settings list and the value screen of single settings,
''' all from a connected program. OK on a list dialog copies the clicked row's id into CategoryText
''' or SettingText. The test types an id into those boxes and clicks a Get button, and the dialog
''' that opens is answered. An unknown id shows an error message box instead of a dialog. Two tests
''' drive the restart-services window by raising Activated through Activate.
''' </summary>
Public Class CategoryListTests
    Inherits ConnectedTest

    <Fact>
    Public Sub ListsCategoriesAndOkTakesTheSelectedId()
        Dim rows As List(Of String) = Nothing
        ' The rows are captured while the dialog is open and checked after Click returns.
        Click(Main.DtoGetCategoryListCommand, Answer(Of CategoriesListForm)(Sub(f)
                                                                                rows = Driver.Rows(f.CategoriesListView)
                                                                                Assert.True(Fits(f.CategoriesListView))
                                                                                ' Row index 1 is Communication, so OK leaves 2 in
                                                                                ' CategoryText.
                                                                                ClickRow(f.CategoriesListView, 1)
                                                                                f.OKCommand.PerformClick()
                                                                            End Sub))
        Assert.Equal({"1 | Access", "2 | Communication"}, rows)
        Assert.Equal("2", Main.CategoryText.Text)
    End Sub
End Class

Public Class SettingsListTests
    Inherits ConnectedTest

    <Fact>
    Public Sub ListsTheCategorysSettingsAndOkTakesTheSelectedId()
        Dim rows As List(Of String) = Nothing
        ' The category id is typed in a Run of its own before the button is clicked.
        Run(Sub() Main.CategoryText.Text = "2")
        Click(Main.DtoGetSettingsListCommand, Answer(Of SettingsListForm)(Sub(f)
                                                                              rows = Driver.Rows(f.SettingsListView)
                                                                              ClickRow(f.SettingsListView, 1)
                                                                              f.OKCommand.PerformClick()
                                                                          End Sub))
        Assert.Equal({"201 | Normal | Single Select | Client | Connection Mode",
                      "202 | Advanced | Multiple Select | Client | Supported Protocols"}, rows)
        Assert.Equal("202", Main.SettingText.Text)
    End Sub

    <Fact>
    Public Sub UnknownCategoryIsNotAvailable()
        Run(Sub() Main.CategoryText.Text = "9")
        Click(Main.DtoGetSettingsListCommand)
        ' No dialog opens for category 9; Driver closes the error box and keeps its text in Said.
        Assert.Equal({"Error: Category not available."}, Said)
    End Sub
End Class

''' <summary>
''' Each test opens the value screen of one setting, checks what it shows, writes values through
''' Set New Value and ends by writing the setting's first value back.
''' </summary>
Public Class SettingValueTests
    Inherits ConnectedTest

    Private Sub ShowSetting(ByVal id As String, ByVal work As Action(Of SettingValueForm), ParamArray ByVal more() As Action(Of Form))
        ' The id is typed in one Run, and the value dialog is answered in the next. Any dialog the
        ' work opens, such as the restart window, takes the answers in more.
        Run(Sub() Main.SettingText.Text = id)
        Click(Main.DtoGetValueCommand, {Answer(Of SettingValueForm)(Sub(f)
                                                                        work(f)
                                                                        f.OKCommand.PerformClick()
                                                                    End Sub)}.Concat(more).ToArray())
    End Sub

    <Fact>
    Public Sub BooleanShowsACheckBox()
        ' Setting 101 shows only the check box, and Set New Value writes the check as On or Off
        ' into CurrentText.
        ShowSetting("101", Sub(f)
                               Assert.Equal("Boolean", f.TypeText.Text)
                               Assert.Equal("Accept Remote Request", f.BooleanCheck.Text)
                               Assert.True(f.BooleanCheck.Visible)
                               Assert.False(f.SingleText.Visible)
                               Assert.Equal("Whether the engine takes requests from other machines.", f.HelpStringText.Text)
                               Assert.Equal("1", f.DefaultText.Text)
                               ' Unchecking gives Off and checking again gives On, so the check
                               ' ends ticked.
                               f.BooleanCheck.Checked = False
                               f.SetNewValueCommand.PerformClick()
                               Assert.Equal("Off", f.CurrentText.Text)
                               f.BooleanCheck.Checked = True
                               f.SetNewValueCommand.PerformClick()
                               Assert.Equal("On", f.CurrentText.Text)
                               Assert.True(f.BooleanCheck.Checked)
                           End Sub)
    End Sub

    <Fact>
    Public Sub LongRefusesTextThatIsNotAWholeNumber()
        ShowSetting("102", Sub(f)
                               Assert.Equal("Long", f.TypeText.Text)
                               Assert.True(f.SingleText.Visible)
                               Assert.Equal("15", f.DefaultText.Text)
                               f.SingleText.Text = "30"
                               f.SetNewValueCommand.PerformClick()
                               Assert.Equal("30", f.CurrentText.Text)
                               ' The value 3x is not a whole number, so CurrentText stays 30 and
                               ' the box is reset to 30 instead of keeping the typed text.
                               f.SingleText.Text = "3x"
                               f.SetNewValueCommand.PerformClick()
                               Assert.Equal("30", f.CurrentText.Text)
                               Assert.Equal("30", f.SingleText.Text)
                               ' Writing back 15, the default, ends the test.
                               f.SingleText.Text = "15"
                               f.SetNewValueCommand.PerformClick()
                           End Sub)
    End Sub

    <Fact>
    Public Sub StringKeepsTheText()
        ShowSetting("103", Sub(f)
                               Assert.Equal("String", f.TypeText.Text)
                               Assert.Equal("C:\DATA\LOG", f.DefaultText.Text)
                               f.SingleText.Text = "D:\LOGS"
                               f.SetNewValueCommand.PerformClick()
                               Assert.Equal("D:\LOGS", f.CurrentText.Text)
                               f.SingleText.Text = "C:\DATA\LOG"
                               f.SetNewValueCommand.PerformClick()
                           End Sub)
        ' Neither string write shows a message box.
        Assert.Empty(Said)
    End Sub

    <Fact>
    Public Sub SingleSelectTakesTheSelectedItem()
        ShowSetting("201", Sub(f)
                               Assert.Equal("Single Select", f.TypeText.Text)
                               Assert.True(f.SingleList.Visible)
                               Assert.Equal({"Local", "Network", "Automatic"}, f.SingleList.Items.Cast(Of String)())
                               ' The list opens on index 2, Automatic, which is the same as
                               ' DefaultText.
                               Assert.Equal(2, f.SingleList.SelectedIndex)
                               Assert.Equal("Automatic", f.DefaultText.Text)
                               f.SingleList.SelectedIndex = 0
                               f.SetNewValueCommand.PerformClick()
                               Assert.Equal("Local", f.CurrentText.Text)
                               Assert.Empty(Said)
                               ' Index -1 means nothing is chosen, so the write fails with a
                               ' message box and CurrentText keeps Local.
                               f.SingleList.SelectedIndex = -1
                               f.SetNewValueCommand.PerformClick()
                               Assert.Equal({"Error: SetSingleSel failed"}, Said)
                               Assert.Equal("Local", f.CurrentText.Text)
                               f.SingleList.SelectedIndex = 2
                               f.SetNewValueCommand.PerformClick()
                               Assert.Equal("Automatic", f.CurrentText.Text)
                           End Sub)
    End Sub

    <Fact>
    Public Sub MultipleSelectTakesTheTickedValues()
        ShowSetting("202", Sub(f)
                               Assert.Equal("Multiple Select", f.TypeText.Text)
                               Assert.True(f.CheckListView.Visible)
                               Assert.True(f.CheckListView.CheckBoxes)
                               Assert.Equal({"TCP/IP", "SPX", "NetBIOS"}, Rows(f.CheckListView))
                               ' CurrentText lists each ticked value followed by "; ", so ticking
                               ' SPX and NetBIOS gives "SPX; NetBIOS; ". DefaultText has no
                               ' trailing space.
                               Assert.Equal("TCP/IP; ", f.CurrentText.Text)
                               Assert.Equal("TCP/IP;", f.DefaultText.Text)
                               f.CheckListView.Items(0).Checked = False
                               f.CheckListView.Items(1).Checked = True
                               f.CheckListView.Items(2).Checked = True
                               f.SetNewValueCommand.PerformClick()
                               Assert.Equal("SPX; NetBIOS; ", f.CurrentText.Text)
                               ' After the write, the ticks still match the written value.
                               Assert.Equal({False, True, True}, f.CheckListView.Items.Cast(Of ListViewItem)().Select(Function(i) i.Checked))
                               ' Ticking only TCP/IP again writes back the value shown at the
                               ' start.
                               f.CheckListView.Items(0).Checked = True
                               f.CheckListView.Items(1).Checked = False
                               f.CheckListView.Items(2).Checked = False
                               f.SetNewValueCommand.PerformClick()
                           End Sub)
    End Sub

    <Fact>
    Public Sub UnknownSettingIsNotAvailable()
        Run(Sub() Main.SettingText.Text = "999")
        Click(Main.DtoGetValueCommand)
        Assert.Equal({"Error: Setting not available."}, Said)
    End Sub

    <Fact>
    Public Sub RestartServicesStopsAndStartsBoth()
        ' restart is taken on the forms' thread so that the window's label and visibility can be
        ' checked after the Run.
        Dim restart As RestartGALVELIOServicesForm = Nothing
        Dim during As String = Nothing
        ShowSetting("101", Sub(f)
                               restart = RestartGALVELIOServicesForm.DefInstance
                               ' This click opens the restart window modally, and the second
                               ' answer handles it.
                               f.RestartServicesCommand.PerformClick()
                           End Sub, Answer(Of RestartGALVELIOServicesForm)(Sub(r)
                                                                              ' The window is activated again while the first step waits.
                                                                              r.BeginInvoke(Sub()
                                                                                                Activate(r)
                                                                                                ' The label is read straight after the second
                                                                                                ' activation, so during holds the text of the
                                                                                                ' stopping step.
                                                                                                during = r.Label.Text
                                                                                            End Sub)
                                                                              ' The call queued above runs only when the forms'
                                                                              ' thread next handles messages, which happens after
                                                                              ' this first activation.
                                                                              Activate(r)
                                                                          End Sub))
        Assert.StartsWith("Stopping", during)
        Assert.EndsWith("relational Service...", during)
        ' After the sequence the window is hidden and its label is left on the starting step.
        Assert.False(restart.Visible)
        Assert.EndsWith("Relational Service...", restart.Label.Text)
        Assert.StartsWith("Starting", restart.Label.Text)
        Dim services As New DTOLib2.DtoServices
        ' Both services report status 3 after a full restart.
        Assert.Equal(3, services.Status(DTOLib2.dtoServiceID.dtoServiceRelational))
        Assert.Equal(3, services.Status(DTOLib2.dtoServiceID.dtoServiceTransactional))
    End Sub

    <Fact>
    Public Sub RestartServicesCancelEndsTheSequenceAndTheNextRestartRunsWhole()
        Dim services As New DTOLib2.DtoServices
        ShowSetting("101", Sub(f) f.RestartServicesCommand.PerformClick(),
                    Answer(Of RestartGALVELIOServicesForm)(Sub(r)
                                                              ' Cancel is queued before Activate, so it runs while
                                                              ' the sequence is under way. The relational service
                                                              ' then reports 0 and the transactional service 3.
                                                              r.BeginInvoke(Sub() r.CancelCmd.PerformClick())
                                                              Activate(r)
                                                          End Sub))
        Assert.Equal(0, services.Status(DTOLib2.dtoServiceID.dtoServiceRelational))
        Assert.Equal(3, services.Status(DTOLib2.dtoServiceID.dtoServiceTransactional))
        ' Activate alone is the answer. This full restart brings both statuses back to 3, so the
        ' cancelled run did not block the next one.
        ShowSetting("101", Sub(f) f.RestartServicesCommand.PerformClick(), Answer(Of RestartGALVELIOServicesForm)(AddressOf Activate))
        Assert.Equal(3, services.Status(DTOLib2.dtoServiceID.dtoServiceRelational))
        Assert.Equal(3, services.Status(DTOLib2.dtoServiceID.dtoServiceTransactional))
    End Sub
End Class
