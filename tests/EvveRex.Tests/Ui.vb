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

    ' Runs the action and answers each dialog it opens, in order: a button's text, or a
    ' file's path for a file dialog. The captions of the answered dialogs go to Answered.
    Sub Answer(action As Action, ParamArray answers() As String)
        Dim queue As New Queue(Of String)(answers)
        Dim seen As New HashSet(Of Form)
        Dim timer As New Timer With {.Interval = 100}
        Answered.Clear()
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    If TypeOf f Is EvveRex.frmMain OrElse Not f.Visible OrElse seen.Contains(f) OrElse queue.Count = 0 Then Continue For
                    seen.Add(f)
                    Answered.Add(f.Text)
                    Dim reply = queue.Dequeue()
                    Dim box = Find(Of ComboBox)(f, Function(c) True)
                    If reply.Contains("/") Then
                        box.Text = reply
                        CType(f.AcceptButton, Button).PerformClick()
                    Else
                        Find(Of Button)(f, Function(b) b.Text.Replace("&", "") = reply).PerformClick()
                    End If
                    Exit For
                Next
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

    Function Find(Of T As Control)(parent As Control, test As Func(Of T, Boolean)) As T
        For Each c As Control In parent.Controls
            If TypeOf c Is T AndAlso test(CType(c, T)) Then Return CType(c, T)
            Dim inner = Find(Of T)(c, test)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function
End Module
