Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents spnEffectCCaNum As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkEffectPersistent As System.Windows.Forms.CheckBox
    Friend WithEvents chkEffectSendAfterPC As System.Windows.Forms.CheckBox
    Friend WithEvents chkEffectMomentary As System.Windows.Forms.CheckBox
    Friend WithEvents labEffect As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents scrEffect As System.Windows.Forms.HScrollBar
    Friend WithEvents labBank As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents scrBank As System.Windows.Forms.HScrollBar
    Friend WithEvents chkEffectCCbRelays As System.Windows.Forms.CheckBox
    Friend WithEvents chkEffectCCbOn As System.Windows.Forms.CheckBox
    Friend WithEvents chkEffectCCbOff As System.Windows.Forms.CheckBox
    Friend WithEvents chkEffectCCbNum As System.Windows.Forms.CheckBox
    Friend WithEvents spnEffectCCbOn As System.Windows.Forms.NumericUpDown
    Friend WithEvents spnEffectCCbOff As System.Windows.Forms.NumericUpDown
    Friend WithEvents spnEffectCCbNum As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkEffectCCaOn As System.Windows.Forms.CheckBox
    Friend WithEvents chkEffectCCaOff As System.Windows.Forms.CheckBox
    Friend WithEvents chkEffectCCaNum As System.Windows.Forms.CheckBox
    Friend WithEvents spnEffectCCaOn As System.Windows.Forms.NumericUpDown
    Friend WithEvents spnEffectCCaOff As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents optBankRelay4On As System.Windows.Forms.RadioButton
    Friend WithEvents optBankRelay4Off As System.Windows.Forms.RadioButton
    Friend WithEvents optBankRelay4NC As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents optBankRelay3On As System.Windows.Forms.RadioButton
    Friend WithEvents optBankRelay3Off As System.Windows.Forms.RadioButton
    Friend WithEvents optBankRelay3NC As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents optBankRelay2On As System.Windows.Forms.RadioButton
    Friend WithEvents optBankRelay2Off As System.Windows.Forms.RadioButton
    Friend WithEvents optBankRelay2NC As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents optBankRelay1On As System.Windows.Forms.RadioButton
    Friend WithEvents optBankRelay1Off As System.Windows.Forms.RadioButton
    Friend WithEvents optBankRelay1NC As System.Windows.Forms.RadioButton
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
