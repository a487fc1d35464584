' Drives the program's forms for the tests. All work on forms runs on one thread with a message
' loop. While it runs, each dialog that the program shows modally is answered in turn by the
' answers given, and each message box is closed with its text kept in Said.
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module Driver

    ''' <summary>The message boxes shown during the last Run, each as "caption: text".</summary>
    Friend ReadOnly Said As New List(Of String)

    Private ReadOnly Answers As New Queue(Of Action(Of Form))
    Private ReadOnly Handled As New List(Of Form)
    Private ReadOnly Faults As New List(Of String)
    Private UiControl As Control

    Private Sub StartUi()
        Dim ready As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                UiControl = New Control()
                                UiControl.CreateControl()
                                Dim timer As New System.Windows.Forms.Timer With {.Interval = 20}
                                AddHandler timer.Tick, AddressOf AnswerDialogs
                                timer.Start()
                                ready.Set()
                                Application.Run()
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        ready.WaitOne()
    End Sub

    ''' <summary>
    ''' Runs body on the forms' thread. Each modal dialog that opens meanwhile takes the next of
    ''' answers; a dialog with no answer left is closed and fails the run.
    ''' </summary>
    Friend Sub Run(ByVal body As Action, ParamArray ByVal dialogAnswers() As Action(Of Form))
        If UiControl Is Nothing Then StartUi()
        Said.Clear()
        Faults.Clear()
        Answers.Clear()
        For Each a In dialogAnswers
            Answers.Enqueue(a)
        Next
        Dim result = UiControl.BeginInvoke(body)
        If Not result.AsyncWaitHandle.WaitOne(TimeSpan.FromSeconds(60)) Then
            Throw New TimeoutException("The forms did not finish; messages: " & String.Join(" | ", Said))
        End If
        UiControl.EndInvoke(result)
        Assert.True(Faults.Count = 0, String.Join(Environment.NewLine, Faults))
        Assert.Empty(Answers)
    End Sub

    ''' <summary>An answer for a dialog of type T.</summary>
    Friend Function Answer(Of T As Form)(ByVal act As Action(Of T)) As Action(Of Form)
        Return Sub(f)
                   If TypeOf f Is T Then
                       act(DirectCast(f, T))
                   Else
                       Faults.Add("Expected " & GetType(T).Name & ", got " & f.GetType().Name)
                       f.Hide()
                   End If
               End Sub
    End Function

    ''' <summary>Clicks a button as a user does: a disabled or hidden one does nothing.</summary>
    Friend Sub Click(ByVal button As Button, ParamArray ByVal dialogAnswers() As Action(Of Form))
        Run(Sub() button.PerformClick(), dialogAnswers)
    End Sub

    ''' <summary>Selects row index of a list and clicks it.</summary>
    Friend Sub ClickRow(ByVal list As ListView, ByVal index As Integer)
        list.Items(index).Selected = True
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(list, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Raises Activated, as a window manager does when it gives a new window the focus; Xvfb
    ''' alone has no window manager.
    ''' </summary>
    Friend Sub Activate(ByVal f As Form)
        GetType(Form).GetMethod("OnActivated", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {EventArgs.Empty})
    End Sub

    ''' <summary>Whether all columns of a list show side by side within it.</summary>
    Friend Function Fits(ByVal list As ListView) As Boolean
        Return list.Columns.Cast(Of ColumnHeader)().Sum(Function(c) c.Width) <= list.ClientSize.Width
    End Function

    ''' <summary>Each row of a list as its texts joined by " | ".</summary>
    Friend Function Rows(ByVal list As ListView) As List(Of String)
        Return list.Items.Cast(Of ListViewItem)().Select(
            Function(i) String.Join(" | ", i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))).ToList()
    End Function

    ''' <summary>The program's start-up form, shown as the program starts.</summary>
    Friend Function StartProgram() As DTOTestForm
        Dim main As DTOTestForm = Nothing
        Run(Sub()
                main = DTOTestForm.DefInstance
                main.Show()
            End Sub)
        Return main
    End Function

    ''' <summary>Types server into the box and presses Connect, logging in as login.</summary>
    Friend Sub Connect(ByVal main As DTOTestForm, ByVal server As String, Optional ByVal login As String = "admin")
        Run(Sub()
                main.ConnectionServer.Text = server
                main.ConnectCommand.PerformClick()
            End Sub, Answer(Of ConnectForm)(Sub(f)
                                                f.LoginText.Text = login
                                                f.PasswordText.Text = "secret"
                                                f.OKCommand.PerformClick()
                                            End Sub))
    End Sub

    ''' <summary>Disconnects, when connected, and closes the window.</summary>
    Friend Sub Quit(ByVal main As DTOTestForm)
        Run(Sub()
                If main.DisconnectCommand.Enabled Then main.DisconnectCommand.PerformClick()
                main.Dispose()
            End Sub)
    End Sub

    Private Sub AnswerDialogs(ByVal sender As Object, ByVal e As EventArgs)
        Handled.RemoveAll(Function(f) f.IsDisposed OrElse Not f.Visible)
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
            If Not f.Visible OrElse Not f.Modal OrElse Handled.Contains(f) Then Continue For
            Handled.Add(f)
            If f.GetType().Name = "MessageBoxForm" Then
                Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
                Said.Add(f.Text & ": " & text)
                f.BeginInvoke(Sub() f.DialogResult = DialogResult.OK)
            ElseIf Answers.Count > 0 Then
                Dim act = Answers.Dequeue()
                f.BeginInvoke(Sub()
                                  Try
                                      act(f)
                                  Catch ex As Exception
                                      Faults.Add(f.GetType().Name & ": " & ex.Message)
                                      f.Hide()
                                  End Try
                              End Sub)
            Else
                Faults.Add("Unanswered dialog " & f.GetType().Name)
                f.BeginInvoke(Sub() f.Hide())
            End If
        Next
    End Sub

End Module
