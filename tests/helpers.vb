' Starts the form as the program does, in a new folder of its own, and answers its modal
' dialogs: each message box or file dialog that opens takes the next answer (a button's
' text, or a file's path, or Cancel), OK when none is left; what each message box said is kept in seen.
Public Class helpers
    Implements IDisposable

    Public Const data As String = "0.2" & vbTab & "0.1" & vbTab & "pw" & vbTab & " 100" & vbTab & " 50" & vbTab & vbLf &
        "Mail" & vbTab & "http://mail.example" & vbTab & "me" & vbTab & "secret" & vbTab & "1" & vbTab & vbLf &
        "Bank" & vbTab & vbTab & "bob" & vbTab & "pin" & vbTab & "0" & vbTab & vbLf
    Public seen As New List(Of String)
    Public answers As New Queue(Of String)
    Private forms As New List(Of Form)
    Private WithEvents answerer As New Timer With {.Interval = 50, .Enabled = True}

    Public Function newfolder() As String
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    Public Function scrambled(text As String) As String
        Using f As New caddy.caddy()
            Return f.scrambler(text)
        End Using
    End Function

    ' the start: a form in the folder (a new one when none is given), with program.ico made of text when given
    Public Function start(Optional text As String = Nothing, Optional folder As String = Nothing) As caddy.caddy
        If folder Is Nothing Then folder = newfolder()
        If text IsNot Nothing Then File.WriteAllText(Path.Combine(folder, "program.ico"), scrambled(text))
        Environment.CurrentDirectory = folder
        Dim f As New caddy.caddy()
        forms.Add(f)
        f.Show()
        Return f
    End Function

    Public Function unlocked() As caddy.caddy
        Dim f = start(data)
        f.cmdstart.Text = "pw"
        key(f.cmdstart, vbCr)
        Return f
    End Function

    Public Sub raise(c As Control, name As String, e As EventArgs)
        c.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    Public Sub key(c As Control, ch As Char)
        raise(c, "OnKeyPress", New KeyPressEventArgs(ch))
    End Sub

    ' types into whichever control of the form has the focus, key by key, as the keyboard does
    Public Sub typed(f As Form, text As String)
        For Each ch In text
            Dim m = Message.Create(f.ActiveControl.Handle, &H102, New IntPtr(AscW(ch)), IntPtr.Zero)
            f.ActiveControl.GetType().GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.ActiveControl, {m})
        Next
    End Sub

    Public Sub mouse(c As Control, Optional b As MouseButtons = MouseButtons.Left)
        raise(c, "OnMouseDown", New MouseEventArgs(b, 1, 1, 1, 0))
    End Sub

    Public Sub click(c As Control)
        raise(c, "OnClick", EventArgs.Empty)
    End Sub

    Public Sub pump(ms As Integer, until As Func(Of Boolean))
        Dim stopat = Now.AddMilliseconds(ms)
        Do While Now < stopat AndAlso Not until()
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Private Sub answerer_Tick(sender As Object, e As EventArgs) Handles answerer.Tick
        For Each o As Form In Application.OpenForms
            If forms.Contains(o) Then Continue For
            Dim said = o.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim answer = If(answers.Count > 0, answers.Dequeue(), "OK")
            Dim controls = o.Controls.Cast(Of Control)()
            If said IsNot Nothing Then
                seen.Add(o.Text + ": " + said.GetValue(o))
            ElseIf answer <> "Cancel" Then
                controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = answer
                answer = If(o.Text.StartsWith("Save"), "Save", "Open")
            End If
            controls.OfType(Of Button).First(Function(b) b.Text = answer).PerformClick()
            Exit For
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        answerer.Dispose()
        For Each f In forms
            If Not f.IsDisposed Then f.Dispose()
        Next
    End Sub
End Class
