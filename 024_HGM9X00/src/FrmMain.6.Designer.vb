Imports NorleNix.HMICtrl

Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents HMU89570ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HES9570ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HUM89570ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGMS62ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGMS62ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM9700TSM1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM9700TSM2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents HGM8510TSM1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM8510TSM2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM1790CANToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM1790CANToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 停止位ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM4100ZToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM4100ZToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents TslLabelDisplay As System.Windows.Forms.ToolStripLabel
    Friend WithEvents PortCboShow As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripLabel7 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents IpAddr2 As IpAddr
    Friend WithEvents TSLableModAddress As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ShowModAddr As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 波特率ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BpsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BpsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BpsToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BpsToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM1791ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM1791ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BpsToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM4010NDCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM4010NDCToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM6110CANToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM6120CANToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM6110CANToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM6120CANToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM6100ZToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM6110ZToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
