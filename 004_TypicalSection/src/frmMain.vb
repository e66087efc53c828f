' Defines the main window of a Windows Forms program as a partial class, holding its control
' fields, a shared entry point that runs the window, a constructor and disposal. The Friend
' WithEvents fields hold group boxes, distance input controls, labels, radio buttons, check boxes,
' file dialogs and menu items; WithEvents lets methods in the class attach to their events through
' Handles clauses. Control starts in Main, which runs the form's default instance, whose
' constructor turns on visual styles before InitializeComponent builds the controls. Dispose
' releases the components container and then hands off to the base form. Option Strict Off lets
' the class use late binding and implicit narrowing conversions, for example on COM objects from
' the imported MicroStation interop library.
Option Strict Off
Option Explicit On

Imports Bentley.Interop.MicroStationDGN


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field stays Nothing until something assigns it; assigning a new control to
    ''' one of these fields moves its Handles-clause handlers from the old control to the new one.
    ''' </summary>
    Friend WithEvents gbxPaveThick As System.Windows.Forms.GroupBox
    Friend WithEvents txtT1 As TypicalSection.ctlDistance
    Friend WithEvents txtT2 As TypicalSection.ctlDistance
    Friend WithEvents txtT3 As TypicalSection.ctlDistance
    Friend WithEvents txtA1 As TypicalSection.ctlDistance
    Friend WithEvents lblA1 As System.Windows.Forms.Label
    Friend WithEvents lblT1 As System.Windows.Forms.Label
    Friend WithEvents lblT2 As System.Windows.Forms.Label
    Friend WithEvents lblT3 As System.Windows.Forms.Label
    Friend WithEvents gbxZSlopes As System.Windows.Forms.GroupBox
    Friend WithEvents lblZ As System.Windows.Forms.Label
    Friend WithEvents txtZOutside As TypicalSection.ctlDistance
    Friend WithEvents lblZUnitsO As System.Windows.Forms.Label
    Friend WithEvents lblZS As System.Windows.Forms.Label
    Friend WithEvents gbxLeftSide As System.Windows.Forms.GroupBox
    Friend WithEvents lblLIUnits As System.Windows.Forms.Label
    Friend WithEvents txtLI As TypicalSection.ctlDistance
    Friend WithEvents lblLI As System.Windows.Forms.Label
    Friend WithEvents lblLOUnits As System.Windows.Forms.Label
    Friend WithEvents txtLO As TypicalSection.ctlDistance
    Friend WithEvents lblLO As System.Windows.Forms.Label
    Friend WithEvents lblLSUnits As System.Windows.Forms.Label
    Friend WithEvents txtLS As TypicalSection.ctlDistance
    Friend WithEvents lblLS As System.Windows.Forms.Label
    Friend WithEvents gbxRightSide As System.Windows.Forms.GroupBox
    Friend WithEvents lblRSUnits As System.Windows.Forms.Label
    Friend WithEvents txtRS As TypicalSection.ctlDistance
    Friend WithEvents lblRS As System.Windows.Forms.Label
    Friend WithEvents lblROUnits As System.Windows.Forms.Label
    Friend WithEvents txtRO As TypicalSection.ctlDistance
    Friend WithEvents lblRO As System.Windows.Forms.Label
    Friend WithEvents lblRIUnits As System.Windows.Forms.Label
    Friend WithEvents txtRI As TypicalSection.ctlDistance
    Friend WithEvents lblRI As System.Windows.Forms.Label
    Friend WithEvents gbxMedian As System.Windows.Forms.GroupBox
    Friend WithEvents lblRMUnits As System.Windows.Forms.Label
    Friend WithEvents txtRM As TypicalSection.ctlDistance
    Friend WithEvents lblRM As System.Windows.Forms.Label
    Friend WithEvents lblLMUnits As System.Windows.Forms.Label
    Friend WithEvents txtLM As TypicalSection.ctlDistance
#End Region

    ''' <summary>
    ''' Form-level values that the class's methods can share; as Doubles they start at 0.0, so
    ''' reading one before any assignment gives zero rather than an error.
    ''' </summary>
    Dim lm, rm, ls, lo, li, ro, ri, rs As Double
    Friend WithEvents lblLM As System.Windows.Forms.Label
    Friend WithEvents lblLISUnits As System.Windows.Forms.Label
    Friend WithEvents txtLIS As TypicalSection.ctlDistance
    Friend WithEvents lblLIS As System.Windows.Forms.Label
    Friend WithEvents lblRISUnits As System.Windows.Forms.Label
    Friend WithEvents txtRIS As TypicalSection.ctlDistance
    Friend WithEvents lblRIS As System.Windows.Forms.Label
    Friend WithEvents gbxExistingPavement As System.Windows.Forms.GroupBox
    Friend WithEvents lblREUnits As System.Windows.Forms.Label
    Friend WithEvents txtRE As TypicalSection.ctlDistance
    Friend WithEvents lblRE As System.Windows.Forms.Label
    Friend WithEvents lblLEUnits As System.Windows.Forms.Label
    Friend WithEvents txtLE As TypicalSection.ctlDistance
    Friend WithEvents lblLE As System.Windows.Forms.Label
    Friend WithEvents txtZSOutside As TypicalSection.ctlDistance
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblZSLabelO As System.Windows.Forms.Label
    ''' <summary>
    ''' Starts as Nothing, so any member call on it before a Hashtable is created and assigned
    ''' throws a NullReferenceException. Hashtable keys and values are typed Object, and values read
    ''' back are converted implicitly because Option Strict is Off.
    ''' </summary>
    Dim m_ht As Hashtable
    Friend WithEvents gbxVertical As System.Windows.Forms.GroupBox
    Friend WithEvents lblVF2 As System.Windows.Forms.Label
    Friend WithEvents txtVF As TypicalSection.ctlDistance
    Friend WithEvents gbxCrossSlope As System.Windows.Forms.GroupBox
    Friend WithEvents lblCSUnits As System.Windows.Forms.Label
    Friend WithEvents lblCS As System.Windows.Forms.Label
    Friend WithEvents txtCS As TypicalSection.ctlDistance
    Friend WithEvents gbxPavement As System.Windows.Forms.GroupBox
    Friend WithEvents rbnAsphalt As System.Windows.Forms.RadioButton
    Friend WithEvents rbnConcrete As System.Windows.Forms.RadioButton
    Friend WithEvents gbxMedianType As System.Windows.Forms.GroupBox
    Friend WithEvents rbnMedBarrier As System.Windows.Forms.RadioButton
    Friend WithEvents rbnMedDepressed As System.Windows.Forms.RadioButton
    Friend WithEvents rbnMedPaved As System.Windows.Forms.RadioButton
    Friend WithEvents rbnMedNone As System.Windows.Forms.RadioButton
    Friend WithEvents rbnMedMountable As System.Windows.Forms.RadioButton
    Friend WithEvents gbxLeftCurb As System.Windows.Forms.GroupBox
    Friend WithEvents rbnLtCMountable As System.Windows.Forms.RadioButton
    Friend WithEvents rbnLtCBarrier As System.Windows.Forms.RadioButton
    Friend WithEvents rbnLtCNone As System.Windows.Forms.RadioButton
    Friend WithEvents lblWSLUnits As System.Windows.Forms.Label
    Friend WithEvents txtWSL As TypicalSection.ctlDistance
    Friend WithEvents lblWSL As System.Windows.Forms.Label
    Friend WithEvents rbnRtCMountable As System.Windows.Forms.RadioButton
    Friend WithEvents rbnRtCBarrier As System.Windows.Forms.RadioButton
    Friend WithEvents rbnRtCNone As System.Windows.Forms.RadioButton
    Friend WithEvents lblWSRUnits As System.Windows.Forms.Label
    Friend WithEvents txtWSR As TypicalSection.ctlDistance
    Friend WithEvents lblWSR As System.Windows.Forms.Label
    Friend WithEvents rbnOverlay As System.Windows.Forms.RadioButton
    Friend WithEvents rbnWidening As System.Windows.Forms.RadioButton
    Friend WithEvents gbxRightCurb As System.Windows.Forms.GroupBox
    Friend WithEvents lblS1Units As System.Windows.Forms.Label
    Friend WithEvents txtS1 As TypicalSection.ctlDistance
    Friend WithEvents lblS1 As System.Windows.Forms.Label
    Friend WithEvents lblRequired As System.Windows.Forms.Label
    Friend WithEvents gbxBench As System.Windows.Forms.GroupBox
    Friend WithEvents lblRBUnits As System.Windows.Forms.Label
    Friend WithEvents lblRB As System.Windows.Forms.Label
    Friend WithEvents lblLBUnits As System.Windows.Forms.Label
    Friend WithEvents lblLB As System.Windows.Forms.Label
    Friend WithEvents txtRB As TypicalSection.ctlDistance
    Friend WithEvents txtLB As TypicalSection.ctlDistance
    Friend WithEvents lblT4Units As System.Windows.Forms.Label
    Friend WithEvents txtT4 As TypicalSection.ctlDistance
    Friend WithEvents lblT4 As System.Windows.Forms.Label
    Friend WithEvents lblT2Units As System.Windows.Forms.Label
    Friend WithEvents lblT3Units As System.Windows.Forms.Label
    Friend WithEvents lblT1Units As System.Windows.Forms.Label
    Friend WithEvents lblA1Units As System.Windows.Forms.Label
    ''' <summary>
    ''' The standard file dialogs report the chosen path in FileName, and ShowDialog returns
    ''' DialogResult.OK only when the user confirms.
    ''' </summary>
    Friend WithEvents openFileDlg As System.Windows.Forms.OpenFileDialog
    Friend WithEvents saveFileDlg As System.Windows.Forms.SaveFileDialog
    Friend WithEvents rbnMedRamp As System.Windows.Forms.RadioButton
    Friend WithEvents chkRightOpposite As System.Windows.Forms.CheckBox
    Friend WithEvents chkLeftOpposite As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' MainMenu is the classic Windows Forms menu type; the MenuItem fields that follow raise Click
    ''' events that Handles clauses in the class can catch.
    ''' </summary>
    Friend WithEvents mainMenu As System.Windows.Forms.MainMenu
    Friend WithEvents mnuFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileOpen As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileSave As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOptions As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOptionsOnTop As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOptionsWritelock As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelpCAD As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelpWorkflow As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelpManual As System.Windows.Forms.MenuItem

    ''' <summary>
    ''' STAThread puts the UI thread in a single-threaded COM apartment, which Windows Forms needs
    ''' for common dialogs, the clipboard and drag-and-drop.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        ' My.Forms.frmMain creates the default instance on first access and returns that same
        ' object afterwards; Run shows it and pumps messages until it closes, after which Main
        ' returns and the program ends.
        System.Windows.Forms.Application.Run(My.Forms.frmMain)
    End Sub
    ''' <summary>
    ''' Runs once for each instance, including the default instance that Main obtains through
    ''' My.Forms.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        ' Visual styles must be on before any control handle is created, so this comes before
        ' InitializeComponent; controls created before the call would keep the unthemed look.
        System.Windows.Forms.Application.EnableVisualStyles()
        ' Processes any window messages already queued on this thread before the controls are
        ' built.
        System.Windows.Forms.Application.DoEvents()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Disposing is True for an explicit Dispose call and False when reached from the finalizer;
    ''' components is released only in the first case, because other managed objects may already be
    ''' finalized when the finalizer runs.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Nothing check covers a form whose container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on every path, whether or not components existed, so the form's child
        ' controls and window handle are released as well.
        MyBase.Dispose(disposing)
    End Sub
End Class
