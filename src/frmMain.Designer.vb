Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.tabMain = New System.Windows.Forms.TabControl()
        Me.tabMIDI = New System.Windows.Forms.TabPage()
        Me.chkMidiLSB = New System.Windows.Forms.CheckBox()
        Me.spnMidiLSB = New System.Windows.Forms.NumericUpDown()
        Me.chkMidiMSB = New System.Windows.Forms.CheckBox()
        Me.spnMidiMSB = New System.Windows.Forms.NumericUpDown()
        Me.spnMidiChan = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tabPatches = New System.Windows.Forms.TabPage()
        Me.chkPatchBase1 = New System.Windows.Forms.CheckBox()
        Me.chkPatchF9 = New System.Windows.Forms.CheckBox()
        Me.chkPatchF8 = New System.Windows.Forms.CheckBox()
        Me.chkPatchF7 = New System.Windows.Forms.CheckBox()
        Me.chkPatchF6 = New System.Windows.Forms.CheckBox()
        Me.chkPatchF5 = New System.Windows.Forms.CheckBox()
        Me.chkPatchF4 = New System.Windows.Forms.CheckBox()
        Me.chkPatchF3 = New System.Windows.Forms.CheckBox()
        Me.chkPatchF2 = New System.Windows.Forms.CheckBox()
        Me.chkPatchF1 = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.spnMidiPC = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.labPatch = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.scrPatch = New System.Windows.Forms.HScrollBar()
        Me.tabBanks = New System.Windows.Forms.TabPage()
        Me.pnlBanks = New System.Windows.Forms.Panel()
        Me.grpBankMsg = New System.Windows.Forms.GroupBox()
        Me.chkBankLib2 = New System.Windows.Forms.CheckBox()
        Me.spnBankLib2 = New System.Windows.Forms.NumericUpDown()
        Me.chkBankLib1 = New System.Windows.Forms.CheckBox()
        Me.spnBankLib1 = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.optBankRelay4On = New System.Windows.Forms.RadioButton()
        Me.optBankRelay4Off = New System.Windows.Forms.RadioButton()
        Me.optBankRelay4NC = New System.Windows.Forms.RadioButton()
        Me.scrBank = New System.Windows.Forms.HScrollBar()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.optBankRelay3On = New System.Windows.Forms.RadioButton()
        Me.optBankRelay3Off = New System.Windows.Forms.RadioButton()
        Me.optBankRelay3NC = New System.Windows.Forms.RadioButton()
        Me.labBank = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.optBankRelay2On = New System.Windows.Forms.RadioButton()
        Me.optBankRelay2Off = New System.Windows.Forms.RadioButton()
        Me.optBankRelay2NC = New System.Windows.Forms.RadioButton()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.optBankRelay1On = New System.Windows.Forms.RadioButton()
        Me.optBankRelay1Off = New System.Windows.Forms.RadioButton()
        Me.optBankRelay1NC = New System.Windows.Forms.RadioButton()
        Me.tabEffects = New System.Windows.Forms.TabPage()
        Me.spnEffectLibOn = New System.Windows.Forms.NumericUpDown()
        Me.spnEffectLibOff = New System.Windows.Forms.NumericUpDown()
        Me.chkEffectLibrary = New System.Windows.Forms.CheckBox()
        Me.grpEffectRelays = New System.Windows.Forms.GroupBox()
        Me.optEffectOnRelays = New System.Windows.Forms.RadioButton()
        Me.optEffectOffRelays = New System.Windows.Forms.RadioButton()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.optEffectRelay4On = New System.Windows.Forms.RadioButton()
        Me.optEffectRelay4Off = New System.Windows.Forms.RadioButton()
        Me.optEffectRelay4NC = New System.Windows.Forms.RadioButton()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.optEffectRelay3On = New System.Windows.Forms.RadioButton()
        Me.optEffectRelay3Off = New System.Windows.Forms.RadioButton()
        Me.optEffectRelay3NC = New System.Windows.Forms.RadioButton()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.optEffectRelay2On = New System.Windows.Forms.RadioButton()
        Me.optEffectRelay2Off = New System.Windows.Forms.RadioButton()
        Me.optEffectRelay2NC = New System.Windows.Forms.RadioButton()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.optEffectRelay1On = New System.Windows.Forms.RadioButton()
        Me.optEffectRelay1Off = New System.Windows.Forms.RadioButton()
        Me.optEffectRelay1NC = New System.Windows.Forms.RadioButton()
        Me.chkEffectCCbRelays = New System.Windows.Forms.CheckBox()
        Me.chkEffectCCbOn = New System.Windows.Forms.CheckBox()
        Me.chkEffectCCbOff = New System.Windows.Forms.CheckBox()
        Me.chkEffectCCbNum = New System.Windows.Forms.CheckBox()
        Me.spnEffectCCbOn = New System.Windows.Forms.NumericUpDown()
        Me.spnEffectCCbOff = New System.Windows.Forms.NumericUpDown()
        Me.spnEffectCCbNum = New System.Windows.Forms.NumericUpDown()
        Me.chkEffectCCaOn = New System.Windows.Forms.CheckBox()
        Me.chkEffectCCaOff = New System.Windows.Forms.CheckBox()
        Me.chkEffectCCaNum = New System.Windows.Forms.CheckBox()
        Me.spnEffectCCaOn = New System.Windows.Forms.NumericUpDown()
        Me.spnEffectCCaOff = New System.Windows.Forms.NumericUpDown()
        Me.grpMeGroups = New System.Windows.Forms.GroupBox()
        Me.chkMeGroup4 = New System.Windows.Forms.CheckBox()
        Me.chkMeGroup3 = New System.Windows.Forms.CheckBox()
        Me.chkMeGroup2 = New System.Windows.Forms.CheckBox()
        Me.chkMeGroup1 = New System.Windows.Forms.CheckBox()
        Me.spnEffectCCaNum = New System.Windows.Forms.NumericUpDown()
        Me.chkEffectPersistent = New System.Windows.Forms.CheckBox()
        Me.chkEffectSendAfterPC = New System.Windows.Forms.CheckBox()
        Me.chkEffectMomentary = New System.Windows.Forms.CheckBox()
        Me.labEffect = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.scrEffect = New System.Windows.Forms.HScrollBar()
        Me.tabPedals = New System.Windows.Forms.TabPage()
        Me.pnlPedalPanic = New System.Windows.Forms.Panel()
        Me.chkPedalCcDisable = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.spnPedalCcDisable = New System.Windows.Forms.NumericUpDown()
        Me.chkPedalFullRange = New System.Windows.Forms.CheckBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.chkPedalSendLastValue = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.spnPedalDeadHeel = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.spnPedalDeadToe = New System.Windows.Forms.NumericUpDown()
        Me.chkPedalSendCcAfterPC = New System.Windows.Forms.CheckBox()
        Me.spnPedalSendCcAfterPC = New System.Windows.Forms.NumericUpDown()
        Me.chkPedalCcNum = New System.Windows.Forms.CheckBox()
        Me.spnPedalCcNum = New System.Windows.Forms.NumericUpDown()
        Me.optPedal2 = New System.Windows.Forms.RadioButton()
        Me.optPedal1 = New System.Windows.Forms.RadioButton()
        Me.tabCustom = New System.Windows.Forms.TabPage()
        Me.pnlCustom = New System.Windows.Forms.Panel()
        Me.spnCustLibOff = New System.Windows.Forms.NumericUpDown()
        Me.spnCustLib6 = New System.Windows.Forms.NumericUpDown()
        Me.spnCustLib1 = New System.Windows.Forms.NumericUpDown()
        Me.spnCustLib5 = New System.Windows.Forms.NumericUpDown()
        Me.spnCustLib2 = New System.Windows.Forms.NumericUpDown()
        Me.spnCustLib4 = New System.Windows.Forms.NumericUpDown()
        Me.spnCustLib3 = New System.Windows.Forms.NumericUpDown()
        Me.chkCustomLibrary = New System.Windows.Forms.CheckBox()
        Me.optCustomMsgA = New System.Windows.Forms.RadioButton()
        Me.optCustomMsgB = New System.Windows.Forms.RadioButton()
        Me.spnCustomCcNum = New System.Windows.Forms.NumericUpDown()
        Me.chkCustomLast = New System.Windows.Forms.CheckBox()
        Me.chkCustomCcNum = New System.Windows.Forms.CheckBox()
        Me.grpCustomRelays = New System.Windows.Forms.GroupBox()
        Me.labCustomRelay = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.scrCustomRelay = New System.Windows.Forms.HScrollBar()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.optCustomRelay4On = New System.Windows.Forms.RadioButton()
        Me.optCustomRelay4Off = New System.Windows.Forms.RadioButton()
        Me.optCustomRelay4NC = New System.Windows.Forms.RadioButton()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.optCustomRelay3On = New System.Windows.Forms.RadioButton()
        Me.optCustomRelay3Off = New System.Windows.Forms.RadioButton()
        Me.optCustomRelay3NC = New System.Windows.Forms.RadioButton()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.optCustomRelay2On = New System.Windows.Forms.RadioButton()
        Me.optCustomRelay2Off = New System.Windows.Forms.RadioButton()
        Me.optCustomRelay2NC = New System.Windows.Forms.RadioButton()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.optCustomRelay1On = New System.Windows.Forms.RadioButton()
        Me.optCustomRelay1Off = New System.Windows.Forms.RadioButton()
        Me.optCustomRelay1NC = New System.Windows.Forms.RadioButton()
        Me.chkCustomRelays = New System.Windows.Forms.CheckBox()
        Me.chkCustom6 = New System.Windows.Forms.CheckBox()
        Me.spnCustomOff = New System.Windows.Forms.NumericUpDown()
        Me.spnCustom6 = New System.Windows.Forms.NumericUpDown()
        Me.chkCustomOff = New System.Windows.Forms.CheckBox()
        Me.chkCustom5 = New System.Windows.Forms.CheckBox()
        Me.spnCustom1 = New System.Windows.Forms.NumericUpDown()
        Me.spnCustom5 = New System.Windows.Forms.NumericUpDown()
        Me.chkCustom1 = New System.Windows.Forms.CheckBox()
        Me.chkCustom4 = New System.Windows.Forms.CheckBox()
        Me.spnCustom2 = New System.Windows.Forms.NumericUpDown()
        Me.chkCustom3 = New System.Windows.Forms.CheckBox()
        Me.spnCustom4 = New System.Windows.Forms.NumericUpDown()
        Me.chkCustom2 = New System.Windows.Forms.CheckBox()
        Me.spnCustom3 = New System.Windows.Forms.NumericUpDown()
        Me.tabOther = New System.Windows.Forms.TabPage()
        Me.butLibrary = New System.Windows.Forms.Button()
        Me.grpAxeFx = New System.Windows.Forms.GroupBox()
        Me.chkAxeFxTempo = New System.Windows.Forms.CheckBox()
        Me.chkAxeFxTuner = New System.Windows.Forms.CheckBox()
        Me.lstAxeFxModel = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.spnWaitAfterPC = New System.Windows.Forms.NumericUpDown()
        Me.chkFxShiftOffAfterPC = New System.Windows.Forms.CheckBox()
        Me.grpBacktracking = New System.Windows.Forms.GroupBox()
        Me.chkBacktrackBank = New System.Windows.Forms.CheckBox()
        Me.chkBacktrackFx = New System.Windows.Forms.CheckBox()
        Me.chkBacktrackOn = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lstTapCount = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lstTapFsw = New System.Windows.Forms.ComboBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PatchesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DefaultNumbersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThisPatchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllPatchesInThisBankToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllPatchesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EffectStatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllOffInThisBankToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllOffForAllPatchesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BanksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelaysAllOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThisBankToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllBanksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelaysAllNoChangeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThisBankToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllBanksToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GuideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lstMfcVersion = New System.Windows.Forms.ComboBox()
        Me.tabMain.SuspendLayout()
        Me.tabMIDI.SuspendLayout()
        CType(Me.spnMidiLSB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnMidiMSB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnMidiChan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPatches.SuspendLayout()
        CType(Me.spnMidiPC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabBanks.SuspendLayout()
        Me.pnlBanks.SuspendLayout()
        Me.grpBankMsg.SuspendLayout()
        CType(Me.spnBankLib2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnBankLib1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.tabEffects.SuspendLayout()
        CType(Me.spnEffectLibOn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnEffectLibOff, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpEffectRelays.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        CType(Me.spnEffectCCbOn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnEffectCCbOff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnEffectCCbNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnEffectCCaOn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnEffectCCaOff, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMeGroups.SuspendLayout()
        CType(Me.spnEffectCCaNum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPedals.SuspendLayout()
        Me.pnlPedalPanic.SuspendLayout()
        CType(Me.spnPedalCcDisable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnPedalDeadHeel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnPedalDeadToe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnPedalSendCcAfterPC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnPedalCcNum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCustom.SuspendLayout()
        Me.pnlCustom.SuspendLayout()
        CType(Me.spnCustLibOff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnCustLib6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnCustLib1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnCustLib5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnCustLib2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnCustLib4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnCustLib3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnCustomCcNum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCustomRelays.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        CType(Me.spnCustomOff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnCustom6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnCustom1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnCustom5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnCustom2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnCustom4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnCustom3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabOther.SuspendLayout()
        Me.grpAxeFx.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.spnWaitAfterPC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBacktracking.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabMain
        '
        Me.tabMain.Controls.Add(Me.tabMIDI)
        Me.tabMain.Controls.Add(Me.tabPatches)
        Me.tabMain.Controls.Add(Me.tabBanks)
        Me.tabMain.Controls.Add(Me.tabEffects)
        Me.tabMain.Controls.Add(Me.tabPedals)
        Me.tabMain.Controls.Add(Me.tabCustom)
        Me.tabMain.Controls.Add(Me.tabOther)
        Me.tabMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabMain.Location = New System.Drawing.Point(12, 95)
        Me.tabMain.Name = "tabMain"
        Me.tabMain.SelectedIndex = 0
        Me.tabMain.Size = New System.Drawing.Size(564, 437)
        Me.tabMain.TabIndex = 0
        '
        'tabMIDI
        '
        Me.tabMIDI.Controls.Add(Me.chkMidiLSB)
        Me.tabMIDI.Controls.Add(Me.spnMidiLSB)
        Me.tabMIDI.Controls.Add(Me.chkMidiMSB)
        Me.tabMIDI.Controls.Add(Me.spnMidiMSB)
        Me.tabMIDI.Controls.Add(Me.spnMidiChan)
        Me.tabMIDI.Controls.Add(Me.Label5)
        Me.tabMIDI.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabMIDI.Location = New System.Drawing.Point(4, 24)
        Me.tabMIDI.Name = "tabMIDI"
        Me.tabMIDI.Size = New System.Drawing.Size(556, 409)
        Me.tabMIDI.TabIndex = 2
        Me.tabMIDI.Text = "MIDI"
        Me.tabMIDI.UseVisualStyleBackColor = True
        '
        'chkMidiLSB
        '
        Me.chkMidiLSB.AutoSize = True
        Me.chkMidiLSB.Location = New System.Drawing.Point(36, 177)
        Me.chkMidiLSB.Name = "chkMidiLSB"
        Me.chkMidiLSB.Size = New System.Drawing.Size(160, 19)
        Me.chkMidiLSB.TabIndex = 5
        Me.chkMidiLSB.Text = "MIDI Program Bank LSB"
        Me.ToolTip1.SetToolTip(Me.chkMidiLSB, "If selected, this MIDI Bank LSB will be sent prior to the patch number")
        Me.chkMidiLSB.UseVisualStyleBackColor = True
        '
        'spnMidiLSB
        '
        Me.spnMidiLSB.Enabled = False
        Me.spnMidiLSB.Location = New System.Drawing.Point(36, 200)
        Me.spnMidiLSB.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.spnMidiLSB.Name = "spnMidiLSB"
        Me.spnMidiLSB.Size = New System.Drawing.Size(63, 21)
        Me.spnMidiLSB.TabIndex = 6
        '
        'chkMidiMSB
        '
        Me.chkMidiMSB.AutoSize = True
        Me.chkMidiMSB.Location = New System.Drawing.Point(36, 101)
        Me.chkMidiMSB.Name = "chkMidiMSB"
        Me.chkMidiMSB.Size = New System.Drawing.Size(164, 19)
        Me.chkMidiMSB.TabIndex = 3
        Me.chkMidiMSB.Text = "MIDI Program Bank MSB"
        Me.ToolTip1.SetToolTip(Me.chkMidiMSB, "If selected, this MIDI Bank MSB will be sent prior to the patch number")
        Me.chkMidiMSB.UseVisualStyleBackColor = True
        '
        'spnMidiMSB
        '
        Me.spnMidiMSB.Enabled = False
        Me.spnMidiMSB.Location = New System.Drawing.Point(36, 124)
        Me.spnMidiMSB.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.spnMidiMSB.Name = "spnMidiMSB"
        Me.spnMidiMSB.Size = New System.Drawing.Size(63, 21)
        Me.spnMidiMSB.TabIndex = 4
        '
        'spnMidiChan
        '
        Me.spnMidiChan.Location = New System.Drawing.Point(36, 51)
        Me.spnMidiChan.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.spnMidiChan.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spnMidiChan.Name = "spnMidiChan"
        Me.spnMidiChan.Size = New System.Drawing.Size(63, 21)
        Me.spnMidiChan.TabIndex = 2
        Me.spnMidiChan.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(33, 29)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(176, 19)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "MIDI Channel"
        Me.ToolTip1.SetToolTip(Me.Label5, "All MIDI PC and CC messages will be sent on this channel")
        '
        'tabPatches
        '
        Me.tabPatches.Controls.Add(Me.chkPatchBase1)
        Me.tabPatches.Controls.Add(Me.chkPatchF9)
        Me.tabPatches.Controls.Add(Me.chkPatchF8)
        Me.tabPatches.Controls.Add(Me.chkPatchF7)
        Me.tabPatches.Controls.Add(Me.chkPatchF6)
        Me.tabPatches.Controls.Add(Me.chkPatchF5)
        Me.tabPatches.Controls.Add(Me.chkPatchF4)
        Me.tabPatches.Controls.Add(Me.chkPatchF3)
        Me.tabPatches.Controls.Add(Me.chkPatchF2)
        Me.tabPatches.Controls.Add(Me.chkPatchF1)
        Me.tabPatches.Controls.Add(Me.Label11)
        Me.tabPatches.Controls.Add(Me.spnMidiPC)
        Me.tabPatches.Controls.Add(Me.Label10)
        Me.tabPatches.Controls.Add(Me.labPatch)
        Me.tabPatches.Controls.Add(Me.Label8)
        Me.tabPatches.Controls.Add(Me.scrPatch)
        Me.tabPatches.Location = New System.Drawing.Point(4, 24)
        Me.tabPatches.Name = "tabPatches"
        Me.tabPatches.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPatches.Size = New System.Drawing.Size(556, 409)
        Me.tabPatches.TabIndex = 0
        Me.tabPatches.Text = "Patches"
        Me.tabPatches.UseVisualStyleBackColor = True
        '
        'chkPatchBase1
        '
        Me.chkPatchBase1.AutoSize = True
        Me.chkPatchBase1.ForeColor = System.Drawing.Color.Red
        Me.chkPatchBase1.Location = New System.Drawing.Point(103, 105)
        Me.chkPatchBase1.Name = "chkPatchBase1"
        Me.chkPatchBase1.Size = New System.Drawing.Size(121, 19)
        Me.chkPatchBase1.TabIndex = 12
        Me.chkPatchBase1.Text = "Show as 1-based"
        Me.chkPatchBase1.UseVisualStyleBackColor = True
        Me.chkPatchBase1.Visible = False
        '
        'chkPatchF9
        '
        Me.chkPatchF9.AutoSize = True
        Me.chkPatchF9.Location = New System.Drawing.Point(25, 353)
        Me.chkPatchF9.Name = "chkPatchF9"
        Me.chkPatchF9.Size = New System.Drawing.Size(40, 19)
        Me.chkPatchF9.TabIndex = 22
        Me.chkPatchF9.Text = "F9"
        Me.chkPatchF9.UseVisualStyleBackColor = True
        '
        'chkPatchF8
        '
        Me.chkPatchF8.AutoSize = True
        Me.chkPatchF8.Location = New System.Drawing.Point(25, 330)
        Me.chkPatchF8.Name = "chkPatchF8"
        Me.chkPatchF8.Size = New System.Drawing.Size(40, 19)
        Me.chkPatchF8.TabIndex = 21
        Me.chkPatchF8.Text = "F8"
        Me.chkPatchF8.UseVisualStyleBackColor = True
        '
        'chkPatchF7
        '
        Me.chkPatchF7.AutoSize = True
        Me.chkPatchF7.Location = New System.Drawing.Point(25, 307)
        Me.chkPatchF7.Name = "chkPatchF7"
        Me.chkPatchF7.Size = New System.Drawing.Size(40, 19)
        Me.chkPatchF7.TabIndex = 20
        Me.chkPatchF7.Text = "F7"
        Me.chkPatchF7.UseVisualStyleBackColor = True
        '
        'chkPatchF6
        '
        Me.chkPatchF6.AutoSize = True
        Me.chkPatchF6.Location = New System.Drawing.Point(25, 284)
        Me.chkPatchF6.Name = "chkPatchF6"
        Me.chkPatchF6.Size = New System.Drawing.Size(40, 19)
        Me.chkPatchF6.TabIndex = 19
        Me.chkPatchF6.Text = "F6"
        Me.chkPatchF6.UseVisualStyleBackColor = True
        '
        'chkPatchF5
        '
        Me.chkPatchF5.AutoSize = True
        Me.chkPatchF5.Location = New System.Drawing.Point(25, 261)
        Me.chkPatchF5.Name = "chkPatchF5"
        Me.chkPatchF5.Size = New System.Drawing.Size(40, 19)
        Me.chkPatchF5.TabIndex = 18
        Me.chkPatchF5.Text = "F5"
        Me.chkPatchF5.UseVisualStyleBackColor = True
        '
        'chkPatchF4
        '
        Me.chkPatchF4.AutoSize = True
        Me.chkPatchF4.Location = New System.Drawing.Point(25, 238)
        Me.chkPatchF4.Name = "chkPatchF4"
        Me.chkPatchF4.Size = New System.Drawing.Size(40, 19)
        Me.chkPatchF4.TabIndex = 17
        Me.chkPatchF4.Text = "F4"
        Me.chkPatchF4.UseVisualStyleBackColor = True
        '
        'chkPatchF3
        '
        Me.chkPatchF3.AutoSize = True
        Me.chkPatchF3.Location = New System.Drawing.Point(25, 215)
        Me.chkPatchF3.Name = "chkPatchF3"
        Me.chkPatchF3.Size = New System.Drawing.Size(40, 19)
        Me.chkPatchF3.TabIndex = 16
        Me.chkPatchF3.Text = "F3"
        Me.chkPatchF3.UseVisualStyleBackColor = True
        '
        'chkPatchF2
        '
        Me.chkPatchF2.AutoSize = True
        Me.chkPatchF2.Location = New System.Drawing.Point(25, 192)
        Me.chkPatchF2.Name = "chkPatchF2"
        Me.chkPatchF2.Size = New System.Drawing.Size(40, 19)
        Me.chkPatchF2.TabIndex = 15
        Me.chkPatchF2.Text = "F2"
        Me.chkPatchF2.UseVisualStyleBackColor = True
        '
        'chkPatchF1
        '
        Me.chkPatchF1.AutoSize = True
        Me.chkPatchF1.Location = New System.Drawing.Point(25, 169)
        Me.chkPatchF1.Name = "chkPatchF1"
        Me.chkPatchF1.Size = New System.Drawing.Size(40, 19)
        Me.chkPatchF1.TabIndex = 14
        Me.chkPatchF1.Text = "F1"
        Me.chkPatchF1.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(22, 147)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(176, 19)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "Effect States"
        Me.ToolTip1.SetToolTip(Me.Label11, "Set the initial state for each of the effects")
        '
        'spnMidiPC
        '
        Me.spnMidiPC.Location = New System.Drawing.Point(25, 104)
        Me.spnMidiPC.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.spnMidiPC.Name = "spnMidiPC"
        Me.spnMidiPC.Size = New System.Drawing.Size(63, 21)
        Me.spnMidiPC.TabIndex = 11
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(22, 82)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(176, 19)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "MIDI Program Number"
        Me.ToolTip1.SetToolTip(Me.Label10, "This is the MIDI PC number (starting from 0) that will be sent for this MFC patc" &
                "h")
        '
        'labPatch
        '
        Me.labPatch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPatch.Location = New System.Drawing.Point(148, 20)
        Me.labPatch.Name = "labPatch"
        Me.labPatch.Size = New System.Drawing.Size(130, 19)
        Me.labPatch.TabIndex = 9
        Me.labPatch.Text = "Patch A1-1"
        Me.labPatch.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(22, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(130, 19)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Select MFC Patch"
        Me.ToolTip1.SetToolTip(Me.Label8, "Select one of the MFC's 125 patches")
        '
        'scrPatch
        '
        Me.scrPatch.LargeChange = 5
        Me.scrPatch.Location = New System.Drawing.Point(25, 39)
        Me.scrPatch.Maximum = 128
        Me.scrPatch.Name = "scrPatch"
        Me.scrPatch.Size = New System.Drawing.Size(253, 19)
        Me.scrPatch.TabIndex = 8
        '
        'tabBanks
        '
        Me.tabBanks.Controls.Add(Me.pnlBanks)
        Me.tabBanks.Location = New System.Drawing.Point(4, 24)
        Me.tabBanks.Name = "tabBanks"
        Me.tabBanks.Size = New System.Drawing.Size(556, 409)
        Me.tabBanks.TabIndex = 3
        Me.tabBanks.Text = "Banks"
        Me.tabBanks.UseVisualStyleBackColor = True
        '
        'pnlBanks
        '
        Me.pnlBanks.Controls.Add(Me.grpBankMsg)
        Me.pnlBanks.Controls.Add(Me.Label16)
        Me.pnlBanks.Controls.Add(Me.GroupBox9)
        Me.pnlBanks.Controls.Add(Me.scrBank)
        Me.pnlBanks.Controls.Add(Me.GroupBox8)
        Me.pnlBanks.Controls.Add(Me.labBank)
        Me.pnlBanks.Controls.Add(Me.GroupBox7)
        Me.pnlBanks.Controls.Add(Me.GroupBox6)
        Me.pnlBanks.Location = New System.Drawing.Point(25, 20)
        Me.pnlBanks.Name = "pnlBanks"
        Me.pnlBanks.Size = New System.Drawing.Size(514, 376)
        Me.pnlBanks.TabIndex = 39
        '
        'grpBankMsg
        '
        Me.grpBankMsg.Controls.Add(Me.chkBankLib2)
        Me.grpBankMsg.Controls.Add(Me.spnBankLib2)
        Me.grpBankMsg.Controls.Add(Me.chkBankLib1)
        Me.grpBankMsg.Controls.Add(Me.spnBankLib1)
        Me.grpBankMsg.Location = New System.Drawing.Point(283, 69)
        Me.grpBankMsg.Name = "grpBankMsg"
        Me.grpBankMsg.Size = New System.Drawing.Size(213, 137)
        Me.grpBankMsg.TabIndex = 39
        Me.grpBankMsg.TabStop = False
        Me.grpBankMsg.Text = " Library Messages "
        '
        'chkBankLib2
        '
        Me.chkBankLib2.AutoSize = True
        Me.chkBankLib2.Location = New System.Drawing.Point(19, 70)
        Me.chkBankLib2.Name = "chkBankLib2"
        Me.chkBankLib2.Size = New System.Drawing.Size(101, 19)
        Me.chkBankLib2.TabIndex = 163
        Me.chkBankLib2.Text = "2nd Message"
        Me.chkBankLib2.UseVisualStyleBackColor = True
        '
        'spnBankLib2
        '
        Me.spnBankLib2.Enabled = False
        Me.spnBankLib2.Location = New System.Drawing.Point(130, 69)
        Me.spnBankLib2.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.spnBankLib2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spnBankLib2.Name = "spnBankLib2"
        Me.spnBankLib2.Size = New System.Drawing.Size(63, 21)
        Me.spnBankLib2.TabIndex = 162
        Me.spnBankLib2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'chkBankLib1
        '
        Me.chkBankLib1.AutoSize = True
        Me.chkBankLib1.Location = New System.Drawing.Point(19, 42)
        Me.chkBankLib1.Name = "chkBankLib1"
        Me.chkBankLib1.Size = New System.Drawing.Size(96, 19)
        Me.chkBankLib1.TabIndex = 161
        Me.chkBankLib1.Text = "1st Message"
        Me.chkBankLib1.UseVisualStyleBackColor = True
        '
        'spnBankLib1
        '
        Me.spnBankLib1.Enabled = False
        Me.spnBankLib1.Location = New System.Drawing.Point(130, 42)
        Me.spnBankLib1.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.spnBankLib1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spnBankLib1.Name = "spnBankLib1"
        Me.spnBankLib1.Size = New System.Drawing.Size(63, 21)
        Me.spnBankLib1.TabIndex = 160
        Me.spnBankLib1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(-3, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(130, 19)
        Me.Label16.TabIndex = 23
        Me.Label16.Text = "Select Bank"
        Me.ToolTip1.SetToolTip(Me.Label16, "Select one of the MFC's 25 patch banks")
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.optBankRelay4On)
        Me.GroupBox9.Controls.Add(Me.optBankRelay4Off)
        Me.GroupBox9.Controls.Add(Me.optBankRelay4NC)
        Me.GroupBox9.Location = New System.Drawing.Point(0, 301)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(253, 61)
        Me.GroupBox9.TabIndex = 38
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = " Relay #4 "
        '
        'optBankRelay4On
        '
        Me.optBankRelay4On.AutoSize = True
        Me.optBankRelay4On.Location = New System.Drawing.Point(191, 22)
        Me.optBankRelay4On.Name = "optBankRelay4On"
        Me.optBankRelay4On.Size = New System.Drawing.Size(41, 19)
        Me.optBankRelay4On.TabIndex = 41
        Me.optBankRelay4On.Text = "On"
        Me.optBankRelay4On.UseVisualStyleBackColor = True
        '
        'optBankRelay4Off
        '
        Me.optBankRelay4Off.AutoSize = True
        Me.optBankRelay4Off.Location = New System.Drawing.Point(126, 22)
        Me.optBankRelay4Off.Name = "optBankRelay4Off"
        Me.optBankRelay4Off.Size = New System.Drawing.Size(40, 19)
        Me.optBankRelay4Off.TabIndex = 40
        Me.optBankRelay4Off.Text = "Off"
        Me.optBankRelay4Off.UseVisualStyleBackColor = True
        '
        'optBankRelay4NC
        '
        Me.optBankRelay4NC.AutoSize = True
        Me.optBankRelay4NC.Checked = True
        Me.optBankRelay4NC.Location = New System.Drawing.Point(16, 22)
        Me.optBankRelay4NC.Name = "optBankRelay4NC"
        Me.optBankRelay4NC.Size = New System.Drawing.Size(87, 19)
        Me.optBankRelay4NC.TabIndex = 39
        Me.optBankRelay4NC.TabStop = True
        Me.optBankRelay4NC.Text = "No Change"
        Me.optBankRelay4NC.UseVisualStyleBackColor = True
        '
        'scrBank
        '
        Me.scrBank.LargeChange = 5
        Me.scrBank.Location = New System.Drawing.Point(0, 19)
        Me.scrBank.Maximum = 28
        Me.scrBank.Name = "scrBank"
        Me.scrBank.Size = New System.Drawing.Size(253, 19)
        Me.scrBank.TabIndex = 24
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.optBankRelay3On)
        Me.GroupBox8.Controls.Add(Me.optBankRelay3Off)
        Me.GroupBox8.Controls.Add(Me.optBankRelay3NC)
        Me.GroupBox8.Location = New System.Drawing.Point(0, 225)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(253, 61)
        Me.GroupBox8.TabIndex = 34
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = " Relay #3 "
        '
        'optBankRelay3On
        '
        Me.optBankRelay3On.AutoSize = True
        Me.optBankRelay3On.Location = New System.Drawing.Point(191, 22)
        Me.optBankRelay3On.Name = "optBankRelay3On"
        Me.optBankRelay3On.Size = New System.Drawing.Size(41, 19)
        Me.optBankRelay3On.TabIndex = 37
        Me.optBankRelay3On.Text = "On"
        Me.optBankRelay3On.UseVisualStyleBackColor = True
        '
        'optBankRelay3Off
        '
        Me.optBankRelay3Off.AutoSize = True
        Me.optBankRelay3Off.Location = New System.Drawing.Point(126, 22)
        Me.optBankRelay3Off.Name = "optBankRelay3Off"
        Me.optBankRelay3Off.Size = New System.Drawing.Size(40, 19)
        Me.optBankRelay3Off.TabIndex = 36
        Me.optBankRelay3Off.Text = "Off"
        Me.optBankRelay3Off.UseVisualStyleBackColor = True
        '
        'optBankRelay3NC
        '
        Me.optBankRelay3NC.AutoSize = True
        Me.optBankRelay3NC.Checked = True
        Me.optBankRelay3NC.Location = New System.Drawing.Point(16, 22)
        Me.optBankRelay3NC.Name = "optBankRelay3NC"
        Me.optBankRelay3NC.Size = New System.Drawing.Size(87, 19)
        Me.optBankRelay3NC.TabIndex = 35
        Me.optBankRelay3NC.TabStop = True
        Me.optBankRelay3NC.Text = "No Change"
        Me.optBankRelay3NC.UseVisualStyleBackColor = True
        '
        'labBank
        '
        Me.labBank.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labBank.Location = New System.Drawing.Point(123, 0)
        Me.labBank.Name = "labBank"
        Me.labBank.Size = New System.Drawing.Size(130, 19)
        Me.labBank.TabIndex = 25
        Me.labBank.Text = "Bank A1"
        Me.labBank.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.optBankRelay2On)
        Me.GroupBox7.Controls.Add(Me.optBankRelay2Off)
        Me.GroupBox7.Controls.Add(Me.optBankRelay2NC)
        Me.GroupBox7.Location = New System.Drawing.Point(0, 145)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(253, 61)
        Me.GroupBox7.TabIndex = 30
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = " Relay #2"
        '
        'optBankRelay2On
        '
        Me.optBankRelay2On.AutoSize = True
        Me.optBankRelay2On.Location = New System.Drawing.Point(191, 22)
        Me.optBankRelay2On.Name = "optBankRelay2On"
        Me.optBankRelay2On.Size = New System.Drawing.Size(41, 19)
        Me.optBankRelay2On.TabIndex = 33
        Me.optBankRelay2On.Text = "On"
        Me.optBankRelay2On.UseVisualStyleBackColor = True
        '
        'optBankRelay2Off
        '
        Me.optBankRelay2Off.AutoSize = True
        Me.optBankRelay2Off.Location = New System.Drawing.Point(126, 22)
        Me.optBankRelay2Off.Name = "optBankRelay2Off"
        Me.optBankRelay2Off.Size = New System.Drawing.Size(40, 19)
        Me.optBankRelay2Off.TabIndex = 32
        Me.optBankRelay2Off.Text = "Off"
        Me.optBankRelay2Off.UseVisualStyleBackColor = True
        '
        'optBankRelay2NC
        '
        Me.optBankRelay2NC.AutoSize = True
        Me.optBankRelay2NC.Checked = True
        Me.optBankRelay2NC.Location = New System.Drawing.Point(16, 22)
        Me.optBankRelay2NC.Name = "optBankRelay2NC"
        Me.optBankRelay2NC.Size = New System.Drawing.Size(87, 19)
        Me.optBankRelay2NC.TabIndex = 31
        Me.optBankRelay2NC.TabStop = True
        Me.optBankRelay2NC.Text = "No Change"
        Me.optBankRelay2NC.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.optBankRelay1On)
        Me.GroupBox6.Controls.Add(Me.optBankRelay1Off)
        Me.GroupBox6.Controls.Add(Me.optBankRelay1NC)
        Me.GroupBox6.Location = New System.Drawing.Point(0, 69)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(253, 61)
        Me.GroupBox6.TabIndex = 26
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = " Relay #1 "
        '
        'optBankRelay1On
        '
        Me.optBankRelay1On.AutoSize = True
        Me.optBankRelay1On.Location = New System.Drawing.Point(191, 22)
        Me.optBankRelay1On.Name = "optBankRelay1On"
        Me.optBankRelay1On.Size = New System.Drawing.Size(41, 19)
        Me.optBankRelay1On.TabIndex = 29
        Me.optBankRelay1On.Text = "On"
        Me.optBankRelay1On.UseVisualStyleBackColor = True
        '
        'optBankRelay1Off
        '
        Me.optBankRelay1Off.AutoSize = True
        Me.optBankRelay1Off.Location = New System.Drawing.Point(126, 22)
        Me.optBankRelay1Off.Name = "optBankRelay1Off"
        Me.optBankRelay1Off.Size = New System.Drawing.Size(40, 19)
        Me.optBankRelay1Off.TabIndex = 28
        Me.optBankRelay1Off.Text = "Off"
        Me.optBankRelay1Off.UseVisualStyleBackColor = True
        '
        'optBankRelay1NC
        '
        Me.optBankRelay1NC.AutoSize = True
        Me.optBankRelay1NC.Checked = True
        Me.optBankRelay1NC.Location = New System.Drawing.Point(16, 22)
        Me.optBankRelay1NC.Name = "optBankRelay1NC"
        Me.optBankRelay1NC.Size = New System.Drawing.Size(87, 19)
        Me.optBankRelay1NC.TabIndex = 27
        Me.optBankRelay1NC.TabStop = True
        Me.optBankRelay1NC.Text = "No Change"
        Me.optBankRelay1NC.UseVisualStyleBackColor = True
        '
        'tabEffects
        '
        Me.tabEffects.Controls.Add(Me.spnEffectLibOn)
        Me.tabEffects.Controls.Add(Me.spnEffectLibOff)
        Me.tabEffects.Controls.Add(Me.chkEffectLibrary)
        Me.tabEffects.Controls.Add(Me.grpEffectRelays)
        Me.tabEffects.Controls.Add(Me.chkEffectCCbRelays)
        Me.tabEffects.Controls.Add(Me.chkEffectCCbOn)
        Me.tabEffects.Controls.Add(Me.chkEffectCCbOff)
        Me.tabEffects.Controls.Add(Me.chkEffectCCbNum)
        Me.tabEffects.Controls.Add(Me.spnEffectCCbOn)
        Me.tabEffects.Controls.Add(Me.spnEffectCCbOff)
        Me.tabEffects.Controls.Add(Me.spnEffectCCbNum)
        Me.tabEffects.Controls.Add(Me.chkEffectCCaOn)
        Me.tabEffects.Controls.Add(Me.chkEffectCCaOff)
        Me.tabEffects.Controls.Add(Me.chkEffectCCaNum)
        Me.tabEffects.Controls.Add(Me.spnEffectCCaOn)
        Me.tabEffects.Controls.Add(Me.spnEffectCCaOff)
        Me.tabEffects.Controls.Add(Me.grpMeGroups)
        Me.tabEffects.Controls.Add(Me.spnEffectCCaNum)
        Me.tabEffects.Controls.Add(Me.chkEffectPersistent)
        Me.tabEffects.Controls.Add(Me.chkEffectSendAfterPC)
        Me.tabEffects.Controls.Add(Me.chkEffectMomentary)
        Me.tabEffects.Controls.Add(Me.labEffect)
        Me.tabEffects.Controls.Add(Me.Label12)
        Me.tabEffects.Controls.Add(Me.scrEffect)
        Me.tabEffects.Location = New System.Drawing.Point(4, 24)
        Me.tabEffects.Name = "tabEffects"
        Me.tabEffects.Padding = New System.Windows.Forms.Padding(3)
        Me.tabEffects.Size = New System.Drawing.Size(556, 409)
        Me.tabEffects.TabIndex = 1
        Me.tabEffects.Text = "Effects"
        Me.tabEffects.UseVisualStyleBackColor = True
        '
        'spnEffectLibOn
        '
        Me.spnEffectLibOn.Enabled = False
        Me.spnEffectLibOn.Location = New System.Drawing.Point(215, 122)
        Me.spnEffectLibOn.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.spnEffectLibOn.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spnEffectLibOn.Name = "spnEffectLibOn"
        Me.spnEffectLibOn.Size = New System.Drawing.Size(63, 21)
        Me.spnEffectLibOn.TabIndex = 69
        Me.spnEffectLibOn.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spnEffectLibOn.Visible = False
        '
        'spnEffectLibOff
        '
        Me.spnEffectLibOff.Enabled = False
        Me.spnEffectLibOff.Location = New System.Drawing.Point(120, 122)
        Me.spnEffectLibOff.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.spnEffectLibOff.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spnEffectLibOff.Name = "spnEffectLibOff"
        Me.spnEffectLibOff.Size = New System.Drawing.Size(63, 21)
        Me.spnEffectLibOff.TabIndex = 68
        Me.spnEffectLibOff.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spnEffectLibOff.Visible = False
        '
        'chkEffectLibrary
        '
        Me.chkEffectLibrary.AutoSize = True
        Me.chkEffectLibrary.Location = New System.Drawing.Point(25, 124)
        Me.chkEffectLibrary.Name = "chkEffectLibrary"
        Me.chkEffectLibrary.Size = New System.Drawing.Size(77, 19)
        Me.chkEffectLibrary.TabIndex = 67
        Me.chkEffectLibrary.Text = "or Library"
        Me.ToolTip1.SetToolTip(Me.chkEffectLibrary, "Set relay states instead of a second CC message")
        Me.chkEffectLibrary.UseVisualStyleBackColor = True
        '
        'grpEffectRelays
        '
        Me.grpEffectRelays.Controls.Add(Me.optEffectOnRelays)
        Me.grpEffectRelays.Controls.Add(Me.optEffectOffRelays)
        Me.grpEffectRelays.Controls.Add(Me.GroupBox11)
        Me.grpEffectRelays.Controls.Add(Me.GroupBox12)
        Me.grpEffectRelays.Controls.Add(Me.GroupBox13)
        Me.grpEffectRelays.Controls.Add(Me.GroupBox14)
        Me.grpEffectRelays.Location = New System.Drawing.Point(298, 73)
        Me.grpEffectRelays.Name = "grpEffectRelays"
        Me.grpEffectRelays.Size = New System.Drawing.Size(237, 323)
        Me.grpEffectRelays.TabIndex = 66
        Me.grpEffectRelays.TabStop = False
        Me.grpEffectRelays.Text = " Relays "
        Me.grpEffectRelays.Visible = False
        '
        'optEffectOnRelays
        '
        Me.optEffectOnRelays.AutoSize = True
        Me.optEffectOnRelays.Location = New System.Drawing.Point(137, 19)
        Me.optEffectOnRelays.Name = "optEffectOnRelays"
        Me.optEffectOnRelays.Size = New System.Drawing.Size(76, 19)
        Me.optEffectOnRelays.TabIndex = 68
        Me.optEffectOnRelays.Text = "Effect ON"
        Me.ToolTip1.SetToolTip(Me.optEffectOnRelays, "Relay states when effect is on")
        Me.optEffectOnRelays.UseVisualStyleBackColor = True
        '
        'optEffectOffRelays
        '
        Me.optEffectOffRelays.AutoSize = True
        Me.optEffectOffRelays.Checked = True
        Me.optEffectOffRelays.Location = New System.Drawing.Point(50, 19)
        Me.optEffectOffRelays.Name = "optEffectOffRelays"
        Me.optEffectOffRelays.Size = New System.Drawing.Size(81, 19)
        Me.optEffectOffRelays.TabIndex = 67
        Me.optEffectOffRelays.TabStop = True
        Me.optEffectOffRelays.Text = "Effect OFF"
        Me.ToolTip1.SetToolTip(Me.optEffectOffRelays, "Relay states when effect is off")
        Me.optEffectOffRelays.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.optEffectRelay4On)
        Me.GroupBox11.Controls.Add(Me.optEffectRelay4Off)
        Me.GroupBox11.Controls.Add(Me.optEffectRelay4NC)
        Me.GroupBox11.Location = New System.Drawing.Point(13, 252)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(209, 61)
        Me.GroupBox11.TabIndex = 81
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = " Relay #4 "
        '
        'optEffectRelay4On
        '
        Me.optEffectRelay4On.AutoSize = True
        Me.optEffectRelay4On.Location = New System.Drawing.Point(156, 22)
        Me.optEffectRelay4On.Name = "optEffectRelay4On"
        Me.optEffectRelay4On.Size = New System.Drawing.Size(41, 19)
        Me.optEffectRelay4On.TabIndex = 84
        Me.optEffectRelay4On.Text = "On"
        Me.optEffectRelay4On.UseVisualStyleBackColor = True
        '
        'optEffectRelay4Off
        '
        Me.optEffectRelay4Off.AutoSize = True
        Me.optEffectRelay4Off.Location = New System.Drawing.Point(109, 22)
        Me.optEffectRelay4Off.Name = "optEffectRelay4Off"
        Me.optEffectRelay4Off.Size = New System.Drawing.Size(40, 19)
        Me.optEffectRelay4Off.TabIndex = 83
        Me.optEffectRelay4Off.Text = "Off"
        Me.optEffectRelay4Off.UseVisualStyleBackColor = True
        '
        'optEffectRelay4NC
        '
        Me.optEffectRelay4NC.AutoSize = True
        Me.optEffectRelay4NC.Checked = True
        Me.optEffectRelay4NC.Location = New System.Drawing.Point(16, 22)
        Me.optEffectRelay4NC.Name = "optEffectRelay4NC"
        Me.optEffectRelay4NC.Size = New System.Drawing.Size(87, 19)
        Me.optEffectRelay4NC.TabIndex = 82
        Me.optEffectRelay4NC.TabStop = True
        Me.optEffectRelay4NC.Text = "No Change"
        Me.optEffectRelay4NC.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.optEffectRelay3On)
        Me.GroupBox12.Controls.Add(Me.optEffectRelay3Off)
        Me.GroupBox12.Controls.Add(Me.optEffectRelay3NC)
        Me.GroupBox12.Location = New System.Drawing.Point(13, 185)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(209, 61)
        Me.GroupBox12.TabIndex = 77
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = " Relay #3 "
        '
        'optEffectRelay3On
        '
        Me.optEffectRelay3On.AutoSize = True
        Me.optEffectRelay3On.Location = New System.Drawing.Point(156, 22)
        Me.optEffectRelay3On.Name = "optEffectRelay3On"
        Me.optEffectRelay3On.Size = New System.Drawing.Size(41, 19)
        Me.optEffectRelay3On.TabIndex = 80
        Me.optEffectRelay3On.Text = "On"
        Me.optEffectRelay3On.UseVisualStyleBackColor = True
        '
        'optEffectRelay3Off
        '
        Me.optEffectRelay3Off.AutoSize = True
        Me.optEffectRelay3Off.Location = New System.Drawing.Point(109, 22)
        Me.optEffectRelay3Off.Name = "optEffectRelay3Off"
        Me.optEffectRelay3Off.Size = New System.Drawing.Size(40, 19)
        Me.optEffectRelay3Off.TabIndex = 79
        Me.optEffectRelay3Off.Text = "Off"
        Me.optEffectRelay3Off.UseVisualStyleBackColor = True
        '
        'optEffectRelay3NC
        '
        Me.optEffectRelay3NC.AutoSize = True
        Me.optEffectRelay3NC.Checked = True
        Me.optEffectRelay3NC.Location = New System.Drawing.Point(16, 22)
        Me.optEffectRelay3NC.Name = "optEffectRelay3NC"
        Me.optEffectRelay3NC.Size = New System.Drawing.Size(87, 19)
        Me.optEffectRelay3NC.TabIndex = 78
        Me.optEffectRelay3NC.TabStop = True
        Me.optEffectRelay3NC.Text = "No Change"
        Me.optEffectRelay3NC.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.optEffectRelay2On)
        Me.GroupBox13.Controls.Add(Me.optEffectRelay2Off)
        Me.GroupBox13.Controls.Add(Me.optEffectRelay2NC)
        Me.GroupBox13.Location = New System.Drawing.Point(13, 118)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(209, 61)
        Me.GroupBox13.TabIndex = 73
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = " Relay #2"
        '
        'optEffectRelay2On
        '
        Me.optEffectRelay2On.AutoSize = True
        Me.optEffectRelay2On.Location = New System.Drawing.Point(156, 22)
        Me.optEffectRelay2On.Name = "optEffectRelay2On"
        Me.optEffectRelay2On.Size = New System.Drawing.Size(41, 19)
        Me.optEffectRelay2On.TabIndex = 76
        Me.optEffectRelay2On.Text = "On"
        Me.optEffectRelay2On.UseVisualStyleBackColor = True
        '
        'optEffectRelay2Off
        '
        Me.optEffectRelay2Off.AutoSize = True
        Me.optEffectRelay2Off.Location = New System.Drawing.Point(109, 22)
        Me.optEffectRelay2Off.Name = "optEffectRelay2Off"
        Me.optEffectRelay2Off.Size = New System.Drawing.Size(40, 19)
        Me.optEffectRelay2Off.TabIndex = 75
        Me.optEffectRelay2Off.Text = "Off"
        Me.optEffectRelay2Off.UseVisualStyleBackColor = True
        '
        'optEffectRelay2NC
        '
        Me.optEffectRelay2NC.AutoSize = True
        Me.optEffectRelay2NC.Checked = True
        Me.optEffectRelay2NC.Location = New System.Drawing.Point(16, 22)
        Me.optEffectRelay2NC.Name = "optEffectRelay2NC"
        Me.optEffectRelay2NC.Size = New System.Drawing.Size(87, 19)
        Me.optEffectRelay2NC.TabIndex = 74
        Me.optEffectRelay2NC.TabStop = True
        Me.optEffectRelay2NC.Text = "No Change"
        Me.optEffectRelay2NC.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.optEffectRelay1On)
        Me.GroupBox14.Controls.Add(Me.optEffectRelay1Off)
        Me.GroupBox14.Controls.Add(Me.optEffectRelay1NC)
        Me.GroupBox14.Location = New System.Drawing.Point(13, 51)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(209, 61)
        Me.GroupBox14.TabIndex = 69
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = " Relay #1 "
        '
        'optEffectRelay1On
        '
        Me.optEffectRelay1On.AutoSize = True
        Me.optEffectRelay1On.Location = New System.Drawing.Point(156, 22)
        Me.optEffectRelay1On.Name = "optEffectRelay1On"
        Me.optEffectRelay1On.Size = New System.Drawing.Size(41, 19)
        Me.optEffectRelay1On.TabIndex = 72
        Me.optEffectRelay1On.Text = "On"
        Me.optEffectRelay1On.UseVisualStyleBackColor = True
        '
        'optEffectRelay1Off
        '
        Me.optEffectRelay1Off.AutoSize = True
        Me.optEffectRelay1Off.Location = New System.Drawing.Point(109, 22)
        Me.optEffectRelay1Off.Name = "optEffectRelay1Off"
        Me.optEffectRelay1Off.Size = New System.Drawing.Size(40, 19)
        Me.optEffectRelay1Off.TabIndex = 71
        Me.optEffectRelay1Off.Text = "Off"
        Me.optEffectRelay1Off.UseVisualStyleBackColor = True
        '
        'optEffectRelay1NC
        '
        Me.optEffectRelay1NC.AutoSize = True
        Me.optEffectRelay1NC.Checked = True
        Me.optEffectRelay1NC.Location = New System.Drawing.Point(16, 22)
        Me.optEffectRelay1NC.Name = "optEffectRelay1NC"
        Me.optEffectRelay1NC.Size = New System.Drawing.Size(87, 19)
        Me.optEffectRelay1NC.TabIndex = 70
        Me.optEffectRelay1NC.TabStop = True
        Me.optEffectRelay1NC.Text = "No Change"
        Me.optEffectRelay1NC.UseVisualStyleBackColor = True
        '
        'chkEffectCCbRelays
        '
        Me.chkEffectCCbRelays.AutoSize = True
        Me.chkEffectCCbRelays.Location = New System.Drawing.Point(25, 216)
        Me.chkEffectCCbRelays.Name = "chkEffectCCbRelays"
        Me.chkEffectCCbRelays.Size = New System.Drawing.Size(77, 19)
        Me.chkEffectCCbRelays.TabIndex = 53
        Me.chkEffectCCbRelays.Text = "or Relays"
        Me.ToolTip1.SetToolTip(Me.chkEffectCCbRelays, "Set relay states instead of a second CC message")
        Me.chkEffectCCbRelays.UseVisualStyleBackColor = True
        '
        'chkEffectCCbOn
        '
        Me.chkEffectCCbOn.AutoSize = True
        Me.chkEffectCCbOn.Enabled = False
        Me.chkEffectCCbOn.Location = New System.Drawing.Point(215, 166)
        Me.chkEffectCCbOn.Name = "chkEffectCCbOn"
        Me.chkEffectCCbOn.Size = New System.Drawing.Size(76, 19)
        Me.chkEffectCCbOn.TabIndex = 56
        Me.chkEffectCCbOn.Text = "On Value"
        Me.chkEffectCCbOn.UseVisualStyleBackColor = True
        '
        'chkEffectCCbOff
        '
        Me.chkEffectCCbOff.AutoSize = True
        Me.chkEffectCCbOff.Enabled = False
        Me.chkEffectCCbOff.Location = New System.Drawing.Point(120, 166)
        Me.chkEffectCCbOff.Name = "chkEffectCCbOff"
        Me.chkEffectCCbOff.Size = New System.Drawing.Size(75, 19)
        Me.chkEffectCCbOff.TabIndex = 54
        Me.chkEffectCCbOff.Text = "Off Value"
        Me.chkEffectCCbOff.UseVisualStyleBackColor = True
        '
        'chkEffectCCbNum
        '
        Me.chkEffectCCbNum.AutoSize = True
        Me.chkEffectCCbNum.Location = New System.Drawing.Point(25, 166)
        Me.chkEffectCCbNum.Name = "chkEffectCCbNum"
        Me.chkEffectCCbNum.Size = New System.Drawing.Size(90, 19)
        Me.chkEffectCCbNum.TabIndex = 51
        Me.chkEffectCCbNum.Text = "CC Number"
        Me.ToolTip1.SetToolTip(Me.chkEffectCCbNum, "Number for second CC message")
        Me.chkEffectCCbNum.UseVisualStyleBackColor = True
        '
        'spnEffectCCbOn
        '
        Me.spnEffectCCbOn.Enabled = False
        Me.spnEffectCCbOn.Location = New System.Drawing.Point(215, 189)
        Me.spnEffectCCbOn.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.spnEffectCCbOn.Name = "spnEffectCCbOn"
        Me.spnEffectCCbOn.Size = New System.Drawing.Size(63, 21)
        Me.spnEffectCCbOn.TabIndex = 57
        '
        'spnEffectCCbOff
        '
        Me.spnEffectCCbOff.Enabled = False
        Me.spnEffectCCbOff.Location = New System.Drawing.Point(120, 189)
        Me.spnEffectCCbOff.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.spnEffectCCbOff.Name = "spnEffectCCbOff"
        Me.spnEffectCCbOff.Size = New System.Drawing.Size(63, 21)
        Me.spnEffectCCbOff.TabIndex = 55
        '
        'spnEffectCCbNum
        '
        Me.spnEffectCCbNum.Enabled = False
        Me.spnEffectCCbNum.Location = New System.Drawing.Point(25, 189)
        Me.spnEffectCCbNum.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.spnEffectCCbNum.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spnEffectCCbNum.Name = "spnEffectCCbNum"
        Me.spnEffectCCbNum.Size = New System.Drawing.Size(63, 21)
        Me.spnEffectCCbNum.TabIndex = 52
        Me.spnEffectCCbNum.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'chkEffectCCaOn
        '
        Me.chkEffectCCaOn.AutoSize = True
        Me.chkEffectCCaOn.Checked = True
        Me.chkEffectCCaOn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEffectCCaOn.Location = New System.Drawing.Point(215, 73)
        Me.chkEffectCCaOn.Name = "chkEffectCCaOn"
        Me.chkEffectCCaOn.Size = New System.Drawing.Size(76, 19)
        Me.chkEffectCCaOn.TabIndex = 49
        Me.chkEffectCCaOn.Text = "On Value"
        Me.chkEffectCCaOn.UseVisualStyleBackColor = True
        '
        'chkEffectCCaOff
        '
        Me.chkEffectCCaOff.AutoSize = True
        Me.chkEffectCCaOff.Checked = True
        Me.chkEffectCCaOff.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEffectCCaOff.Location = New System.Drawing.Point(120, 73)
        Me.chkEffectCCaOff.Name = "chkEffectCCaOff"
        Me.chkEffectCCaOff.Size = New System.Drawing.Size(75, 19)
        Me.chkEffectCCaOff.TabIndex = 47
        Me.chkEffectCCaOff.Text = "Off Value"
        Me.chkEffectCCaOff.UseVisualStyleBackColor = True
        '
        'chkEffectCCaNum
        '
        Me.chkEffectCCaNum.AutoSize = True
        Me.chkEffectCCaNum.Checked = True
        Me.chkEffectCCaNum.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEffectCCaNum.Location = New System.Drawing.Point(25, 73)
        Me.chkEffectCCaNum.Name = "chkEffectCCaNum"
        Me.chkEffectCCaNum.Size = New System.Drawing.Size(90, 19)
        Me.chkEffectCCaNum.TabIndex = 45
        Me.chkEffectCCaNum.Text = "CC Number"
        Me.ToolTip1.SetToolTip(Me.chkEffectCCaNum, "Number for first CC message")
        Me.chkEffectCCaNum.UseVisualStyleBackColor = True
        '
        'spnEffectCCaOn
        '
        Me.spnEffectCCaOn.Location = New System.Drawing.Point(215, 96)
        Me.spnEffectCCaOn.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.spnEffectCCaOn.Name = "spnEffectCCaOn"
        Me.spnEffectCCaOn.Size = New System.Drawing.Size(63, 21)
        Me.spnEffectCCaOn.TabIndex = 50
        '
        'spnEffectCCaOff
        '
        Me.spnEffectCCaOff.Location = New System.Drawing.Point(120, 96)
        Me.spnEffectCCaOff.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.spnEffectCCaOff.Name = "spnEffectCCaOff"
        Me.spnEffectCCaOff.Size = New System.Drawing.Size(63, 21)
        Me.spnEffectCCaOff.TabIndex = 48
        '
        'grpMeGroups
        '
        Me.grpMeGroups.Controls.Add(Me.chkMeGroup4)
        Me.grpMeGroups.Controls.Add(Me.chkMeGroup3)
        Me.grpMeGroups.Controls.Add(Me.chkMeGroup2)
        Me.grpMeGroups.Controls.Add(Me.chkMeGroup1)
        Me.grpMeGroups.Location = New System.Drawing.Point(25, 315)
        Me.grpMeGroups.Name = "grpMeGroups"
        Me.grpMeGroups.Size = New System.Drawing.Size(200, 81)
        Me.grpMeGroups.TabIndex = 61
        Me.grpMeGroups.TabStop = False
        Me.grpMeGroups.Text = " Mutually Exclusive Groups "
        Me.ToolTip1.SetToolTip(Me.grpMeGroups, "Only one effect in a group can be on at the same time")
        '
        'chkMeGroup4
        '
        Me.chkMeGroup4.AutoSize = True
        Me.chkMeGroup4.Location = New System.Drawing.Point(110, 52)
        Me.chkMeGroup4.Name = "chkMeGroup4"
        Me.chkMeGroup4.Size = New System.Drawing.Size(70, 19)
        Me.chkMeGroup4.TabIndex = 65
        Me.chkMeGroup4.Text = "Group 4"
        Me.chkMeGroup4.UseVisualStyleBackColor = True
        '
        'chkMeGroup3
        '
        Me.chkMeGroup3.AutoSize = True
        Me.chkMeGroup3.Location = New System.Drawing.Point(111, 29)
        Me.chkMeGroup3.Name = "chkMeGroup3"
        Me.chkMeGroup3.Size = New System.Drawing.Size(70, 19)
        Me.chkMeGroup3.TabIndex = 64
        Me.chkMeGroup3.Text = "Group 3"
        Me.chkMeGroup3.UseVisualStyleBackColor = True
        '
        'chkMeGroup2
        '
        Me.chkMeGroup2.AutoSize = True
        Me.chkMeGroup2.Location = New System.Drawing.Point(19, 52)
        Me.chkMeGroup2.Name = "chkMeGroup2"
        Me.chkMeGroup2.Size = New System.Drawing.Size(70, 19)
        Me.chkMeGroup2.TabIndex = 63
        Me.chkMeGroup2.Text = "Group 2"
        Me.chkMeGroup2.UseVisualStyleBackColor = True
        '
        'chkMeGroup1
        '
        Me.chkMeGroup1.AutoSize = True
        Me.chkMeGroup1.Location = New System.Drawing.Point(20, 29)
        Me.chkMeGroup1.Name = "chkMeGroup1"
        Me.chkMeGroup1.Size = New System.Drawing.Size(70, 19)
        Me.chkMeGroup1.TabIndex = 62
        Me.chkMeGroup1.Text = "Group 1"
        Me.chkMeGroup1.UseVisualStyleBackColor = True
        '
        'spnEffectCCaNum
        '
        Me.spnEffectCCaNum.Location = New System.Drawing.Point(25, 96)
        Me.spnEffectCCaNum.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.spnEffectCCaNum.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spnEffectCCaNum.Name = "spnEffectCCaNum"
        Me.spnEffectCCaNum.Size = New System.Drawing.Size(63, 21)
        Me.spnEffectCCaNum.TabIndex = 46
        Me.spnEffectCCaNum.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'chkEffectPersistent
        '
        Me.chkEffectPersistent.AutoSize = True
        Me.chkEffectPersistent.Location = New System.Drawing.Point(137, 258)
        Me.chkEffectPersistent.Name = "chkEffectPersistent"
        Me.chkEffectPersistent.Size = New System.Drawing.Size(80, 19)
        Me.chkEffectPersistent.TabIndex = 60
        Me.chkEffectPersistent.Text = "Persistent"
        Me.ToolTip1.SetToolTip(Me.chkEffectPersistent, "Check to retain this effect state when switching patches")
        Me.chkEffectPersistent.UseVisualStyleBackColor = True
        '
        'chkEffectSendAfterPC
        '
        Me.chkEffectSendAfterPC.AutoSize = True
        Me.chkEffectSendAfterPC.Location = New System.Drawing.Point(26, 281)
        Me.chkEffectSendAfterPC.Name = "chkEffectSendAfterPC"
        Me.chkEffectSendAfterPC.Size = New System.Drawing.Size(226, 19)
        Me.chkEffectSendAfterPC.TabIndex = 59
        Me.chkEffectSendAfterPC.Text = "Always send state after patch change"
        Me.ToolTip1.SetToolTip(Me.chkEffectSendAfterPC, "Check to always set this effect state after a patch change")
        Me.chkEffectSendAfterPC.UseVisualStyleBackColor = True
        '
        'chkEffectMomentary
        '
        Me.chkEffectMomentary.AutoSize = True
        Me.chkEffectMomentary.Location = New System.Drawing.Point(26, 258)
        Me.chkEffectMomentary.Name = "chkEffectMomentary"
        Me.chkEffectMomentary.Size = New System.Drawing.Size(88, 19)
        Me.chkEffectMomentary.TabIndex = 58
        Me.chkEffectMomentary.Text = "Momentary"
        Me.ToolTip1.SetToolTip(Me.chkEffectMomentary, "Effect is momentary if checked, otherwise a toggle")
        Me.chkEffectMomentary.UseVisualStyleBackColor = True
        '
        'labEffect
        '
        Me.labEffect.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labEffect.Location = New System.Drawing.Point(96, 20)
        Me.labEffect.Name = "labEffect"
        Me.labEffect.Size = New System.Drawing.Size(182, 19)
        Me.labEffect.TabIndex = 44
        Me.labEffect.Text = "Effect F1"
        Me.labEffect.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(22, 20)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(74, 15)
        Me.Label12.TabIndex = 42
        Me.Label12.Text = "Select Effect"
        Me.ToolTip1.SetToolTip(Me.Label12, "Select one of the MFC's effects")
        '
        'scrEffect
        '
        Me.scrEffect.LargeChange = 2
        Me.scrEffect.Location = New System.Drawing.Point(25, 39)
        Me.scrEffect.Maximum = 13
        Me.scrEffect.Name = "scrEffect"
        Me.scrEffect.Size = New System.Drawing.Size(253, 19)
        Me.scrEffect.TabIndex = 43
        '
        'tabPedals
        '
        Me.tabPedals.Controls.Add(Me.pnlPedalPanic)
        Me.tabPedals.Controls.Add(Me.chkPedalFullRange)
        Me.tabPedals.Controls.Add(Me.Label17)
        Me.tabPedals.Controls.Add(Me.chkPedalSendLastValue)
        Me.tabPedals.Controls.Add(Me.Label7)
        Me.tabPedals.Controls.Add(Me.spnPedalDeadHeel)
        Me.tabPedals.Controls.Add(Me.Label6)
        Me.tabPedals.Controls.Add(Me.spnPedalDeadToe)
        Me.tabPedals.Controls.Add(Me.chkPedalSendCcAfterPC)
        Me.tabPedals.Controls.Add(Me.spnPedalSendCcAfterPC)
        Me.tabPedals.Controls.Add(Me.chkPedalCcNum)
        Me.tabPedals.Controls.Add(Me.spnPedalCcNum)
        Me.tabPedals.Controls.Add(Me.optPedal2)
        Me.tabPedals.Controls.Add(Me.optPedal1)
        Me.tabPedals.Location = New System.Drawing.Point(4, 24)
        Me.tabPedals.Name = "tabPedals"
        Me.tabPedals.Size = New System.Drawing.Size(556, 409)
        Me.tabPedals.TabIndex = 4
        Me.tabPedals.Text = "Pedals"
        Me.tabPedals.UseVisualStyleBackColor = True
        '
        'pnlPedalPanic
        '
        Me.pnlPedalPanic.Controls.Add(Me.chkPedalCcDisable)
        Me.pnlPedalPanic.Controls.Add(Me.Label15)
        Me.pnlPedalPanic.Controls.Add(Me.spnPedalCcDisable)
        Me.pnlPedalPanic.Location = New System.Drawing.Point(25, 309)
        Me.pnlPedalPanic.Name = "pnlPedalPanic"
        Me.pnlPedalPanic.Size = New System.Drawing.Size(237, 95)
        Me.pnlPedalPanic.TabIndex = 101
        '
        'chkPedalCcDisable
        '
        Me.chkPedalCcDisable.AutoSize = True
        Me.chkPedalCcDisable.Location = New System.Drawing.Point(0, 6)
        Me.chkPedalCcDisable.Name = "chkPedalCcDisable"
        Me.chkPedalCcDisable.Size = New System.Drawing.Size(220, 19)
        Me.chkPedalCcDisable.TabIndex = 96
        Me.chkPedalCcDisable.Text = "CC Value to Send if Disabling Pedal"
        Me.ToolTip1.SetToolTip(Me.chkPedalCcDisable, "Set a value to send if manually disabling a pedal")
        Me.chkPedalCcDisable.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(-3, 52)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(139, 33)
        Me.Label15.TabIndex = 100
        Me.Label15.Text = "If selected, this also resets the heel effect state"
        '
        'spnPedalCcDisable
        '
        Me.spnPedalCcDisable.Enabled = False
        Me.spnPedalCcDisable.Location = New System.Drawing.Point(0, 29)
        Me.spnPedalCcDisable.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.spnPedalCcDisable.Name = "spnPedalCcDisable"
        Me.spnPedalCcDisable.Size = New System.Drawing.Size(63, 21)
        Me.spnPedalCcDisable.TabIndex = 97
        '
        'chkPedalFullRange
        '
        Me.chkPedalFullRange.AutoSize = True
        Me.chkPedalFullRange.Location = New System.Drawing.Point(329, 297)
        Me.chkPedalFullRange.Name = "chkPedalFullRange"
        Me.chkPedalFullRange.Size = New System.Drawing.Size(142, 19)
        Me.chkPedalFullRange.TabIndex = 98
        Me.chkPedalFullRange.Text = "Set Full Pedal Range"
        Me.ToolTip1.SetToolTip(Me.chkPedalFullRange, "Set heel effect OFF if value is 0, else set heel effect ON")
        Me.chkPedalFullRange.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(326, 319)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(195, 74)
        Me.Label17.TabIndex = 99
        Me.Label17.Text = "Pedals should be calibrated on the MFC itself, but if you know they operate from " &
    "fully off to fully on, you can set that here."
        '
        'chkPedalSendLastValue
        '
        Me.chkPedalSendLastValue.AutoSize = True
        Me.chkPedalSendLastValue.Location = New System.Drawing.Point(109, 159)
        Me.chkPedalSendLastValue.Name = "chkPedalSendLastValue"
        Me.chkPedalSendLastValue.Size = New System.Drawing.Size(129, 19)
        Me.chkPedalSendLastValue.TabIndex = 91
        Me.chkPedalSendLastValue.Text = "or Send Last Value"
        Me.ToolTip1.SetToolTip(Me.chkPedalSendLastValue, "Check to send the last pedal value when changing patches")
        Me.chkPedalSendLastValue.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(23, 256)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(148, 15)
        Me.Label7.TabIndex = 94
        Me.Label7.Text = "% Dead Zone Under Heel"
        Me.ToolTip1.SetToolTip(Me.Label7, "Set part of the pedal movement for no change under the heel end (good to allow f" &
                "or under-pedal switches and rubber stops)")
        '
        'spnPedalDeadHeel
        '
        Me.spnPedalDeadHeel.Location = New System.Drawing.Point(26, 272)
        Me.spnPedalDeadHeel.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.spnPedalDeadHeel.Name = "spnPedalDeadHeel"
        Me.spnPedalDeadHeel.Size = New System.Drawing.Size(63, 21)
        Me.spnPedalDeadHeel.TabIndex = 95
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(23, 205)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(143, 15)
        Me.Label6.TabIndex = 92
        Me.Label6.Text = "% Dead Zone Under Toe"
        Me.ToolTip1.SetToolTip(Me.Label6, "Set part of the pedal movement for no change under the toe end (good to allow for" &
                " under-pedal switches and rubber stops)")
        '
        'spnPedalDeadToe
        '
        Me.spnPedalDeadToe.Location = New System.Drawing.Point(26, 221)
        Me.spnPedalDeadToe.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.spnPedalDeadToe.Name = "spnPedalDeadToe"
        Me.spnPedalDeadToe.Size = New System.Drawing.Size(63, 21)
        Me.spnPedalDeadToe.TabIndex = 93
        '
        'chkPedalSendCcAfterPC
        '
        Me.chkPedalSendCcAfterPC.AutoSize = True
        Me.chkPedalSendCcAfterPC.Location = New System.Drawing.Point(26, 135)
        Me.chkPedalSendCcAfterPC.Name = "chkPedalSendCcAfterPC"
        Me.chkPedalSendCcAfterPC.Size = New System.Drawing.Size(236, 19)
        Me.chkPedalSendCcAfterPC.TabIndex = 89
        Me.chkPedalSendCcAfterPC.Text = "CC Value to Send After Patch Selection"
        Me.ToolTip1.SetToolTip(Me.chkPedalSendCcAfterPC, "Sends a CC value when changing patches")
        Me.chkPedalSendCcAfterPC.UseVisualStyleBackColor = True
        '
        'spnPedalSendCcAfterPC
        '
        Me.spnPedalSendCcAfterPC.Enabled = False
        Me.spnPedalSendCcAfterPC.Location = New System.Drawing.Point(26, 158)
        Me.spnPedalSendCcAfterPC.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.spnPedalSendCcAfterPC.Name = "spnPedalSendCcAfterPC"
        Me.spnPedalSendCcAfterPC.Size = New System.Drawing.Size(63, 21)
        Me.spnPedalSendCcAfterPC.TabIndex = 90
        '
        'chkPedalCcNum
        '
        Me.chkPedalCcNum.AutoSize = True
        Me.chkPedalCcNum.Checked = True
        Me.chkPedalCcNum.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPedalCcNum.Location = New System.Drawing.Point(26, 73)
        Me.chkPedalCcNum.Name = "chkPedalCcNum"
        Me.chkPedalCcNum.Size = New System.Drawing.Size(90, 19)
        Me.chkPedalCcNum.TabIndex = 87
        Me.chkPedalCcNum.Text = "CC Number"
        Me.ToolTip1.SetToolTip(Me.chkPedalCcNum, "CC number for selected pedal")
        Me.chkPedalCcNum.UseVisualStyleBackColor = True
        '
        'spnPedalCcNum
        '
        Me.spnPedalCcNum.Location = New System.Drawing.Point(26, 96)
        Me.spnPedalCcNum.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.spnPedalCcNum.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spnPedalCcNum.Name = "spnPedalCcNum"
        Me.spnPedalCcNum.Size = New System.Drawing.Size(63, 21)
        Me.spnPedalCcNum.TabIndex = 88
        Me.spnPedalCcNum.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'optPedal2
        '
        Me.optPedal2.AutoSize = True
        Me.optPedal2.Location = New System.Drawing.Point(109, 27)
        Me.optPedal2.Name = "optPedal2"
        Me.optPedal2.Size = New System.Drawing.Size(74, 19)
        Me.optPedal2.TabIndex = 86
        Me.optPedal2.Text = "Pedal #2"
        Me.optPedal2.UseVisualStyleBackColor = True
        '
        'optPedal1
        '
        Me.optPedal1.AutoSize = True
        Me.optPedal1.Checked = True
        Me.optPedal1.Location = New System.Drawing.Point(26, 27)
        Me.optPedal1.Name = "optPedal1"
        Me.optPedal1.Size = New System.Drawing.Size(74, 19)
        Me.optPedal1.TabIndex = 85
        Me.optPedal1.TabStop = True
        Me.optPedal1.Text = "Pedal #1"
        Me.optPedal1.UseVisualStyleBackColor = True
        '
        'tabCustom
        '
        Me.tabCustom.Controls.Add(Me.pnlCustom)
        Me.tabCustom.Location = New System.Drawing.Point(4, 24)
        Me.tabCustom.Name = "tabCustom"
        Me.tabCustom.Size = New System.Drawing.Size(556, 409)
        Me.tabCustom.TabIndex = 5
        Me.tabCustom.Text = "Custom"
        Me.tabCustom.UseVisualStyleBackColor = True
        '
        'pnlCustom
        '
        Me.pnlCustom.Controls.Add(Me.spnCustLibOff)
        Me.pnlCustom.Controls.Add(Me.spnCustLib6)
        Me.pnlCustom.Controls.Add(Me.spnCustLib1)
        Me.pnlCustom.Controls.Add(Me.spnCustLib5)
        Me.pnlCustom.Controls.Add(Me.spnCustLib2)
        Me.pnlCustom.Controls.Add(Me.spnCustLib4)
        Me.pnlCustom.Controls.Add(Me.spnCustLib3)
        Me.pnlCustom.Controls.Add(Me.chkCustomLibrary)
        Me.pnlCustom.Controls.Add(Me.optCustomMsgA)
        Me.pnlCustom.Controls.Add(Me.optCustomMsgB)
        Me.pnlCustom.Controls.Add(Me.spnCustomCcNum)
        Me.pnlCustom.Controls.Add(Me.chkCustomLast)
        Me.pnlCustom.Controls.Add(Me.chkCustomCcNum)
        Me.pnlCustom.Controls.Add(Me.grpCustomRelays)
        Me.pnlCustom.Controls.Add(Me.chkCustomRelays)
        Me.pnlCustom.Controls.Add(Me.chkCustom6)
        Me.pnlCustom.Controls.Add(Me.spnCustomOff)
        Me.pnlCustom.Controls.Add(Me.spnCustom6)
        Me.pnlCustom.Controls.Add(Me.chkCustomOff)
        Me.pnlCustom.Controls.Add(Me.chkCustom5)
        Me.pnlCustom.Controls.Add(Me.spnCustom1)
        Me.pnlCustom.Controls.Add(Me.spnCustom5)
        Me.pnlCustom.Controls.Add(Me.chkCustom1)
        Me.pnlCustom.Controls.Add(Me.chkCustom4)
        Me.pnlCustom.Controls.Add(Me.spnCustom2)
        Me.pnlCustom.Controls.Add(Me.chkCustom3)
        Me.pnlCustom.Controls.Add(Me.spnCustom4)
        Me.pnlCustom.Controls.Add(Me.chkCustom2)
        Me.pnlCustom.Controls.Add(Me.spnCustom3)
        Me.pnlCustom.Location = New System.Drawing.Point(24, 27)
        Me.pnlCustom.Name = "pnlCustom"
        Me.pnlCustom.Size = New System.Drawing.Size(503, 381)
        Me.pnlCustom.TabIndex = 121
        '
        'spnCustLibOff
        '
        Me.spnCustLibOff.Location = New System.Drawing.Point(170, 115)
        Me.spnCustLibOff.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.spnCustLibOff.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spnCustLibOff.Name = "spnCustLibOff"
        Me.spnCustLibOff.Size = New System.Drawing.Size(63, 21)
        Me.spnCustLibOff.TabIndex = 122
        Me.spnCustLibOff.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spnCustLibOff.Visible = False
        '
        'spnCustLib6
        '
        Me.spnCustLib6.Location = New System.Drawing.Point(170, 267)
        Me.spnCustLib6.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.spnCustLib6.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spnCustLib6.Name = "spnCustLib6"
        Me.spnCustLib6.Size = New System.Drawing.Size(63, 21)
        Me.spnCustLib6.TabIndex = 128
        Me.spnCustLib6.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spnCustLib6.Visible = False
        '
        'spnCustLib1
        '
        Me.spnCustLib1.Location = New System.Drawing.Point(170, 152)
        Me.spnCustLib1.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.spnCustLib1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spnCustLib1.Name = "spnCustLib1"
        Me.spnCustLib1.Size = New System.Drawing.Size(63, 21)
        Me.spnCustLib1.TabIndex = 123
        Me.spnCustLib1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spnCustLib1.Visible = False
        '
        'spnCustLib5
        '
        Me.spnCustLib5.Location = New System.Drawing.Point(170, 244)
        Me.spnCustLib5.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.spnCustLib5.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spnCustLib5.Name = "spnCustLib5"
        Me.spnCustLib5.Size = New System.Drawing.Size(63, 21)
        Me.spnCustLib5.TabIndex = 127
        Me.spnCustLib5.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spnCustLib5.Visible = False
        '
        'spnCustLib2
        '
        Me.spnCustLib2.Location = New System.Drawing.Point(170, 175)
        Me.spnCustLib2.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.spnCustLib2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spnCustLib2.Name = "spnCustLib2"
        Me.spnCustLib2.Size = New System.Drawing.Size(63, 21)
        Me.spnCustLib2.TabIndex = 124
        Me.spnCustLib2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spnCustLib2.Visible = False
        '
        'spnCustLib4
        '
        Me.spnCustLib4.Location = New System.Drawing.Point(170, 222)
        Me.spnCustLib4.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.spnCustLib4.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spnCustLib4.Name = "spnCustLib4"
        Me.spnCustLib4.Size = New System.Drawing.Size(63, 21)
        Me.spnCustLib4.TabIndex = 126
        Me.spnCustLib4.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spnCustLib4.Visible = False
        '
        'spnCustLib3
        '
        Me.spnCustLib3.Location = New System.Drawing.Point(170, 198)
        Me.spnCustLib3.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.spnCustLib3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spnCustLib3.Name = "spnCustLib3"
        Me.spnCustLib3.Size = New System.Drawing.Size(63, 21)
        Me.spnCustLib3.TabIndex = 125
        Me.spnCustLib3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spnCustLib3.Visible = False
        '
        'chkCustomLibrary
        '
        Me.chkCustomLibrary.AutoSize = True
        Me.chkCustomLibrary.Location = New System.Drawing.Point(170, 77)
        Me.chkCustomLibrary.Name = "chkCustomLibrary"
        Me.chkCustomLibrary.Size = New System.Drawing.Size(77, 19)
        Me.chkCustomLibrary.TabIndex = 121
        Me.chkCustomLibrary.Text = "or Library"
        Me.ToolTip1.SetToolTip(Me.chkCustomLibrary, "Set relay states instead of sending a CC message")
        Me.chkCustomLibrary.UseVisualStyleBackColor = True
        '
        'optCustomMsgA
        '
        Me.optCustomMsgA.AutoSize = True
        Me.optCustomMsgA.Checked = True
        Me.optCustomMsgA.Location = New System.Drawing.Point(2, 0)
        Me.optCustomMsgA.Name = "optCustomMsgA"
        Me.optCustomMsgA.Size = New System.Drawing.Size(86, 19)
        Me.optCustomMsgA.TabIndex = 100
        Me.optCustomMsgA.TabStop = True
        Me.optCustomMsgA.Text = "1st Custom"
        Me.optCustomMsgA.UseVisualStyleBackColor = True
        '
        'optCustomMsgB
        '
        Me.optCustomMsgB.AutoSize = True
        Me.optCustomMsgB.Location = New System.Drawing.Point(105, 0)
        Me.optCustomMsgB.Name = "optCustomMsgB"
        Me.optCustomMsgB.Size = New System.Drawing.Size(91, 19)
        Me.optCustomMsgB.TabIndex = 101
        Me.optCustomMsgB.Text = "2nd Custom"
        Me.optCustomMsgB.UseVisualStyleBackColor = True
        '
        'spnCustomCcNum
        '
        Me.spnCustomCcNum.Location = New System.Drawing.Point(80, 75)
        Me.spnCustomCcNum.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.spnCustomCcNum.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spnCustomCcNum.Name = "spnCustomCcNum"
        Me.spnCustomCcNum.Size = New System.Drawing.Size(63, 21)
        Me.spnCustomCcNum.TabIndex = 103
        Me.spnCustomCcNum.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'chkCustomLast
        '
        Me.chkCustomLast.AutoSize = True
        Me.chkCustomLast.Checked = True
        Me.chkCustomLast.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCustomLast.Location = New System.Drawing.Point(0, 317)
        Me.chkCustomLast.Name = "chkCustomLast"
        Me.chkCustomLast.Size = New System.Drawing.Size(231, 19)
        Me.chkCustomLast.TabIndex = 119
        Me.chkCustomLast.Text = "Send Messages AFTER Patch Resets"
        Me.ToolTip1.SetToolTip(Me.chkCustomLast, "Applies to both 1st and 2nd messages.  If not checked, custom messages are sent B" &
                "EFORE patch change CC resets")
        Me.chkCustomLast.UseVisualStyleBackColor = True
        '
        'chkCustomCcNum
        '
        Me.chkCustomCcNum.AutoSize = True
        Me.chkCustomCcNum.Checked = True
        Me.chkCustomCcNum.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCustomCcNum.Location = New System.Drawing.Point(64, 50)
        Me.chkCustomCcNum.Name = "chkCustomCcNum"
        Me.chkCustomCcNum.Size = New System.Drawing.Size(90, 19)
        Me.chkCustomCcNum.TabIndex = 102
        Me.chkCustomCcNum.Text = "CC Number"
        Me.ToolTip1.SetToolTip(Me.chkCustomCcNum, "CC number of a message to be sent when selecting a patch")
        Me.chkCustomCcNum.UseVisualStyleBackColor = True
        '
        'grpCustomRelays
        '
        Me.grpCustomRelays.Controls.Add(Me.labCustomRelay)
        Me.grpCustomRelays.Controls.Add(Me.Label13)
        Me.grpCustomRelays.Controls.Add(Me.scrCustomRelay)
        Me.grpCustomRelays.Controls.Add(Me.GroupBox15)
        Me.grpCustomRelays.Controls.Add(Me.GroupBox16)
        Me.grpCustomRelays.Controls.Add(Me.GroupBox17)
        Me.grpCustomRelays.Controls.Add(Me.GroupBox18)
        Me.grpCustomRelays.Location = New System.Drawing.Point(264, 17)
        Me.grpCustomRelays.Name = "grpCustomRelays"
        Me.grpCustomRelays.Size = New System.Drawing.Size(236, 361)
        Me.grpCustomRelays.TabIndex = 120
        Me.grpCustomRelays.TabStop = False
        Me.grpCustomRelays.Text = " Relays "
        Me.grpCustomRelays.Visible = False
        '
        'labCustomRelay
        '
        Me.labCustomRelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCustomRelay.Location = New System.Drawing.Point(92, 25)
        Me.labCustomRelay.Name = "labCustomRelay"
        Me.labCustomRelay.Size = New System.Drawing.Size(130, 19)
        Me.labCustomRelay.TabIndex = 123
        Me.labCustomRelay.Text = "No Footswitch"
        Me.labCustomRelay.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(10, 25)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(130, 19)
        Me.Label13.TabIndex = 121
        Me.Label13.Text = "Select Setting"
        Me.ToolTip1.SetToolTip(Me.Label13, "Select one of the custom presets")
        '
        'scrCustomRelay
        '
        Me.scrCustomRelay.LargeChange = 2
        Me.scrCustomRelay.Location = New System.Drawing.Point(13, 44)
        Me.scrCustomRelay.Maximum = 7
        Me.scrCustomRelay.Name = "scrCustomRelay"
        Me.scrCustomRelay.Size = New System.Drawing.Size(209, 19)
        Me.scrCustomRelay.TabIndex = 122
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.optCustomRelay4On)
        Me.GroupBox15.Controls.Add(Me.optCustomRelay4Off)
        Me.GroupBox15.Controls.Add(Me.optCustomRelay4NC)
        Me.GroupBox15.Location = New System.Drawing.Point(13, 277)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(209, 61)
        Me.GroupBox15.TabIndex = 136
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = " Relay #4 "
        '
        'optCustomRelay4On
        '
        Me.optCustomRelay4On.AutoSize = True
        Me.optCustomRelay4On.Location = New System.Drawing.Point(156, 22)
        Me.optCustomRelay4On.Name = "optCustomRelay4On"
        Me.optCustomRelay4On.Size = New System.Drawing.Size(41, 19)
        Me.optCustomRelay4On.TabIndex = 139
        Me.optCustomRelay4On.Text = "On"
        Me.optCustomRelay4On.UseVisualStyleBackColor = True
        '
        'optCustomRelay4Off
        '
        Me.optCustomRelay4Off.AutoSize = True
        Me.optCustomRelay4Off.Location = New System.Drawing.Point(109, 22)
        Me.optCustomRelay4Off.Name = "optCustomRelay4Off"
        Me.optCustomRelay4Off.Size = New System.Drawing.Size(40, 19)
        Me.optCustomRelay4Off.TabIndex = 138
        Me.optCustomRelay4Off.Text = "Off"
        Me.optCustomRelay4Off.UseVisualStyleBackColor = True
        '
        'optCustomRelay4NC
        '
        Me.optCustomRelay4NC.AutoSize = True
        Me.optCustomRelay4NC.Checked = True
        Me.optCustomRelay4NC.Location = New System.Drawing.Point(16, 22)
        Me.optCustomRelay4NC.Name = "optCustomRelay4NC"
        Me.optCustomRelay4NC.Size = New System.Drawing.Size(87, 19)
        Me.optCustomRelay4NC.TabIndex = 137
        Me.optCustomRelay4NC.TabStop = True
        Me.optCustomRelay4NC.Text = "No Change"
        Me.optCustomRelay4NC.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.optCustomRelay3On)
        Me.GroupBox16.Controls.Add(Me.optCustomRelay3Off)
        Me.GroupBox16.Controls.Add(Me.optCustomRelay3NC)
        Me.GroupBox16.Location = New System.Drawing.Point(13, 210)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(209, 61)
        Me.GroupBox16.TabIndex = 132
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = " Relay #3 "
        '
        'optCustomRelay3On
        '
        Me.optCustomRelay3On.AutoSize = True
        Me.optCustomRelay3On.Location = New System.Drawing.Point(156, 22)
        Me.optCustomRelay3On.Name = "optCustomRelay3On"
        Me.optCustomRelay3On.Size = New System.Drawing.Size(41, 19)
        Me.optCustomRelay3On.TabIndex = 135
        Me.optCustomRelay3On.Text = "On"
        Me.optCustomRelay3On.UseVisualStyleBackColor = True
        '
        'optCustomRelay3Off
        '
        Me.optCustomRelay3Off.AutoSize = True
        Me.optCustomRelay3Off.Location = New System.Drawing.Point(109, 22)
        Me.optCustomRelay3Off.Name = "optCustomRelay3Off"
        Me.optCustomRelay3Off.Size = New System.Drawing.Size(40, 19)
        Me.optCustomRelay3Off.TabIndex = 134
        Me.optCustomRelay3Off.Text = "Off"
        Me.optCustomRelay3Off.UseVisualStyleBackColor = True
        '
        'optCustomRelay3NC
        '
        Me.optCustomRelay3NC.AutoSize = True
        Me.optCustomRelay3NC.Checked = True
        Me.optCustomRelay3NC.Location = New System.Drawing.Point(16, 22)
        Me.optCustomRelay3NC.Name = "optCustomRelay3NC"
        Me.optCustomRelay3NC.Size = New System.Drawing.Size(87, 19)
        Me.optCustomRelay3NC.TabIndex = 133
        Me.optCustomRelay3NC.TabStop = True
        Me.optCustomRelay3NC.Text = "No Change"
        Me.optCustomRelay3NC.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.optCustomRelay2On)
        Me.GroupBox17.Controls.Add(Me.optCustomRelay2Off)
        Me.GroupBox17.Controls.Add(Me.optCustomRelay2NC)
        Me.GroupBox17.Location = New System.Drawing.Point(13, 143)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(209, 61)
        Me.GroupBox17.TabIndex = 128
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = " Relay #2"
        '
        'optCustomRelay2On
        '
        Me.optCustomRelay2On.AutoSize = True
        Me.optCustomRelay2On.Location = New System.Drawing.Point(156, 22)
        Me.optCustomRelay2On.Name = "optCustomRelay2On"
        Me.optCustomRelay2On.Size = New System.Drawing.Size(41, 19)
        Me.optCustomRelay2On.TabIndex = 131
        Me.optCustomRelay2On.Text = "On"
        Me.optCustomRelay2On.UseVisualStyleBackColor = True
        '
        'optCustomRelay2Off
        '
        Me.optCustomRelay2Off.AutoSize = True
        Me.optCustomRelay2Off.Location = New System.Drawing.Point(109, 22)
        Me.optCustomRelay2Off.Name = "optCustomRelay2Off"
        Me.optCustomRelay2Off.Size = New System.Drawing.Size(40, 19)
        Me.optCustomRelay2Off.TabIndex = 130
        Me.optCustomRelay2Off.Text = "Off"
        Me.optCustomRelay2Off.UseVisualStyleBackColor = True
        '
        'optCustomRelay2NC
        '
        Me.optCustomRelay2NC.AutoSize = True
        Me.optCustomRelay2NC.Checked = True
        Me.optCustomRelay2NC.Location = New System.Drawing.Point(16, 22)
        Me.optCustomRelay2NC.Name = "optCustomRelay2NC"
        Me.optCustomRelay2NC.Size = New System.Drawing.Size(87, 19)
        Me.optCustomRelay2NC.TabIndex = 129
        Me.optCustomRelay2NC.TabStop = True
        Me.optCustomRelay2NC.Text = "No Change"
        Me.optCustomRelay2NC.UseVisualStyleBackColor = True
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.optCustomRelay1On)
        Me.GroupBox18.Controls.Add(Me.optCustomRelay1Off)
        Me.GroupBox18.Controls.Add(Me.optCustomRelay1NC)
        Me.GroupBox18.Location = New System.Drawing.Point(13, 76)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(209, 61)
        Me.GroupBox18.TabIndex = 124
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = " Relay #1 "
        '
        'optCustomRelay1On
        '
        Me.optCustomRelay1On.AutoSize = True
        Me.optCustomRelay1On.Location = New System.Drawing.Point(156, 22)
        Me.optCustomRelay1On.Name = "optCustomRelay1On"
        Me.optCustomRelay1On.Size = New System.Drawing.Size(41, 19)
        Me.optCustomRelay1On.TabIndex = 127
        Me.optCustomRelay1On.Text = "On"
        Me.optCustomRelay1On.UseVisualStyleBackColor = True
        '
        'optCustomRelay1Off
        '
        Me.optCustomRelay1Off.AutoSize = True
        Me.optCustomRelay1Off.Location = New System.Drawing.Point(109, 22)
        Me.optCustomRelay1Off.Name = "optCustomRelay1Off"
        Me.optCustomRelay1Off.Size = New System.Drawing.Size(40, 19)
        Me.optCustomRelay1Off.TabIndex = 126
        Me.optCustomRelay1Off.Text = "Off"
        Me.optCustomRelay1Off.UseVisualStyleBackColor = True
        '
        'optCustomRelay1NC
        '
        Me.optCustomRelay1NC.AutoSize = True
        Me.optCustomRelay1NC.Checked = True
        Me.optCustomRelay1NC.Location = New System.Drawing.Point(16, 22)
        Me.optCustomRelay1NC.Name = "optCustomRelay1NC"
        Me.optCustomRelay1NC.Size = New System.Drawing.Size(87, 19)
        Me.optCustomRelay1NC.TabIndex = 125
        Me.optCustomRelay1NC.TabStop = True
        Me.optCustomRelay1NC.Text = "No Change"
        Me.optCustomRelay1NC.UseVisualStyleBackColor = True
        '
        'chkCustomRelays
        '
        Me.chkCustomRelays.AutoSize = True
        Me.chkCustomRelays.Location = New System.Drawing.Point(170, 50)
        Me.chkCustomRelays.Name = "chkCustomRelays"
        Me.chkCustomRelays.Size = New System.Drawing.Size(77, 19)
        Me.chkCustomRelays.TabIndex = 104
        Me.chkCustomRelays.Text = "or Relays"
        Me.ToolTip1.SetToolTip(Me.chkCustomRelays, "Set relay states instead of sending a CC message")
        Me.chkCustomRelays.UseVisualStyleBackColor = True
        Me.chkCustomRelays.Visible = False
        '
        'chkCustom6
        '
        Me.chkCustom6.AutoSize = True
        Me.chkCustom6.Checked = True
        Me.chkCustom6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCustom6.Location = New System.Drawing.Point(0, 268)
        Me.chkCustom6.Name = "chkCustom6"
        Me.chkCustom6.Size = New System.Drawing.Size(65, 19)
        Me.chkCustom6.TabIndex = 117
        Me.chkCustom6.Text = "Fsw #6"
        Me.chkCustom6.UseVisualStyleBackColor = True
        '
        'spnCustomOff
        '
        Me.spnCustomOff.Location = New System.Drawing.Point(80, 115)
        Me.spnCustomOff.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.spnCustomOff.Name = "spnCustomOff"
        Me.spnCustomOff.Size = New System.Drawing.Size(63, 21)
        Me.spnCustomOff.TabIndex = 106
        '
        'spnCustom6
        '
        Me.spnCustom6.Location = New System.Drawing.Point(80, 267)
        Me.spnCustom6.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.spnCustom6.Name = "spnCustom6"
        Me.spnCustom6.Size = New System.Drawing.Size(63, 21)
        Me.spnCustom6.TabIndex = 118
        '
        'chkCustomOff
        '
        Me.chkCustomOff.AutoSize = True
        Me.chkCustomOff.Checked = True
        Me.chkCustomOff.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCustomOff.Location = New System.Drawing.Point(0, 115)
        Me.chkCustomOff.Name = "chkCustomOff"
        Me.chkCustomOff.Size = New System.Drawing.Size(67, 19)
        Me.chkCustomOff.TabIndex = 105
        Me.chkCustomOff.Text = "No Fsw"
        Me.ToolTip1.SetToolTip(Me.chkCustomOff, "Set the value for previewing no custom footswitch selection in the MFC startup mo" &
                "de")
        Me.chkCustomOff.UseVisualStyleBackColor = True
        '
        'chkCustom5
        '
        Me.chkCustom5.AutoSize = True
        Me.chkCustom5.Checked = True
        Me.chkCustom5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCustom5.Location = New System.Drawing.Point(0, 245)
        Me.chkCustom5.Name = "chkCustom5"
        Me.chkCustom5.Size = New System.Drawing.Size(65, 19)
        Me.chkCustom5.TabIndex = 115
        Me.chkCustom5.Text = "Fsw #5"
        Me.chkCustom5.UseVisualStyleBackColor = True
        '
        'spnCustom1
        '
        Me.spnCustom1.Location = New System.Drawing.Point(80, 152)
        Me.spnCustom1.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.spnCustom1.Name = "spnCustom1"
        Me.spnCustom1.Size = New System.Drawing.Size(63, 21)
        Me.spnCustom1.TabIndex = 108
        '
        'spnCustom5
        '
        Me.spnCustom5.Location = New System.Drawing.Point(80, 244)
        Me.spnCustom5.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.spnCustom5.Name = "spnCustom5"
        Me.spnCustom5.Size = New System.Drawing.Size(63, 21)
        Me.spnCustom5.TabIndex = 116
        '
        'chkCustom1
        '
        Me.chkCustom1.AutoSize = True
        Me.chkCustom1.Checked = True
        Me.chkCustom1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCustom1.Location = New System.Drawing.Point(0, 153)
        Me.chkCustom1.Name = "chkCustom1"
        Me.chkCustom1.Size = New System.Drawing.Size(65, 19)
        Me.chkCustom1.TabIndex = 107
        Me.chkCustom1.Text = "Fsw #1"
        Me.chkCustom1.UseVisualStyleBackColor = True
        '
        'chkCustom4
        '
        Me.chkCustom4.AutoSize = True
        Me.chkCustom4.Checked = True
        Me.chkCustom4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCustom4.Location = New System.Drawing.Point(0, 223)
        Me.chkCustom4.Name = "chkCustom4"
        Me.chkCustom4.Size = New System.Drawing.Size(65, 19)
        Me.chkCustom4.TabIndex = 113
        Me.chkCustom4.Text = "Fsw #4"
        Me.chkCustom4.UseVisualStyleBackColor = True
        '
        'spnCustom2
        '
        Me.spnCustom2.Location = New System.Drawing.Point(80, 175)
        Me.spnCustom2.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.spnCustom2.Name = "spnCustom2"
        Me.spnCustom2.Size = New System.Drawing.Size(63, 21)
        Me.spnCustom2.TabIndex = 110
        '
        'chkCustom3
        '
        Me.chkCustom3.AutoSize = True
        Me.chkCustom3.Checked = True
        Me.chkCustom3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCustom3.Location = New System.Drawing.Point(0, 199)
        Me.chkCustom3.Name = "chkCustom3"
        Me.chkCustom3.Size = New System.Drawing.Size(65, 19)
        Me.chkCustom3.TabIndex = 111
        Me.chkCustom3.Text = "Fsw #3"
        Me.chkCustom3.UseVisualStyleBackColor = True
        '
        'spnCustom4
        '
        Me.spnCustom4.Location = New System.Drawing.Point(80, 222)
        Me.spnCustom4.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.spnCustom4.Name = "spnCustom4"
        Me.spnCustom4.Size = New System.Drawing.Size(63, 21)
        Me.spnCustom4.TabIndex = 114
        '
        'chkCustom2
        '
        Me.chkCustom2.AutoSize = True
        Me.chkCustom2.Checked = True
        Me.chkCustom2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCustom2.Location = New System.Drawing.Point(0, 176)
        Me.chkCustom2.Name = "chkCustom2"
        Me.chkCustom2.Size = New System.Drawing.Size(65, 19)
        Me.chkCustom2.TabIndex = 109
        Me.chkCustom2.Text = "Fsw #2"
        Me.chkCustom2.UseVisualStyleBackColor = True
        '
        'spnCustom3
        '
        Me.spnCustom3.Location = New System.Drawing.Point(80, 198)
        Me.spnCustom3.Maximum = New Decimal(New Integer() {127, 0, 0, 0})
        Me.spnCustom3.Name = "spnCustom3"
        Me.spnCustom3.Size = New System.Drawing.Size(63, 21)
        Me.spnCustom3.TabIndex = 112
        '
        'tabOther
        '
        Me.tabOther.Controls.Add(Me.butLibrary)
        Me.tabOther.Controls.Add(Me.grpAxeFx)
        Me.tabOther.Controls.Add(Me.GroupBox3)
        Me.tabOther.Controls.Add(Me.grpBacktracking)
        Me.tabOther.Controls.Add(Me.GroupBox1)
        Me.tabOther.Location = New System.Drawing.Point(4, 24)
        Me.tabOther.Name = "tabOther"
        Me.tabOther.Size = New System.Drawing.Size(556, 409)
        Me.tabOther.TabIndex = 6
        Me.tabOther.Text = "Other"
        Me.tabOther.UseVisualStyleBackColor = True
        '
        'butLibrary
        '
        Me.butLibrary.Location = New System.Drawing.Point(293, 162)
        Me.butLibrary.Name = "butLibrary"
        Me.butLibrary.Size = New System.Drawing.Size(204, 29)
        Me.butLibrary.TabIndex = 154
        Me.butLibrary.Text = "MIDI Message Library ..."
        Me.butLibrary.UseVisualStyleBackColor = True
        '
        'grpAxeFx
        '
        Me.grpAxeFx.Controls.Add(Me.chkAxeFxTempo)
        Me.grpAxeFx.Controls.Add(Me.chkAxeFxTuner)
        Me.grpAxeFx.Controls.Add(Me.lstAxeFxModel)
        Me.grpAxeFx.Controls.Add(Me.Label4)
        Me.grpAxeFx.Location = New System.Drawing.Point(253, 222)
        Me.grpAxeFx.Name = "grpAxeFx"
        Me.grpAxeFx.Size = New System.Drawing.Size(284, 150)
        Me.grpAxeFx.TabIndex = 153
        Me.grpAxeFx.TabStop = False
        Me.grpAxeFx.Text = " Axe-Fx II "
        '
        'chkAxeFxTempo
        '
        Me.chkAxeFxTempo.AutoSize = True
        Me.chkAxeFxTempo.Location = New System.Drawing.Point(20, 101)
        Me.chkAxeFxTempo.Name = "chkAxeFxTempo"
        Me.chkAxeFxTempo.Size = New System.Drawing.Size(138, 19)
        Me.chkAxeFxTempo.TabIndex = 162
        Me.chkAxeFxTempo.Text = "Tempo Backtracking"
        Me.ToolTip1.SetToolTip(Me.chkAxeFxTempo, "for the selected Axe-FX model")
        Me.chkAxeFxTempo.UseVisualStyleBackColor = True
        '
        'chkAxeFxTuner
        '
        Me.chkAxeFxTuner.AutoSize = True
        Me.chkAxeFxTuner.Location = New System.Drawing.Point(20, 37)
        Me.chkAxeFxTuner.Name = "chkAxeFxTuner"
        Me.chkAxeFxTuner.Size = New System.Drawing.Size(167, 19)
        Me.chkAxeFxTuner.TabIndex = 161
        Me.chkAxeFxTuner.Text = "Show Tuner Automatically"
        Me.chkAxeFxTuner.UseVisualStyleBackColor = True
        '
        'lstAxeFxModel
        '
        Me.lstAxeFxModel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstAxeFxModel.FormattingEnabled = True
        Me.lstAxeFxModel.Location = New System.Drawing.Point(123, 72)
        Me.lstAxeFxModel.Name = "lstAxeFxModel"
        Me.lstAxeFxModel.Size = New System.Drawing.Size(121, 23)
        Me.lstAxeFxModel.TabIndex = 160
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(17, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 15)
        Me.Label4.TabIndex = 159
        Me.Label4.Text = "Select model:"
        Me.ToolTip1.SetToolTip(Me.Label4, "Model is required only for tempo backtracking")
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.spnWaitAfterPC)
        Me.GroupBox3.Controls.Add(Me.chkFxShiftOffAfterPC)
        Me.GroupBox3.Location = New System.Drawing.Point(18, 222)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(203, 150)
        Me.GroupBox3.TabIndex = 145
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = " After a Patch Change "
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(17, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(155, 51)
        Me.Label3.TabIndex = 147
        Me.Label3.Text = "Wait for how many milliseconds before sending CC resets?"
        '
        'spnWaitAfterPC
        '
        Me.spnWaitAfterPC.Location = New System.Drawing.Point(18, 113)
        Me.spnWaitAfterPC.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.spnWaitAfterPC.Name = "spnWaitAfterPC"
        Me.spnWaitAfterPC.Size = New System.Drawing.Size(63, 21)
        Me.spnWaitAfterPC.TabIndex = 148
        '
        'chkFxShiftOffAfterPC
        '
        Me.chkFxShiftOffAfterPC.AutoSize = True
        Me.chkFxShiftOffAfterPC.Location = New System.Drawing.Point(20, 26)
        Me.chkFxShiftOffAfterPC.Name = "chkFxShiftOffAfterPC"
        Me.chkFxShiftOffAfterPC.Size = New System.Drawing.Size(115, 19)
        Me.chkFxShiftOffAfterPC.TabIndex = 146
        Me.chkFxShiftOffAfterPC.Text = "Turn FX-Shift Off"
        Me.chkFxShiftOffAfterPC.UseVisualStyleBackColor = True
        '
        'grpBacktracking
        '
        Me.grpBacktracking.Controls.Add(Me.chkBacktrackBank)
        Me.grpBacktracking.Controls.Add(Me.chkBacktrackFx)
        Me.grpBacktracking.Controls.Add(Me.chkBacktrackOn)
        Me.grpBacktracking.Location = New System.Drawing.Point(253, 26)
        Me.grpBacktracking.Name = "grpBacktracking"
        Me.grpBacktracking.Size = New System.Drawing.Size(284, 111)
        Me.grpBacktracking.TabIndex = 149
        Me.grpBacktracking.TabStop = False
        Me.grpBacktracking.Text = " Backtracking "
        '
        'chkBacktrackBank
        '
        Me.chkBacktrackBank.AutoSize = True
        Me.chkBacktrackBank.Location = New System.Drawing.Point(40, 72)
        Me.chkBacktrackBank.Name = "chkBacktrackBank"
        Me.chkBacktrackBank.Size = New System.Drawing.Size(204, 19)
        Me.chkBacktrackBank.TabIndex = 152
        Me.chkBacktrackBank.Text = "Backtrack to previous patch bank"
        Me.chkBacktrackBank.UseVisualStyleBackColor = True
        '
        'chkBacktrackFx
        '
        Me.chkBacktrackFx.AutoSize = True
        Me.chkBacktrackFx.Location = New System.Drawing.Point(40, 49)
        Me.chkBacktrackFx.Name = "chkBacktrackFx"
        Me.chkBacktrackFx.Size = New System.Drawing.Size(234, 19)
        Me.chkBacktrackFx.TabIndex = 151
        Me.chkBacktrackFx.Text = "Backtrack to previous effect states also"
        Me.chkBacktrackFx.UseVisualStyleBackColor = True
        '
        'chkBacktrackOn
        '
        Me.chkBacktrackOn.AutoSize = True
        Me.chkBacktrackOn.Location = New System.Drawing.Point(20, 26)
        Me.chkBacktrackOn.Name = "chkBacktrackOn"
        Me.chkBacktrackOn.Size = New System.Drawing.Size(121, 19)
        Me.chkBacktrackOn.TabIndex = 150
        Me.chkBacktrackOn.Text = "Use Backtracking"
        Me.chkBacktrackOn.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.lstTapCount)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lstTapFsw)
        Me.GroupBox1.Location = New System.Drawing.Point(18, 26)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(203, 177)
        Me.GroupBox1.TabIndex = 140
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Tap Footswitch "
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(18, 89)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(154, 44)
        Me.Label2.TabIndex = 143
        Me.Label2.Text = "Send TapFX CC messages after how many Tap presses (after a patch change)?"
        Me.ToolTip1.SetToolTip(Me.Label2, "Optionally send addition CC messages after a number of Tap presses")
        '
        'lstTapCount
        '
        Me.lstTapCount.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstTapCount.FormattingEnabled = True
        Me.lstTapCount.Location = New System.Drawing.Point(18, 136)
        Me.lstTapCount.Name = "lstTapCount"
        Me.lstTapCount.Size = New System.Drawing.Size(121, 23)
        Me.lstTapCount.TabIndex = 144
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(173, 15)
        Me.Label1.TabIndex = 141
        Me.Label1.Text = "Which effect footswitch is Tap?"
        Me.ToolTip1.SetToolTip(Me.Label1, "This will insert the Tap footswitch into the order of F1 to F9 effects")
        '
        'lstTapFsw
        '
        Me.lstTapFsw.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstTapFsw.FormattingEnabled = True
        Me.lstTapFsw.Location = New System.Drawing.Point(18, 51)
        Me.lstTapFsw.Name = "lstTapFsw"
        Me.lstTapFsw.Size = New System.Drawing.Size(121, 23)
        Me.lstTapFsw.TabIndex = 142
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(588, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ToolStripMenuItem1, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.ShortcutKeyDisplayString = "Ctrl+N"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.ShortcutKeyDisplayString = "Ctrl+N"
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.NewToolStripMenuItem.Text = "&New"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeyDisplayString = "Ctrl+O"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.OpenToolStripMenuItem.Text = "&Open ..."
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeyDisplayString = "Ctrl+S"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.SaveToolStripMenuItem.Text = "&Save"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.ShortcutKeyDisplayString = "Ctrl+A"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save &As ..."
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(165, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.ShortcutKeyDisplayString = "Alt+F4"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PatchesToolStripMenuItem, Me.BanksToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.EditToolStripMenuItem.Text = "&Edit"
        Me.EditToolStripMenuItem.Visible = False
        '
        'PatchesToolStripMenuItem
        '
        Me.PatchesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DefaultNumbersToolStripMenuItem, Me.EffectStatesToolStripMenuItem})
        Me.PatchesToolStripMenuItem.Name = "PatchesToolStripMenuItem"
        Me.PatchesToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.PatchesToolStripMenuItem.Text = "Patches"
        '
        'DefaultNumbersToolStripMenuItem
        '
        Me.DefaultNumbersToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ThisPatchToolStripMenuItem, Me.AllPatchesInThisBankToolStripMenuItem, Me.AllPatchesToolStripMenuItem})
        Me.DefaultNumbersToolStripMenuItem.Name = "DefaultNumbersToolStripMenuItem"
        Me.DefaultNumbersToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.DefaultNumbersToolStripMenuItem.Text = "Default Numbers"
        '
        'ThisPatchToolStripMenuItem
        '
        Me.ThisPatchToolStripMenuItem.Name = "ThisPatchToolStripMenuItem"
        Me.ThisPatchToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.ThisPatchToolStripMenuItem.Text = "This Patch"
        '
        'AllPatchesInThisBankToolStripMenuItem
        '
        Me.AllPatchesInThisBankToolStripMenuItem.Name = "AllPatchesInThisBankToolStripMenuItem"
        Me.AllPatchesInThisBankToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.AllPatchesInThisBankToolStripMenuItem.Text = "All Patches in This Bank"
        '
        'AllPatchesToolStripMenuItem
        '
        Me.AllPatchesToolStripMenuItem.Name = "AllPatchesToolStripMenuItem"
        Me.AllPatchesToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.AllPatchesToolStripMenuItem.Text = "All Patches"
        '
        'EffectStatesToolStripMenuItem
        '
        Me.EffectStatesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AllOffToolStripMenuItem, Me.AllOffInThisBankToolStripMenuItem, Me.AllOffForAllPatchesToolStripMenuItem})
        Me.EffectStatesToolStripMenuItem.Name = "EffectStatesToolStripMenuItem"
        Me.EffectStatesToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.EffectStatesToolStripMenuItem.Text = "Effect States"
        '
        'AllOffToolStripMenuItem
        '
        Me.AllOffToolStripMenuItem.Name = "AllOffToolStripMenuItem"
        Me.AllOffToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.AllOffToolStripMenuItem.Text = "All Off in This Patch"
        '
        'AllOffInThisBankToolStripMenuItem
        '
        Me.AllOffInThisBankToolStripMenuItem.Name = "AllOffInThisBankToolStripMenuItem"
        Me.AllOffInThisBankToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.AllOffInThisBankToolStripMenuItem.Text = "All Off in This Bank"
        '
        'AllOffForAllPatchesToolStripMenuItem
        '
        Me.AllOffForAllPatchesToolStripMenuItem.Name = "AllOffForAllPatchesToolStripMenuItem"
        Me.AllOffForAllPatchesToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.AllOffForAllPatchesToolStripMenuItem.Text = "All Off for All Patches"
        '
        'BanksToolStripMenuItem
        '
        Me.BanksToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RelaysAllOffToolStripMenuItem, Me.RelaysAllNoChangeToolStripMenuItem})
        Me.BanksToolStripMenuItem.Name = "BanksToolStripMenuItem"
        Me.BanksToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.BanksToolStripMenuItem.Text = "Banks"
        '
        'RelaysAllOffToolStripMenuItem
        '
        Me.RelaysAllOffToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ThisBankToolStripMenuItem, Me.AllBanksToolStripMenuItem})
        Me.RelaysAllOffToolStripMenuItem.Name = "RelaysAllOffToolStripMenuItem"
        Me.RelaysAllOffToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.RelaysAllOffToolStripMenuItem.Text = "Relays All Off"
        '
        'ThisBankToolStripMenuItem
        '
        Me.ThisBankToolStripMenuItem.Name = "ThisBankToolStripMenuItem"
        Me.ThisBankToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.ThisBankToolStripMenuItem.Text = "This Bank"
        '
        'AllBanksToolStripMenuItem
        '
        Me.AllBanksToolStripMenuItem.Name = "AllBanksToolStripMenuItem"
        Me.AllBanksToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.AllBanksToolStripMenuItem.Text = "All Banks"
        '
        'RelaysAllNoChangeToolStripMenuItem
        '
        Me.RelaysAllNoChangeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ThisBankToolStripMenuItem1, Me.AllBanksToolStripMenuItem1})
        Me.RelaysAllNoChangeToolStripMenuItem.Name = "RelaysAllNoChangeToolStripMenuItem"
        Me.RelaysAllNoChangeToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.RelaysAllNoChangeToolStripMenuItem.Text = "Relays All No Change"
        '
        'ThisBankToolStripMenuItem1
        '
        Me.ThisBankToolStripMenuItem1.Name = "ThisBankToolStripMenuItem1"
        Me.ThisBankToolStripMenuItem1.Size = New System.Drawing.Size(125, 22)
        Me.ThisBankToolStripMenuItem1.Text = "This Bank"
        '
        'AllBanksToolStripMenuItem1
        '
        Me.AllBanksToolStripMenuItem1.Name = "AllBanksToolStripMenuItem1"
        Me.AllBanksToolStripMenuItem1.Size = New System.Drawing.Size(125, 22)
        Me.AllBanksToolStripMenuItem1.Text = "All Banks"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GuideToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'GuideToolStripMenuItem
        '
        Me.GuideToolStripMenuItem.Name = "GuideToolStripMenuItem"
        Me.GuideToolStripMenuItem.ShortcutKeyDisplayString = "F1"
        Me.GuideToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.GuideToolStripMenuItem.Text = "&Guide"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.AboutToolStripMenuItem.Text = "&About"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(13, 51)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(111, 19)
        Me.Label14.TabIndex = 144
        Me.Label14.Text = "Select MFC Version:"
        Me.ToolTip1.SetToolTip(Me.Label14, "Select one of the MFC's 125 patches")
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(408, 35)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(148, 71)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'lstMfcVersion
        '
        Me.lstMfcVersion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstMfcVersion.FormattingEnabled = True
        Me.lstMfcVersion.Location = New System.Drawing.Point(130, 48)
        Me.lstMfcVersion.Name = "lstMfcVersion"
        Me.lstMfcVersion.Size = New System.Drawing.Size(82, 21)
        Me.lstMfcVersion.TabIndex = 143
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(588, 544)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.lstMfcVersion)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.tabMain)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GM Arts EEP"
        Me.tabMain.ResumeLayout(False)
        Me.tabMIDI.ResumeLayout(False)
        Me.tabMIDI.PerformLayout()
        CType(Me.spnMidiLSB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnMidiMSB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnMidiChan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPatches.ResumeLayout(False)
        Me.tabPatches.PerformLayout()
        CType(Me.spnMidiPC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabBanks.ResumeLayout(False)
        Me.pnlBanks.ResumeLayout(False)
        Me.grpBankMsg.ResumeLayout(False)
        Me.grpBankMsg.PerformLayout()
        CType(Me.spnBankLib2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnBankLib1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.tabEffects.ResumeLayout(False)
        Me.tabEffects.PerformLayout()
        CType(Me.spnEffectLibOn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnEffectLibOff, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpEffectRelays.ResumeLayout(False)
        Me.grpEffectRelays.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        CType(Me.spnEffectCCbOn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnEffectCCbOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnEffectCCbNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnEffectCCaOn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnEffectCCaOff, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMeGroups.ResumeLayout(False)
        Me.grpMeGroups.PerformLayout()
        CType(Me.spnEffectCCaNum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPedals.ResumeLayout(False)
        Me.tabPedals.PerformLayout()
        Me.pnlPedalPanic.ResumeLayout(False)
        Me.pnlPedalPanic.PerformLayout()
        CType(Me.spnPedalCcDisable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnPedalDeadHeel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnPedalDeadToe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnPedalSendCcAfterPC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnPedalCcNum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCustom.ResumeLayout(False)
        Me.pnlCustom.ResumeLayout(False)
        Me.pnlCustom.PerformLayout()
        CType(Me.spnCustLibOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnCustLib6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnCustLib1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnCustLib5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnCustLib2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnCustLib4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnCustLib3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnCustomCcNum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCustomRelays.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        CType(Me.spnCustomOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnCustom6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnCustom1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnCustom5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnCustom2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnCustom4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnCustom3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabOther.ResumeLayout(False)
        Me.grpAxeFx.ResumeLayout(False)
        Me.grpAxeFx.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.spnWaitAfterPC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBacktracking.ResumeLayout(False)
        Me.grpBacktracking.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
