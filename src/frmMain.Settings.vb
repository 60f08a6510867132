' Keeps the MFC settings image in the shared Data byte array, plus the MsgData and MsgSize library
' arrays, and binds the form's controls to it both ways. On load, LoadDefaults writes a default
' image, and ShowSettings with the Display routines copies its bytes into controls, decoding flag
' bits, relay bit pairs, nibbles and sentinel bytes. Change handlers write back through SetData
' and SetDataBit, which act only while bSetData is True and then set bSettingsDirty. The Display
' routines clear bSetData while they set controls, so the events this raises write nothing. Scroll
' bars and option buttons pick which patch, bank, effect, pedal or message the shared controls
' edit.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ' Set to true only after initializing form
    Private bSetData As Boolean = False
    Private strFileNow As String = ""
    ''' <summary>
    ''' One full-range flag per pedal: index 0 for pedal 1 and 1 for pedal 2, as picked by
    ''' optPedal1. It is held here rather than in Data and reset by LoadDefaults.
    ''' </summary>
    Private PedalFullRange(1) As Boolean

    ' Load default settings
    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim strVer As String

        ' Takes the icon associated with the running executable, so the window shows the same icon
        ' as the program file.
        Me.Icon = System.Drawing.Icon.ExtractAssociatedIcon(Application.ExecutablePath)

        ' bSetData stays False while the lists are filled, the defaults loaded and the controls
        ' set, so the change events these steps raise do not write into Data. The Display routines
        ' inside ShowSettings also switch it off and on themselves.
        bSetData = False
        LoadLists()
        LoadDefaults()
        ShowSettings()
        ' Cleared after the display so that the freshly loaded defaults do not count as unsaved
        ' changes.
        bSettingsDirty = False
        ' Enable control from here on
        bSetData = True

        ' Joins the version and revision bytes as text; with the defaults of 1 and 1 this gives
        ' "11".
        strVer = Data(0).ToString & Data(1).ToString
        ' The new text is stored in the ShowBeta user setting before the notice, so the notice is
        ' not shown again while the setting keeps this text.
        If My.Settings.ShowBeta <> strVer Then
            My.Settings.ShowBeta = strVer
            MessageBox.Show("This software is still in beta and has not been fully tested." & vbLf & vbLf & "Please report any problems to info@support.example", "WARNING", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    ' Populate dropdowns
    Private Sub LoadLists()
        ' Fills the lists whose indexes the handlers store directly, so the order of the entries
        ' is part of the data format.
        Dim intLoop As Integer

        ' Tap footswitches
        For intLoop = 0 To 9
            ' Indexes 0 to 4 are footswitches 1 to 5 and indexes 5 to 9 the shifted ones 1 to 5.
            ' lstTapFsw_SelectedIndexChanged stores index + 1, so the stored footswitch number
            ' runs 1 to 10.
            If intLoop < 5 Then
                lstTapFsw.Items.Add("Footswitch #" & (intLoop + 1).ToString)
            Else
                lstTapFsw.Items.Add("Shifted Fsw #" & (intLoop - 4).ToString)
            End If
            ' Each count entry's index equals its press count, with 0 meaning off, because
            ' lstTapCount_SelectedIndexChanged stores the index itself.
            If intLoop = 0 Then
                lstTapCount.Items.Add("(Off)")
            ElseIf intLoop = 1 Then
                lstTapCount.Items.Add("1 press")
            Else
                lstTapCount.Items.Add(intLoop.ToString & " presses")
            End If
        Next
        ' These selections match the default tap footswitch 5 and count 2. Their change events
        ' write nothing because bSetData is still False.
        lstTapFsw.SelectedIndex = 4
        lstTapCount.SelectedIndex = 2

        ' AxeFx type
        lstAxeFxModel.Items.Add("Axe-FX II")
        lstAxeFxModel.Items.Add("Axe-FX II XL")
        lstAxeFxModel.Items.Add("Axe-FX II XL+")
        ' The model order must match the codes {3, 6, 7} that lstAxeFxModel_SelectedIndexChanged
        ' and DisplayOther map to these indexes.
        lstAxeFxModel.SelectedIndex = 0

        ' MFC
        lstMfcVersion.Items.Add("MFC v1.1")
        lstMfcVersion.Items.Add("MFC v1.5")
        lstMfcVersion.Items.Add("MFC v2.1")
        lstMfcVersion.Items.Add("MFC v2.2")
        ' Selecting the version raises lstMfcVersion_SelectedIndexChanged, which sets the
        ' visibility of the version-specific controls before the form appears.
        lstMfcVersion.SelectedIndex = v2p2
    End Sub

    ' Default MFC settings
    Private Sub LoadDefaults()
        ' Writes the default image into Data and clears the library arrays and the pedal
        ' full-range flags. Data must already be large enough for every address used below.
        Dim intLoop As Integer

        ' General
        Data(0) = 1 ' Version number
        Data(1) = 1 ' Revision number
        ' The channel byte is zero-based, and ShowSettings adds 1 for display. A bank byte not
        ' below bit7 means that bank message is off, so 255 disables LSB while 0 sends MSB 0.
        Data(dMidiChan) = 0 ' Midi Channel
        Data(dMidiMSB) = 0 ' Midi Bank MSB (bit7 = disable)
        Data(dMidiLSB) = 255 ' Midi Bank LSB (bit7 = disable)

        ' Patches
        For intLoop = 0 To 124
            ' There are 125 patches, and each patch byte holds its program number in bits 0 to 6
            ' (bit7 is F9). So patch n starts on program n with no effects on.
            Data(dPatchNum0 + intLoop) = intLoop ' Patch numbers
            Data(dPatchFx1 + intLoop) = 0 ' Patch effects
        Next intLoop

        ' Relays
        Data(dBankRelay0) = Convert.ToByte("11110000", 2) ' All relays off
        ' Relay bytes follow DisplayBank's layout: bits 4 to 7 mark relays 1 to 4 as set, and bits
        ' 0 to 3 give their off or on state. So 11110000 sets all four relays off, and 11110001
        ' does the same with relay 1 on.
        Data(256) = Convert.ToByte("11110000", 2) ' Not used
        Data(257) = Convert.ToByte("11110001", 2) ' All relays latch off no bank
        Data(258) = Convert.ToByte("11110010", 2) ' All relays latch on no bank
        Data(259) = Convert.ToByte("11110011", 2) ' All relays pulse

        ' Banks of 4 footswitches
        For intLoop = 5 To 24
            ' The remaining bank relay bytes start at 0, which DisplayBank shows as No Change for
            ' every relay.
            Data(dBankRelay0 + intLoop) = 0 ' Footswitch relays
        Next intLoop

        ' Effects
        Data(dCcFx0) = 25 ' Effect CC ON/OFF
        ' Each effect uses six consecutive bytes from dCcFx0, which DisplayEffect reads as CC A
        ' number, off, on, then CC B number, off, on. By that reading the first effect sends CC 25
        ' with off 0 and on 127. The 255 in its fourth byte means no CC B, because it is neither a
        ' CC number below bit7 nor the relay mark bit7.
        Data(281) = 0 ' Effect CC Off
        Data(282) = 127 ' Effect CC On
        Data(283) = 255 ' Effect Relays Off
        Data(284) = 0 ' Effect Library Off
        Data(285) = 0 ' Effect Library On

        Data(286) = 26 ' Effect CC ON/OFF
        Data(287) = 0 ' Effect CC Off
        Data(288) = 127 ' Effect CC On
        Data(289) = 255 ' Effect Relays Off
        Data(290) = 0 ' Effect Library Off
        Data(291) = 0 ' Effect Library On

        Data(292) = 36 ' Effect CC ON/OFF
        Data(293) = 127 ' Effect CC Off
        Data(294) = 0 ' Effect CC On
        Data(295) = 255 ' Effect Relays Off
        Data(296) = 0 ' Effect Library Off
        Data(297) = 0 ' Effect Library On

        ' Read by the same six-byte layout, this block has CC A 29 with its off value unchecked
        ' (255) and on 0, and CC B 28 with off 0 and on 127.
        Data(298) = 29 ' Effect CC ON/OFF
        Data(299) = 255 ' Effect Relays OFF
        Data(300) = 0 ' Effect Library Off
        Data(301) = 28 ' Effect CC Off
        Data(302) = 0 ' Effect CC On
        Data(303) = 127 ' Effect Library On

        Data(304) = 18 ' Effect CC ON/OFF
        Data(305) = 0 ' Effect CC Off
        Data(306) = 127 ' Effect CC On
        Data(307) = 255 ' Effect Relays Off
        Data(308) = 0 ' Effect Library Off
        Data(309) = 0 ' Effect Library On

        Data(310) = 113 ' Effect CC ON/OFF
        Data(311) = 0 ' Effect CC Off
        Data(312) = 127 ' Effect CC On
        Data(313) = 255 ' Effect Relays Off
        Data(314) = 0 ' Effect Library Off
        Data(315) = 0 ' Effect Library On

        Data(316) = 27 ' Effect CC ON/OFF
        Data(317) = 0 ' Effect CC Off
        Data(318) = 127 ' Effect CC On
        Data(319) = 255 ' Effect Relays Off
        Data(320) = 0 ' Effect Library Off
        Data(321) = 0 ' Effect Library On

        Data(322) = 50 ' Effect CC ON/OFF
        Data(323) = 0 ' Effect CC Off
        Data(324) = 127 ' Effect CC On
        Data(325) = 255 ' Effect Relays Off
        Data(326) = 0 ' Effect Library Off
        Data(327) = 0 ' Effect Library On

        Data(328) = 17 ' Effect CC ON/OFF
        Data(329) = 127 ' Effect CC Off
        Data(330) = 0 ' Effect CC On
        Data(331) = 255 ' Effect Relays Off
        Data(332) = 0 ' Effect Library Off
        Data(333) = 0 ' Effect Library On

        ' By the same reading, CC A is 64 with off unchecked and on 127, and CC B is 65 with off 0
        ' and on 127.
        Data(334) = 64 ' Effect CC ON/OFF
        Data(335) = 255 ' Effect Relays Off
        Data(336) = 127 ' Effect CC Off
        Data(337) = 65 ' Effect CC On
        Data(338) = 0 ' Effect Library Off
        Data(339) = 127 ' Effect Library On

        Data(340) = 29 ' Effect CC ON/OFF
        Data(341) = 255 ' Effect Relays Off
        Data(342) = 127 ' Effect Library Off
        Data(343) = 28 ' Effect CC Off
        Data(344) = 0 ' Effect CC On
        Data(345) = 127 ' Effect Library On

        Data(346) = 69 ' Effect CC ON/OFF
        Data(347) = 127 ' Effect CC Off
        Data(348) = 0 ' Effect CC On
        Data(349) = 255 ' Effect Relays Off
        Data(350) = 0 ' Effect Library Off
        Data(351) = 0 ' Effect Library On

        Data(352) = 255 ' Effect user slot 11
        Data(353) = 0
        Data(354) = 0
        Data(355) = 255 ' Effect user slot 12
        Data(356) = 0
        Data(357) = 0

        ' The mode bytes hold one bit per effect F1 to F8, bit n for effect index n. F9's modes
        ' sit in dFlags11 instead.
        Data(dFxMomentary) = 0 ' Momentary effects mode
        ' By that bit rule, the bits 0 to 3 set here turn on send-after-PC for effects F1 to F4.
        Data(dFxAfterPC) = Convert.ToByte("00001111", 2) ' Send all effects after PC change
        Data(dFxPersist) = 0 ' No Persistent effects
        ' Footswitch numbers are 1-based and counts are plain press counts, so DisplayOther turns
        ' these into list indexes 4 and 2.
        Data(dTapFswNum) = &H5 ' TAP switch #5
        Data(dTapFxCount) = &H2 ' TAP count 2 presses

        ' Each group byte holds two effects, the even effect index in the low nibble and the odd
        ' one in the high nibble, one bit per group. F9 and FX-Shift share byte 367 as its low and
        ' high nibble.
        Data(dMeGroupFx12) = 0 ' Effect groups
        Data(364) = Convert.ToByte("00010000", 2) ' Effect groups
        Data(365) = 0 ' Effect groups
        Data(366) = Convert.ToByte("00100010", 2) ' Effect groups
        Data(367) = Convert.ToByte("00010000", 2) ' Effect groups

        ' Pedal settings are byte pairs, the first byte for pedal 1 and the next for pedal 2,
        ' addressed through PedalAddress. Pedal 1 uses CC 7 and pedal 2 uses CC 4.
        Data(dPedalCcNum) = 7 ' Default pedal setup
        Data(369) = 4
        ' For after-PC, 255 is off, &HFE sends the last value, and anything below bit7 is sent as
        ' is. So pedal 2 starts out sending 0.
        Data(dPedalAfterPC) = 255
        Data(371) = 0
        ' Toe and heel dead zones start at 5 for both pedals; DisplayPedals loads only values up
        ' to &H19.
        Data(dPedalToeDead) = 5
        Data(373) = 5
        Data(dPedalHeelDead) = 5
        Data(375) = 5
        ' A panic value of 255 is off for pedal 1, while pedal 2 sends 0.
        Data(dPedalPanicVal) = 255
        Data(377) = 0

        ' dCustomCcNum and the byte after it are the CC numbers of messages A and B, both 16 here.
        Data(dCustomCcNum) = 16 ' Default custom messages
        Data(379) = 16
        ' The values then interleave from dCustomCcVal0, two bytes per slot (no footswitch, then
        ' footswitches 1 to 6): the even byte for message A and the odd byte for message B.
        ' DisplayCustom reads footswitch 1 at 382 and 383, so message A sends 8 there and message
        ' B sends 0.
        Data(dCustomCcVal0) = 56
        Data(381) = 64
        Data(382) = &H8
        Data(383) = 0
        Data(384) = 30
        Data(385) = 38
        Data(386) = 43
        Data(387) = 51
        Data(388) = 68
        Data(389) = 76
        Data(390) = 81
        Data(391) = 89
        Data(392) = 94
        Data(393) = 102

        ' Flag bits as the handlers use them: bit0 FX-Shift off after PC; bit1, bit2 and bit3 F9
        ' send-after-PC, momentary and persistent; bit4 to bit6 backtracking on, effects and bank;
        ' bit7 custom last value. 10110011 sets bits 0, 1, 4, 5 and 7.
        Data(dFlags11) = Convert.ToByte("10110011", 2)
        ' The high bits are tuner (bit7) and tempo (bit6), and the low nibble is the model code.
        ' 11000000 + 3 = 195 selects the first model in DisplayOther.
        Data(dFlagsAxeFX) = Convert.ToByte("11000000", 2) + &H3 ' Axe-Fx tuner on, tempo on, model II
        Data(dWaitAfterPC) = 10

        ' Banks of 4 footswitches
        For intLoop = 0 To 24
            ' A bank MIDI byte of 0 means neither library message is sent, since a nibble of 0 is
            ' read as unchecked.
            Data(dBankMidi0 + intLoop) = 0 ' Footswitch bank MIDI message
        Next intLoop

        ' Library contents are 255 message bytes and 15 sizes, all zero, which butLibrary_Click
        ' hands to frmLibrary.
        For intLoop = 0 To 254
            MsgData(intLoop) = 0
        Next intLoop
        For intLoop = 0 To 14
            MsgSize(intLoop) = 0
        Next intLoop

        ' Full range
        PedalFullRange(0) = False
        PedalFullRange(1) = False

    End Sub


    ' Change MFC version
    Private Sub lstMfcVersion_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstMfcVersion.SelectedIndexChanged
        ' Shows or hides controls for the chosen MFC version. It changes Data only through the
        ' handlers of the checkboxes it unchecks.
        Dim intVer As Integer

        intVer = sender.SelectedIndex
        ' Axe Fx
        grpAxeFx.Visible = (intVer = v2p1) Or (intVer = v2p2)
        grpBankMsg.Visible = (intVer = v2p2)
        butLibrary.Visible = (intVer = v2p2)
        ' Backtracking
        grpBacktracking.Visible = (intVer <> v1p5)
        ' Banks
        pnlBanks.Visible = (intVer <> v1p5)
        ' With v1.5 the Banks and Custom tabs take the control colour while their panels are
        ' hidden.
        tabBanks.BackColor = IIf(intVer = v1p5, SystemColors.Control, SystemColors.Window)

        ' Custom
        pnlCustom.Visible = (intVer <> v1p5)
        tabCustom.BackColor = IIf(intVer = v1p5, SystemColors.Control, SystemColors.Window)

        ' Pedal
        pnlPedalPanic.Visible = (intVer <> v1p5)

        ' Effects
        grpMeGroups.Visible = (intVer <> v1p5) And (scrEffect.Value <= 8 Or scrEffect.Value = 10)
        ' Unchecking a hidden option that was checked raises its shared handler. That handler
        ' rewrites the mode byte of the effect or message now displayed, so that entry loses its
        ' relay or library mark while bSetData is True.
        chkEffectCCbRelays.Visible = (intVer <> v1p5)
        If Not chkEffectCCbRelays.Visible Then chkEffectCCbRelays.Checked = False

        chkEffectLibrary.Visible = (intVer = v2p2)
        If Not chkEffectLibrary.Visible Then chkEffectLibrary.Checked = False
        chkCustomLibrary.Visible = (intVer = v2p2)
        If Not chkCustomLibrary.Visible Then chkCustomLibrary.Checked = False

    End Sub

    ' Initial settings display
    Private Sub ShowSettings()
        ' Resets each selector to its first entry, then fills the MIDI fields and calls every
        ' Display routine so each section shows that entry.
        bSetData = False

        scrPatch.Value = 0
        scrBank.Value = 0
        scrEffect.Value = 0
        optEffectOffRelays.Checked = True
        optEffectOnRelays.Checked = False
        optPedal1.Checked = True
        optPedal2.Checked = False
        optCustomMsgA.Checked = True
        optCustomMsgB.Checked = False
        scrCustomRelay.Value = 0
        ' A moved selector runs its Display routine, which turns writes on again.
        bSetData = False
        ' DisplayOther later selects the entries that match Data; these changes write nothing
        ' while bSetData is False.
        lstTapFsw.SelectedIndex = 0
        lstTapCount.SelectedIndex = 0
        lstAxeFxModel.SelectedIndex = 0


        ' Midi
        spnMidiChan.Value = Data(dMidiChan) + 1
        ' A bank byte below bit7 is a real bank number and checks its box. Otherwise the box is
        ' cleared and the spinner keeps its value.
        chkMidiMSB.Checked = Data(dMidiMSB) < bit7
        If chkMidiMSB.Checked Then spnMidiMSB.Value = Data(dMidiMSB)
        chkMidiLSB.Checked = Data(dMidiLSB) < bit7
        If chkMidiLSB.Checked Then spnMidiLSB.Value = Data(dMidiLSB)

        ' Patch
        DisplayPatch()

        ' Bank
        DisplayBank()

        ' Effect
        DisplayEffect()

        ' Pedal
        DisplayPedals()

        ' Custom
        DisplayCustom()

        ' Other
        DisplayOther()

    End Sub

    ' Display patch settings
    Private Sub DisplayPatch()
        ' Shows the patch picked by scrPatch, 0 to 124. bSetData is cleared so the checkbox events
        ' do not write back.
        Dim intPtNum As Integer
        intPtNum = scrPatch.Value

        bSetData = False
        ' The program number is bits 0 to 6 and bit7 is F9. So a patch byte with bit7 set and 5
        ' below it shows program 5 with F9 checked.
        spnMidiPC.Value = Data(dPatchNum0 + intPtNum) And bit0to6
        ' F1 to F8 come from bits 0 to 7 of the patch's effects byte.
        chkPatchF1.Checked = ((Data(dPatchFx1 + intPtNum) And bit0) <> 0)
        chkPatchF2.Checked = ((Data(dPatchFx1 + intPtNum) And bit1) <> 0)
        chkPatchF3.Checked = ((Data(dPatchFx1 + intPtNum) And bit2) <> 0)
        chkPatchF4.Checked = ((Data(dPatchFx1 + intPtNum) And bit3) <> 0)
        chkPatchF5.Checked = ((Data(dPatchFx1 + intPtNum) And bit4) <> 0)
        chkPatchF6.Checked = ((Data(dPatchFx1 + intPtNum) And bit5) <> 0)
        chkPatchF7.Checked = ((Data(dPatchFx1 + intPtNum) And bit6) <> 0)
        chkPatchF8.Checked = ((Data(dPatchFx1 + intPtNum) And bit7) <> 0)
        chkPatchF9.Checked = ((Data(dPatchNum0 + intPtNum) And bit7) <> 0)
        bSetData = True
    End Sub
    ' Display bank settings
    Private Sub DisplayBank()
        ' Shows the relay and library settings of the bank picked by scrBank.
        Dim bytVal As Byte

        ' Bank's footswitch relays
        bytVal = Data(dBankRelay0 + scrBank.Value)
        bSetData = False

        ' Each relay n (1 to 4) uses two bits. If bit n+3 is clear the relay is No Change; if it
        ' is set, bit n-1 picks Off (0) or On (1). With 11110001, relay 1 is On and relays 2 to 4
        ' are Off.
        optBankRelay1NC.Checked = (bytVal And bit4) = 0
        optBankRelay1Off.Checked = ((bytVal And bit4) <> 0) And ((bytVal And bit0) = 0)
        optBankRelay1On.Checked = ((bytVal And bit4) <> 0) And ((bytVal And bit0) <> 0)
        optBankRelay2NC.Checked = (bytVal And bit5) = 0
        optBankRelay2Off.Checked = ((bytVal And bit5) <> 0) And ((bytVal And bit1) = 0)
        optBankRelay2On.Checked = ((bytVal And bit5) <> 0) And ((bytVal And bit1) <> 0)
        optBankRelay3NC.Checked = (bytVal And bit6) = 0
        optBankRelay3Off.Checked = ((bytVal And bit6) <> 0) And ((bytVal And bit2) = 0)
        optBankRelay3On.Checked = ((bytVal And bit6) <> 0) And ((bytVal And bit2) <> 0)
        optBankRelay4NC.Checked = (bytVal And bit7) = 0
        optBankRelay4Off.Checked = ((bytVal And bit7) <> 0) And ((bytVal And bit3) = 0)
        optBankRelay4On.Checked = ((bytVal And bit7) <> 0) And ((bytVal And bit3) <> 0)

        ' Bank's MIDI message
        bytVal = Data(dBankMidi0 + scrBank.Value)
        ' The low nibble is library message 1 and the high nibble message 2, and a nonzero nibble
        ' checks its box. A byte of &H32 gives library messages 2 and 3.
        chkBankLib1.Checked = (bytVal And bit0to3)
        If chkBankLib1.Checked Then spnBankLib1.Value = (bytVal And bit0to3)
        chkBankLib2.Checked = (bytVal And bit4to7)
        If chkBankLib2.Checked Then spnBankLib2.Value = (bytVal And bit4to7) >> 4
        bSetData = True
    End Sub
    ''' <summary>
    ''' Shows the six bytes and the mode and group flags of the effect picked by scrEffect. Values 0
    ''' to 8 are F1 to F9, 9 is Tap FX, 10 is FX-Shift and higher values are user slots.
    ''' </summary>
    Private Sub DisplayEffect()
        Dim Effect As Byte
        Effect = scrEffect.Value
        bSetData = False

        ' Effect CC A
        chkEffectCCaNum.Checked = Data(dCcFx0 + (Effect * 6)) < bit7
        ' In CC A mode, a number byte below bit7 is the CC number. Its off and on bytes below bit7
        ' are values, and 255 leaves the box unchecked.
        If chkEffectCCaNum.Checked Then
            spnEffectCCaNum.Value = Data(dCcFx0 + (Effect * 6))
            chkEffectCCaOff.Checked = Data(dCcFx0 + (Effect * 6) + 1) < bit7
            If chkEffectCCaOff.Checked Then spnEffectCCaOff.Value = Data(dCcFx0 + (Effect * 6) + 1)
            chkEffectCCaOn.Checked = Data(dCcFx0 + (Effect * 6) + 2) < bit7
            If chkEffectCCaOn.Checked Then spnEffectCCaOn.Value = Data(dCcFx0 + (Effect * 6) + 2)
        End If

        ' Effect Library A
        chkEffectLibrary.Checked = Data(dCcFx0 + (Effect * 6)) = bit7 + 1
        ' Library mode is the mark bit7 + 1 in the number byte. An off or on byte above 0 then
        ' checks its box, and its low nibble is the library message number, so 0 means none.
        If chkEffectLibrary.Checked Then
            chkEffectCCaOff.Checked = Data(dCcFx0 + (Effect * 6) + 1) > 0
            If chkEffectCCaOff.Checked Then spnEffectLibOff.Value = Data(dCcFx0 + (Effect * 6) + 1) And bit0to3
            chkEffectCCaOn.Checked = Data(dCcFx0 + (Effect * 6) + 2) > 0
            If chkEffectCCaOn.Checked Then spnEffectLibOn.Value = Data(dCcFx0 + (Effect * 6) + 2) And bit0to3
        End If

        'Effect CCB
        chkEffectCCbNum.Checked = Data(dCcFx0 + (Effect * 6) + 3) < bit7
        ' CC B reads the same way from bytes +3 to +5.
        If chkEffectCCbNum.Checked Then
            spnEffectCCbNum.Value = Data(dCcFx0 + (Effect * 6) + 3)
            chkEffectCCbOff.Checked = Data(dCcFx0 + (Effect * 6) + 4) < bit7
            If chkEffectCCbOff.Checked Then spnEffectCCbOff.Value = Data(dCcFx0 + (Effect * 6) + 4)
            chkEffectCCbOn.Checked = Data(dCcFx0 + (Effect * 6) + 5) < bit7
            If chkEffectCCbOn.Checked Then spnEffectCCbOn.Value = Data(dCcFx0 + (Effect * 6) + 5)
        End If
        ' The mark bit7 in byte +3 turns bytes +4 and +5 into relay bytes for effect off and on,
        ' which ShowEffectRelays decodes.
        chkEffectCCbRelays.Checked = Data(dCcFx0 + (Effect * 6) + 3) = bit7
        If chkEffectCCbRelays.Checked Then
            ShowEffectRelays()
        End If

        ' Effect modes
        Select Case Effect
            ' F1 to F8 use bit n of the three mode bytes, so effect index 3 tests 2 ^ 3 = 8. A
            ' nonzero result checks the box.
            Case 0 To 7
                chkEffectMomentary.Checked = Data(dFxMomentary) And (2 ^ Effect)
                chkEffectSendAfterPC.Checked = Data(dFxAfterPC) And (2 ^ Effect)
                chkEffectPersistent.Checked = Data(dFxPersist) And (2 ^ Effect)
                ' Two effects share a group byte, so index 5 reads the high nibble of dMeGroupFx12
                ' + 2.
                ShowMeGroups(Data(dMeGroupFx12 + (Effect \ 2)), Effect Mod 2)
            ' F9 keeps its modes in dFlags11 bits 2, 1 and 3 and its groups in the low nibble of
            ' 367.
            Case 8
                chkEffectMomentary.Checked = Data(dFlags11) And bit2
                chkEffectSendAfterPC.Checked = Data(dFlags11) And bit1
                chkEffectPersistent.Checked = Data(dFlags11) And bit3
                ShowMeGroups(Data(367), 0)
            ' FX-Shift has groups only, in the high nibble of 367. Tap FX and the user slots match
            ' no case and leave the mode and group boxes as they are; scrEffect_ValueChanged
            ' disables the mode boxes for them.
            Case 10
                ShowMeGroups(Data(367), 1)
        End Select

        bSetData = True

    End Sub

    ' Show effect's relays for CC
    Private Sub ShowEffectRelays()
        ' Decodes one relay byte of the displayed effect into the twelve relay options, using the
        ' rule DisplayBank uses. It reads byte +4 while the Off relays option is checked and +5
        ' otherwise.
        Dim bytValue As Integer
        Dim bKeep As Boolean
        Dim Effect As Byte

        Effect = scrEffect.Value
        ' Saves and restores bSetData because this is called both from Display routines (False)
        ' and from handlers (True). Setting the options must not write back in either case.
        bKeep = bSetData
        bSetData = False
        If optEffectOffRelays.Checked Then
            bytValue = Data(dCcFx0 + (Effect * 6) + 4)
        Else
            bytValue = Data(dCcFx0 + (Effect * 6) + 5)
        End If
        optEffectRelay1NC.Checked = (bytValue And bit4) = 0
        optEffectRelay1Off.Checked = ((bytValue And bit4) <> 0) And ((bytValue And bit0) = 0)
        optEffectRelay1On.Checked = ((bytValue And bit4) <> 0) And ((bytValue And bit0) <> 0)
        optEffectRelay2NC.Checked = (bytValue And bit5) = 0
        optEffectRelay2Off.Checked = ((bytValue And bit5) <> 0) And ((bytValue And bit1) = 0)
        optEffectRelay2On.Checked = ((bytValue And bit5) <> 0) And ((bytValue And bit1) <> 0)
        optEffectRelay3NC.Checked = (bytValue And bit6) = 0
        optEffectRelay3Off.Checked = ((bytValue And bit6) <> 0) And ((bytValue And bit2) = 0)
        optEffectRelay3On.Checked = ((bytValue And bit6) <> 0) And ((bytValue And bit2) <> 0)
        optEffectRelay4NC.Checked = (bytValue And bit7) = 0
        optEffectRelay4Off.Checked = ((bytValue And bit7) <> 0) And ((bytValue And bit3) = 0)
        optEffectRelay4On.Checked = ((bytValue And bit7) <> 0) And ((bytValue And bit3) <> 0)
        bSetData = bKeep
    End Sub


    ' Show effect's groups
    Private Sub ShowMeGroups(bytData As Byte, Nib As Integer)
        ' Shows one nibble of a group byte as the four group boxes, Nib 0 for the low nibble and 1
        ' for the high. For 00100010, either nibble gives group 2. bSetData is saved and restored
        ' as in ShowEffectRelays.
        Dim bytValue As Byte
        Dim bKeep As Boolean

        bKeep = bSetData
        bSetData = False
        If Nib = 0 Then
            bytValue = bytData And bit0to3
        Else
            bytValue = bytData >> 4
        End If
        ' Each masked bit becomes True when it is nonzero.
        chkMeGroup1.Checked = (bytValue And bit0)
        chkMeGroup2.Checked = (bytValue And bit1)
        chkMeGroup3.Checked = (bytValue And bit2)
        chkMeGroup4.Checked = (bytValue And bit3)
        bSetData = bKeep
    End Sub

    ' Display pedal settings
    Private Sub DisplayPedals()
        ' Shows the pair byte of the pedal chosen by optPedal1 (index 0) or by the other option
        ' (index 1).
        Dim intPedal As Integer

        intPedal = IIf(optPedal1.Checked, 0, 1)
        bSetData = False

        ' A CC byte below bit7 is the pedal's CC number; 255 clears the box.
        chkPedalCcNum.Checked = Data(dPedalCcNum + intPedal) < bit7
        If chkPedalCcNum.Checked Then
            spnPedalCcNum.Value = Data(dPedalCcNum + intPedal)
        End If
        ' The value &HFE is a separate mode: it checks Send Last Value, and the spinner is
        ' loaded only for values below bit7.
        chkPedalSendCcAfterPC.Checked = Data(dPedalAfterPC + intPedal) < bit7 Or Data(dPedalAfterPC + intPedal) = &HFE
        If chkPedalSendCcAfterPC.Checked And (Data(dPedalAfterPC + intPedal) < bit7) Then
            spnPedalSendCcAfterPC.Value = Data(dPedalAfterPC + intPedal)
        End If
        chkPedalSendLastValue.Checked = Data(dPedalAfterPC + intPedal) = &HFE

        ' Deadband zones
        If Data(dPedalToeDead + intPedal) <= &H19 Then spnPedalDeadToe.Value = Data(dPedalToeDead + intPedal)
        ' Dead zones are loaded only up to &H19 (25). A larger byte leaves the spinner at its
        ' previous value.
        If Data(dPedalHeelDead + intPedal) <= &H19 Then spnPedalDeadHeel.Value = Data(dPedalHeelDead + intPedal)

        ' A panic byte below bit7 is sent as the disable value; 255 means none.
        chkPedalCcDisable.Checked = Data(dPedalPanicVal + intPedal) < bit7
        If chkPedalCcDisable.Checked Then spnPedalCcDisable.Value = Data(dPedalPanicVal + intPedal)

        ' Full range
        chkPedalFullRange.Checked = PedalFullRange(intPedal)

        bSetData = True
    End Sub

    ' Display custom message settings
    Private Sub DisplayCustom()
        ' Shows message A (index 0) or message B (index 1), as picked by optCustomMsgA, from the
        ' CC number pair and the interleaved value bytes.
        Dim intMsg As Integer

        intMsg = IIf(optCustomMsgA.Checked, 0, 1)
        bSetData = False

        ' In CC mode each value byte below bit7 is sent, and 255 leaves its box unchecked.
        chkCustomCcNum.Checked = Data(dCustomCcNum + intMsg) < bit7
        If chkCustomCcNum.Checked Then
            spnCustomCcNum.Value = Data(dCustomCcNum + intMsg)
            chkCustomOff.Checked = Data(dCustomCcVal0 + intMsg) < bit7
            If chkCustomOff.Checked Then spnCustomOff.Value = Data(dCustomCcVal0 + intMsg)
            ' Footswitch k sits at 380 + 2k plus the message index, so footswitch 3 of message B
            ' is byte 387.
            chkCustom1.Checked = Data(382 + intMsg) < bit7
            If chkCustom1.Checked Then spnCustom1.Value = Data(382 + intMsg)
            chkCustom2.Checked = Data(384 + intMsg) < bit7
            If chkCustom2.Checked Then spnCustom2.Value = Data(384 + intMsg)
            chkCustom3.Checked = Data(386 + intMsg) < bit7
            If chkCustom3.Checked Then spnCustom3.Value = Data(386 + intMsg)
            chkCustom4.Checked = Data(388 + intMsg) < bit7
            If chkCustom4.Checked Then spnCustom4.Value = Data(388 + intMsg)
            chkCustom5.Checked = Data(390 + intMsg) < bit7
            If chkCustom5.Checked Then spnCustom5.Value = Data(390 + intMsg)
            chkCustom6.Checked = Data(392 + intMsg) < bit7
            If chkCustom6.Checked Then spnCustom6.Value = Data(392 + intMsg)
        End If

        ' The last-value flag is a single bit7 in dFlags11, shared by both messages.
        chkCustomLast.Checked = (Data(dFlags11) And bit7) <> 0

        ' Only message A can use library messages (CC byte bit7 + 1), whose value bytes give the
        ' library number in the low nibble, 0 meaning none. Only message B can use relays.
        If intMsg = 0 Then
            chkCustomLibrary.Checked = Data(dCustomCcNum) = bit7 + 1
            If chkCustomLibrary.Checked Then
                chkCustomOff.Checked = Data(dCustomCcVal0 + intMsg) > 0
                If chkCustomOff.Checked Then spnCustLibOff.Value = Data(dCustomCcVal0) And bit0to3
                chkCustom1.Checked = Data(382 + intMsg) > 0
                If chkCustom1.Checked Then spnCustLib1.Value = Data(382) And bit0to3
                chkCustom2.Checked = Data(384 + intMsg) > 0
                If chkCustom2.Checked Then spnCustLib2.Value = Data(384) And bit0to3
                chkCustom3.Checked = Data(386 + intMsg) > 0
                If chkCustom3.Checked Then spnCustLib3.Value = Data(386) And bit0to3
                chkCustom4.Checked = Data(388 + intMsg) > 0
                If chkCustom4.Checked Then spnCustLib4.Value = Data(388) And bit0to3
                chkCustom5.Checked = Data(390 + intMsg) > 0
                If chkCustom5.Checked Then spnCustLib5.Value = Data(390) And bit0to3
                chkCustom6.Checked = Data(392 + intMsg) > 0
                If chkCustom6.Checked Then spnCustLib6.Value = Data(392) And bit0to3
            End If

        Else
            ' The mark bit7 in message B's CC byte makes its odd value bytes into relay bytes, one
            ' per footswitch slot.
            chkCustomRelays.Checked = Data(379) = bit7
            If chkCustomRelays.Checked Then
                ShowCustomRelays()
            End If
        End If
        bSetData = True
    End Sub
    ' Show effect's relays for Custom CC
    Private Sub ShowCustomRelays()
        ' Decodes the message B relay byte of the slot picked by scrCustomRelay, using
        ' DisplayBank's bit rule. Slot 0 is no footswitch and 1 to 6 are the footswitches.
        ' bSetData is saved and restored as in ShowEffectRelays.
        Dim bytValue As Integer
        Dim bKeep As Boolean

        ' Slot 2, for example, reads dCustomCcVal0 + 5.
        bytValue = Data(dCustomCcVal0 + (scrCustomRelay.Value * 2) + 1)
        bKeep = bSetData
        bSetData = False
        optCustomRelay1NC.Checked = (bytValue And bit4) = 0
        optCustomRelay1Off.Checked = ((bytValue And bit4) <> 0) And ((bytValue And bit0) = 0)
        optCustomRelay1On.Checked = ((bytValue And bit4) <> 0) And ((bytValue And bit0) <> 0)
        optCustomRelay2NC.Checked = (bytValue And bit5) = 0
        optCustomRelay2Off.Checked = ((bytValue And bit5) <> 0) And ((bytValue And bit1) = 0)
        optCustomRelay2On.Checked = ((bytValue And bit5) <> 0) And ((bytValue And bit1) <> 0)
        optCustomRelay3NC.Checked = (bytValue And bit6) = 0
        optCustomRelay3Off.Checked = ((bytValue And bit6) <> 0) And ((bytValue And bit2) = 0)
        optCustomRelay3On.Checked = ((bytValue And bit6) <> 0) And ((bytValue And bit2) <> 0)
        optCustomRelay4NC.Checked = (bytValue And bit7) = 0
        optCustomRelay4Off.Checked = ((bytValue And bit7) <> 0) And ((bytValue And bit3) = 0)
        optCustomRelay4On.Checked = ((bytValue And bit7) <> 0) And ((bytValue And bit3) <> 0)
        bSetData = bKeep
    End Sub

    ' Show other settings
    Private Sub DisplayOther()
        ' Selects the tap, backtracking and Axe-Fx entries from Data. Values outside the list
        ' ranges leave the current selection.
        bSetData = False

        ' TAP FSW
        If (Data(dTapFswNum) > 0) And (Data(dTapFswNum) <= &HA) Then lstTapFsw.SelectedIndex = Data(dTapFswNum) - 1
        ' A count of 0 selects (Off), and 2 selects 2 presses.
        If (Data(dTapFxCount) <= 9) Then lstTapCount.SelectedIndex = Data(dTapFxCount)

        ' Backtracking
        ' Fx off after PC
        chkFxShiftOffAfterPC.Checked = (Data(dFlags11) And bit0) <> 0
        ' Wait after PC
        spnWaitAfterPC.Value = Data(dWaitAfterPC)
        'Enable backtracking
        chkBacktrackOn.Checked = (Data(dFlags11) And bit4) <> 0
        'Backtrack effects on Fx change
        chkBacktrackFx.Checked = (Data(dFlags11) And bit5) <> 0
        'Backtrack bank on Fx change
        chkBacktrackBank.Checked = (Data(dFlags11) And bit6) <> 0

        ' AxeFx model
        Select Case (Data(dFlagsAxeFX) And bit0to3)
            ' Model codes 3, 6 and 7 map to the list order; any other code keeps the current model
            ' selection.
            Case 3
                lstAxeFxModel.SelectedIndex = 0
            Case 6
                lstAxeFxModel.SelectedIndex = 1
            Case 7
                lstAxeFxModel.SelectedIndex = 2
        End Select

        ' Tuner On
        chkAxeFxTuner.Checked = (Data(dFlagsAxeFX) And bit7) <> 0
        ' Tempo On
        chkAxeFxTempo.Checked = (Data(dFlagsAxeFX) And bit6) <> 0

        bSetData = True

    End Sub

    ' Displaying if CC# 32 is not allowed
    Private Function NoCC32(CheckVal As Integer, LastVal As Integer) As Integer
        ' Steps a CC number past 32 in the direction it was moving. A request for 32 after 31
        ' returns 33, and after 33 or higher returns 31. Any other value comes back unchanged.
        Dim bytValue As Integer
        If CheckVal = 32 Then
            ' LastVal is the stored byte from before the change, so it shows which way the spinner
            ' moved.
            If LastVal < 32 Then
                bytValue = 33
            Else
                bytValue = 31
            End If
        Else
            bytValue = CheckVal
        End If
        Return bytValue
    End Function

    ' Setting data based on setting and bit value
    Private Sub SetData(intAddress As Integer, bytValue As Byte)
        ' Writes only while bSetData is True, so Display routines can set controls without their
        ' events changing Data. Every write marks the settings dirty, even if the value is
        ' unchanged.
        If bSetData Then
            Data(intAddress) = bytValue
            bSettingsDirty = True
        End If
    End Sub
    ' Setting data bit based on setting
    Public Sub SetDataBit(bytBitVal As Byte, bValue As Boolean, intDataAddress As Integer)
        ' Sets or clears one mask in a byte under the same bSetData rule as SetData; the other
        ' bits stay.
        If bSetData Then
            If bValue Then
                Data(intDataAddress) = Data(intDataAddress) Or bytBitVal
            Else
                ' XOR with 255 inverts the mask, so clearing bit5 ANDs the byte with 255 - 32 =
                ' 223.
                Data(intDataAddress) = Data(intDataAddress) And (bytBitVal Xor 255)
            End If
            bSettingsDirty = True
        End If

    End Sub

    ' Base Channel MSG
    Private Sub chkMidiMSB_CheckedChanged(sender As Object, e As EventArgs) Handles chkMidiMSB.CheckedChanged
        ' The spinner is usable only while its box is checked. Unchecking stores 255, the off mark
        ' that ShowSettings reads.
        spnMidiMSB.Enabled = sender.Checked
        SetData(dMidiMSB, IIf(sender.Checked, spnMidiMSB.Value, 255))
    End Sub
    Private Sub chkMidiLSB_CheckedChanged(sender As Object, e As EventArgs) Handles chkMidiLSB.CheckedChanged
        spnMidiLSB.Enabled = sender.Checked
        SetData(dMidiLSB, IIf(sender.Checked, spnMidiLSB.Value, 255))
    End Sub
    ''' <summary>
    ''' Stores the channel zero-based, so channel 1 is stored as 0.
    ''' </summary>
    Private Sub spnMidiChan_ValueChanged(sender As Object, e As EventArgs) Handles spnMidiChan.ValueChanged
        SetData(dMidiChan, sender.Value - 1)
    End Sub
    Private Sub spnMidiMSB_ValueChanged(sender As Object, e As EventArgs) Handles spnMidiMSB.ValueChanged
        SetData(dMidiMSB, sender.Value)
    End Sub
    Private Sub spnMidiLSB_ValueChanged(sender As Object, e As EventArgs) Handles spnMidiLSB.ValueChanged
        SetData(dMidiLSB, sender.Value)
    End Sub

    ' Patch
    Private Sub scrPatch_ValueChanged(sender As Object, e As EventArgs) Handles scrPatch.ValueChanged
        ' Labels the patch as letter, group and number, with 25 patches per letter and 5 per
        ' group. Value 37 gives "Patch B3-3".
        Dim strBank As String
        Dim strMid As String
        strBank = Chr(65 + scrPatch.Value \ 25)
        strMid = (1 + (scrPatch.Value \ 5) Mod 5).ToString
        labPatch.Text = "Patch " & strBank & strMid & "-" & (1 + (scrPatch.Value Mod 5)).ToString
        labPatch.Refresh()
        DisplayPatch()
    End Sub

    Private Sub spnMidiPC_ValueChanged(sender As Object, e As EventArgs) Handles spnMidiPC.ValueChanged
        ' Bits 0-6 are the program number; bit7 is the F9 state and stays as it is.
        SetData(dPatchNum0 + scrPatch.Value, (Data(dPatchNum0 + scrPatch.Value) And bit7) Or CInt(sender.Value))
    End Sub
    ''' <summary>
    ''' Array.IndexOf gives the box's place, 0 to 7, and 2 ^ place is the mask, so F3 sets or clears
    ''' 4.
    ''' </summary>
    Private Sub chkPatchFx_CheckedChanged(sender As Object, e As EventArgs) Handles chkPatchF1.CheckedChanged, chkPatchF2.CheckedChanged,
            chkPatchF3.CheckedChanged, chkPatchF4.CheckedChanged, chkPatchF5.CheckedChanged, chkPatchF6.CheckedChanged,
            chkPatchF7.CheckedChanged, chkPatchF8.CheckedChanged
        ' F1 to F8 are bit0 to bit7 of the patch's effects byte.
        SetDataBit(2 ^ Array.IndexOf({chkPatchF1, chkPatchF2, chkPatchF3, chkPatchF4, chkPatchF5, chkPatchF6, chkPatchF7, chkPatchF8}, sender),
                   sender.Checked, dPatchFx1 + scrPatch.Value)
    End Sub
    ''' <summary>
    ''' F9 is bit7 of the patch number byte, next to the program number.
    ''' </summary>
    Private Sub chkPatchF9_CheckedChanged(sender As Object, e As EventArgs) Handles chkPatchF9.CheckedChanged
        SetDataBit(bit7, sender.Checked, dPatchNum0 + scrPatch.Value)
    End Sub

    ' Bank
    Private Sub scrBank_ValueChanged(sender As Object, e As EventArgs) Handles scrBank.ValueChanged
        ' Five banks per letter, for example value 6 gives "Bank B2".
        labBank.Text = "Bank " & Chr(65 + scrBank.Value \ 5) & (1 + scrBank.Value Mod 5).ToString
        labBank.Refresh()
        DisplayBank()
    End Sub
    Private Sub optBankRelay_CheckedChanged(sender As Object, e As EventArgs) Handles optBankRelay1NC.CheckedChanged, optBankRelay1Off.CheckedChanged,
            optBankRelay1On.CheckedChanged, optBankRelay2NC.CheckedChanged, optBankRelay2Off.CheckedChanged, optBankRelay2On.CheckedChanged,
            optBankRelay3NC.CheckedChanged, optBankRelay3Off.CheckedChanged, optBankRelay3On.CheckedChanged,
            optBankRelay4NC.CheckedChanged, optBankRelay4Off.CheckedChanged, optBankRelay4On.CheckedChanged
        ' Only the option that becomes checked writes.
        If sender.Checked Then SetRelay(dBankRelay0 + scrBank.Value, sender)
    End Sub
    ' Sets the relay of a relay option (optBankRelay2Off is relay 2, Off) in a relay byte, by the
    ' rule in DisplayBank's comment. The other relays' bits stay.
    Private Sub SetRelay(intAddress As Integer, optRelay As RadioButton)
        Dim intRelay As Integer

        ' The relay digit d from the name sets bit d+3 unless the name ends in NC, and sets bit
        ' d-1 only for On. So NC clears both bits and Off sets only the first; relay 3 On sets
        ' bits 6 and 2.
        intRelay = Val(Mid(optRelay.Name, InStr(optRelay.Name, "Relay") + 5, 1))
        SetDataBit(2 ^ (intRelay + 3), Not optRelay.Name.EndsWith("NC"), intAddress)
        SetDataBit(2 ^ (intRelay - 1), optRelay.Name.EndsWith("On"), intAddress)
    End Sub
    ''' <summary>
    ''' Handles both the box and its spinner. With a byte of &amp;H32, unchecking message 1 keeps
    ''' the high nibble and stores &amp;H30.
    ''' </summary>
    Private Sub chkBankLib1_CheckedChanged(sender As Object, e As EventArgs) Handles chkBankLib1.CheckedChanged, spnBankLib1.ValueChanged
        ' The low nibble is the 1st library message, 0 while unchecked.
        spnBankLib1.Enabled = chkBankLib1.Checked
        SetData(dBankMidi0 + scrBank.Value, (Data(dBankMidi0 + scrBank.Value) And bit4to7) Or IIf(chkBankLib1.Checked, CInt(spnBankLib1.Value), 0))
    End Sub
    ''' <summary>
    ''' The spinner value is shifted into the high nibble, so message 3 becomes &amp;H30, and the
    ''' low nibble stays.
    ''' </summary>
    Private Sub chkBankLib2_CheckedChanged(sender As Object, e As EventArgs) Handles chkBankLib2.CheckedChanged, spnBankLib2.ValueChanged
        ' The high nibble is the 2nd library message, 0 while unchecked.
        spnBankLib2.Enabled = chkBankLib2.Checked
        SetData(dBankMidi0 + scrBank.Value, (Data(dBankMidi0 + scrBank.Value) And bit0to3) Or IIf(chkBankLib2.Checked, CInt(spnBankLib2.Value) << 4, 0))
    End Sub

    ' Effect
    Private Sub scrEffect_ValueChanged(sender As Object, e As EventArgs) Handles scrEffect.ValueChanged
        ' Labels 0 to 8 as F1 to F9, 9 as Tap FX, 10 as FX-Shift, and any higher value by its own
        ' number, such as "User Slot 11".
        Select Case scrEffect.Value
            Case 0 To 8
                labEffect.Text = "Effect F" & (scrEffect.Value + 1).ToString
            Case 9
                labEffect.Text = "Tap FX"
            Case 10
                labEffect.Text = "FX-Shift"
            Case Else
                labEffect.Text = "User Slot " & scrEffect.Value.ToString
        End Select
        labEffect.Refresh()
        ' Groups exist only for F1 to F9 and FX-Shift, and not on v1.5, matching the cases that
        ' DisplayEffect and chkMeGroup_CheckedChanged handle.
        grpMeGroups.Visible = (lstMfcVersion.SelectedIndex <> v1p5) And (scrEffect.Value <= 8 Or scrEffect.Value = 10)
        ' Only F1 to F9 have mode bits.
        chkEffectMomentary.Enabled = scrEffect.Value <= 8
        chkEffectSendAfterPC.Enabled = scrEffect.Value <= 8
        chkEffectPersistent.Enabled = scrEffect.Value <= 8
        DisplayEffect()
    End Sub
    ' Address of byte +intOffset of the effect's six bytes
    Private Function EffectAddress(intOffset As Integer) As Integer
        ' For example, effect 3 with offset 4 gives dCcFx0 + 22.
        Return dCcFx0 + (scrEffect.Value * 6) + intOffset
    End Function
    ' Effect CC A number (+0): the CC number, bit7 + 1 for library messages, 255 for neither
    Private Sub chkEffectCCaNum_CheckedChanged(sender As Object, e As EventArgs) Handles chkEffectCCaNum.CheckedChanged, chkEffectLibrary.CheckedChanged,
            spnEffectCCaNum.ValueChanged
        ' CC number and library exclude each other.
        If sender Is chkEffectCCaNum And chkEffectCCaNum.Checked Then chkEffectLibrary.Checked = False
        ' Unchecking the other box re-enters this handler for that box, and that pass writes the
        ' number byte before this one continues.
        If sender Is chkEffectLibrary And chkEffectLibrary.Checked Then chkEffectCCaNum.Checked = False
        spnEffectCCaNum.Enabled = chkEffectCCaNum.Checked
        chkEffectCCaOff.Enabled = chkEffectCCaNum.Checked Or chkEffectLibrary.Checked
        chkEffectCCaOn.Enabled = chkEffectCCaOff.Enabled
        ' Library numbers are shown in place of the CC values.
        spnEffectLibOff.Visible = chkEffectLibrary.Checked
        spnEffectLibOn.Visible = chkEffectLibrary.Checked
        spnEffectCCaOff.Visible = Not chkEffectLibrary.Checked
        spnEffectCCaOn.Visible = Not chkEffectLibrary.Checked
        If chkEffectCCaNum.Checked Then
            ' Only user edits are stepped past CC 32; while a Display routine runs, bSetData is
            ' False and the stored value is kept. Setting the spinner raises this handler again
            ' with the corrected value, which then passes through.
            If bSetData Then spnEffectCCaNum.Value = NoCC32(spnEffectCCaNum.Value, Data(EffectAddress(0)))
            SetData(EffectAddress(0), spnEffectCCaNum.Value)
        ElseIf chkEffectLibrary.Checked Then
            SetData(EffectAddress(0), bit7 + 1)
        Else
            SetData(EffectAddress(0), 255)
        End If
        ' Rewrites the off and on bytes so they follow the new mode, for example 0 rather than 255
        ' for an unchecked library value.
        chkEffectCCaOff_CheckedChanged(sender, e)
    End Sub
    ' Effect CC A off (+1) and on (+2) values: 255 while unchecked, or library numbers, 0 while unchecked
    Private Sub chkEffectCCaOff_CheckedChanged(sender As Object, e As EventArgs) Handles chkEffectCCaOff.CheckedChanged, chkEffectCCaOn.CheckedChanged,
            spnEffectCCaOff.ValueChanged, spnEffectCCaOn.ValueChanged, spnEffectLibOff.ValueChanged, spnEffectLibOn.ValueChanged
        spnEffectCCaOff.Enabled = chkEffectCCaOff.Checked And chkEffectCCaOff.Enabled
        spnEffectLibOff.Enabled = spnEffectCCaOff.Enabled
        spnEffectCCaOn.Enabled = chkEffectCCaOn.Checked And chkEffectCCaOn.Enabled
        spnEffectLibOn.Enabled = spnEffectCCaOn.Enabled
        ' When neither mode is on, nothing is written, so bytes +1 and +2 keep their old values.
        If chkEffectLibrary.Checked Then
            SetData(EffectAddress(1), IIf(chkEffectCCaOff.Checked, spnEffectLibOff.Value, 0))
            SetData(EffectAddress(2), IIf(chkEffectCCaOn.Checked, spnEffectLibOn.Value, 0))
        ElseIf chkEffectCCaNum.Checked Then
            SetData(EffectAddress(1), IIf(chkEffectCCaOff.Checked, spnEffectCCaOff.Value, 255))
            SetData(EffectAddress(2), IIf(chkEffectCCaOn.Checked, spnEffectCCaOn.Value, 255))
        End If
    End Sub
    ' Effect CC B number (+3): the CC number, bit7 for relays, 255 for neither
    Private Sub chkEffectCCbNum_CheckedChanged(sender As Object, e As EventArgs) Handles chkEffectCCbNum.CheckedChanged, chkEffectCCbRelays.CheckedChanged,
            spnEffectCCbNum.ValueChanged
        ' CC number and relays exclude each other.
        If sender Is chkEffectCCbNum And chkEffectCCbNum.Checked Then chkEffectCCbRelays.Checked = False
        ' Each unchecking of the other box re-enters this handler for that box.
        If sender Is chkEffectCCbRelays And chkEffectCCbRelays.Checked Then chkEffectCCbNum.Checked = False
        spnEffectCCbNum.Enabled = chkEffectCCbNum.Checked
        chkEffectCCbOff.Enabled = chkEffectCCbNum.Checked
        chkEffectCCbOn.Enabled = chkEffectCCbNum.Checked
        ' The relay panel shows only in relay mode.
        grpEffectRelays.Visible = chkEffectCCbRelays.Checked
        If chkEffectCCbNum.Checked Then
            If bSetData Then spnEffectCCbNum.Value = NoCC32(spnEffectCCbNum.Value, Data(EffectAddress(3)))
            SetData(EffectAddress(3), spnEffectCCbNum.Value)
        ElseIf chkEffectCCbRelays.Checked Then
            ' Only a click on the relays box itself resets the two relay bytes; other events in
            ' relay mode leave them alone.
            If sender Is chkEffectCCbRelays Then
                ' Bytes +4 and +5 become the relays for effect OFF and ON, all No Change to start.
                SetData(EffectAddress(3), bit7)
                SetData(EffectAddress(4), 0)
                SetData(EffectAddress(5), 0)
                ShowEffectRelays()
            End If
        Else
            SetData(EffectAddress(3), 255)
        End If
        ' chkEffectCCbOff_CheckedChanged writes only in CC mode, so the relay bytes set here
        ' survive it.
        chkEffectCCbOff_CheckedChanged(sender, e)
    End Sub
    ' Effect CC B off (+4) and on (+5) values, 255 while unchecked
    Private Sub chkEffectCCbOff_CheckedChanged(sender As Object, e As EventArgs) Handles chkEffectCCbOff.CheckedChanged, chkEffectCCbOn.CheckedChanged,
            spnEffectCCbOff.ValueChanged, spnEffectCCbOn.ValueChanged
        spnEffectCCbOff.Enabled = chkEffectCCbOff.Checked And chkEffectCCbOff.Enabled
        spnEffectCCbOn.Enabled = chkEffectCCbOn.Checked And chkEffectCCbOn.Enabled
        ' With CC B on, an unchecked off or on value stores 255.
        If chkEffectCCbNum.Checked Then
            SetData(EffectAddress(4), IIf(chkEffectCCbOff.Checked, spnEffectCCbOff.Value, 255))
            SetData(EffectAddress(5), IIf(chkEffectCCbOn.Checked, spnEffectCCbOn.Value, 255))
        End If
    End Sub
    ''' <summary>
    ''' Bound to the Off option alone. Switching the pair either way changes this option's Checked
    ''' state, so the relays shown follow the choice.
    ''' </summary>
    Private Sub optEffectOffRelays_CheckedChanged(sender As Object, e As EventArgs) Handles optEffectOffRelays.CheckedChanged
        ShowEffectRelays()
    End Sub
    Private Sub optEffectRelay_CheckedChanged(sender As Object, e As EventArgs) Handles optEffectRelay1NC.CheckedChanged, optEffectRelay1Off.CheckedChanged,
            optEffectRelay1On.CheckedChanged, optEffectRelay2NC.CheckedChanged, optEffectRelay2Off.CheckedChanged, optEffectRelay2On.CheckedChanged,
            optEffectRelay3NC.CheckedChanged, optEffectRelay3Off.CheckedChanged, optEffectRelay3On.CheckedChanged,
            optEffectRelay4NC.CheckedChanged, optEffectRelay4Off.CheckedChanged, optEffectRelay4On.CheckedChanged
        ' Relay options write into byte +4 while the Off relays option is checked, otherwise into
        ' +5.
        If sender.Checked Then SetRelay(EffectAddress(IIf(optEffectOffRelays.Checked, 4, 5)), sender)
    End Sub
    ' Effect modes, as DisplayEffect reads them
    Private Sub chkEffectMode_CheckedChanged(sender As Object, e As EventArgs) Handles chkEffectMomentary.CheckedChanged, chkEffectSendAfterPC.CheckedChanged,
            chkEffectPersistent.CheckedChanged
        Dim intMode As Integer
        ' The box's place gives the mode: 0 momentary, 1 send after PC, 2 persistent.
        intMode = Array.IndexOf({chkEffectMomentary, chkEffectSendAfterPC, chkEffectPersistent}, sender)
        Select Case scrEffect.Value
            Case 0 To 7
                ' Effect index 3 with send after PC sets or clears 8 in dFxAfterPC.
                SetDataBit(2 ^ scrEffect.Value, sender.Checked, {dFxMomentary, dFxAfterPC, dFxPersist}(intMode))
            Case 8
                ' F9 uses dFlags11 bits 2, 1 and 3 for the same three modes; other effects write
                ' nothing.
                SetDataBit({bit2, bit1, bit3}(intMode), sender.Checked, dFlags11)
        End Select
    End Sub
    ' Effect groups, as DisplayEffect reads them: effect 8 is the low nibble of 367, effect 10 its high one
    Private Sub chkMeGroup_CheckedChanged(sender As Object, e As EventArgs) Handles chkMeGroup1.CheckedChanged, chkMeGroup2.CheckedChanged,
            chkMeGroup3.CheckedChanged, chkMeGroup4.CheckedChanged
        Dim intBit As Integer
        intBit = Array.IndexOf({chkMeGroup1, chkMeGroup2, chkMeGroup3, chkMeGroup4}, sender)
        Select Case scrEffect.Value
            Case 0 To 8
                ' The odd effect of a pair takes the high nibble. Index 5, group 3 uses bit 2 + 4
                ' = 6 in dMeGroupFx12 + 2.
                SetDataBit(2 ^ (intBit + 4 * (scrEffect.Value Mod 2)), sender.Checked, dMeGroupFx12 + (scrEffect.Value \ 2))
            Case 10
                SetDataBit(2 ^ (intBit + 4), sender.Checked, 367)
        End Select
    End Sub

    ' Pedal
    Private Sub optPedal1_CheckedChanged(sender As Object, e As EventArgs) Handles optPedal1.CheckedChanged
        ' Switching pedals changes optPedal1's Checked state either way, so this one handler
        ' redisplays the chosen pedal.
        DisplayPedals()
    End Sub
    ' Address of the pedal's byte of a pair
    Private Function PedalAddress(intAddress As Integer) As Integer
        ' For pedal 2, dPedalToeDead gives dPedalToeDead + 1.
        Return intAddress + IIf(optPedal1.Checked, 0, 1)
    End Function
    Private Sub chkPedalCcNum_CheckedChanged(sender As Object, e As EventArgs) Handles chkPedalCcNum.CheckedChanged, spnPedalCcNum.ValueChanged
        spnPedalCcNum.Enabled = chkPedalCcNum.Checked
        If chkPedalCcNum.Checked Then
            ' As for effects, stepping past CC 32 happens only during edits, and the stored byte
            ' shows the direction.
            If bSetData Then spnPedalCcNum.Value = NoCC32(spnPedalCcNum.Value, Data(PedalAddress(dPedalCcNum)))
            SetData(PedalAddress(dPedalCcNum), spnPedalCcNum.Value)
        Else
            SetData(PedalAddress(dPedalCcNum), 255)
        End If
    End Sub
    Private Sub chkPedalSendCcAfterPC_CheckedChanged(sender As Object, e As EventArgs) Handles chkPedalSendCcAfterPC.CheckedChanged,
            chkPedalSendLastValue.CheckedChanged, spnPedalSendCcAfterPC.ValueChanged
        ' 255 while off, &HFE to send the last value, else the value
        chkPedalSendLastValue.Enabled = chkPedalSendCcAfterPC.Checked
        ' The value spinner is off while sending the last value. Unchecking the main box stores
        ' 255 even if Send Last Value stays checked.
        spnPedalSendCcAfterPC.Enabled = chkPedalSendCcAfterPC.Checked And Not chkPedalSendLastValue.Checked
        If Not chkPedalSendCcAfterPC.Checked Then
            SetData(PedalAddress(dPedalAfterPC), 255)
        ElseIf chkPedalSendLastValue.Checked Then
            SetData(PedalAddress(dPedalAfterPC), &HFE)
        Else
            SetData(PedalAddress(dPedalAfterPC), spnPedalSendCcAfterPC.Value)
        End If
    End Sub
    Private Sub spnPedalDeadToe_ValueChanged(sender As Object, e As EventArgs) Handles spnPedalDeadToe.ValueChanged
        SetData(PedalAddress(dPedalToeDead), sender.Value)
    End Sub
    Private Sub spnPedalDeadHeel_ValueChanged(sender As Object, e As EventArgs) Handles spnPedalDeadHeel.ValueChanged
        SetData(PedalAddress(dPedalHeelDead), sender.Value)
    End Sub
    Private Sub chkPedalCcDisable_CheckedChanged(sender As Object, e As EventArgs) Handles chkPedalCcDisable.CheckedChanged, spnPedalCcDisable.ValueChanged
        spnPedalCcDisable.Enabled = chkPedalCcDisable.Checked
        SetData(PedalAddress(dPedalPanicVal), IIf(chkPedalCcDisable.Checked, spnPedalCcDisable.Value, 255))
    End Sub
    Private Sub chkPedalFullRange_CheckedChanged(sender As Object, e As EventArgs) Handles chkPedalFullRange.CheckedChanged
        ' Held in PedalFullRange rather than in Data, under the same bSetData rule as SetData.
        If bSetData Then
            PedalFullRange(IIf(optPedal1.Checked, 0, 1)) = sender.Checked
            bSettingsDirty = True
        End If
    End Sub

    ' Custom
    Private Sub optCustomMsgB_CheckedChanged(sender As Object, e As EventArgs) Handles optCustomMsgB.CheckedChanged
        ' Library messages for the 1st message only (on v2.2), relays for the 2nd only
        chkCustomLibrary.Visible = optCustomMsgA.Checked And (lstMfcVersion.SelectedIndex = v2p2)
        ' Switching messages changes this option's Checked state either way, so this handler alone
        ' redisplays the chosen message.
        chkCustomRelays.Visible = optCustomMsgB.Checked
        DisplayCustom()
    End Sub
    ' Custom CC number: the CC number, bit7 + 1 for library messages (1st), bit7 for relays (2nd), 255 for none
    Private Sub chkCustomCcNum_CheckedChanged(sender As Object, e As EventArgs) Handles chkCustomCcNum.CheckedChanged, chkCustomLibrary.CheckedChanged,
            chkCustomRelays.CheckedChanged, spnCustomCcNum.ValueChanged
        ' Chooses among CC number, library (message A only) and relays (message B only) and writes
        ' the CC byte. It then rewrites the value bytes through chkCustomOff_CheckedChanged.
        Dim intMsg As Integer
        Dim intLoop As Integer
        Dim bLibrary As Boolean
        Dim bRelays As Boolean

        intMsg = IIf(optCustomMsgA.Checked, 0, 1)
        ' The CC number excludes library messages and relays.
        If sender Is chkCustomCcNum And chkCustomCcNum.Checked Then
            chkCustomLibrary.Checked = False
            chkCustomRelays.Checked = False
        End If
        ' AndAlso keeps sender.Checked from being read when the sender is the spinner, which has
        ' no Checked property.
        If (sender Is chkCustomLibrary Or sender Is chkCustomRelays) AndAlso sender.Checked Then chkCustomCcNum.Checked = False
        ' A box left checked from the other message is ignored, since library applies only to A
        ' and relays only to B.
        bLibrary = chkCustomLibrary.Checked And intMsg = 0
        bRelays = chkCustomRelays.Checked And intMsg = 1
        spnCustomCcNum.Enabled = chkCustomCcNum.Checked
        grpCustomRelays.Visible = bRelays
        If chkCustomCcNum.Checked Then
            If bSetData Then spnCustomCcNum.Value = NoCC32(spnCustomCcNum.Value, Data(dCustomCcNum + intMsg))
            SetData(dCustomCcNum + intMsg, spnCustomCcNum.Value)
        ElseIf bLibrary Then
            ' The library mark always goes to message A's CC byte.
            SetData(dCustomCcNum, bit7 + 1)
        ElseIf bRelays Then
            ' Only a click on the relays box itself resets message B's relay bytes.
            If sender Is chkCustomRelays Then
                ' The odd bytes 381 to 393 become relays, all No Change to start.
                SetData(379, bit7)
                For intLoop = 0 To 6
                    SetData(dCustomCcVal0 + (intLoop * 2) + 1, 0)
                Next
                ShowCustomRelays()
            End If
        Else
            ' With no mode, the message's CC byte stores 255.
            SetData(dCustomCcNum + intMsg, 255)
        End If
        chkCustomOff_CheckedChanged(sender, e)
    End Sub
    ' Custom values for no footswitch and footswitches 1 to 6: 255 while unchecked, or library
    ' numbers, 0 while unchecked
    Private Sub chkCustomOff_CheckedChanged(sender As Object, e As EventArgs) Handles chkCustomOff.CheckedChanged, chkCustom1.CheckedChanged,
            chkCustom2.CheckedChanged, chkCustom3.CheckedChanged, chkCustom4.CheckedChanged, chkCustom5.CheckedChanged, chkCustom6.CheckedChanged,
            spnCustomOff.ValueChanged, spnCustom1.ValueChanged, spnCustom2.ValueChanged, spnCustom3.ValueChanged, spnCustom4.ValueChanged,
            spnCustom5.ValueChanged, spnCustom6.ValueChanged, spnCustLibOff.ValueChanged, spnCustLib1.ValueChanged, spnCustLib2.ValueChanged,
            spnCustLib3.ValueChanged, spnCustLib4.ValueChanged, spnCustLib5.ValueChanged, spnCustLib6.ValueChanged
        ' These are parallel arrays: place 0 is the no-footswitch value and places 1 to 6 are
        ' footswitches 1 to 6.
        Dim chkValue() As CheckBox = {chkCustomOff, chkCustom1, chkCustom2, chkCustom3, chkCustom4, chkCustom5, chkCustom6}
        Dim spnValue() As NumericUpDown = {spnCustomOff, spnCustom1, spnCustom2, spnCustom3, spnCustom4, spnCustom5, spnCustom6}
        Dim spnLib() As NumericUpDown = {spnCustLibOff, spnCustLib1, spnCustLib2, spnCustLib3, spnCustLib4, spnCustLib5, spnCustLib6}
        Dim intMsg As Integer
        Dim intLoop As Integer
        Dim bLibrary As Boolean

        intMsg = IIf(optCustomMsgA.Checked, 0, 1)
        bLibrary = chkCustomLibrary.Checked And intMsg = 0
        For intLoop = 0 To 6
            ' Value boxes work in CC mode or in message A's library mode. In relay mode they are
            ' disabled and their bytes are not written.
            chkValue(intLoop).Enabled = chkCustomCcNum.Checked Or bLibrary
            spnValue(intLoop).Enabled = chkValue(intLoop).Checked And chkValue(intLoop).Enabled
            spnLib(intLoop).Enabled = spnValue(intLoop).Enabled
            ' Library numbers are shown in place of the CC values.
            spnValue(intLoop).Visible = Not bLibrary
            spnLib(intLoop).Visible = bLibrary
            If bLibrary Then
                ' Library numbers go to message A's even byte, and 0 when unchecked.
                SetData(dCustomCcVal0 + (intLoop * 2), IIf(chkValue(intLoop).Checked, spnLib(intLoop).Value, 0))
            ElseIf chkCustomCcNum.Checked Then
                ' CC values go to byte 2k plus the message index, and 255 when unchecked;
                ' footswitch 4 of message B is dCustomCcVal0 + 9.
                SetData(dCustomCcVal0 + (intLoop * 2) + intMsg, IIf(chkValue(intLoop).Checked, spnValue(intLoop).Value, 255))
            End If
        Next
    End Sub
    Private Sub scrCustomRelay_ValueChanged(sender As Object, e As EventArgs) Handles scrCustomRelay.ValueChanged
        ' Value 0 is the no-footswitch slot and 1 to 6 are the footswitches.
        labCustomRelay.Text = IIf(scrCustomRelay.Value = 0, "No Footswitch", "Fsw #" & scrCustomRelay.Value.ToString)
        labCustomRelay.Refresh()
        ShowCustomRelays()
    End Sub
    Private Sub optCustomRelay_CheckedChanged(sender As Object, e As EventArgs) Handles optCustomRelay1NC.CheckedChanged, optCustomRelay1Off.CheckedChanged,
            optCustomRelay1On.CheckedChanged, optCustomRelay2NC.CheckedChanged, optCustomRelay2Off.CheckedChanged, optCustomRelay2On.CheckedChanged,
            optCustomRelay3NC.CheckedChanged, optCustomRelay3Off.CheckedChanged, optCustomRelay3On.CheckedChanged,
            optCustomRelay4NC.CheckedChanged, optCustomRelay4Off.CheckedChanged, optCustomRelay4On.CheckedChanged
        ' The relay byte is the slot's message B byte, dCustomCcVal0 + 2k + 1.
        If sender.Checked Then SetRelay(dCustomCcVal0 + (scrCustomRelay.Value * 2) + 1, sender)
    End Sub
    Private Sub chkCustomLast_CheckedChanged(sender As Object, e As EventArgs) Handles chkCustomLast.CheckedChanged
        SetDataBit(bit7, sender.Checked, dFlags11)
    End Sub

    ' Other
    Private Sub lstTapFsw_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstTapFsw.SelectedIndexChanged
        ' Stores the 1-based footswitch number, so index 4 gives 5.
        SetData(dTapFswNum, sender.SelectedIndex + 1)
    End Sub
    Private Sub lstTapCount_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstTapCount.SelectedIndexChanged
        ' The index is the press count, 0 for off.
        SetData(dTapFxCount, sender.SelectedIndex)
    End Sub
    Private Sub chkFxShiftOffAfterPC_CheckedChanged(sender As Object, e As EventArgs) Handles chkFxShiftOffAfterPC.CheckedChanged
        ' dFlags11 bits 0, 4, 5 and 6 each map to one box here, matching DisplayOther.
        SetDataBit(bit0, sender.Checked, dFlags11)
    End Sub
    Private Sub spnWaitAfterPC_ValueChanged(sender As Object, e As EventArgs) Handles spnWaitAfterPC.ValueChanged
        SetData(dWaitAfterPC, sender.Value)
    End Sub
    Private Sub chkBacktrackOn_CheckedChanged(sender As Object, e As EventArgs) Handles chkBacktrackOn.CheckedChanged
        SetDataBit(bit4, sender.Checked, dFlags11)
    End Sub
    Private Sub chkBacktrackFx_CheckedChanged(sender As Object, e As EventArgs) Handles chkBacktrackFx.CheckedChanged
        SetDataBit(bit5, sender.Checked, dFlags11)
    End Sub
    Private Sub chkBacktrackBank_CheckedChanged(sender As Object, e As EventArgs) Handles chkBacktrackBank.CheckedChanged
        SetDataBit(bit6, sender.Checked, dFlags11)
    End Sub
    ''' <summary>
    ''' Keeps the tuner and tempo bits in the high nibble while replacing the model code.
    ''' </summary>
    Private Sub lstAxeFxModel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstAxeFxModel.SelectedIndexChanged
        ' The model code is the low nibble: 3, 6 or 7 for the three models.
        SetData(dFlagsAxeFX, (Data(dFlagsAxeFX) And bit4to7) Or {3, 6, 7}(sender.SelectedIndex))
    End Sub
    Private Sub chkAxeFxTuner_CheckedChanged(sender As Object, e As EventArgs) Handles chkAxeFxTuner.CheckedChanged
        SetDataBit(bit7, sender.Checked, dFlagsAxeFX)
    End Sub
    Private Sub chkAxeFxTempo_CheckedChanged(sender As Object, e As EventArgs) Handles chkAxeFxTempo.CheckedChanged
        SetDataBit(bit6, sender.Checked, dFlagsAxeFX)
    End Sub

    ' MIDI message library
    Private Sub butLibrary_Click(sender As Object, e As EventArgs) Handles butLibrary.Click
        ' Hands the library arrays to frmLibrary, which the user edits in a modal dialog. The
        ' arrays are taken back, and the settings marked dirty, only on OK.
        Dim frmLib As New frmLibrary
        frmLib.MsgSize = MsgSize
        frmLib.MsgData = MsgData
        ' The dialog hands back new arrays on OK only.
        If frmLib.ShowDialog(Me) = DialogResult.OK Then
            MsgSize = frmLib.MsgSize
            MsgData = frmLib.MsgData
            bSettingsDirty = True
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here.
        frmLib.Dispose()
    End Sub

End Class
