Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents UcTIH3 As WELVITIA.ucTable3
    Friend WithEvents tabSearch As System.Windows.Forms.TabPage
    Friend WithEvents dgvBlue As System.Windows.Forms.DataGridView
    Friend WithEvents rtbPrint As WELVITIA.RichTextBoxPrintCtrl
    Friend WithEvents TIIPADInfo As System.Windows.Forms.Label
    Friend WithEvents txtTable3Info As System.Windows.Forms.Label
    Friend WithEvents btnBacktoGuides As System.Windows.Forms.Button
    Friend WithEvents btnToTable3 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPlacardsInfo As System.Windows.Forms.Label
    Friend WithEvents ContactUsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtInfoWaterTab As System.Windows.Forms.Label
    Friend WithEvents txtChemicalInfo As System.Windows.Forms.Label
    Friend WithEvents TIIPADInfo2 As System.Windows.Forms.Label
    Friend WithEvents btnRail2 As System.Windows.Forms.Button
    Friend WithEvents btnRoad2 As System.Windows.Forms.Button
    Friend WithEvents pnlRail2 As System.Windows.Forms.Panel
    Friend WithEvents pnlRoad2 As System.Windows.Forms.Panel
    Friend WithEvents btnRoad1 As System.Windows.Forms.Button
    Friend WithEvents lblCommonTabDisclaimer As System.Windows.Forms.Label
    Friend WithEvents dgvTable1 As System.Windows.Forms.DataGridView
    Friend WithEvents btnRoad3 As System.Windows.Forms.Button
    Friend WithEvents pnlRoad3 As System.Windows.Forms.Panel

End Class
