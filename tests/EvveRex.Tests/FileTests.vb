''' <summary>
''' Drives the File menu, the close paths and the keyboard shortcuts against Intel HEX files in a
''' temporary folder. Input files are built from Ui.Record lines plus an end-of-file record, opened
''' through the menu with dialog answers queued by Ui.Answer, and checked both in the controls and
''' in the records Save or Save As writes, read back with Ui.ReadEep. Ui.Answered shows which
''' prompts came up, so a save that asked can be told from one that did not.
''' </summary>
Public Class FileTests
    Const Product = "EvveRex"

    ''' <summary>
    ''' Appends the standard end-of-file record after the given lines, so each test file ends the
    ''' same way.
    ''' </summary>
    Shared Function WriteEep(ParamArray lines() As String) As String
        Dim file = Path.Combine(Ui.TempDir(), "in.eep")
        IO.File.WriteAllLines(file, lines.Concat({":00000001FF"}))
        Return file
    End Function

    <Fact>
    Sub OpenShowsEveryRegionAndSaveWritesTheSameFile()
        Dim file = WriteEep(Ui.Record(2, 5), Ui.Record(280, 40, 10, 90))
        Dim f = Ui.NewForm()
        Ui.Answer(Sub() f.OpenToolStripMenuItem.PerformClick(), file)
        ' Address 2 holds 5 and the channel box shows 6, one above the stored value.
        Assert.Equal(6D, f.spnMidiChan.Value)
        Assert.Equal(40D, f.spnEffectCCaNum.Value)
        Assert.Equal(10D, f.spnEffectCCaOff.Value)
        Assert.Contains("in.eep", f.Text)

        ' With a file open, Save writes back to it after a single confirmation, answered OK.
        Ui.Answer(Sub() f.SaveToolStripMenuItem.PerformClick(), "OK")
        Assert.Equal({Product}, Ui.Answered)
        Dim saved = Ui.ReadEep(file)
        Assert.Equal(CByte(5), saved.First(Function(p) p.Key = 2).Value)
        Assert.Equal(CByte(40), saved.First(Function(p) p.Key = 280).Value)
        ' A three-byte record at 280 fills 280 to 282, so 90 sits at 282.
        Assert.Equal(CByte(90), saved.First(Function(p) p.Key = 282).Value)
        f.Dispose()
    End Sub

    <Fact>
    Sub OpenWithABadLineSkipsItOnYesAndDropsTheReadOnNo()
        Dim bad = Ui.Record(3, 9)
        ' Replacing the last two hex digits with 00 breaks the record's checksum while keeping its
        ' length.
        bad = bad.Substring(0, bad.Length - 2) & "00"
        Dim file = WriteEep(Ui.Record(2, 5), bad, Ui.Record(280, 40), bad, Ui.Record(2045, 0))
        Dim f = Ui.NewForm()
        ' Yes skips the broken lines and keeps the rest: address 3 never reaches the MSB box,
        ' which stays 0.
        Ui.Answer(Sub() f.OpenToolStripMenuItem.PerformClick(), file, "Yes")
        Assert.Equal(6D, f.spnMidiChan.Value)
        Assert.Equal(0D, f.spnMidiMSB.Value)
        Assert.Equal(40D, f.spnEffectCCaNum.Value)
        ' Full range for pedal 2 only: Save As writes its two records and none for pedal 1.
        Dim saved = Path.Combine(Ui.TempDir(), "out.eep")
        Ui.Answer(Sub() f.SaveAsToolStripMenuItem.PerformClick(), saved)
        Dim addresses = Ui.ReadEep(saved).Select(Function(p) p.Key).ToList()
        Assert.Equal({2045, 2047}, addresses.Where(Function(a) a >= 2044))

        ' No drops everything read, good lines included, and the title falls back to the product
        ' name alone.
        Ui.Answer(Sub() f.OpenToolStripMenuItem.PerformClick(), file, "No")
        Assert.Equal(1D, f.spnMidiChan.Value)
        Assert.Equal(25D, f.spnEffectCCaNum.Value)
        Assert.Equal(Product, f.Text)
        ' The dropped file is not the one Save writes to: Save asks for a name.
        Dim before = IO.File.ReadAllText(file)
        Ui.Answer(Sub() f.SaveToolStripMenuItem.PerformClick())
        Assert.Equal(before, IO.File.ReadAllText(file))
        f.Dispose()
    End Sub

    ' A moved selector must not let ShowSettings write over what Open just read.
    <Fact>
    Sub OpenAfterMovingASelectorShowsAndSavesTheFilesValues()
        ' Address 4 feeds the LSB box, 361 and 362 the tap footswitch and press count, and 396 the
        ' Axe-Fx model.
        Dim file = WriteEep(Ui.Record(4, 5), Ui.Record(361, 7, 3), Ui.Record(396, &H47))
        Dim f = Ui.NewForm()
        f.scrPatch.Value = 1
        Ui.Answer(Sub() f.OpenToolStripMenuItem.PerformClick(), file)
        Assert.True(f.chkMidiLSB.Checked)
        Assert.Equal(5D, f.spnMidiLSB.Value)
        Assert.Equal("Shifted Fsw #2", f.lstTapFsw.Text)
        Assert.Equal("3 presses", f.lstTapCount.Text)
        Assert.Equal(2, f.lstAxeFxModel.SelectedIndex)
        ' The saved image must carry the same four bytes the file supplied.
        Dim saved = Ui.Saved(f)
        Assert.Equal({5, 7, 3, &H47}, {saved(4), saved(361), saved(362), saved(396)}.Select(Function(b) CInt(b)))
        f.Dispose()
    End Sub

    ' Each kind of bad line asks, and No drops the whole read back to the defaults.
    <Theory>
    <InlineData(":010002")>
    <InlineData(":0100020105F7")>
    <InlineData(":0100020005F7")>
    <InlineData(":0200020005F7")>
    <InlineData(":0207FF000505EE")>
    <InlineData(":0101F4000505")>
    Sub EveryKindOfBadLineAsks(bad As String)
        ' The bad line follows a valid record for address 2, so the channel box shows whether good
        ' earlier lines were dropped too.
        Dim file = WriteEep(Ui.Record(2, 5), bad)
        Dim f = Ui.NewForm()
        Ui.Answer(Sub() f.OpenToolStripMenuItem.PerformClick(), file, "No")
        ' Two prompts are recorded, the Open one first, then one under the product name.
        Assert.Equal({"Open", Product}, Ui.Answered)
        Assert.Equal(1D, f.spnMidiChan.Value)
        Assert.Equal(Product, f.Text)
        f.Dispose()
    End Sub

    <Fact>
    Sub SaveAsWritesTheRegionsOfTheSelectedVersion()
        Dim f = Ui.NewForm()
        Dim file = Path.Combine(Ui.TempDir(), "v15.eep")
        f.lstMfcVersion.SelectedIndex = 1
        Ui.Answer(Sub() f.SaveAsToolStripMenuItem.PerformClick(), file)
        ' Records must come out in ascending order, leaving out 255 to 279, 363 to 367 and 376 to
        ' 393.
        Dim expected = Enumerable.Range(0, 255).Concat(Enumerable.Range(280, 83)).Concat(Enumerable.Range(368, 8)).Concat({394, 395})
        Assert.Equal(expected, Ui.ReadEep(file).Select(Function(p) p.Key))
        Assert.Contains("v15.eep", f.Text)

        file = Path.Combine(Ui.TempDir(), "v22.eep")
        f.lstMfcVersion.SelectedIndex = 3
        Ui.Answer(Sub() f.SaveAsToolStripMenuItem.PerformClick(), file)
        ' Range(1774, 15) and Range(1789, 255) together cover 1774 to 2043; the keys are sorted
        ' first, so only the set of addresses is checked.
        expected = Enumerable.Range(0, 422).Concat(Enumerable.Range(1774, 15)).Concat(Enumerable.Range(1789, 255))
        Assert.Equal(expected, Ui.ReadEep(file).Select(Function(p) p.Key).OrderBy(Function(a) a))
        f.Dispose()
    End Sub

    <Fact>
    Sub NewAsksThenResetsToTheDefaults()
        Dim f = Ui.NewForm()
        f.spnMidiChan.Value = 5
        ' Cancel on the unsaved-changes question leaves the edit in place.
        Ui.Answer(Sub() f.NewToolStripMenuItem.PerformClick(), "Cancel")
        Assert.Equal(5D, f.spnMidiChan.Value)
        ' Yes, then cancelling Save As, keeps the changes too.
        Ui.Answer(Sub() f.NewToolStripMenuItem.PerformClick(), "Yes")
        ' Two answers are used, the question and the Save As dialog, which gets no file name.
        Assert.Equal(2, Ui.Answered.Count)
        Assert.Equal(5D, f.spnMidiChan.Value)
        Ui.Answer(Sub() f.NewToolStripMenuItem.PerformClick(), "No")
        Assert.Equal(1D, f.spnMidiChan.Value)
        Assert.Equal(Product, f.Text)
        ' Nothing unsaved now: New asks nothing.
        Ui.Answer(Sub() f.NewToolStripMenuItem.PerformClick())
        Assert.Empty(Ui.Answered)
        f.Dispose()
    End Sub

    <Fact>
    Sub ExitAndClosingAskOnceAndCancelKeepsTheWindow()
        Dim f = Ui.NewForm()
        f.spnMidiChan.Value = 5
        ' Closing the window directly raises the same question as Exit.
        Ui.Answer(Sub() f.Close(), "Cancel")
        Assert.False(f.IsDisposed)
        Assert.True(f.Visible)
        Ui.Answer(Sub() f.ExitToolStripMenuItem.PerformClick(), "No")
        Assert.Equal({Product}, Ui.Answered)
        ' No discards the change and disposes the form, so no Dispose call follows.
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Sub KeysAndShortcutsDoWhatTheMenuDoes()
        Dim dir = Ui.TempDir()
        Dim opener = Path.Combine(dir, "xdg-open")
        ' A small xdg-open script placed first on PATH writes the URL it is given to a file named
        ' url, so the help link can be checked without a browser.
        IO.File.WriteAllText(opener, "#!/bin/sh" & vbLf & "echo ""$1"" > """ & dir & "/url""" & vbLf)
        Process.Start("chmod", "+x " & opener).WaitForExit()
        Environment.SetEnvironmentVariable("PATH", dir & ":" & Environment.GetEnvironmentVariable("PATH"))

        Dim f = Ui.NewForm()
        Dim file = Path.Combine(dir, "keys.eep")
        Assert.True(f.KeyPreview)
        ' With no file open, Ctrl+S asks for a name as Save As does; SuppressKeyPress shows the
        ' form handled the key.
        Ui.Answer(Sub() Assert.True(Ui.Press(f, Keys.Control Or Keys.S).SuppressKeyPress), file)
        Assert.True(IO.File.Exists(file))

        f.tabMain.SelectedIndex = 3
        Assert.True(Ui.Press(f, Keys.F1).SuppressKeyPress)
        ' Enter in a number box goes no further.
        Assert.True(Ui.Press(f.spnWaitAfterPC, Keys.Enter).SuppressKeyPress)
        Dim url = Path.Combine(dir, "url")
        ' The script runs in its own process, so the test polls for the url file up to 50 times
        ' 100 ms, five seconds.
        For i = 1 To 50
            If IO.File.Exists(url) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        ' The anchor follows the selected tab, here the effect page chosen above.
        Assert.EndsWith("#effect_settings", IO.File.ReadAllText(url).Trim())
        f.Dispose()
    End Sub
End Class
