<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Test helpers: open the real window and answer its dialogs as a user would.
Friend Module Ui
    Friend Answered As New List(Of String)

    ' Shows a new main window; the beta notice is taken as seen unless told otherwise.
    Function NewForm(Optional showBeta As String = "11") As EvveRex.frmMain
        EvveRex.My.MySettings.Default.ShowBeta = showBeta
        Dim f As New EvveRex.frmMain
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ' Runs the action and answers each dialog it opens, in order: a button's text, a file's path
    ' for a file dialog, or what to do on the dialog (an Action(Of Form)). The captions of the
    ' dialogs answered go to Answered; a dialog with no answer left is dismissed.
    Sub Answer(action As Action, ParamArray answers() As Object)
        Dim queue As New Queue(Of Object)(answers)
        Dim last As Form = Nothing
        Dim waited = Stopwatch.StartNew()
        Dim timer As New Timer With {.Interval = 100}
        Answered.Clear()
        AddHandler timer.Tick,
            Sub()
                Dim f = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(o) o.Visible AndAlso Not TypeOf o Is EvveRex.frmMain)
                If f Is Nothing Then Return
                If f Is last Then
                    ' A dialog left open by a failed answer is closed after a while, so no test hangs.
                    If waited.Elapsed.TotalSeconds > 20 Then f.DialogResult = DialogResult.Cancel
                    Return
                End If
                waited.Restart()
                Answered.Add(f.Text)
                last = f
                If queue.Count = 0 Then
                    f.DialogResult = DialogResult.Cancel
                    Return
                End If
                Dim reply = queue.Dequeue()
                If TypeOf reply Is Action(Of Form) Then
                    ' Done after this tick, so a message box that it opens is answered by the next.
                    f.BeginInvoke(reply, f)
                ElseIf CStr(reply).Contains("/") Then
                    Find(Of ComboBox)(f, Function(c) c.DropDownStyle <> ComboBoxStyle.DropDownList).Text = CStr(reply)
                    CType(f.AcceptButton, Button).PerformClick()
                Else
                    Find(Of Button)(f, Function(b) b.Text.Replace("&", "") = CStr(reply)).PerformClick()
                End If
            End Sub
        timer.Start()
        Try
            action()
            Application.DoEvents()
        Finally
            timer.Stop()
        End Try
        Assert.Empty(queue)
    End Sub

    ' A key pressed on a control, as Windows Forms hands it to the control's (and, with
    ' KeyPreview, the form's) KeyDown handlers.
    Function Press(c As Control, key As Keys) As KeyEventArgs
        Dim e As New KeyEventArgs(key)
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {e})
        Return e
    End Function

    ' A new empty folder for the test's files.
    Function TempDir() As String
        Dim d = Path.Combine(Path.GetTempPath(), "evverex-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(d)
        Return d
    End Function

    ' One data record of an .eep file: byte count, address, type 00, the bytes, the checksum.
    Function Record(address As Integer, ParamArray bytes() As Byte) As String
        Dim all As New List(Of Byte) From {CByte(bytes.Length), CByte(address \ 256), CByte(address And 255), 0}
        all.AddRange(bytes)
        Dim sum = 0
        For Each b In all
            sum += b
        Next
        all.Add(CByte((256 - sum Mod 256) And 255))
        Return ":" & String.Concat(all.Select(Function(b) b.ToString("X2")))
    End Function

    ' The bytes that an .eep file sets, by address, in record order; every checksum must add up.
    Function ReadEep(file As String) As List(Of KeyValuePair(Of Integer, Byte))
        Dim result As New List(Of KeyValuePair(Of Integer, Byte))
        Dim lines = IO.File.ReadAllLines(file)
        Assert.Equal(":00000001FF", lines.Last())
        For Each line In lines.Take(lines.Length - 1)
            Dim b = Enumerable.Range(0, (line.Length - 1) \ 2).Select(Function(i) Convert.ToByte(line.Substring(1 + 2 * i, 2), 16)).ToArray()
            Assert.Equal(0, b.Sum(Function(x) CInt(x)) Mod 256)
            Assert.Equal(0, CInt(b(3)))
            For i = 0 To b(0) - 1
                result.Add(New KeyValuePair(Of Integer, Byte)(b(1) * 256 + b(2) + i, b(4 + i)))
            Next
        Next
        Return result
    End Function

    ' What Save As writes now, by address.
    Function Saved(f As EvveRex.frmMain) As Dictionary(Of Integer, Byte)
        Dim file = Path.Combine(TempDir(), "saved.eep")
        Answer(Sub() f.SaveAsToolStripMenuItem.PerformClick(), file)
        Return ReadEep(file).ToDictionary(Function(p) p.Key, Function(p) p.Value)
    End Function

    ' Save As, then Open of the same file; returns what was saved, by address.
    Function SaveAndOpen(f As EvveRex.frmMain) As Dictionary(Of Integer, Byte)
        Dim bytes = Saved(f)
        Answer(Sub() f.OpenToolStripMenuItem.PerformClick(), f.SaveFileDialog1.FileName)
        Return bytes
    End Function

    Function Find(Of T As Control)(parent As Control, test As Func(Of T, Boolean)) As T
        For Each c As Control In parent.Controls
            If TypeOf c Is T AndAlso test(CType(c, T)) Then Return CType(c, T)
            Dim inner = Find(Of T)(c, test)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function
End Module
