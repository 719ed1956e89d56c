' Declares the fields of the designer-generated MdiHost form: its menu items and separators, a
' timer, a picture box and a mutex.
Imports LanraNix.TaxSoftware.ViewModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class MdiHost
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets any method with a Handles clause on these items receive their events, and
    ''' assigning a new object to the field moves those handlers to it.
    ''' </summary>
    Friend WithEvents ToolStripMenuItemACA As ToolStripMenuItem
    Friend WithEvents popup1095B As ToolStripMenuItem
    Friend WithEvents popup1095C As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As ToolStripSeparator
    Friend WithEvents ToolStripMenuItemSummary As ToolStripMenuItem
    Friend WithEvents popup1094B As ToolStripMenuItem
    Friend WithEvents popup1094C As ToolStripMenuItem
    Friend WithEvents popup1096 As ToolStripMenuItem
    Friend WithEvents popupW3 As ToolStripMenuItem
    Friend WithEvents popupW3c As ToolStripMenuItem
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so handlers can touch controls directly.
    ''' </summary>
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents mnuMaster As ToolStripMenuItem
    Friend WithEvents mnuSummary As ToolStripMenuItem
    Friend WithEvents mnuPayerRecipients As ToolStripMenuItem
    Friend WithEvents mnuTotals As ToolStripMenuItem
    Friend WithEvents picQuickHelp As PictureBox
    Friend WithEvents mnuDivider5 As ToolStripSeparator
    Friend WithEvents mnuUpgradeToXL As ToolStripMenuItem

    ''' <summary>
    ''' A field keeps the Mutex referenced for as long as the form instance lives.
    ''' </summary>
    Private objMutex As System.Threading.Mutex
End Class
