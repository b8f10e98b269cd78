<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' One test a job of the program, numbered as in the list of jobs.
Public Class jobtests
    Inherits helpers

    <Fact>
    Public Sub job01_start()
        ' With no text no program.ico is written, and exactly one message box must appear; each
        ' seen entry is title, colon, text, so the part before the first colon is the title.
        Dim f = start()
        Assert.Equal("Startup Help", seen.Single().Split(":")(0))
        Assert.EndsWith(Environment.CurrentDirectory + "\", f.Text)
        ' Doubled left edge plus width equals the working-area width only when the form is
        ' centred: for an area of 1920 and width 602, left 659 gives 1318 + 602 - 1920 = 0, and
        ' the range of -1 to 1 allows for an odd split.
        Assert.InRange(f.Left * 2 + f.Width - Screen.PrimaryScreen.WorkingArea.Width, -1, 1)
        Assert.True(f.cmdstart.Visible)
        Assert.False(f.cmd01.Visible Or f.mnustrip.Visible Or f.cmdrun.Visible)
    End Sub

    <Fact>
    Public Sub job02_unlock()
        Dim g = start(data)
        ' Chr(27) is Escape, which does not unlock, so the entry buttons stay hidden.
        key(g.cmdstart, Chr(27))
        Assert.False(g.cmd01.Visible)
        ' unlocked opens a second form in its own folder and enters pw, the password in row 0 of
        ' data.
        Dim f = unlocked()
        Assert.Empty(seen)
        Assert.True(f.cmd30.Visible And f.mnustrip.Visible And f.cmdrun.Visible And f.cmdmove.Visible)
        ' Mail has a web address and Bank has none, so only Mail's caption gets the "@ " mark.
        Assert.Equal("@ Mail", f.cmd01.Text)
        Assert.Equal("Bank", f.cmd02.Text)
    End Sub

    <Fact>
    Public Sub job03_edit_entries()
        Dim f = unlocked()
        ' Once unlocked, cmdrun switches to edit mode with the caption RUN?, and the first empty
        ' box, cmd03, turns red.
        f.cmdrun.PerformClick()
        Assert.Equal("RUN?", f.cmdrun.Text)
        Assert.True(f.edpanel.Visible)
        Assert.Equal(Color.Red, f.cmd03.BackColor)
        mouse(f.cmd01)
        ' In edit mode a left mouse-down fills the edit boxes from the entry; Mail's last field,
        ' 1, shows as the ticked enter box.
        Assert.Equal({"Mail", "http://mail.example", "me", "secret"}, {f.edtxtbutname.Text, f.edtxtwww.Text, f.edtxtuser.Text, f.edtxtpw.Text})
        Assert.True(f.edchkbxenter.Checked)
        mouse(f.cmd03)
        f.edtxtbutname.Text = "Shop"
        f.edtxtwww.Text = "http://shop.example"
        f.edtxtuser.Text = "ann"
        f.edcmdload.PerformClick()
        Assert.Equal("@ Shop", f.cmd03.Text)
        ' pvar is indexed column then row: column 2, the user, of row 3.
        Assert.Equal("ann", f.pvar(2, 3))
        Assert.Equal(Color.Red, f.cmd04.BackColor)
        f.edtxtuser.Text = "x"
        f.edcmdclear.PerformClick()
        Assert.Equal("", f.edtxtuser.Text)
        f.edcmdexit.PerformClick()
        Assert.Equal("EDIT?", f.cmdrun.Text)
        Assert.False(f.edpanel.Visible)
    End Sub

    <Fact>
    Public Sub job04_type_login()
        Dim f = unlocked()
        mouse(f.cmd02)
        ' Outside edit mode a left mouse-down hides the form at once; pump runs the message loop
        ' for up to five seconds until it shows again, with Timer1 and Timer2 both stopped.
        Assert.False(f.Visible)
        pump(5000, Function() f.Visible)
        Assert.True(f.Visible)
        Assert.False(f.Timer1.Enabled Or f.Timer2.Enabled)
        ' no start delay, and a box with no entry: nothing typed, the window comes back
        f.edcbostartdelay.Text = "0"
        mouse(f.cmd03)
        pump(5000, Function() f.Visible)
        Assert.True(f.Visible)
    End Sub

    <Fact>
    Public Sub job05_type_web_address()
        Dim f = unlocked()
        ' A right mouse-down asks for the entry's web address; Bank has none, so a Request Problem
        ' box appears and the form stays shown.
        mouse(f.cmd02, MouseButtons.Right)
        Assert.StartsWith("Request Problem: Sorry, no www yet for this item", seen.Single())
        Assert.True(f.Visible)
        mouse(f.cmd01, MouseButtons.Right)
        Assert.False(f.Visible)
        pump(5000, Function() f.Visible)
        Assert.True(f.Visible)
    End Sub

    <Fact>
    Public Sub job06_copy_a_field()
        Dim f = unlocked()
        f.cmdrun.PerformClick()
        mouse(f.cmd01)
        ' In edit mode a click on each field label copies its edit box to the clipboard.
        For Each pair In {(f.edlblbutname, "Mail"), (f.edlblwww, "http://mail.example"), (f.edlbluse, "me"), (f.edlblpw, "secret")}
            click(pair.Item1)
            Assert.Equal(pair.Item2, Clipboard.GetText())
        Next
        mouse(f.cmd03)
        click(f.edlbluse)
        Assert.Equal("", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub job07_open_custom_file()
        Dim f = unlocked()
        f.edcbostartdelay.Text = "4"
        ' Cancel on the open dialog must change nothing: after the password is entered again, the
        ' entries and the start delay of 4 are unchanged.
        answers.Enqueue("Cancel")
        f.mnuopen.PerformClick()
        f.cmdstart.Text = "pw"
        key(f.cmdstart, vbCr)
        Assert.Equal({"@ Mail", "4"}, {f.cmd01.Text, f.edcbostartdelay.Text})
        Dim custom = Path.Combine(newfolder(), "custom.ico")
        ' Row 0 gives start delay 3, tab delay 0.5, password open and location 7, 9; row 1 is
        ' empty and Shop is row 2.
        File.WriteAllText(custom, scrambled("3" & vbTab & "0.5" & vbTab & "open" & vbTab & " 7" & vbTab & " 9" & vbTab & vbLf & vbLf &
                                            "Shop" & vbTab & "http://shop.example" & vbTab & "ann" & vbTab & "pass" & vbTab & "0" & vbTab & vbLf))
        answers.Enqueue(custom)
        f.mnuopen.PerformClick()
        ' The opened file replaces every entry, so cmd01, from the empty row, is blank.
        Assert.Equal({"", "@ Shop"}, {f.cmd01.Text, f.cmd02.Text})
        Assert.Equal({"3", "0.5", "open"}, {f.edcbostartdelay.Text, f.edcbotabdelay.Text, f.startcode})
        Assert.Equal({7L, 9L}, {f.screenleft, f.screentop})
        Assert.Equal("pass", f.pvar(3, 2))
    End Sub

    <Fact>
    Public Sub job08_save_custom_file()
        Dim f = unlocked()
        Dim custom = Path.Combine(newfolder(), "saved.ico")
        answers.Enqueue(custom)
        ' The answerer types the path and clicks Save; the three rows of data and then 28 bare
        ' line feeds make 31 rows.
        f.mnusave.PerformClick()
        ' the layout: row 0 the delays, password and location, then a row an entry, empty ones bare
        Assert.Equal(scrambled(data & StrDup(28, vbLf)), File.ReadAllText(custom))
    End Sub

    <Fact>
    Public Sub job09_exit()
        Dim f = unlocked()
        f.ExitToolStripMenuItem.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub job10_save_screen_location()
        Dim f = unlocked()
        f.Location = New Point(123, 45)
        answers.Enqueue("Yes")
        f.SaveScreenLocationToolStripMenuItem.PerformClick()
        Assert.Equal({123L, 45L}, {f.screenleft, f.screentop})
    End Sub

    <Fact>
    Public Sub job11_change_password()
        Dim f = unlocked()
        ' typed sends character messages to the focused control, so cmdstart must hold the focus.
        f.cmdstart.Focus()
        typed(f, "newpw")
        Assert.Equal("newpw", f.cmdstart.Text)
        answers.Enqueue("Yes")
        f.ChangePasswordToolStripMenuItem.PerformClick()
        Assert.Equal("newpw", f.startcode)
        answers.Enqueue("No")
        f.ChangePasswordToolStripMenuItem.PerformClick()
        ' No clears both the password and its box; the joined text is empty only if both are.
        Assert.Equal("", f.startcode & f.cmdstart.Text)
    End Sub

    <Fact>
    Public Sub job12_save_all_settings()
        Dim f = unlocked()
        f.edcbostartdelay.Text = "4"
        answers.Enqueue("Yes")
        f.mnusettingsnow.PerformClick()
        seen.Clear()
        ' A second form in the same folder shows no Startup Help, so program.ico was written, and
        ' its start delay of 4 shows the settings were kept.
        Dim g = start(folder:=Environment.CurrentDirectory)
        Assert.Empty(seen)
        g.cmdstart.Text = "pw"
        key(g.cmdstart, vbCr)
        Assert.Equal({"@ Mail", "4"}, {g.cmd01.Text, g.edcbostartdelay.Text})
    End Sub

    <Fact>
    Public Sub job13_unscramble()
        Dim plain = Path.Combine(newfolder(), "plain.txt")
        File.WriteAllText(plain, "2" & vbTab & "0.1" & vbTab & vbTab & " 0" & vbTab & " 0" & vbTab & vbLf &
                                 "Mail" & vbTab & "http://mail.example" & vbTab & "me" & vbTab & "secret" & vbTab & "1" & vbTab & vbLf)
        Dim f = start()
        answers.Enqueue(plain)
        f.mnuopen.PerformClick()
        key(f.cmdstart, vbCr)
        ' The plain file is read as if scrambled, so each letter of Mail turned by 13 gives Znvy.
        Assert.Equal("@ Znvy", f.cmd01.Text)
        ' Unscramble applies the scrambler again, which undoes itself.
        f.UnscrambleFileToolStripMenuItem.PerformClick()
        Assert.Equal("@ Mail", f.cmd01.Text)
        Assert.Equal("secret", f.pvar(3, 1))
    End Sub

    <Fact>
    Public Sub job14_clear_all_data()
        Dim f = unlocked()
        For Each answer In {"No", "Cancel"}
            answers.Enqueue(answer)
            f.ClearAllDataCarefulToolStripMenuItem.PerformClick()
            Assert.Equal("@ Mail", f.cmd01.Text)
        Next
        answers.Enqueue("Yes")
        f.ClearAllDataCarefulToolStripMenuItem.PerformClick()
        ' Yes empties the buttons, the entry data and both file names; the joined text is empty
        ' only if every part is.
        Assert.Equal("", f.cmd01.Text & f.cmd02.Text & f.pvar(0, 1) & f.pvar(3, 2) & f.ffile & f.pfile)
    End Sub

    <Fact>
    Public Sub job15_help_screen()
        Dim f = unlocked()
        ' A new password is set first, to show that the help screen leaves it unchanged.
        f.cmdstart.Text = "newpw"
        answers.Enqueue("Yes")
        f.ChangePasswordToolStripMenuItem.PerformClick()
        f.mnuhelp.PerformClick()
        Assert.True(f.image1.Visible)
        Assert.Equal(Screen.PrimaryScreen.WorkingArea.Width, f.Width)
        Assert.False(f.cmd01.Visible)
        ' Timer3 must stop by itself within two seconds.
        pump(2000, Function() Not f.Timer3.Enabled)
        Assert.False(f.Timer3.Enabled)
        key(f.cmdstart, Chr(27))
        Assert.False(f.image1.Visible)
        Assert.Equal(602, f.Width)
        Assert.True(f.cmd01.Visible)
        Assert.Equal("newpw", f.startcode)
    End Sub

    <Fact>
    Public Sub job16_about()
        Dim f = unlocked()
        f.mnuabout.PerformClick()
        Assert.StartsWith("Program Generation: ", seen.Single())
    End Sub

    <Fact>
    Public Sub job17_program_location()
        Dim f = unlocked()
        f.SendProgramFileLocationToClipboardToolStripMenuItem.PerformClick()
        Assert.Equal(Environment.CurrentDirectory + "\", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub job18_place_the_window()
        Dim f = unlocked()
        f.Location = New Point(0, 0)
        ' cmdmove places the form at the location in row 0 of data, 100 and 50.
        f.cmdmove.PerformClick()
        Assert.Equal(New Point(100, 50), f.Location)
        f.Size = New Size(700, 600)
        ' Any resize ends with the size set back to 602 by 519.
        raise(f, "OnResizeEnd", EventArgs.Empty)
        Assert.Equal(New Size(602, 519), f.Size)
    End Sub
End Class
