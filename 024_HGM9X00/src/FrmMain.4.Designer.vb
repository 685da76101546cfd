Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents HGM61XXNToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM6110NNCCANToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM6120NNCCANToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 配置转换ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM6100UToHGM6100NToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM6110NNCCANToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM6120NNCCANToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGMToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM410ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM420ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM4XXToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM410ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM420ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM410NToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM420NToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM1790NToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM1790NToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TmrAlarm As System.Windows.Forms.Timer
    Friend WithEvents HGM4000NToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGMToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM4020NToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM4000NToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM4010NToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM4020NToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM71XXNToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM7110NToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM7120NToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM71XXNToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM7110NToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM7120NToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGMToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM98XXNToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripProgressBar2 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents HGM61XXLTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM6110LTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM6120LTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM61XXLTToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM6110LTToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM6120LTToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM9530NToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM9530NToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
End Class
