Partial Class TripPlanning
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    Public WithEvents _lblACType_2 As System.Windows.Forms.Label
    Public WithEvents Line2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents lblACType As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents mnuFilRetDel As Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray
    Public WithEvents mnuSaveArray As Microsoft.VisualBasic.Compatibility.VB6.ToolStripMenuItemArray
    Public WithEvents mnuFfile As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuVieAirport As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFileArray As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuFilNew As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFileArray1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _mnuFilRetDel_0 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuFilRetDel_1 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFileArray2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents _mnuSaveArray_0 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _mnuSaveArray_1 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFilSave As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFilPriPilot As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFilPriSum As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFilPrint As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFileArray3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuFilBackup As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFilRestore As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFilBackupdata As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnufileAray4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuFilExit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnufil As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuEdiEdit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuEditArray1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuEdiInsert As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuEdiDel As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuEdit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuViePilot As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuVieSummary As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuView As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSetChange As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSetReserve As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSetBlock As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSettings As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
#End Region
End Class
