' The rules that the jobs rest on.
Public Class ruletests
    Inherits helpers

    <Fact>
    Public Sub scrambler_turns_letters_by_13_and_digits_by_5_keeps_the_rest_and_undoes_itself()
        Using f As New caddy.caddy()
            ' Letters turn by 13 within each case and digits by 5: A to N, Z to M, 0 to 5, 9 to 4;
            ' the neighbours just outside those ranges stay as they are.
            Assert.Equal("@NM[`nm{/54:", f.scrambler("@AZ[`az{/09:"))
            ' Turning by half the alphabet and half the digits twice gives back the input.
            Assert.Equal("@AZ[`az{/09:", f.scrambler("@NM[`nm{/54:"))
            Assert.Equal("", f.scrambler(""))
        End Using
    End Sub

    <Fact>
    Public Sub start_password_gives_three_tries_then_the_next_wrong_one_closes()
        Dim f = start(data)
        For i = 1 To 3
            f.cmdstart.Text = "bad"
            key(f.cmdstart, vbCr)
            ' Each wrong try empties the box and shows a message.
            Assert.Equal("", f.cmdstart.Text)
        Next
        Assert.Equal(3, seen.FindAll(Function(s) s.Contains("Sorry, these were not the droids")).Count)
        Assert.False(f.IsDisposed Or f.cmd01.Visible)
        f.cmdstart.Text = "bad"
        key(f.cmdstart, vbCr)
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub load_goes_on_to_the_first_empty_box_and_the_lists_give_milliseconds()
        Dim f = unlocked()
        f.cmdrun.PerformClick()
        mouse(f.cmd01)
        f.edtxtwww.Text = ""
        f.edcmdload.PerformClick()
        ' With an empty address the caption has no "@ ", and the red mark goes to cmd03, the first
        ' empty box.
        Assert.Equal("Mail", f.cmd01.Text)
        Assert.Equal(Color.Red, f.cmd03.BackColor)
        Assert.Equal(f.butcolor, f.cmd02.BackColor)
        f.edcbostartdelay.Text = "3"
        f.edcbotabdelay.Text = "0.5"
        f.edcmdexit.PerformClick()
        ' Leaving edit mode turns the seconds in the lists into milliseconds: 3 to 3000, 0.5 to
        ' 500.
        Assert.Equal({3000, 500}, {f.delaystart, f.delaytab})
    End Sub
End Class
