Partial Class MdiHost
	Inherits System.Windows.Forms.Form

	Public WithEvents mnuEfileProgress As System.Windows.Forms.ToolStripMenuItem

	Public WithEvents mnuEfileSite As System.Windows.Forms.ToolStripMenuItem

	Public WithEvents mnuEfileSettings As System.Windows.Forms.ToolStripMenuItem

	Public WithEvents mnuBenefit As System.Windows.Forms.ToolStripMenuItem

	Public WithEvents mnuReports As System.Windows.Forms.ToolStripMenuItem

	Public WithEvents mnuPayerInfo As System.Windows.Forms.ToolStripMenuItem

	Public WithEvents mnuMaintenance As System.Windows.Forms.ToolStripMenuItem

	Public WithEvents mnuBakRes As System.Windows.Forms.ToolStripMenuItem

	Public WithEvents mnuDivider1 As System.Windows.Forms.ToolStripSeparator

	Public WithEvents mnuImportLastYear As System.Windows.Forms.ToolStripMenuItem

	Public WithEvents mnuImportCurrentYear As System.Windows.Forms.ToolStripMenuItem

	Public WithEvents mnuDivider2 As System.Windows.Forms.ToolStripSeparator

	Public WithEvents mnuTaxPrinter As System.Windows.Forms.ToolStripMenuItem

	Public WithEvents mnuDivider3 As System.Windows.Forms.ToolStripSeparator

	Public WithEvents mnuUpdate As System.Windows.Forms.ToolStripMenuItem

	Public WithEvents mnuDivider4 As System.Windows.Forms.ToolStripSeparator

	Public WithEvents mnuRegister As System.Windows.Forms.ToolStripMenuItem

	Public WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem

	Public WithEvents mnuUserGuide As System.Windows.Forms.ToolStripMenuItem

	Public WithEvents mnuTutorial As System.Windows.Forms.ToolStripMenuItem

	Public WithEvents mnuVideo As System.Windows.Forms.ToolStripMenuItem

	Public WithEvents mnuInstructions As System.Windows.Forms.ToolStripMenuItem

	Public WithEvents mnuDeadlines As System.Windows.Forms.ToolStripMenuItem

	Public WithEvents mnuRequest As System.Windows.Forms.ToolStripMenuItem

	Public WithEvents mnuAboutTaxSoftware As System.Windows.Forms.ToolStripMenuItem

	Friend WithEvents mnuPopup1 As System.Windows.Forms.ContextMenuStrip

	Friend WithEvents ToolStripMenuItemNonEmp As System.Windows.Forms.ToolStripMenuItem

	Friend WithEvents popup1098 As System.Windows.Forms.ToolStripMenuItem

	Friend WithEvents popup1098E As System.Windows.Forms.ToolStripMenuItem

	Friend WithEvents popup1098T As System.Windows.Forms.ToolStripMenuItem

	Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator

	Friend WithEvents popup1099A As System.Windows.Forms.ToolStripMenuItem

	Friend WithEvents popup1099B As System.Windows.Forms.ToolStripMenuItem

	Friend WithEvents popup1099C As System.Windows.Forms.ToolStripMenuItem

	Friend WithEvents popup1099Cap As System.Windows.Forms.ToolStripMenuItem

	Friend WithEvents popup1099Div As System.Windows.Forms.ToolStripMenuItem

	Friend WithEvents popup1099R As System.Windows.Forms.ToolStripMenuItem

	Friend WithEvents popup1099G As System.Windows.Forms.ToolStripMenuItem

	Friend WithEvents popup1099Int As System.Windows.Forms.ToolStripMenuItem

	Friend WithEvents popup1099Ltc As System.Windows.Forms.ToolStripMenuItem

	Friend WithEvents popup1099Misc As System.Windows.Forms.ToolStripMenuItem

	Friend WithEvents popup1099Oid As System.Windows.Forms.ToolStripMenuItem

	Friend WithEvents popup1099Patr As System.Windows.Forms.ToolStripMenuItem

	Friend WithEvents popup1099Q As System.Windows.Forms.ToolStripMenuItem

	Friend WithEvents popup1099S As System.Windows.Forms.ToolStripMenuItem

	Friend WithEvents popup1099Sa As System.Windows.Forms.ToolStripMenuItem

	Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator

	Friend WithEvents popupW2g As System.Windows.Forms.ToolStripMenuItem

	Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator

	Friend WithEvents popup3921 As System.Windows.Forms.ToolStripMenuItem

	Friend WithEvents popup3922 As System.Windows.Forms.ToolStripMenuItem

	Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator

	Friend WithEvents popup5498 As System.Windows.Forms.ToolStripMenuItem

	Friend WithEvents popup5498Esa As System.Windows.Forms.ToolStripMenuItem

	Friend WithEvents popup5498Sa As System.Windows.Forms.ToolStripMenuItem

	Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator

	Friend WithEvents ToolStripMenuItemEmp As System.Windows.Forms.ToolStripMenuItem

	Friend WithEvents popupW2 As System.Windows.Forms.ToolStripMenuItem

	Friend WithEvents popupW2c As System.Windows.Forms.ToolStripMenuItem

	Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator

End Class
