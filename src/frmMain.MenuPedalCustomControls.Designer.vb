Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents SaveAsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PatchesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DefaultNumbersToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ThisPatchToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AllPatchesInThisBankToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AllPatchesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EffectStatesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AllOffToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AllOffInThisBankToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AllOffForAllPatchesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BanksToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RelaysAllOffToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ThisBankToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AllBanksToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RelaysAllNoChangeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ThisBankToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents AllBanksToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents chkPedalCcDisable As CheckBox
    Friend WithEvents spnPedalCcDisable As NumericUpDown
    Friend WithEvents chkPedalSendLastValue As CheckBox
    Friend WithEvents spnPedalDeadHeel As NumericUpDown
    Friend WithEvents spnPedalDeadToe As NumericUpDown
    Friend WithEvents chkPedalSendCcAfterPC As CheckBox
    Friend WithEvents spnPedalSendCcAfterPC As NumericUpDown
    Friend WithEvents chkPedalCcNum As CheckBox
    Friend WithEvents spnPedalCcNum As NumericUpDown
    Friend WithEvents optPedal2 As RadioButton
    Friend WithEvents optPedal1 As RadioButton
    Friend WithEvents chkCustom6 As CheckBox
    Friend WithEvents spnCustom6 As NumericUpDown
    Friend WithEvents chkCustom5 As CheckBox
    Friend WithEvents spnCustom5 As NumericUpDown
    Friend WithEvents chkCustom4 As CheckBox
    Friend WithEvents spnCustom4 As NumericUpDown
    Friend WithEvents spnCustom3 As NumericUpDown
    Friend WithEvents chkCustom2 As CheckBox
    Friend WithEvents spnCustom2 As NumericUpDown
    Friend WithEvents chkCustom1 As CheckBox
    Friend WithEvents spnCustom1 As NumericUpDown
End Class
