<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class jobtests
    Inherits helpers

    <Fact>
    Public Sub job01_start()
        Dim f = start()
        Assert.Equal("Startup Help", seen.Single().Split(":")(0))
        Assert.EndsWith(Environment.CurrentDirectory + "\", f.Text)
        Assert.InRange(f.Left * 2 + f.Width - Screen.PrimaryScreen.WorkingArea.Width, -1, 1)
        Assert.True(f.cmdstart.Visible)
        Assert.False(f.cmd01.Visible Or f.mnustrip.Visible Or f.cmdrun.Visible)
    End Sub

    <Fact>
    Public Sub job02_unlock()
        Dim f = unlocked()
        Assert.Empty(seen)
        Assert.True(f.cmd30.Visible And f.mnustrip.Visible And f.cmdrun.Visible And f.cmdmove.Visible)
        Assert.Equal("@ Mail", f.cmd01.Text)
        Assert.Equal("Bank", f.cmd02.Text)
    End Sub

    <Fact>
    Public Sub job04_type_login()
        Dim f = unlocked()
        mouse(f.cmd02)
        Assert.False(f.Visible)
        pump(5000, Function() f.Visible)
        Assert.True(f.Visible)
        Assert.False(f.Timer1.Enabled Or f.Timer2.Enabled)
    End Sub

    <Fact>
    Public Sub job11_change_password()
        Dim f = unlocked()
        f.cmdstart.Focus()
        For Each c In "newpw"
            SendKeys.SendWait(c)
        Next
        Assert.Equal("newpw", f.cmdstart.Text)
        answers.Enqueue("Yes")
        f.ChangePasswordToolStripMenuItem.PerformClick()
        Assert.Equal("newpw", f.startcode)
        answers.Enqueue("No")
        f.ChangePasswordToolStripMenuItem.PerformClick()
        Assert.Equal("", f.startcode & f.cmdstart.Text)
    End Sub

    <Fact>
    Public Sub job15_help_screen()
        Dim f = unlocked()
        f.mnuhelp.PerformClick()
        Assert.True(f.image1.Visible)
        Assert.Equal(Screen.PrimaryScreen.WorkingArea.Width, f.Width)
        Assert.False(f.cmd01.Visible)
        pump(2000, Function() Not f.Timer3.Enabled)
        Assert.False(f.Timer3.Enabled)
        key(f.cmdstart, Chr(27))
        Assert.False(f.image1.Visible)
        Assert.Equal(602, f.Width)
        Assert.True(f.cmd01.Visible)
    End Sub
End Class
