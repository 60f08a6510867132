''' <summary>
''' Checks the effect editor through the form: each test sets controls for one or more effect slots
''' picked with scrEffect, saves through the Ui helpers, and asserts on raw addresses of the saved
''' image. The layout they pin down puts each effect's six bytes at 280 plus six times the slot
''' index (slot 0 at 280, slot 1 at 286, slot 2 at 292) and has two neighbouring effects share one
''' group byte.
''' </summary>
Public Class EffectTests
    <Fact>
    Sub EffectMessagesRelaysModesAndGroupsAreSavedAndShownAgain()
        Dim f = Ui.NewForm()
        ' Tab 3 is the effect page; scrEffect is zero-based, so value 2 is labelled F3.
        f.tabMain.SelectedIndex = 3
        f.scrEffect.Value = 2
        Assert.Equal("Effect F3", f.labEffect.Text)
        f.spnEffectCCaNum.Value = 40
        f.spnEffectCCaOff.Value = 10
        f.spnEffectCCaOn.Value = 90
        f.chkEffectCCbRelays.Checked = True
        f.optEffectRelay1On.Checked = True
        ' Relay 1 is set before switching to the on-relays view and relay 4 after it, so after
        ' reopening each view must show its own choice.
        f.optEffectOnRelays.Checked = True
        f.optEffectRelay4Off.Checked = True
        f.chkEffectMomentary.Checked = True
        f.chkMeGroup2.Checked = True
        Dim bytes = Ui.SaveAndOpen(f)
        ' Slot 2 spans 292 to 297: CC number, off and on values, then the three bytes the relay
        ' box and relay options set.
        Assert.Equal({40, 10, 90, 128, &H11, &H80}, Enumerable.Range(292, 6).Select(Function(a) CInt(bytes(a))))
        Assert.Equal(4, CInt(bytes(358)))
        ' Slot 2's group goes in byte 364, the byte it shares with slot 3.
        Assert.Equal(&H12, CInt(bytes(364)))

        ' SaveAndOpen reloads the form, so reselecting slot 2 shows the values read back from the
        ' file.
        f.scrEffect.Value = 2
        Assert.Equal({40D, 10D, 90D}, {f.spnEffectCCaNum.Value, f.spnEffectCCaOff.Value, f.spnEffectCCaOn.Value})
        Assert.True(f.chkEffectCCbRelays.Checked And f.optEffectRelay1On.Checked And f.optEffectRelay4NC.Checked)
        f.optEffectOnRelays.Checked = True
        Assert.True(f.optEffectRelay4Off.Checked And f.optEffectRelay1NC.Checked)
        Assert.True(f.chkEffectMomentary.Checked And f.chkMeGroup2.Checked)
        f.scrEffect.Value = 1
        ' Slot 1 was never edited and still holds its defaults 26, 0 and 127.
        Assert.Equal({26D, 0D, 127D}, {f.spnEffectCCaNum.Value, f.spnEffectCCaOff.Value, f.spnEffectCCaOn.Value})
        Assert.False(f.chkEffectCCbRelays.Checked Or f.chkEffectMomentary.Checked)
        f.scrEffect.Value = 3
        Assert.Equal(29D, f.spnEffectCCaNum.Value)
        Assert.False(f.chkEffectCCbRelays.Checked Or f.chkMeGroup2.Checked)
        f.Dispose()
    End Sub

    <Fact>
    Sub LibraryCc32ModesAndGroupsFollowTheirRules()
        Dim f = Ui.NewForm()
        ' Library messages: bit7 + 1 and library numbers, and no CC number.
        f.chkEffectLibrary.Checked = True
        ' Turning library mode on clears the CC-number box of the shown slot.
        Assert.False(f.chkEffectCCaNum.Checked)
        f.spnEffectLibOff.Value = 3
        f.spnEffectLibOn.Value = 15
        ' CC 32 is skipped from below and from above.
        f.scrEffect.Value = 1
        f.spnEffectCCaNum.Value = 31
        f.spnEffectCCaNum.Value = 32
        Assert.Equal(33D, f.spnEffectCCaNum.Value)
        f.spnEffectCCaNum.Value = 32
        ' Coming down from 33 the skip lands on 31, the value later found in slot 1's byte 286.
        Assert.Equal(31D, f.spnEffectCCaNum.Value)
        ' F9's modes and groups, and FX-Shift's groups.
        f.scrEffect.Value = 8
        f.chkEffectMomentary.Checked = True
        f.chkMeGroup3.Checked = True
        ' Value 10 is past F9 and is labelled FX-Shift instead of an F number.
        f.scrEffect.Value = 10
        Assert.Equal("FX-Shift", f.labEffect.Text)
        f.chkMeGroup2.Checked = True
        ' An even and an odd effect share a group byte.
        f.scrEffect.Value = 4
        f.chkMeGroup4.Checked = True
        f.scrEffect.Value = 5
        f.chkMeGroup1.Checked = True
        Dim bytes = Ui.Saved(f)
        ' Slot 0 at 280 holds 129 followed by the library off and on numbers 3 and 15.
        Assert.Equal({129, 3, 15}, Enumerable.Range(280, 3).Select(Function(a) CInt(bytes(a))))
        Assert.Equal(31, CInt(bytes(286)))
        Assert.Equal(&HB7, CInt(bytes(394)))
        Assert.Equal(&H34, CInt(bytes(367)))
        Assert.Equal(&H18, CInt(bytes(365)))
        ' F9's momentary mode is stored elsewhere, so byte 358, which held slot 2's mode in the
        ' other test, stays 0.
        Assert.Equal(0, CInt(bytes(358)))
        f.Dispose()
    End Sub
End Class
