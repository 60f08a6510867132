''' <summary>
''' Checks the patch and bank tabs, where a scroll bar picks the entry the controls edit and moving
''' it again reloads them from that entry's bytes. The last test saves without reopening, to show
''' that each setting rewrites only its own bits of a shared byte.
''' </summary>
Public Class PatchBankTests
    <Fact>
    Sub PatchNumberAndEffectStatesAreSavedAndShownAgain()
        Dim f = Ui.NewForm()
        f.tabMain.SelectedIndex = 1
        f.scrPatch.Value = 37
        Assert.Equal("Patch B3-3", f.labPatch.Text)
        f.spnMidiPC.Value = 100
        f.chkPatchF2.Checked = True
        f.chkPatchF9.Checked = True
        Dim bytes = Ui.SaveAndOpen(f)
        ' Each patch has a byte at 5 plus its index; with F9 checked, that PC byte also carries
        ' bit 7 (100 Or 128).
        Assert.Equal(100 Or 128, CInt(bytes(5 + 37)))
        Assert.Equal(2, CInt(bytes(130 + 37)))

        f.scrPatch.Value = 37
        Assert.Equal(100D, f.spnMidiPC.Value)
        Assert.True(f.chkPatchF2.Checked And f.chkPatchF9.Checked)
        Assert.False(f.chkPatchF1.Checked Or f.chkPatchF3.Checked)
        ' Patch 0 was never edited, so its PC and effect boxes read back clear.
        f.scrPatch.Value = 0
        Assert.Equal(0D, f.spnMidiPC.Value)
        Assert.False(f.chkPatchF2.Checked Or f.chkPatchF9.Checked)
        f.Dispose()
    End Sub

    <Fact>
    Sub BankRelaysAndLibraryMessagesAreSavedAndShownAgain()
        Dim f = Ui.NewForm()
        f.tabMain.SelectedIndex = 2
        f.scrBank.Value = 11
        Assert.Equal("Bank C2", f.labBank.Text)
        f.optBankRelay1On.Checked = True
        f.optBankRelay2Off.Checked = True
        f.chkBankLib1.Checked = True
        f.spnBankLib1.Value = 3
        f.chkBankLib2.Checked = True
        f.spnBankLib2.Value = 12
        Dim bytes = Ui.SaveAndOpen(f)
        ' Bank 11's relays go to 255 plus the bank and its library numbers to 397 plus the bank:
        ' 12 in the high half and 3 in the low, giving &HC3.
        Assert.Equal(&H31, CInt(bytes(255 + 11)))
        Assert.Equal(&HC3, CInt(bytes(397 + 11)))

        f.scrBank.Value = 11
        Assert.True(f.optBankRelay1On.Checked And f.optBankRelay2Off.Checked And f.optBankRelay3NC.Checked And f.optBankRelay4NC.Checked)
        Assert.Equal(3D, f.spnBankLib1.Value)
        Assert.Equal(12D, f.spnBankLib2.Value)
        f.Dispose()
    End Sub

    <Fact>
    Sub EachWriteKeepsTheOtherBitsOfItsByte()
        Dim f = Ui.NewForm()
        f.chkPatchF9.Checked = True
        f.spnMidiPC.Value = 5
        f.scrBank.Value = 5
        f.optBankRelay1On.Checked = True
        f.optBankRelay2Off.Checked = True
        ' Relay 1 goes On and then back to NC, and what remains at 260 is relay 2's &H20 alone, so
        ' each relay replaces only its own bits.
        f.optBankRelay1NC.Checked = True
        f.chkBankLib1.Checked = True
        f.spnBankLib1.Value = 3
        f.chkBankLib2.Checked = True
        f.spnBankLib2.Value = 12
        ' Unchecking library 1 clears the low half but keeps library 2's 12 in the high half,
        ' giving &HC0.
        f.chkBankLib1.Checked = False
        Dim bytes = Ui.Saved(f)
        ' Patch 0 is current, so its PC byte at 5 keeps F9's bit 7 after the PC of 5 is written.
        Assert.Equal(5 Or 128, CInt(bytes(5)))
        Assert.Equal(&H20, CInt(bytes(255 + 5)))
        Assert.Equal(&HC0, CInt(bytes(397 + 5)))
        f.Dispose()
    End Sub
End Class
