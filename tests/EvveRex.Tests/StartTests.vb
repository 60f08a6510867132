''' <summary>
''' A first start with an empty ShowBeta shows the WARNING notice, opens on default MIDI settings
''' and records "11", so the next start shows nothing.
''' </summary>
Public Class StartTests
    <Fact>
    Sub OpensOnDefaultsWithBetaNoticeOncePerSettingsVersion()
        Dim f As EvveRex.frmMain = Nothing
        Ui.Answer(Sub() f = Ui.NewForm(""), "OK")
        Assert.Equal({"WARNING"}, Ui.Answered)
        Assert.Equal("MFC v2.2", f.lstMfcVersion.Text)
        Assert.Equal(1D, f.spnMidiChan.Value)
        Assert.True(f.chkMidiMSB.Checked)
        Assert.Equal(0D, f.spnMidiMSB.Value)
        Assert.False(f.chkMidiLSB.Checked)
        f.Dispose()
        Assert.Equal("11", EvveRex.My.Settings.ShowBeta)

        Ui.Answer(Sub() f = Ui.NewForm("11"))
        ' With no answers queued, any dialog would be cancelled and its caption recorded, so an
        ' empty list means none opened.
        Assert.Empty(Ui.Answered)
        f.Dispose()
    End Sub
End Class
