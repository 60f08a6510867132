Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents optCustomRelay1On As System.Windows.Forms.RadioButton
    Friend WithEvents optCustomRelay1Off As System.Windows.Forms.RadioButton
    Friend WithEvents optCustomRelay1NC As System.Windows.Forms.RadioButton
    Friend WithEvents scrCustomRelay As System.Windows.Forms.HScrollBar
    Friend WithEvents chkCustomLast As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents labCustomRelay As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents chkPatchBase1 As System.Windows.Forms.CheckBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents chkPedalFullRange As System.Windows.Forms.CheckBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents pnlPedalPanic As System.Windows.Forms.Panel
    Friend WithEvents pnlBanks As System.Windows.Forms.Panel
    Friend WithEvents pnlCustom As System.Windows.Forms.Panel
    Friend WithEvents chkCustom3 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents grpAxeFx As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lstAxeFxModel As System.Windows.Forms.ComboBox
    Friend WithEvents chkAxeFxTuner As System.Windows.Forms.CheckBox
    Friend WithEvents chkAxeFxTempo As System.Windows.Forms.CheckBox
    Friend WithEvents grpBankMsg As System.Windows.Forms.GroupBox
    Friend WithEvents spnBankLib1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkBankLib1 As System.Windows.Forms.CheckBox
    Friend WithEvents spnBankLib2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkBankLib2 As System.Windows.Forms.CheckBox
    Friend WithEvents butLibrary As System.Windows.Forms.Button
    Friend WithEvents lstMfcVersion As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents spnEffectLibOn As System.Windows.Forms.NumericUpDown
    Friend WithEvents spnEffectLibOff As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkEffectLibrary As System.Windows.Forms.CheckBox
    Friend WithEvents spnCustLibOff As System.Windows.Forms.NumericUpDown
    Friend WithEvents spnCustLib6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents spnCustLib1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents spnCustLib5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents spnCustLib2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents spnCustLib4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents spnCustLib3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkCustomLibrary As System.Windows.Forms.CheckBox
End Class
