''' <summary>
''' Drives tab 6 of the main window, saves through Save As, reopens the same file, and checks both
''' the bytes at fixed addresses and what the controls show afterwards. The library test queues
''' replies with Ui.Answer, so each dialog and message box is handled in the order it opens.
''' </summary>
Public Class OtherTests
    <Fact>
    Sub OtherSettingsAreSavedAndShownAgain()
        Dim f = Ui.NewForm()
        f.tabMain.SelectedIndex = 6
        f.lstTapFsw.Text = "Shifted Fsw #2"
        f.lstTapCount.SelectedIndex = 3
        f.spnWaitAfterPC.Value = 120
        f.chkBacktrackOn.Checked = False
        f.lstAxeFxModel.SelectedIndex = 2
        f.chkAxeFxTuner.Checked = False
        Dim bytes = Ui.SaveAndOpen(f)
        Assert.Equal({7, 3}, {CInt(bytes(361)), CInt(bytes(362))})
        ' The wait of 120 is stored as is at 395.
        Assert.Equal({&HA3, 120, &H47}, {394, 395, 396}.Select(Function(a) CInt(bytes(a))))

        Assert.Equal("Shifted Fsw #2", f.lstTapFsw.Text)
        Assert.Equal(3, f.lstTapCount.SelectedIndex)
        Assert.Equal(120D, f.spnWaitAfterPC.Value)
        Assert.Equal(2, f.lstAxeFxModel.SelectedIndex)
        ' Boxes this test never touched are checked too, so a load that disturbs neighbouring
        ' settings would fail here.
        Assert.False(f.chkBacktrackOn.Checked Or f.chkAxeFxTuner.Checked Or f.chkBacktrackBank.Checked)
        Assert.True(f.chkBacktrackFx.Checked And f.chkFxShiftOffAfterPC.Checked And f.chkAxeFxTempo.Checked And f.chkCustomLast.Checked)
        f.Dispose()
    End Sub

    <Fact>
    Sub LibraryMessagesAreEditedSavedAndShownAgain()
        Dim f = Ui.NewForm()
        f.tabMain.SelectedIndex = 6
        ' Builds a dialog answer that fills the dialog's first text box and presses OK; the CType
        ' makes the lambda the Action(Of Form) that Ui.Answer runs through BeginInvoke.
        Dim typeAndOK = Function(lines As String()) CType(
            Sub(d As Form)
                Ui.Find(Of TextBox)(d, Function(t) True).Lines = lines
                Ui.Find(Of Button)(d, Function(b) b.Text = "OK").PerformClick()
            End Sub, Action(Of Form))
        Dim shown As String() = Nothing
        Dim readAndCancel As Action(Of Form) =
            Sub(d As Form)
                shown = Ui.Find(Of TextBox)(d, Function(t) True).Lines
                Ui.Find(Of Button)(d, Function(b) b.Text = "Cancel").PerformClick()
            End Sub

        Ui.Answer(Sub() f.butLibrary.PerformClick(), typeAndOK({"F0 00 01 74 03 12 F7", "b0 07 7f"}))
        Assert.Equal({"MIDI Message Library"}, Ui.Answered)
        ' OK counts as an unsaved change.
        Ui.Answer(Sub() f.NewToolStripMenuItem.PerformClick(), "Cancel")
        Assert.Equal({"EvveRex"}, Ui.Answered)
        ' A line that is not hex pairs is refused and the dialog stays open; Cancel keeps all.
        Ui.Answer(Sub() f.butLibrary.PerformClick(), typeAndOK({"01 G1"}), "OK", readAndCancel)
        ' The same caption appears three times: the library dialog, the message box refusing the
        ' line, and the dialog again, because it differs from the last form answered once the
        ' message box has closed.
        Assert.Equal({"MIDI Message Library", "MIDI Message Library", "MIDI Message Library"}, Ui.Answered)
        Assert.Equal("01 G1", shown(0))

        Dim bytes = Ui.SaveAndOpen(f)
        ' The two messages take 7 and 3 bytes; the stored counts end with a 0.
        Assert.Equal({7, 3, 0}, {1774, 1775, 1776}.Select(Function(a) CInt(bytes(a))))
        ' The messages are stored back to back from 1789, with a 0 after the last; the lower-case
        ' hex is taken as typed.
        Assert.Equal({&HF0, 0, 1, &H74, 3, &H12, &HF7, &HB0, 7, &H7F, 0}, Enumerable.Range(1789, 11).Select(Function(a) CInt(bytes(a))))
        Ui.Answer(Sub() f.butLibrary.PerformClick(), readAndCancel)
        ' Lines come back upper-cased from the stored bytes, with an empty third line after the
        ' two messages.
        Assert.Equal({"F0 00 01 74 03 12 F7", "B0 07 7F", ""}, shown.Take(3))
        f.Dispose()
    End Sub
End Class
