Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents HGM6120ZToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM6100ZToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM6110ZToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM6120ZToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMPCC95 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSMPCC95_1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EP4301ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ep4301ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 无校验ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 奇校验ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 偶校验ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DALLETORSWTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripComboBox1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripComboBox2 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DALLETORSWTToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM1791LTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM1791LTToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM6110NNC5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM6120NNC5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM6110NNC5ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM6120NNC5ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM4010NNCCAN5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM4020NNCCAN5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM4010NNC5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HGM4020NNC5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
