''' <summary>
''' Checks the MIDI channel and bank select settings, which controls each lstMfcVersion choice
''' shows, and the text of the About box.
''' </summary>
Public Class WindowTests
    <Fact>
    Sub MidiChannelAndBankNumbersAreSavedAndShownAgain()
        Dim f = Ui.NewForm()
        f.spnMidiChan.Value = 10
        f.chkMidiMSB.Checked = False
        f.chkMidiLSB.Checked = True
        f.spnMidiLSB.Value = 5
        Dim bytes = Ui.SaveAndOpen(f)
        ' Channel 10 is stored as 9, the unchecked MSB as 255, and the LSB as set.
        Assert.Equal({9, 255, 5}, {2, 3, 4}.Select(Function(a) CInt(bytes(a))))
        Assert.Equal(10D, f.spnMidiChan.Value)
        Assert.False(f.chkMidiMSB.Checked Or f.spnMidiMSB.Enabled)
        Assert.True(f.chkMidiLSB.Checked)
        Assert.Equal(5D, f.spnMidiLSB.Value)
        f.Dispose()
    End Sub

    <Fact>
    Sub MfcVersionShowsAndHidesWhatItHas()
        Dim f = Ui.NewForm()
        f.tabMain.SelectedIndex = 6
        f.lstMfcVersion.SelectedIndex = 1
        ' Index 1 hides both groups and the library button; index 2 shows the groups, and only
        ' index 3 adds the library button.
        Assert.False(f.grpAxeFx.Visible Or f.grpBacktracking.Visible Or f.butLibrary.Visible)
        f.lstMfcVersion.SelectedIndex = 2
        Assert.True(f.grpAxeFx.Visible And f.grpBacktracking.Visible)
        Assert.False(f.butLibrary.Visible)
        f.lstMfcVersion.SelectedIndex = 3
        Assert.True(f.butLibrary.Visible)
        f.Dispose()
    End Sub

    <Fact>
    Sub AboutShowsTheVersionAndTheSettingsVersion()
        Dim f = Ui.NewForm()
        Dim text As String = Nothing
        Ui.Answer(Sub() f.AboutToolStripMenuItem.PerformClick(),
                  CType(Sub(d As Form)
                            ' The About dialog's text is read from its non-public msgbox_text
                            ' field by reflection, and the dialog is then closed directly instead
                            ' of through a button.
                            text = CStr(d.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(d))
                            d.Close()
                        End Sub, Action(Of Form)))
        Assert.Contains("version 1.0 Beta", text)
        Assert.Contains("settings files in version 1.1", text)
        f.Dispose()
    End Sub
End Class
