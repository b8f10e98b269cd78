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
End Class
