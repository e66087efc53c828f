Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents mnuFileSep1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileExit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelpRequest As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelpAbout As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOptionsDimensions As System.Windows.Forms.MenuItem
    Friend WithEvents chkSafetyEdge As System.Windows.Forms.CheckBox
    Friend WithEvents lblZMedian As System.Windows.Forms.Label
    Friend WithEvents lblZSLabelM As System.Windows.Forms.Label
    Friend WithEvents txtZSMedian As TypicalSection.ctlDistance
    Friend WithEvents lblZUnitsM As System.Windows.Forms.Label
    Friend WithEvents txtZMedian As TypicalSection.ctlDistance
    Friend WithEvents lblZOutside As System.Windows.Forms.Label
    Friend WithEvents pbxHelp As System.Windows.Forms.PictureBox
End Class
