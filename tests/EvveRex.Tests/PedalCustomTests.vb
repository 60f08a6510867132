''' <summary>
''' Covers the pedal and custom-message tabs. Pedal settings are held per pedal: the option buttons
''' choose which pedal the controls show, and switching pedals reloads the values, which the tests
''' use to check the read side. The custom tests set fields, save and reopen, then check a run of
''' bytes from 378 and the controls shown again.
''' </summary>
Public Class PedalCustomTests
    <Fact>
    Sub PedalSettingsAreSavedAndShownAgain()
        Dim f = Ui.NewForm()
        f.tabMain.SelectedIndex = 4
        f.optPedal2.Checked = True
        f.spnPedalCcNum.Value = 11
        f.chkPedalSendCcAfterPC.Checked = True
        f.chkPedalSendLastValue.Checked = True
        f.spnPedalDeadToe.Value = 7
        f.chkPedalCcDisable.Checked = True
        f.spnPedalCcDisable.Value = 0
        f.chkPedalFullRange.Checked = True
        Dim bytes = Ui.SaveAndOpen(f)
        ' Pedal 2's CC number, after-PC byte, toe dead zone and disable value sit at 369, 371, 373
        ' and 377; &HFE is what send-last-value writes, as the next test shows for pedal 1 at 370.
        Assert.Equal({11, &HFE, 7, 0}, {369, 371, 373, 377}.Select(Function(a) CInt(bytes(a))))
        ' Only 2045 and 2047 are written at or above 2044.
        Assert.Equal({2045, 2047}, bytes.Keys.Where(Function(a) a >= 2044))

        f.optPedal2.Checked = True
        ' The heel dead zone was never set, yet it reads 5 after the reload.
        Assert.Equal({11D, 7D, 5D, 0D}, {f.spnPedalCcNum.Value, f.spnPedalDeadToe.Value, f.spnPedalDeadHeel.Value, f.spnPedalCcDisable.Value})
        Assert.True(f.chkPedalSendLastValue.Checked And f.chkPedalCcDisable.Checked And f.chkPedalFullRange.Checked)
        f.optPedal1.Checked = True
        ' Pedal 1 keeps its own values and none of the boxes set for pedal 2.
        Assert.Equal({7D, 5D}, {f.spnPedalCcNum.Value, f.spnPedalDeadToe.Value})
        Assert.False(f.chkPedalSendCcAfterPC.Checked Or f.chkPedalCcDisable.Checked Or f.chkPedalFullRange.Checked)
        f.Dispose()
    End Sub

    <Fact>
    Sub CcAfterPatchChangeReadsBackAsSet()
        Dim f = Ui.NewForm()
        ' Three encodings of pedal 1's after-PC byte: 255 when off, &HFE for send last value, and
        ' otherwise the value itself.
        For Each want In {255, &HFE, 64}
            f.chkPedalSendCcAfterPC.Checked = want <> 255
            f.chkPedalSendLastValue.Checked = want = &HFE
            If want = 64 Then f.spnPedalSendCcAfterPC.Value = 64
            Assert.Equal(want, CInt(Ui.Saved(f)(370)))
            ' Switching to pedal 2 and back makes the controls show pedal 1's stored setting
            ' rather than what was just clicked.
            f.optPedal2.Checked = True
            f.optPedal1.Checked = True
            Assert.Equal(want <> 255, f.chkPedalSendCcAfterPC.Checked)
            Assert.Equal(want = &HFE, f.chkPedalSendLastValue.Checked)
            ' The value spinner is enabled only in the explicit-value case.
            Assert.Equal(want = 64, f.spnPedalSendCcAfterPC.Enabled)
        Next
        f.Dispose()
    End Sub

    <Fact>
    Sub CustomMessagesAreSavedAndShownAgain()
        Dim f = Ui.NewForm()
        f.tabMain.SelectedIndex = 5
        f.spnCustomCcNum.Value = 20
        f.chkCustom3.Checked = True
        f.spnCustom3.Value = 64
        f.chkCustomOff.Checked = False
        f.optCustomMsgB.Checked = True
        ' The relay settings become visible once message B is selected.
        Assert.True(f.chkCustomRelays.Visible)
        f.chkCustomRelays.Checked = True
        ' Relay settings are kept per footswitch and chosen by this scroll bar; 2 reads Fsw #2.
        f.scrCustomRelay.Value = 2
        Assert.Equal("Fsw #2", f.labCustomRelay.Text)
        f.optCustomRelay3On.Checked = True
        Dim bytes = Ui.SaveAndOpen(f)
        Assert.Equal({20, 128, 255, 0, 8, 0, 30, &H44, 64, 0}, Enumerable.Range(378, 10).Select(Function(a) CInt(bytes(a))))

        Assert.Equal(20D, f.spnCustomCcNum.Value)
        Assert.True(f.chkCustom3.Checked)
        Assert.Equal(64D, f.spnCustom3.Value)
        Assert.False(f.chkCustomOff.Checked)
        f.optCustomMsgB.Checked = True
        Assert.True(f.chkCustomRelays.Checked)
        f.scrCustomRelay.Value = 2
        ' Relay 1 was never touched for footswitch 2 and reads NC.
        Assert.True(f.optCustomRelay3On.Checked And f.optCustomRelay1NC.Checked)
        f.Dispose()
    End Sub

    <Fact>
    Sub LibraryNumbersOnTheFirstMessage()
        Dim f = Ui.NewForm()
        f.tabMain.SelectedIndex = 5
        f.chkCustomLibrary.Checked = True
        ' Turning on library numbers unchecks the CC number option and shows the first library
        ' spinner.
        Assert.False(f.chkCustomCcNum.Checked)
        Assert.True(f.spnCustLib1.Visible)
        f.spnCustLib1.Value = 5
        f.chkCustom2.Checked = False
        Dim bytes = Ui.SaveAndOpen(f)
        ' The library number 5 lands at 382, after four leading bytes.
        Assert.Equal({129, 16, 1, 64, 5, 0, 0}, Enumerable.Range(378, 7).Select(Function(a) CInt(bytes(a))))
        ' chkCustom1 comes back checked, though this test never set it.
        Assert.True(f.chkCustomLibrary.Checked And f.chkCustom1.Checked)
        Assert.Equal(5D, f.spnCustLib1.Value)
        f.Dispose()
    End Sub
End Class
