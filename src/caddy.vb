''' <summary>
''' A form that keeps up to 30 entries, one per button cmd01–cmd30, each with a name, an address, a
''' user name, a password and an Enter flag, and types a chosen entry into whatever window has focus
''' by sending simulated keystrokes. All entries live in pvar. Row 0 holds the settings, and rows
''' 1–30 hold the entries. loadopt and openfile read a file, pass it through scrambler and hand the
''' text to datain, which fills pvar and the button captions. dataout rebuilds the tab- and
''' line-feed-delimited text in optfile, and saveopt or savefile scramble it and write it. The
''' controls stay hidden until cmdstart_KeyPress calls turnonleft. In run mode, activateme and
''' runstart hide the form and start Timer1. run1 then types the address, or the user name and a Tab
''' before starting Timer2, whose run2 types the password.
''' </summary>
Public Class caddy
    Public ffile As String
    Public pfile As String
    Public optfile As String
    Public optfile2 As String
    Public optscramble As String
    ''' <summary>
    ''' progdir and progdir2 end with a backslash once filends has run. userdir is kept without a
    ''' trailing backslash, because it is handed to the file dialogs as their starting folder.
    ''' </summary>
    Public progdir As String
    Public progdir2 As String
    Public userdir As String
    Public fname As String
    Public fpath As String
    Public screentop As Long
    Public screenleft As Long
    ''' <summary>
    ''' Six columns by 36 rows. Row 0 holds, in order, the start delay, the tab delay, startcode,
    ''' screenleft, screentop and the cmdstart text. Rows 1–30 map to cmd01–cmd30. For those rows,
    ''' column 0 is the name, column 1 the address, column 2 the user name, column 3 the password,
    ''' and column 4 the Enter flag as "1" or "0".
    ''' </summary>
    Public pvar(5, 35) As String
    ''' <summary>
    ''' The entry being edited or run. activateme briefly receives 101–130 for a right-click and
    ''' reduces it to 1–30 before using it as a pvar row.
    ''' </summary>
    Public butnumber As Integer
    Public butcolor As Color
    ''' <summary>
    ''' delaystart and delaytab are in milliseconds. loaddelays converts them from the combo texts,
    ''' so "0.3" seconds becomes 300.
    ''' </summary>
    Public delaystart As Integer
    Public delaytab As Integer
    Public delaywww As Integer
    ''' <summary>
    ''' Set by activateme and read by run1. A value of 1 makes run1 type the address. A value of 0
    ''' makes it type the user name and hand over to Timer2 for the password.
    ''' </summary>
    Public runflag As Byte
    Public startcode As String
    ''' <summary>
    ''' Counts wrong start codes entered in cmdstart. It is reset to 0 on load and each time
    ''' openfile runs.
    ''' </summary>
    Public startcodenumber As Integer

    ''' <summary>
    ''' Centers the form and records that position as the default. It then resolves the folders,
    ''' hides every control, and loads the settings file and the delay choices.
    ''' </summary>
    Private Sub caddy_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
        Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
        screentop = Me.Top
        screenleft = Me.Left

        ' CurDir is the process working folder, so the settings file is looked for there rather
        ' than beside the executable when the two differ.
        progdir = CurDir()
        userdir = progdir
        filends()
        ' progdir2 is copied after filends, so it already ends with a backslash. saveopt relies on
        ' that when it appends the file name.
        progdir2 = progdir
        Me.Text = "cysarex caddy at " + progdir
        startcodenumber = 0

        Call turnalloff()
        ' Read while all buttons still have their designer color, so turnbutcolornormal can later
        ' undo the red set by edbutcolor.
        butcolor = cmd01.BackColor

        ' loadopt runs before loadcombos. The combos are therefore refilled with their defaults
        ' after datain has set their texts, and those defaults stand until the next datain call.
        Call loadopt()
        Call loadcombos()
    End Sub

    ''' <summary>
    ''' Normalises the folder strings. For example, "C:\Apps" becomes "C:\Apps\" in progdir, and
    ''' "C:\Data\" becomes "C:\Data" in userdir.
    ''' </summary>
    Public Sub filends()
        Dim flen As Integer
        flen = Len(progdir)
        ' Mid starting at the last position can return at most one character, so the length
        ' argument only has to be large enough; the test looks at the final character.
        If Mid(progdir, flen, flen) <> "\" Then
            progdir = progdir + "\"
        End If
        flen = Len(userdir)
        If Mid(userdir, flen, flen) = "\" Then
            userdir = Mid(userdir, 1, flen - 1)
        End If
    End Sub

    ''' <summary>
    ''' Parses optfile, which has already been unscrambled, into pvar. Each tab ends a cell and
    ''' moves to the next column; each line feed ends a row and moves to the next. For example, the
    ''' line "Mail\tsite\tme\tpw\t1\t\n" fills pvar(0..4, j) and captions button j "@ Mail". Cells
    ''' that no tab closes are left untouched, so callers that load new data run cleararray first. A
    ''' file with more than 36 lines, or more than six tab-ended cells on a line, indexes past pvar
    ''' and throws an exception.
    ''' </summary>
    Public Sub datain()
        Dim j As Integer
        Dim k As Integer
        Dim ch As String
        Dim r As String
        Dim f As String
        Dim d As String
        Dim flen As Integer
        Dim keepname As String

        d = vbTab
        r = vbLf

        '* File Read Input format
        f = optfile
        flen = Len(f)
        If flen <> 0 Then
            k = 0
            j = 0
            ch = ""
            keepname = ""
            If flen <> 0 Then
                ' i is implicitly declared by the For statement. Each character is examined once,
                ' so the whole parse is a single pass.
                For i = 1 To flen
                    r = Mid(f, i, 1)    '* r is now one letter
                    If r = d Then
                        'End of Cell Array
                        If k = 0 Then
                            keepname = ""  '* erase any old name at start of entree
                        End If
                        ' Row 0 is stored the same way as the entries, but keepname is only taken
                        ' from rows 1 and up, because row 0 has no button.
                        pvar(k, j) = ch   '* Store cell array string value
                        If k = 0 And j > 0 Then
                            keepname = ch
                        End If
                        ch = ""             '* Get ready for next string
                        k = k + 1           '* Move to next Array column
                    ElseIf r = vbLf Then
                        'End of Row
                        If pvar(0, j) <> "" And j > 0 Then
                            ' A row whose address cell is non-empty gets the "@ " caption prefix,
                            ' the same marker edcmdload uses. Rows with an empty name leave their
                            ' button caption as it was, which is why clearall blanks the captions
                            ' before a new file is opened.
                            If pvar(1, j) <> "" Then
                                keepname = "@ " + keepname
                                Call edfillname(j, keepname)    'Insert name/@ name onto the button
                            Else
                                Call edfillname(j, keepname)    'Insert name onto the button (no @ needed
                            End If
                            keepname = ""
                        End If
                        ' Any characters after the last tab on a line are discarded here, because
                        ' only a tab stores ch into pvar.
                        ch = ""          '* Get ready to receave next string
                        j = j + 1        '* Move to next Array Row
                        k = 0
                    Else
                        'Neither End of Row or Cell a, add chr
                        ch = ch + r     '* Add next letter of cell text
                    End If
                Next
                '* Get Variables not in any array
                edcbostartdelay.Text = pvar(0, 0)
                ' The row 0 cells are applied only after the whole text is parsed. For example, a
                ' stored " 100" becomes screenleft 100 through Val.
                edcbotabdelay.Text = pvar(1, 0)
                startcode = pvar(2, 0)
                screenleft = Val(pvar(3, 0))
                screentop = Val(pvar(4, 0))
                ' dataout writes only five cells in row 0, so this cell keeps whatever it held
                ' before the parse, which is empty after cleararray.
                cmdstart.Text = pvar(5, 0)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Writes the current optfile, scrambled, to program.ico in the program folder. It does not
    ''' rebuild optfile itself, so it must follow dataout, as saveme arranges. Any write error is
    ''' shown rather than thrown.
    ''' </summary>
    Public Sub saveopt()
        Try
            optscramble = scrambler(optfile)
            pfile = progdir2 + "program.ico"
            System.IO.File.WriteAllText(pfile, optscramble)
        Catch ex As Exception
            MsgBox("Error 'option file save': " + ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Reads program.ico from the program folder, unscrambles it and parses it into pvar. Any
    ''' failure, including a missing file, lands in the Catch and shows the first-run help text
    ''' instead of an error.
    ''' </summary>
    Public Sub loadopt()
        Try
            ffile = progdir + "\program.ico"
            pfile = ffile
            Dim reader As System.IO.TextReader = New System.IO.StreamReader(ffile)
            optscramble = reader.ReadToEnd()
            reader.Close()
            optfile = scrambler(optscramble)
            datain()
        Catch ex As Exception
            MsgBox("If you save your work as a file - 'program.ico'" + vbLf +
                   "In the same directory as this program, it will auto" + vbLf +
                   "load at startup." + vbLf +
                   vbLf +
                   "We will set that up as your first choice option" + vbLf +
                   "if you use 'Save Settings Now' under 'Settings' above." + vbLf +
                   vbLf +
                   "To begin, ensure the cursor is within the small text" + vbLf +
                   "box in the upper right, and then press the'enter' key'", MsgBoxStyle.Information, "Startup Help")
        End Try
    End Sub

    ''' <summary>
    ''' Shows the run controls and all 30 buttons. It then calls datain, which re-parses optfile, so
    ''' pvar and the captions are rebuilt from optfile each time the form is unlocked. Edits reach
    ''' optfile only through dataout.
    ''' </summary>
    Public Sub turnoncmd()
        cmdmove.Visible = True
        cmdrun.Visible = True
        mnustrip.Visible = True
        cmdpanel.Visible = True
        cmd01.Visible = True
        cmd02.Visible = True
        cmd03.Visible = True
        cmd04.Visible = True
        cmd05.Visible = True
        cmd06.Visible = True
        cmd07.Visible = True
        cmd08.Visible = True
        cmd09.Visible = True
        cmd10.Visible = True
        cmd11.Visible = True
        cmd12.Visible = True
        cmd13.Visible = True
        cmd14.Visible = True
        cmd15.Visible = True
        cmd16.Visible = True
        cmd17.Visible = True
        cmd18.Visible = True
        cmd19.Visible = True
        cmd20.Visible = True
        cmd21.Visible = True
        cmd22.Visible = True
        cmd23.Visible = True
        cmd24.Visible = True
        cmd25.Visible = True
        cmd26.Visible = True
        cmd27.Visible = True
        cmd28.Visible = True
        cmd29.Visible = True
        cmd30.Visible = True

        Call turnbutcolornormal()
        Call datain()

    End Sub

    ''' <summary>
    ''' Restores every button to the color captured in caddy_Load, which removes the red selection
    ''' set by edbutcolor.
    ''' </summary>
    Public Sub turnbutcolornormal()
        cmd01.BackColor = butcolor
        cmd02.BackColor = butcolor
        cmd03.BackColor = butcolor
        cmd04.BackColor = butcolor
        cmd05.BackColor = butcolor
        cmd06.BackColor = butcolor
        cmd07.BackColor = butcolor
        cmd08.BackColor = butcolor
        cmd09.BackColor = butcolor
        cmd10.BackColor = butcolor
        cmd11.BackColor = butcolor
        cmd12.BackColor = butcolor
        cmd13.BackColor = butcolor
        cmd14.BackColor = butcolor
        cmd15.BackColor = butcolor
        cmd16.BackColor = butcolor
        cmd17.BackColor = butcolor
        cmd18.BackColor = butcolor
        cmd19.BackColor = butcolor
        cmd20.BackColor = butcolor
        cmd21.BackColor = butcolor
        cmd22.BackColor = butcolor
        cmd23.BackColor = butcolor
        cmd24.BackColor = butcolor
        cmd25.BackColor = butcolor
        cmd26.BackColor = butcolor
        cmd27.BackColor = butcolor
        cmd28.BackColor = butcolor
        cmd29.BackColor = butcolor
        cmd30.BackColor = butcolor
    End Sub

    ''' <summary>
    ''' Hides the run controls and buttons. cmdstart is not touched, so it stays available for
    ''' entering the start code.
    ''' </summary>
    Public Sub turnoffcmd()
        cmdmove.Visible = False
        cmdrun.Visible = False
        mnustrip.Visible = False
        cmdpanel.Visible = False
        cmd01.Visible = False
        cmd02.Visible = False
        cmd03.Visible = False
        cmd04.Visible = False
        cmd05.Visible = False
        cmd06.Visible = False
        cmd07.Visible = False
        cmd08.Visible = False
        cmd09.Visible = False
        cmd10.Visible = False
        cmd11.Visible = False
        cmd12.Visible = False
        cmd13.Visible = False
        cmd14.Visible = False
        cmd15.Visible = False
        cmd16.Visible = False
        cmd17.Visible = False
        cmd18.Visible = False
        cmd19.Visible = False
        cmd20.Visible = False
        cmd21.Visible = False
        cmd22.Visible = False
        cmd23.Visible = False
        cmd24.Visible = False
        cmd25.Visible = False
        cmd26.Visible = False
        cmd27.Visible = False
        cmd28.Visible = False
        cmd29.Visible = False
        cmd30.Visible = False

    End Sub

    ''' <summary>
    ''' Making the entry controls read-only stops a click from changing their captions, while their
    ''' MouseDown handlers still fire.
    ''' </summary>
    Public Sub turnlockon()
        cmd01.ReadOnly = True
        cmd02.ReadOnly = True
        cmd03.ReadOnly = True
        cmd04.ReadOnly = True
        cmd05.ReadOnly = True
        cmd06.ReadOnly = True
        cmd07.ReadOnly = True
        cmd08.ReadOnly = True
        cmd09.ReadOnly = True
        cmd10.ReadOnly = True
        cmd11.ReadOnly = True
        cmd12.ReadOnly = True
        cmd13.ReadOnly = True
        cmd14.ReadOnly = True
        cmd15.ReadOnly = True
        cmd16.ReadOnly = True
        cmd17.ReadOnly = True
        cmd18.ReadOnly = True
        cmd19.ReadOnly = True
        cmd20.ReadOnly = True
        cmd21.ReadOnly = True
        cmd22.ReadOnly = True
        cmd23.ReadOnly = True
        cmd24.ReadOnly = True
        cmd25.ReadOnly = True
        cmd26.ReadOnly = True
        cmd27.ReadOnly = True
        cmd28.ReadOnly = True
        cmd29.ReadOnly = True
        cmd30.ReadOnly = True

    End Sub

    ''' <summary>
    ''' Shows the edit panel whose fields activateme and editrecover fill from pvar and edcmdload
    ''' writes back.
    ''' </summary>
    Public Sub turnonedit()
        edcbostartdelay.Visible = True
        edcbotabdelay.Visible = True
        edpanel.Visible = True
        edpanel2.Visible = True
        edlblcbo1.Visible = True
        edlblcbo2.Visible = True
        edlblbutname.Visible = True
        edcmdclear.Visible = True
        edcmdexit.Visible = True
        edcmdload.Visible = True
        edlblinst1.Visible = True
        edlblinst2.Visible = True
        edlblinst3.Visible = True
        edlblinst4.Visible = True
        edlblinst5.Visible = True
        edlblinst6.Visible = True
        edchkbxenter.Visible = True
        edtxtpw.Visible = True
        edtxtuser.Visible = True
        edtxtwww.Visible = True
        edlblpw.Visible = True
        edlbluse.Visible = True
        edlblwww.Visible = True
        edtxtbutname.Visible = True

    End Sub

    Public Sub turnoffedit()
        edcbostartdelay.Visible = False
        edcbotabdelay.Visible = False
        edpanel.Visible = False
        edpanel2.Visible = False
        edlblcbo1.Visible = False
        edlblcbo2.Visible = False
        edlblbutname.Visible = False
        edcmdclear.Visible = False
        edcmdexit.Visible = False
        edcmdload.Visible = False
        edlblinst1.Visible = False
        edlblinst2.Visible = False
        edlblinst3.Visible = False
        edlblinst4.Visible = False
        edlblinst5.Visible = False
        edlblinst6.Visible = False
        edchkbxenter.Visible = False
        edtxtpw.Visible = False
        edtxtuser.Visible = False
        edtxtwww.Visible = False
        edlblpw.Visible = False
        edlbluse.Visible = False
        edlblwww.Visible = False
        edtxtbutname.Visible = False
    End Sub
    ''' <summary>
    ''' Rotates each digit by 5 within 0–9 and each letter by 13 within its case, and leaves every
    ''' other character unchanged. Because 5+5 is 10 and 13+13 is 26, running the result through
    ''' again gives back the input. The same function therefore both scrambles before saving and
    ''' unscrambles after reading. An empty input returns "".
    ''' </summary>
    Public Function scrambler(ByVal s)
        Dim i As Long
        Dim r As String
        Dim x As Long
        Dim y As String

        y = ""
        i = Len(s)
        If i = 0 Then
            scrambler = y
            Exit Function
        End If
        ' Each character is handled on its own, so the output always has the same length as the
        ' input and tabs and line feeds keep their positions for datain.
        For x = 1 To i
            r = Mid(s, x, 1)
            Dim n As Byte
            n = Asc(r)
            ' Digits are character codes 48–57. For example, "7" is 55; adding 5 gives 60, which
            ' is over 57, so 10 is subtracted to give 50, which is "2".
            If n > 47 And n < 58 Then 'Numbers
                n = n + 5
                If n > 57 Then
                    n = n - 10
                End If
                y = y + Chr(n)
            ElseIf n > 64 And n < 91 Then 'Upper Case
                n = n + 13
                If n > 90 Then
                    n = n - 26
                End If
                y = y + Chr(n)
            ElseIf n > 96 And n < 123 Then
                n = n + 13
                If n > 122 Then
                    n = n - 26
                End If
                y = y + Chr(n)
            Else
                ' Punctuation, spaces, tabs and line feeds pass through unchanged.
                y = y + r
            End If
        Next x
        scrambler = y
    End Function

    ''' <summary>
    ''' Each of the 30 MouseDown handlers follows this pattern. A right-click passes the button
    ''' number plus 100, which tells activateme to type the address; any other button passes the
    ''' plain number.
    ''' </summary>
    Private Sub cmd01_MouseDown(sender As Object, e As MouseEventArgs) Handles cmd01.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Call activateme(101)
        Else
            Call activateme(1)
        End If
    End Sub

    Private Sub cmd02_MouseDown(sender As Object, e As MouseEventArgs) Handles cmd02.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Call activateme(102)
        Else
            Call activateme(2)
        End If
    End Sub

    Private Sub cmd03_MouseDown(sender As Object, e As MouseEventArgs) Handles cmd03.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Call activateme(103)
        Else
            Call activateme(3)
        End If
    End Sub

    Private Sub cmd04_MouseDown(sender As Object, e As MouseEventArgs) Handles cmd04.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Call activateme(104)
        Else
            Call activateme(4)
        End If
    End Sub

    Private Sub cmd05_MouseDown(sender As Object, e As MouseEventArgs) Handles cmd05.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Call activateme(105)
        Else
            Call activateme(5)
        End If
    End Sub

    Private Sub cmd06_MouseDown(sender As Object, e As MouseEventArgs) Handles cmd06.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Call activateme(106)
        Else
            Call activateme(6)
        End If
    End Sub

    Private Sub cmd07_MouseDown(sender As Object, e As MouseEventArgs) Handles cmd07.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Call activateme(107)
        Else
            Call activateme(7)
        End If
    End Sub

    Private Sub cmd08_MouseDown(sender As Object, e As MouseEventArgs) Handles cmd08.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Call activateme(108)
        Else
            Call activateme(8)
        End If
    End Sub

    Private Sub cmd09_MouseDown(sender As Object, e As MouseEventArgs) Handles cmd09.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Call activateme(109)
        Else
            Call activateme(9)
        End If
    End Sub

    Private Sub cmd10_MouseDown(sender As Object, e As MouseEventArgs) Handles cmd10.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Call activateme(110)
        Else
            Call activateme(10)
        End If
    End Sub

    Private Sub cmd11_MouseDown(sender As Object, e As MouseEventArgs) Handles cmd11.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Call activateme(111)
        Else
            Call activateme(11)
        End If
    End Sub

    Private Sub cmd12_MouseDown(sender As Object, e As MouseEventArgs) Handles cmd12.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Call activateme(112)
        Else
            Call activateme(12)
        End If
    End Sub

    Private Sub cmd13_MouseDown(sender As Object, e As MouseEventArgs) Handles cmd13.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Call activateme(113)
        Else
            Call activateme(13)
        End If
    End Sub

    Private Sub cmd14_MouseDown(sender As Object, e As MouseEventArgs) Handles cmd14.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Call activateme(114)
        Else
            Call activateme(14)
        End If
    End Sub

    Private Sub cmd15_MouseDown(sender As Object, e As MouseEventArgs) Handles cmd15.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Call activateme(115)
        Else
            Call activateme(15)
        End If
    End Sub

    Private Sub cmd16_MouseDown(sender As Object, e As MouseEventArgs) Handles cmd16.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Call activateme(116)
        Else
            Call activateme(16)
        End If
    End Sub

    Private Sub cmd17_MouseDown(sender As Object, e As MouseEventArgs) Handles cmd17.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Call activateme(117)
        Else
            Call activateme(17)
        End If
    End Sub

    Private Sub cmd18_MouseDown(sender As Object, e As MouseEventArgs) Handles cmd18.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Call activateme(118)
        Else
            Call activateme(18)
        End If
    End Sub

    Private Sub cmd19_MouseDown(sender As Object, e As MouseEventArgs) Handles cmd19.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Call activateme(119)
        Else
            Call activateme(19)
        End If
    End Sub

    Private Sub cmd20_MouseDown(sender As Object, e As MouseEventArgs) Handles cmd20.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Call activateme(120)
        Else
            Call activateme(20)
        End If

    End Sub

    Private Sub cmd21_MouseDown(sender As Object, e As MouseEventArgs) Handles cmd21.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Call activateme(121)
        Else
            Call activateme(21)
        End If
    End Sub

    Private Sub cmd22_MouseDown(sender As Object, e As MouseEventArgs) Handles cmd22.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Call activateme(122)
        Else
            Call activateme(22)
        End If
    End Sub

    Private Sub cmd23_MouseDown(sender As Object, e As MouseEventArgs) Handles cmd23.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Call activateme(123)
        Else
            Call activateme(23)
        End If
    End Sub

    Private Sub cmd24_MouseDown(sender As Object, e As MouseEventArgs) Handles cmd24.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Call activateme(124)
        Else
            Call activateme(24)
        End If
    End Sub

    Private Sub cmd25_MouseDown(sender As Object, e As MouseEventArgs) Handles cmd25.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Call activateme(125)
        Else
            Call activateme(25)
        End If
    End Sub

    Private Sub cmd26_MouseDown(sender As Object, e As MouseEventArgs) Handles cmd26.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Call activateme(126)
        Else
            Call activateme(26)
        End If
    End Sub

    Private Sub cmd27_MouseDown(sender As Object, e As MouseEventArgs) Handles cmd27.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Call activateme(127)
        Else
            Call activateme(27)
        End If
    End Sub

    Private Sub cmd28_MouseDown(sender As Object, e As MouseEventArgs) Handles cmd28.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Call activateme(128)
        Else
            Call activateme(28)
        End If
    End Sub

    Private Sub cmd29_MouseDown(sender As Object, e As MouseEventArgs) Handles cmd29.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Call activateme(129)
        Else
            Call activateme(29)
        End If
    End Sub

    Private Sub cmd30_MouseDown(sender As Object, e As MouseEventArgs) Handles cmd30.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Call activateme(130)
        Else
            Call activateme(30)
        End If
    End Sub

    ''' <summary>
    ''' Hides everything except cmdstart and focuses it, so the next keystrokes go to the start-code
    ''' box that cmdstart_KeyPress checks.
    ''' </summary>
    Public Sub turnalloff()
        Call turnoffcmd()
        Call turnlockon()
        Call turnoffedit()
        cmdstart.Focus()
    End Sub

    ''' <summary>
    ''' Unlocks the form after a correct start code or on leaving the help screen. Through
    ''' turnoncmd, it also rebuilds pvar from optfile.
    ''' </summary>
    Public Sub turnonleft()
        Call turnoncmd()
        Call turnlockon()
    End Sub

    ''' <summary>
    ''' Sets the caption of button n. Values outside 1–30, such as row 0, match no branch and change
    ''' nothing.
    ''' </summary>
    Public Sub edfillname(ByVal n, ByVal s)
        If n = 1 Then
            cmd01.Text = s
        ElseIf n = 2 Then
            cmd02.Text = s
        ElseIf n = 3 Then
            cmd03.Text = s
        ElseIf n = 4 Then
            cmd04.Text = s
        ElseIf n = 5 Then
            cmd05.Text = s
        ElseIf n = 6 Then
            cmd06.Text = s
        ElseIf n = 7 Then
            cmd07.Text = s
        ElseIf n = 8 Then
            cmd08.Text = s
        ElseIf n = 9 Then
            cmd09.Text = s
        ElseIf n = 10 Then
            cmd10.Text = s
        ElseIf n = 11 Then
            cmd11.Text = s
        ElseIf n = 12 Then
            cmd12.Text = s
        ElseIf n = 13 Then
            cmd13.Text = s
        ElseIf n = 14 Then
            cmd14.Text = s
        ElseIf n = 15 Then
            cmd15.Text = s
        ElseIf n = 16 Then
            cmd16.Text = s
        ElseIf n = 17 Then
            cmd17.Text = s
        ElseIf n = 18 Then
            cmd18.Text = s
        ElseIf n = 19 Then
            cmd19.Text = s
        ElseIf n = 20 Then
            cmd20.Text = s
        ElseIf n = 21 Then
            cmd21.Text = s
        ElseIf n = 22 Then
            cmd22.Text = s
        ElseIf n = 23 Then
            cmd23.Text = s
        ElseIf n = 24 Then
            cmd24.Text = s
        ElseIf n = 25 Then
            cmd25.Text = s
        ElseIf n = 26 Then
            cmd26.Text = s
        ElseIf n = 27 Then
            cmd27.Text = s
        ElseIf n = 28 Then
            cmd28.Text = s
        ElseIf n = 29 Then
            cmd29.Text = s
        ElseIf n = 30 Then
            cmd30.Text = s
        End If

    End Sub

    ''' <summary>
    ''' Marks button n in red as the selected entry. It does not clear other red buttons, so callers
    ''' run turnbutcolornormal first.
    ''' </summary>
    Public Sub edbutcolor(ByVal n)
        If n = 1 Then
            cmd01.BackColor = Color.Red
        ElseIf n = 2 Then
            cmd02.BackColor = Color.Red
        ElseIf n = 3 Then
            cmd03.BackColor = Color.Red
        ElseIf n = 4 Then
            cmd04.BackColor = Color.Red
        ElseIf n = 5 Then
            cmd05.BackColor = Color.Red
        ElseIf n = 6 Then
            cmd06.BackColor = Color.Red
        ElseIf n = 7 Then
            cmd07.BackColor = Color.Red
        ElseIf n = 8 Then
            cmd08.BackColor = Color.Red
        ElseIf n = 9 Then
            cmd09.BackColor = Color.Red
        ElseIf n = 10 Then
            cmd10.BackColor = Color.Red
        ElseIf n = 11 Then
            cmd11.BackColor = Color.Red
        ElseIf n = 12 Then
            cmd12.BackColor = Color.Red
        ElseIf n = 13 Then
            cmd13.BackColor = Color.Red
        ElseIf n = 14 Then
            cmd14.BackColor = Color.Red
        ElseIf n = 15 Then
            cmd15.BackColor = Color.Red
        ElseIf n = 16 Then
            cmd16.BackColor = Color.Red
        ElseIf n = 17 Then
            cmd17.BackColor = Color.Red
        ElseIf n = 18 Then
            cmd18.BackColor = Color.Red
        ElseIf n = 19 Then
            cmd19.BackColor = Color.Red
        ElseIf n = 20 Then
            cmd20.BackColor = Color.Red
        ElseIf n = 21 Then
            cmd21.BackColor = Color.Red
        ElseIf n = 22 Then
            cmd22.BackColor = Color.Red
        ElseIf n = 23 Then
            cmd23.BackColor = Color.Red
        ElseIf n = 24 Then
            cmd24.BackColor = Color.Red
        ElseIf n = 25 Then
            cmd25.BackColor = Color.Red
        ElseIf n = 26 Then
            cmd26.BackColor = Color.Red
        ElseIf n = 27 Then
            cmd27.BackColor = Color.Red
        ElseIf n = 28 Then
            cmd28.BackColor = Color.Red
        ElseIf n = 29 Then
            cmd29.BackColor = Color.Red
        ElseIf n = 30 Then
            cmd30.BackColor = Color.Red
        End If

    End Sub

    ''' <summary>
    ''' Toggles between run mode and edit mode. The cmdrun caption records the mode: "EDIT?" means
    ''' run mode is active and the click offers editing, and "RUN?" means edit mode is active.
    ''' </summary>
    Private Sub cmdrun_Click(sender As Object, e As EventArgs) Handles cmdrun.Click
        Call caplockcheck()
        Call turnbutcolornormal()

        If cmdrun.Text = "EDIT?" Then
            cmdrun.Text = "RUN?"
            Call turnonedit()
            Dim i As Integer
            i = 1
            'Find first empty slot
            Do

                ' Picks the first row from 1 to 30 whose name is empty, as the slot for a new
                ' entry. If all 30 are filled, the loop ends with butnumber unchanged and nothing
                ' highlighted.
                If pvar(0, i) = "" Then
                    butnumber = i
                    Call edbutcolor(i)
                    Call edbutclear()
                    Exit Sub
                Else
                    i = i + 1
                End If
            Loop Until i > 30
        Else
            ' Leaving edit mode only hides the panel. Entries already saved with edcmdload stay in
            ' pvar.
            cmdrun.Text = "EDIT?"
            Call turnoffedit()
        End If
    End Sub

    ''' <summary>
    ''' Returns to run mode and re-reads the delay combos, so any delay changed while editing takes
    ''' effect for the next run.
    ''' </summary>
    Private Sub edcmdexit_Click(sender As Object, e As EventArgs) Handles edcmdexit.Click
        cmdrun.Text = "EDIT?"
        Call turnbutcolornormal()
        Call loaddelays()
        Call turnoffedit()
    End Sub

    Private Sub edcmdclear_Click(sender As Object, e As EventArgs) Handles edcmdclear.Click
        Call edbutclear()
        Call turnbutcolornormal()

    End Sub
    ''' <summary>
    ''' Empties the edit fields only. pvar and the button captions are not changed.
    ''' </summary>
    Public Sub edbutclear()
        edtxtbutname.Text = ""
        edtxtpw.Text = ""
        edtxtuser.Text = ""
        edtxtwww.Text = ""
        edchkbxenter.Checked = False
    End Sub

    ''' <summary>
    ''' Copies the edit fields into row butnumber of pvar and updates that button caption. The row
    ''' reaches optfile, and so a saved file, only when dataout runs later.
    ''' </summary>
    Private Sub edcmdload_Click(sender As Object, e As EventArgs) Handles edcmdload.Click
        Dim kname As String

        kname = edtxtbutname.Text
        pvar(0, butnumber) = kname
        pvar(1, butnumber) = edtxtwww.Text
        pvar(2, butnumber) = edtxtuser.Text
        pvar(3, butnumber) = edtxtpw.Text
        ' The caption gets the same "@ " prefix that datain gives rows with an address, so
        ' captions look the same whether they came from a file or were just edited.
        If pvar(1, butnumber) <> "" Then
            kname = "@ " + kname
        End If
        ' The Enter flag is stored as the text "1" or "0" because every pvar cell is a string.
        ' run2 and activateme test for "1".
        If edchkbxenter.Checked = True Then
            pvar(4, butnumber) = "1"
        Else
            pvar(4, butnumber) = "0"
        End If


        Call edfillname(butnumber, kname)

        Call turnbutcolornormal()
        Call loaddelays()

        ' Moves on to the next empty slot, so several entries can be added one after another. If
        ' none is empty, butnumber stays on the row just saved.
        Dim i As Integer
        i = 1
        'Find first empty slot
        Do

            If pvar(0, i) = "" Then
                butnumber = i
                Call edbutcolor(i)
                Call edbutclear()
                Exit Sub
            Else
                i = i + 1
            End If
        Loop Until i > 30

    End Sub

    ''' <summary>
    ''' Moves the form to the stored position and shows the current start code for confirmation.
    ''' Only a Yes answer saves, through saveme(3), to program.ico in the program folder.
    ''' </summary>
    Private Sub mnusettingsnow_Click(sender As Object, e As EventArgs) Handles mnusettingsnow.Click
        Me.Top = screentop
        Me.Left = screenleft

        Dim j As String
        j = "<< no password required >>"
        ' With an empty startcode, the message reports that no password is needed, and cmdstart is
        ' left as it is.
        If startcode <> "" Then
            cmdstart.Text = startcode
            j = startcode
        End If
        If MsgBox("Before savings settings, is the location of the program screen correct?" +
                  " and is the password okay as " + j + " ? " +
                  " Note that the password, if it is not blank, will also show in the text box left " +
                  "side high up left of the 'Move Me' button.", MsgBoxStyle.YesNoCancel, "Ensure settings before save)") = vbYes Then
            ' Passing 3 means dataout keeps startcode as it is instead of taking it from cmdstart,
            ' which only happens for 2.
            Call saveme(3)
            Exit Sub
        End If
        MsgBox("if problems, move the location of the program screen to the desired location," +
               " and then in the text box that is left of 'Move me' put in the desired password. " +
               " Note that if pawwrod = blank, that there is no password required. " +
               "Then when changes are done, try to save this again with the same settings menu selection.", MsgBoxStyle.Information, "Modify and or try again")

    End Sub
    ''' <summary>
    ''' Fills the delay choices, in seconds, and sets the defaults of 2 s and 0.1 s. Those become
    ''' 2000 ms and 100 ms in delaystart and delaytab.
    ''' </summary>
    Public Sub loadcombos()
        edcbostartdelay.Items.Clear()
        edcbostartdelay.Items.Add("0")
        edcbostartdelay.Items.Add("1")
        edcbostartdelay.Items.Add("2")
        edcbostartdelay.Items.Add("3")
        edcbostartdelay.Items.Add("4")
        edcbostartdelay.Items.Add("5")
        edcbostartdelay.Text = "2"

        edcbotabdelay.Items.Clear()
        edcbotabdelay.Items.Add("0.1")
        edcbotabdelay.Items.Add("0.2")
        edcbotabdelay.Items.Add("0.3")
        edcbotabdelay.Items.Add("0.5")
        edcbotabdelay.Items.Add("0.7")
        edcbotabdelay.Items.Add("1.0")
        edcbotabdelay.Items.Add("2.0")
        edcbotabdelay.Items.Add("5.0")
        edcbotabdelay.Text = "0.1"

        delaystart = Val(edcbostartdelay.Text) * 1000
        delaytab = Val(edcbotabdelay.Text) * 1000
    End Sub
    ''' <summary>
    ''' Val reads the leading number from the combo text and returns 0 for text that is not a
    ''' number. runstart then raises 0 to 1 ms.
    ''' </summary>
    Public Sub loaddelays()
        delaystart = Val(edcbostartdelay.Text) * 1000
        delaytab = Val(edcbotabdelay.Text) * 1000
    End Sub

    ''' <summary>
    ''' A stored position of 0,0 is treated as no position having been set, so the form is centred
    ''' on the working area instead.
    ''' </summary>
    Private Sub cmdmove_Click(sender As Object, e As EventArgs) Handles cmdmove.Click
        If screentop = 0 And screenleft = 0 Then
            Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
            Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
        Else
            Me.Top = screentop
            Me.Left = screenleft
        End If
    End Sub
    ''' <summary>
    ''' Starts typing entry n. It refreshes the delays, arms Timer1 for the start delay and hides
    ''' the form, giving focus time to move to the target window before run1 types.
    ''' </summary>
    Public Sub runstart(ByVal n)
        butnumber = n
        Call loaddelays()
        ' Math.Max keeps both intervals at 1 ms or more, because a Windows Forms Timer rejects an
        ' interval below 1.
        Timer1.Interval = Math.Max(delaystart, 1)
        Timer2.Interval = Math.Max(delaytab, 1)
        Timer1.Enabled = True
        Me.Visible = False
    End Sub

    ''' <summary>
    ''' Each timer disables itself before acting, so each tick fires once per run.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Call run1()
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        Call run2()
    End Sub
    ''' <summary>
    ''' Handles a button press. In run mode it checks the entry and starts typing; in edit mode it
    ''' loads the entry into the edit fields and highlights it.
    ''' </summary>
    Public Sub activateme(ByVal n)
        butnumber = n
        Call caplockcheck()
        ' Run mode. For example, a right-click on cmd07 arrives as 107, becomes row 7 and sets
        ' runflag to 1 so run1 types the address. A left-click sets runflag to 0.
        If cmdrun.Text = "EDIT?" Then
            If n > 100 Then
                n = n - 100
                butnumber = n
                If pvar(1, n) = "" Then
                    MsgBox("Sorry, no www yet for this item.  We will abort", MsgBoxStyle.Critical, "Request Problem")
                    runflag = 0
                    Exit Sub
                End If
                runflag = 1
            Else
                runflag = 0
            End If
            Call runstart(n)
            Exit Sub
        End If
        ' Edit mode treats left and right clicks alike, so the 100 offset is simply removed.
        If n > 100 Then
            n = n - 100
        End If
        butnumber = n
        Call turnbutcolornormal()
        edtxtbutname.Text = pvar(0, butnumber)
        edtxtwww.Text = pvar(1, butnumber)
        edtxtuser.Text = pvar(2, butnumber)
        edtxtpw.Text = pvar(3, butnumber)
        If pvar(4, butnumber) = "1" Then
            edchkbxenter.Checked = True
        Else
            edchkbxenter.Checked = False
        End If
        Call edbutcolor(n)
    End Sub

    ''' <summary>
    ''' Runs after the start delay, in the window that now has focus. The address path types the
    ''' address and Enter and shows the form again. The other path types the user name and Tab and
    ''' leaves the password to run2 after the tab delay.
    ''' </summary>
    Public Sub run1()
        If runflag = 1 Then
            ' Ctrl+A selects any text already in the focused field, so the typed value replaces it
            ' instead of being appended.
            SendKeys.SendWait("^a")
            My.Computer.Keyboard.SendKeys(keytext(pvar(1, butnumber)), True)
            runflag = 0
            My.Computer.Keyboard.SendKeys(vbCr, True)
            Me.Visible = True
        Else
            SendKeys.SendWait("^a")
            My.Computer.Keyboard.SendKeys(keytext(pvar(2, butnumber)), True)
            ' The Tab is meant to move focus to the next field, the password field, before Timer2
            ' fires.
            My.Computer.Keyboard.SendKeys(vbTab, True)
            Timer2.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Types the password after the tab delay, then Enter if the entry's flag is "1". It shows the
    ''' form again only at the end of the run.
    ''' </summary>
    Public Sub run2()
        Call turnbutcolornormal()
        SendKeys.SendWait("^a")
        My.Computer.Keyboard.SendKeys(keytext(pvar(3, butnumber)), True)
        If pvar(4, butnumber) = "1" Then
            My.Computer.Keyboard.SendKeys(vbCr, True)
        End If
        Me.Visible = True
    End Sub

    ''' <summary>
    ''' Called on each stored value before sending. For example, "a+b" becomes "a{+}b".
    ''' Concatenating with "" turns a Nothing cell into an empty string.
    ''' </summary>
    Public Function keytext(ByVal s)
        'SendKeys reads + ^ % ~ { as keys: in braces each one is typed as it is
        keytext = System.Text.RegularExpressions.Regex.Replace("" & s, "[+^%~{]", "{$0}")
    End Function

    ''' <summary>
    ''' Only warns and does not stop the caller; typed letters would come out in the wrong case
    ''' while Caps Lock is on.
    ''' </summary>
    Public Sub caplockcheck()
        If (System.Windows.Forms.Control.IsKeyLocked(Windows.Forms.Keys.CapsLock)) Then
            MsgBox("The Caps Lock key is ON." + vbLf +
                   "Please turn it off to prevent problems." + vbLf + "Thanks!", MsgBoxStyle.Critical, "Caps Lock Check")
        End If

    End Sub
    ''' <summary>
    ''' Opens a chosen file in place of the current data. The controls are hidden first, so the user
    ''' must enter the new file's start code, which datain loads into startcode. A cancelled dialog
    ''' leaves ffile empty and returns early.
    ''' </summary>
    Public Sub openfile()
        Try
            ' Because the form is locked here, the next unlock re-parses optfile through
            ' turnoncmd. If the dialog is cancelled, pvar stays as the caller left it until then.
            Call turnalloff()
            ffile = ""
            startcodenumber = 0
            'DIALOG BOX
            Dim dialog As New OpenFileDialog
            dialog.Filter = "ico Files|*.ico|txt files|*.txt|all files|*.*"
            dialog.Title = "Select an ico or text File"
            dialog.InitialDirectory = userdir
            If (dialog.ShowDialog() = DialogResult.OK) Then
                ffile = dialog.FileName
            End If
            If ffile = "" Then
                Exit Sub
            End If

            pfile = ffile
            ' Later dialogs open in the folder of the last file used. filends strips any trailing
            ' backslash from it.
            userdir = System.IO.Path.GetDirectoryName(ffile)
            Call filends()


            Dim reader As System.IO.TextReader = New System.IO.StreamReader(ffile)
            optscramble = reader.ReadToEnd()
            reader.Close()
            optfile = scrambler(optscramble)
            ' cleararray runs before datain because datain only overwrites cells that a tab
            ' closes.
            Call cleararray()
            Call datain()
            ' If an entry was open in edit mode, editrecover refreshes the edit fields from the
            ' newly loaded row.
            Call editrecover()
        Catch ex As Exception
            MsgBox("Exception open new file: " + ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds optfile from pvar and scrambles it before asking for a file name, then writes the
    ''' scrambled text to the chosen path. A cancelled dialog writes nothing.
    ''' </summary>
    Public Sub savefile()
        Try
            ' Create Dialogue
            Dim dialog As New SaveFileDialog

            dataout(0)
            optscramble = scrambler(optfile)
            dialog.InitialDirectory = userdir

            dialog.Filter = "ico Files|*.ico|txt files|*.txt|all files|*.*"
            dialog.Title = "Save an ico or text File"

            ' If OK is pressed
            If dialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                ffile = dialog.FileName

                If ffile <> "" Then
                    System.IO.File.WriteAllText(ffile, optscramble)
                    pfile = ffile
                    userdir = System.IO.Path.GetDirectoryName(ffile)
                    Call filends()
                Else
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            MsgBox("Exception save new file: " + ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' dataout(0) first copies the current entries into optfile before clearall empties pvar and
    ''' the captions, so that text is still in optfile if the dialog is cancelled.
    ''' </summary>
    Private Sub mnuopen_Click(sender As Object, e As EventArgs) Handles mnuopen.Click
        Call dataout(0)
        Call clearall()
        Call openfile()
    End Sub
    Private Sub mnusave_Click(sender As Object, e As EventArgs) Handles mnusave.Click
        Call savefile()
    End Sub

    ''' <summary>
    ''' openfile always runs scrambler on what it reads, so a file saved as plain text comes in
    ''' rotated. This applies scrambler once more to the current text and re-parses it, which turns
    ''' that back. It also rotates the settings in row 0.
    ''' </summary>
    Private Sub UnscrambleFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UnscrambleFileToolStripMenuItem.Click
        dataout(0)
        optfile = scrambler(optfile)
        datain()
        editrecover()
    End Sub
    ''' <summary>
    ''' Only acts in edit mode and only when a row was selected. It reloads that row's fields from
    ''' pvar after the data under them has been replaced, and highlights the button again.
    ''' </summary>
    Public Sub editrecover()
        If cmdrun.Text <> "EDIT?" Then
            If butnumber <> 0 Then
                'there was something open in edit
                Dim a As Integer
                a = butnumber
                If a > 100 Then
                    a = a - 100
                End If
                butnumber = a
                Call turnbutcolornormal()
                edtxtbutname.Text = pvar(0, butnumber)
                edtxtwww.Text = pvar(1, butnumber)
                edtxtuser.Text = pvar(2, butnumber)
                edtxtpw.Text = pvar(3, butnumber)
                If pvar(4, butnumber) = "1" Then
                    edchkbxenter.Checked = True
                Else
                    edchkbxenter.Checked = False
                End If
                Call edbutcolor(a)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Empties all 6×36 cells, including the settings in row 0.
    ''' </summary>
    Public Sub cleararray()
        Dim a As Integer
        Dim b As Integer
        For b = 0 To 35
            For a = 0 To 5
                pvar(a, b) = ""
            Next
        Next
    End Sub
    ''' <summary>
    ''' Clears the data, the edit fields and all 30 captions. The settings already applied to
    ''' controls and fields, such as startcode, are left unchanged.
    ''' </summary>
    Public Sub clearall()
        Call cleararray()
        Call edbutclear()
        For b = 1 To 30
            Call edfillname(b, "")  'clear all of the button name
        Next
        Call turnbutcolornormal()
    End Sub

    ''' <summary>
    ''' Asks first, then clears the data, the captions and the file names, and selects row 1 for
    ''' editing.
    ''' </summary>
    Private Sub ClearAllDataCarefulToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClearAllDataCarefulToolStripMenuItem.Click
        Dim a As Integer
        a = MsgBox("WARNING:  This function will clear all data currently loaded" +
                   vbLf +
                   "Best to only use it when planning to begin a new custom file" +
                   vbLf +
                   "then to save that file.  Proceed to clear all data?", MsgBoxStyle.YesNoCancel, "WARNING on clearing data")
        ' Only a Yes answer continues; No and Cancel both leave everything as it was.
        If a = vbNo Or a = vbCancel Then
            Exit Sub
        End If
        Call cleararray()
        Call edbutclear()
        For a = 1 To 30
            Call edfillname(a, "")  'clear all of the button name
        Next
        ' optfile is emptied as well, so a later turnoncmd re-parse does not bring the old entries
        ' back.
        ffile = ""
        pfile = ""
        optfile = ""
        Call turnbutcolornormal()
        cmd01.Focus()
        ' Row 1 is highlighted and selected, ready for the first new entry.
        Call edbutcolor(1)
        butnumber = 1
    End Sub

    ''' <summary>
    ''' Outside the help screen, the window is always returned to its fixed size of 602 by 519 after
    ''' the user resizes it.
    ''' </summary>
    Private Sub caddy_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd
        If image1.Visible = False Then
            Me.Width = 602
            Me.Height = 519
        End If
    End Sub

    ''' <summary>
    ''' This and the next three label handlers copy one field to the clipboard. Clipboard.SetText
    ''' rejects an empty string, so the clipboard is cleared first and left empty when the field is
    ''' blank.
    ''' </summary>
    Private Sub edlbluse_Click(sender As Object, e As EventArgs) Handles edlbluse.Click
        My.Computer.Clipboard.Clear()
        If edtxtuser.Text <> "" Then My.Computer.Clipboard.SetText(edtxtuser.Text)
    End Sub

    Private Sub edlblpw_Click(sender As Object, e As EventArgs) Handles edlblpw.Click
        My.Computer.Clipboard.Clear()
        If edtxtpw.Text <> "" Then My.Computer.Clipboard.SetText(edtxtpw.Text)

    End Sub

    Private Sub edlblwww_Click(sender As Object, e As EventArgs) Handles edlblwww.Click
        My.Computer.Clipboard.Clear()
        If edtxtwww.Text <> "" Then My.Computer.Clipboard.SetText(edtxtwww.Text)

    End Sub

    Private Sub edlblbutname_Click(sender As Object, e As EventArgs) Handles edlblbutname.Click
        My.Computer.Clipboard.Clear()
        If edtxtbutname.Text <> "" Then My.Computer.Clipboard.SetText(edtxtbutname.Text)

    End Sub

    ''' <summary>
    ''' Checks the start code. Enter with the text equal to startcode unlocks the form. Escape also
    ''' unlocks, either from the help screen or when the text already matches. An empty startcode is
    ''' matched by an empty box.
    ''' </summary>
    Private Sub cmdstart_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmdstart.KeyPress
        Call caplockcheck()
        Dim a As Byte
        a = Asc(e.KeyChar)
        ' Keys.LineFeed is 10 and Keys.Enter is 13, so either line-ending character counts as
        ' Enter.
        If a = Keys.LineFeed Or a = Keys.Enter Then
            'Enter key pressed
            'check for correct pw in text box top left
            If cmdstart.Text = startcode Then
                cmdstart.Text = ""
                Call turnonleft()
            ElseIf startcodenumber >= 3 Then
                ' The counter rises to 3 after three wrong tries with a message each; a fourth
                ' wrong entry closes the form.
                Me.Close()
            Else
                startcodenumber = startcodenumber + 1
                MsgBox("Sorry, these were not the droids I was looking for.  3 tries", MsgBoxStyle.Critical)
                cmdstart.Text = ""
            End If

        ElseIf a = Keys.Escape And (image1.Visible Or cmdstart.Text = startcode) Then
            'Escape Key: leaves the help screen, or opens as Enter does when the password is right
            image1.Height = 100
            image1.Width = 50
            image1.Visible = False
            ' Returns the window from the full-screen help layout to its normal size, centred,
            ' before unlocking.
            Me.Width = 602
            Me.Height = 519
            Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
            Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
            Call turnonleft()
        End If
        ' Moving focus away from cmdstart after Enter or Escape keeps that key from reaching it
        ' again.
        If a = Keys.LineFeed Or a = Keys.Enter Or a = Keys.Escape Then cmdmove.Focus()
    End Sub

    Private Sub mnuabout_Click(sender As Object, e As EventArgs) Handles mnuabout.Click
        MsgBox("This cysarex 'Caddy' software program is by Sam T. Walker," + vbLf +
               "who also has a software company called 'welretro 2000' located" + vbLf +
               "online at: www.cysarex.example", MsgBoxStyle.Information, "Program Generation")
    End Sub

    ''' <summary>
    ''' Shows the help image full screen with all controls hidden. dataout(0) runs first so that the
    ''' turnoncmd re-parse on leaving the screen, with Escape in cmdstart, keeps unsaved edits.
    ''' </summary>
    Private Sub mnuhelp_Click(sender As Object, e As EventArgs) Handles mnuhelp.Click
        Call dataout(0)
        'full screen at start
        image1.Visible = True
        Call turnalloff()
        Me.Top = 0
        Me.Left = 0
        Me.Height = Screen.PrimaryScreen.WorkingArea.Height
        Me.Width = Screen.PrimaryScreen.WorkingArea.Width
        image1.Top = Me.Top
        image1.Left = 0
        image1.Height = Me.Height - 30
        image1.Width = Me.Width
        image1.Image = image2.Image
        ' Timer3 fires once to set the image again and return focus to cmdstart after the layout
        ' change, so Escape reaches cmdstart_KeyPress.
        Timer3.Enabled = True
        cmdstart.Focus()
    End Sub
    ''' <summary>
    ''' Disables itself first, so this runs once per help request.
    ''' </summary>
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        Timer3.Enabled = False
        image1.Image = image2.Image
        cmdstart.Focus()
    End Sub

    ''' <summary>
    ''' Clicking the image hands focus back to cmdstart, so Escape still leaves the help screen.
    ''' </summary>
    Private Sub image1_Click(sender As Object, e As EventArgs) Handles image1.Click
        cmdstart.Focus()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()

    End Sub
    ''' <summary>
    ''' Splits s1 at its last backslash into fpath, which keeps the backslash, and fname. For
    ''' "C:\a\b.txt", the search finds positions 3 and then 5, giving "C:\a\" and "b.txt". With no
    ''' backslash, both stay empty.
    ''' </summary>
    Public Sub getnamepath(ByRef s1)
        Dim a As Long
        Dim b As Long
        Dim c As Long
        fname = ""
        fpath = ""
        b = Len(s1)
        a = 0
        c = 0
        Do
            a = a + 1
            If a > b Then
                Exit Do
            End If
            ' Each search starts one place after the last match, so c ends at the last backslash.
            a = InStr(a, s1, "\", vbTextCompare)
            If a = 0 Then
                Exit Do
            End If
            c = a
        Loop
        If c <> 0 Then
            fpath = Mid(s1, 1, c)
            ' The length b - c + 1 runs one past the end, which Mid allows by returning only the
            ' characters that exist.
            fname = Mid(s1, c + 1, b - c + 1)
        End If

    End Sub

    ''' <summary>
    ''' Copies the folder where saveopt writes program.ico.
    ''' </summary>
    Private Sub SendProgramFileLocationToClipboardToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SendProgramFileLocationToClipboardToolStripMenuItem.Click
        My.Computer.Clipboard.Clear()
        My.Computer.Clipboard.SetText(progdir2)
    End Sub

    ''' <summary>
    ''' Rebuilds optfile with dataout(n) and writes it to program.ico. n = 2 makes dataout take
    ''' startcode from cmdstart.
    ''' </summary>
    Public Sub saveme(ByVal n)
        dataout(n)
        Call saveopt()

    End Sub

    ''' <summary>
    ''' Builds optfile from the delay combos, the settings and pvar rows 1–30, in the format datain
    ''' reads: every cell ends with a tab and every row with a line feed.
    ''' </summary>
    Public Sub dataout(n)
        Dim d As String
        Dim r As String
        Dim f As String
        Dim k As Integer
        Dim j As Integer
        Dim ch As String

        d = vbTab         'data tab
        r = vbLf          'new line row

        f = ""          '* Start with blank output string

        'Install Zero based variables
        f = edcbostartdelay.Text + d
        f = f + edcbotabdelay.Text + d
        ' Only n = 2 copies the cmdstart text into startcode; every other value keeps the stored
        ' code.
        If n = 2 Then
            startcode = cmdstart.Text
        End If

        f = f + startcode + d
        ' Str gives a leading space to non-negative numbers, so 100 is written as " 100"; datain
        ' reads it back with Val.
        f = f + Str(screenleft) + d
        f = f + Str(screentop) + d
        f = f + vbLf

        ' Always writes 30 entry lines, so a row's position in the text is its button number.
        For j = 1 To 30
            For k = 0 To 5
                ch = ""
                ch = pvar(k, j)
                ' An empty name ends the row at once, so an unused row is written as a bare line
                ' feed.
                If k = 0 And ch = "" Then
                    'only save true array starts and k = 0 cell not empty
                    Exit For
                End If
                ' Columns 1–4 are written even when empty, while column 5 is written only when it
                ' holds text.
                If k = 5 And ch = "" Then
                    'only save true array starts and after k = 5 cell empty
                    Exit For
                End If
                f = f + ch + d   '* Drop next cell text
            Next
            f = f + r
        Next
        optfile = f

    End Sub

    ''' <summary>
    ''' Stores the current position in screentop and screenleft only in memory. It reaches a file
    ''' only through a later save.
    ''' </summary>
    Private Sub SaveScreenLocationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveScreenLocationToolStripMenuItem.Click
        If MsgBox("Before selecting 'yes' or 'no', move the screen where you wish it. Then to save it press 'yes'", MsgBoxStyle.YesNoCancel) = vbYes Then
            screentop = Me.Top
            screenleft = Me.Left
            MsgBox(" Remember that you must also save these settings for usage next time, either to the main program (under 'settings') or saveas to a different file location", MsgBoxStyle.Information)

        End If
    End Sub
    ''' <summary>
    ''' Yes takes the cmdstart text as the new start code, and No clears it so no code is needed;
    ''' Cancel changes nothing. Either change lasts only until the next datain unless it is saved.
    ''' </summary>
    Private Sub ChangePasswordToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChangePasswordToolStripMenuItem.Click
        Dim a As Integer
        Dim b As String

        b = "If you wish a password, put it into the text box top left, left of the 'Move me' button and select 'yes'. If you wish no password required, select 'no'"
        a = MsgBox(b, MsgBoxStyle.YesNoCancel)
        b = " Remember that you must also save these settings savings for usage next time, either to the main program (under 'settings') or saveas to a different file location"
        If a = vbYes Then
            startcode = cmdstart.Text
            MsgBox(b, MsgBoxStyle.Information)
        ElseIf a = vbNo Then
            startcode = ""
            cmdstart.Text = ""
            MsgBox(b, MsgBoxStyle.Information)
        End If

    End Sub

End Class
