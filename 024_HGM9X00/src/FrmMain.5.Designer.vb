Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents HGM4100LTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM4100LTToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM7220NToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM7220SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM7220NToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM7220SToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TLSBtnCancel As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents HGM9510NToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM9520NToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM9510NToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM9520NToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM94XXNToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM9410NToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM9420NToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM94XXNToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM9410NToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM9420NToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HES7120PVToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HES7120PVToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HES9510ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HES9510ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM9510NCHPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM9520NCHPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM9510NCHPToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM9520NCHPToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM6110NNCCAN4GToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM6120NNCCAN4GToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM6110NNCCAN4GToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM6120NNCCAN4GToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGMS61ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGMS61ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EP4300ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EP4300ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HES9570ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
