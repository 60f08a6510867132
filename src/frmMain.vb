Option Strict Off
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Const IS_BETA As Boolean = True

    ''' <summary>
    ''' Single-bit masks where bitN = 2^N, for testing and setting flags inside one byte of Data;
    ''' for example bit0 Or bit3 = 9, and (b And bit5) &lt;&gt; 0 tests the sixth bit.
    ''' </summary>
    Const bit0 As Integer = 1
    Const bit1 As Integer = 2
    Const bit2 As Integer = 4
    Const bit3 As Integer = 8
    Const bit4 As Integer = 16
    Const bit5 As Integer = 32
    Const bit6 As Integer = 64
    Const bit7 As Integer = 128
    ' Masks of several bits: the low nibble, the high nibble and the seven bits of a MIDI value.
    Const bit0to3 As Integer = &HF
    Const bit4to7 As Integer = &HF0
    Const bit0to6 As Integer = &H7F

    ' The MFC versions' indexes in lstMfcVersion
    Const v1p1 As Integer = 0
    Const v1p5 As Integer = 1
    Const v2p1 As Integer = 2
    Const v2p2 As Integer = 3

    'Pedal full range implementation must be set separately for each pedal

    'Constants used for pedal full range checkbox auto set
    ' EEPROM addresses of pedal 1's minimum and maximum records; pedal 2's follow each one.
    Const PedalAdcMin As Integer = 2044
    Const PedalAdcMax As Integer = 2046

    'D refers to Data(x)
    Public Const dMsgSize0            As Integer = 1774
    ''' <summary>
    ''' The message data starts 15 bytes after the size area (1789 - 1774), so the size area can
    ''' hold at most 15 bytes before it runs into the data.
    ''' </summary>
    Public Const dMsgData0            As Integer = 1789

    ''' <summary>
    ''' The offsets below are byte positions in Data. Each one ends where the next begins, so making
    ''' any field longer means moving every later offset and changes the file layout.
    ''' </summary>
    Const dSetVersion               As Integer = 0
    ''' <summary>
    ''' Byte 1 has no named offset here; the MIDI channel starts at 2.
    ''' </summary>
    Const dMidiChan                 As Integer = 2
    Const dMidiMSB                  As Integer = 3
    Const dMidiLSB                  As Integer = 4
    ''' <summary>
    ''' The patch block fills bytes 5 to 129 (125 bytes) and ends where dPatchFx1 starts at 130.
    ''' </summary>
    Const dPatchNum0                As Integer = 5

    ''' <summary>
    ''' 130 to 254 is also 125 bytes, one for each patch entry above, and ends at dBankRelay0.
    ''' </summary>
    Const dPatchFx1                 As Integer = 130
    ''' <summary>
    ''' Bank relay bytes fill 255 to 279 (25 bytes) and end at dCcFx0.
    ''' </summary>
    Const dBankRelay0               As Integer = 255
    ''' <summary>
    ''' Effect CC bytes fill 280 to 357 (78 bytes) and end where the flag bytes start at 358.
    ''' </summary>
    Const dCcFx0                    As Integer = 280

    'flags
    Const dFxMomentary              As Integer = 358
    Const dFxAfterPC                As Integer = 359
    Const dFxPersist                As Integer = 360

    Const dTapFswNum                As Integer = 361
    Const dTapFxCount               As Integer = 362
    ''' <summary>
    ''' Takes 5 bytes, 363 to 367, and ends at dPedalCcNum.
    ''' </summary>
    Const dMeGroupFx12              As Integer = 363
    ''' <summary>
    ''' Each pedal field from here to dPedalPanicVal takes two consecutive bytes, for example 368 to
    ''' 369, so the steps of 2 must stay in place.
    ''' </summary>
    Const dPedalCcNum               As Integer = 368
    Const dPedalAfterPC             As Integer = 370
    Const dPedalToeDead             As Integer = 372
    Const dPedalHeelDead            As Integer = 374
    Const dPedalPanicVal            As Integer = 376
    ''' <summary>
    ''' Takes 2 bytes, 378 to 379. The custom values then fill 380 to 393 (14 bytes) and end at
    ''' dFlags11.
    ''' </summary>
    Const dCustomCcNum              As Integer = 378
    Const dCustomCcVal0             As Integer = 380

    'flags
    Const dFlags11                  As Integer = 394
    ''' <summary>
    ''' This is a single byte (the next field is at 396), so the stored wait can only be 0 to 255
    ''' ms.
    ''' </summary>
    Const dWaitAfterPC              As Integer = 395 'in ms

    ''' <summary>
    ''' A single flag byte at 396, between the wait value and the bank MIDI block.
    ''' </summary>
    Const dFlagsAxeFX               As Integer = 396
    ''' <summary>
    ''' The bank MIDI block fills 397 to 1773 (1377 bytes) and ends where dMsgSize0 starts.
    ''' </summary>
    Const dBankMidi0                As Integer = 397

    ' The settings, by the offsets above
    Dim Data() As Byte
    ' Sizes of the 15 library messages, and their bytes packed in order.
    Dim MsgSize(14) As Byte
    Dim MsgData(254) As Byte
    ' Set by every write to the settings, cleared when they are loaded or saved.
    Dim bSettingsDirty As Boolean

    Public Sub New()
        ' Up to dBankMidi0 + 24, the last address that SaveFile writes; dimensioned first, as the
        ' control events that InitializeComponent raises already read it.
        ReDim Data(dBankMidi0 + 24)
        InitializeComponent()
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents chkCustomOff As System.Windows.Forms.CheckBox
    Friend WithEvents spnCustomOff As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkCustomRelays As System.Windows.Forms.CheckBox
    Friend WithEvents chkCustomCcNum As System.Windows.Forms.CheckBox
    Friend WithEvents spnCustomCcNum As System.Windows.Forms.NumericUpDown
    Friend WithEvents optCustomMsgB As System.Windows.Forms.RadioButton
    Friend WithEvents optCustomMsgA As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GuideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents grpEffectRelays As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents optEffectRelay4On As System.Windows.Forms.RadioButton
    Friend WithEvents optEffectRelay4Off As System.Windows.Forms.RadioButton
    Friend WithEvents optEffectRelay4NC As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents optEffectRelay3On As System.Windows.Forms.RadioButton
    Friend WithEvents optEffectRelay3Off As System.Windows.Forms.RadioButton
    Friend WithEvents optEffectRelay3NC As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents optEffectRelay2On As System.Windows.Forms.RadioButton
    Friend WithEvents optEffectRelay2Off As System.Windows.Forms.RadioButton
    Friend WithEvents optEffectRelay2NC As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents optEffectRelay1On As System.Windows.Forms.RadioButton
    Friend WithEvents optEffectRelay1Off As System.Windows.Forms.RadioButton
    Friend WithEvents optEffectRelay1NC As System.Windows.Forms.RadioButton
    Friend WithEvents optEffectOnRelays As System.Windows.Forms.RadioButton
    Friend WithEvents optEffectOffRelays As System.Windows.Forms.RadioButton
    Friend WithEvents grpCustomRelays As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents optCustomRelay4On As System.Windows.Forms.RadioButton
    Friend WithEvents optCustomRelay4Off As System.Windows.Forms.RadioButton
    Friend WithEvents optCustomRelay4NC As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents optCustomRelay3On As System.Windows.Forms.RadioButton
    Friend WithEvents optCustomRelay3Off As System.Windows.Forms.RadioButton
    Friend WithEvents optCustomRelay3NC As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents optCustomRelay2On As System.Windows.Forms.RadioButton
    Friend WithEvents optCustomRelay2Off As System.Windows.Forms.RadioButton
    Friend WithEvents optCustomRelay2NC As System.Windows.Forms.RadioButton

End Class
