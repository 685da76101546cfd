Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents PortCboMain As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripTextBox4 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents HGM9210ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM9220ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM9310ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM9320ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM9210ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM9220ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM9310ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM9320ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 打印PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 系统工具TToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM94XXToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM9410ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM9420ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM94XXToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM9410ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM9420ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 语言ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 简体中文ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 英文EnglishToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM95XXToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM9510ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM9520ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM96XXToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM9610ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM9620ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM95XXToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM9510ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM9520ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM96XXToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM9610ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM9620ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM92XXToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM9210MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM9220MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM93XXToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM9310MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM9320MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM94XXToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem

End Class
