' The jobs, each through the program's own classes: start, launch, edit and keep.
Public Class LauncherTests

    ''' <summary>
    ''' Returns the children of the form's first control, the FlowLayoutPanel that MainForm adds, so
    ''' index i is the button for CmdRec(i), in order.
    ''' </summary>
    Private Shared Function Entries(ByVal form As MainForm) As Control.ControlCollection
        Return form.Controls(0).Controls
    End Function

    ' Runs act on the first other window that opens while show waits for it to close.
    Private Shared Sub OnDialog(ByVal show As Action, ByVal act As Action(Of Form))
        ' The timer ticks every 100 ms on the UI thread, so it keeps firing while show sits in a
        ' modal loop such as ShowDialog or a message box.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms
                                       ' Any open form other than MainForm is taken. The timer is
                                       ' stopped before act, so act runs once even if it pumps
                                       ' messages itself.
                                       If Not TypeOf f Is MainForm Then
                                           timer.Stop()
                                           act(f)
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        show()
        ' show returns only once the window has closed. If no window ever opens, act never runs
        ' and the test's own asserts catch it.
        timer.Dispose()
    End Sub

    Private Shared Sub RightClick(ByVal entry As Control)
        ' OnMouseUp is protected, so reflection calls it to raise MouseUp with the right button
        ' and reach Entry_MouseUp without a real pointer.
        GetType(Control).GetMethod("OnMouseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Invoke(entry, {New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0)})
    End Sub

    <Fact>
    Public Sub StartShowsEveryEntryWithItsTitle()
        ' The third record is all empty, so its button still exists with an empty title, and the
        ' count stays three.
        CmdRec = {"Mail,mail,,,1", "Web,web,,,3", ",,,,0"}
        Using form As New MainForm
            Dim titles = Entries(form).Cast(Of Control).Select(Function(c) c.Text)
            Assert.Equal({"Mail", "Web", ""}, titles)
        End Using
    End Sub

    <Fact>
    Public Sub ClickStartsTheEntrysCommand()
        ' A fresh random folder per run means a marker left by an earlier run cannot make the test
        ' pass.
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(dir)
        Dim script As String = IO.Path.Combine(dir, "job.sh")
        Dim ran As String = IO.Path.Combine(dir, "ran")
        ' The script only creates the marker file, so finding that file proves Process.Start ran
        ' the entry's command. chmod makes the script executable so it can be started directly.
        IO.File.WriteAllText(script, "#!/bin/sh" & vbLf & "touch '" & ran & "'" & vbLf)
        Process.Start("chmod", "+x " & script).WaitForExit()
        CmdRec = {"Job," & script & ",,,0"}
        Using form As New MainForm
            form.Show()
            CType(Entries(form)(0), Button).PerformClick()
        End Using
        ' The started process runs on its own, so this polls up to 100 times at 100 ms, about ten
        ' seconds, for the marker.
        Dim waited As Integer = 0
        While Not IO.File.Exists(ran) AndAlso waited < 100
            Threading.Thread.Sleep(100)
            waited += 1
        End While
        Assert.True(IO.File.Exists(ran))
    End Sub

    <Fact>
    Public Sub EntryThatCannotStartShowsItsErrorAndTheLauncherStays()
        ' With an empty command field, Process.Start fails and Entry_Click shows the message
        ' window, which OnDialog finds and closes.
        CmdRec = {"Blank,,,,0"}
        Using form As New MainForm
            form.Show()
            Dim shown As Form = Nothing
            OnDialog(Sub() CType(Entries(form)(0), Button).PerformClick(), Sub(f)
                                                                             shown = f
                                                                             f.Close()
                                                                         End Sub)
            Assert.NotNull(shown)
            Assert.True(form.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub EditWritesTheEntryBackAndCancelKeepsIt()
        CmdRec = {"Old,old.sh,a,b,0", "Second,second.sh,c,d,3"}
        Using form As New MainForm
            form.Show()
            OnDialog(Sub() RightClick(Entries(form)(0)), Sub(f)
                                                             Dim edit As Edit = f
                                                             ' The comma in the title is dropped, giving "New
                                                             ' title", so the record keeps five fields.
                                                             ' RadioButton3 stores pattern 2, and fields a and b
                                                             ' are kept.
                                                             edit.txt_Title.Text = "New, title"
                                                             edit.txt_Command.Text = "new.sh"
                                                             edit.RadioButton3.Checked = True
                                                             edit.btn_OK.PerformClick()
                                                         End Sub)
            Assert.Equal("New title,new.sh,a,b,2", CmdRec(0))
            ' After the dialog closes, ShowEntry runs again, so the button text follows the edited
            ' record.
            Assert.Equal("New title", Entries(form)(0).Text)

            Dim seen As String = Nothing
            OnDialog(Sub() RightClick(Entries(form)(1)), Sub(f)
                                                             Dim edit As Edit = f
                                                             ' Records what the dialog loaded for the second
                                                             ' entry: its title, its command, and RadioButton4
                                                             ' checked for pattern 3.
                                                             seen = edit.txt_Title.Text & "|" & edit.txt_Command.Text & "|" & edit.RadioButton4.Checked
                                                             edit.txt_Title.Text = "Changed"
                                                             edit.btn_Cancel.PerformClick()
                                                         End Sub)
            Assert.Equal("Second|second.sh|True", seen)
            ' Cancel leaves both the record and the button unchanged, even though the title box
            ' was changed.
            Assert.Equal("Second,second.sh,c,d,3", CmdRec(1))
            Assert.Equal("Second", Entries(form)(1).Text)
        End Using
    End Sub

    <Fact>
    Public Sub EntriesAreSavedAtShutdownAndReadAtStart()
        ' The application's protected OnStartup and OnShutdown are invoked by reflection, so start
        ' and exit run without a real message loop.
        Dim app As Object = SlideLauncherTouch.My.MyProject.Application
        Dim raise = Sub(name As String, args() As Object) app.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(app, args)
        Dim startArgs As Object() = {New ApplicationServices.StartupEventArgs(New ObjectModel.ReadOnlyCollection(Of String)({}))}

        ' A first start: the setting at its default (Mono's Settings.Reset keeps the saved value).
        SlideLauncherTouch.My.Settings.CmdRec = SlideLauncherTouch.My.Settings.Properties("CmdRec").DefaultValue
        raise("OnStartup", startArgs)
        ' The default setting gives eight empty entries, each with pattern 0.
        Assert.Equal(Enumerable.Repeat(",,,,0", 8), CmdRec)

        ' Now.Ticks makes this title unique per run, so a value saved by an earlier run cannot
        ' match.
        Dim saved() As String = {"Mail,mail.sh,x,y,1", "Web " & Now.Ticks & ",http://localhost/,,,3"}
        CmdRec = saved.Clone()
        raise("OnShutdown", {})
        ' A new settings object reads the file, as the next start does.
        Assert.Equal(Join(saved, vbTab), New SlideLauncherTouch.My.MySettings().CmdRec)
        ' Clearing CmdRec makes the next OnStartup refill it from the saved setting.
        CmdRec = Nothing
        raise("OnStartup", startArgs)
        Assert.Equal(saved, CmdRec)
    End Sub

End Class
