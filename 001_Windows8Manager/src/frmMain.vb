' Declares the program's main window as a Windows Forms form whose fields hold the designer-built
' interface: a header panel with title, version label, minimise and close images, and a tab
' control whose panels carry buttons for areas such as optimising, cleaning, customising, security
' and networking. The fields also hold menu items and two background workers. Closing the window
' ends the whole application. The caption colour can be recomputed from the header colour at any
' time. Dispose releases the designer's component container before the base form does its own
' cleanup.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods in this partial class bind to these controls through Handles
    ''' clauses. Assigning a new control to one of these fields moves those handlers to the new
    ''' control, so keep the fields set only during initialisation.
    ''' </summary>
    Friend WithEvents peReference As DevComponents.DotNetBar.PanelEx
    Friend WithEvents peTitle As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lblVer As System.Windows.Forms.Label
    Friend WithEvents btnXAbout As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BIOptions As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BIHelp As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BIBuyAndRegister As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BIAbout As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnXUpdates As DevComponents.DotNetBar.ButtonX
    Friend WithEvents picMin As System.Windows.Forms.PictureBox
    Friend WithEvents picClose As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents peLLine As DevComponents.DotNetBar.PanelEx
    Friend WithEvents peRLine As DevComponents.DotNetBar.PanelEx
    Friend WithEvents peBLine As DevComponents.DotNetBar.PanelEx
    ''' <summary>
    ''' These two workers run their DoWork handlers on a thread-pool thread. Their handlers must
    ''' reach the form's controls only through ProgressChanged or RunWorkerCompleted. Those events
    ''' come back on the UI thread when the worker is started from it.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents SuperTabControl1 As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents SuperTabControlPanel1 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents btnXOptimizationWizard As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXRepairCenter As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnX1ClickCleaner As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXProcessManager As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXSystemInformation As DevComponents.DotNetBar.ButtonX
    Friend WithEvents stiSystemInfo As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel5 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents btnXTaskScheduler As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXServiceManager As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXStartupManager As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXBCD As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXSystemSpeed As DevComponents.DotNetBar.ButtonX
    Friend WithEvents stiOptimizer As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel10 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents btnXRegistryTools As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXSuperCopy As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXFileSplitter As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXWindowsUtilities As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXMyTask As DevComponents.DotNetBar.ButtonX
    Friend WithEvents stiMiscUtilities As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel9 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents btnXWifiManager As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXHostEditor As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXIPSwitcher As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXIEManager As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXSystemNetwork As DevComponents.DotNetBar.ButtonX
    Friend WithEvents stiNetwork As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel8 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents btnXFileUndelete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXFilesAndFolder As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXOtherSecurity As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXLockSystem As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXPrivacyProtector As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXDrivesAndPrograms As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXSystemSecurity As DevComponents.DotNetBar.ButtonX
    Friend WithEvents stiSecurity As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel7 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents btnXModernUISetting As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXRunShortcutCreator As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXVisualCustomizer As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnWinXMenuEditor As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXConextMenu As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXJumpListLauncher As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXPinnedManager As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXCustomSystem As DevComponents.DotNetBar.ButtonX
    Friend WithEvents stiCustomization As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel6 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents btnXRegistryDefrag As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXRegistryCleaner As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXDupFileFinder As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXJunkFileCleaner As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXDesktopCleaner As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXSmartUninstaller As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnXDiskAnalyzer As DevComponents.DotNetBar.ButtonX
    Friend WithEvents stiCleaner As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel3 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabControlPanel4 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabControlPanel2 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents lbiOS As DevComponents.DotNetBar.LabelItem
    Friend WithEvents lblUnregistered As System.Windows.Forms.Label
    Friend WithEvents btnXComputerManager As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents biCreate As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents biRestore As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnXComponentStoreCleaner As DevComponents.DotNetBar.ButtonX

    ''' <summary>
    ''' Because this field is Shared, every frmMain instance sees the same splash reference. Any
    ''' code can reach it as frmMain.ObjfrmSplash without holding a form instance.
    ''' </summary>
    Public Shared ObjfrmSplash As frmSplash
    Dim _cachedImage1 As Image
    Dim _cachedImage2 As Image
    Dim _cachedImage3 As Image
    Dim _cachedImage4 As Image
    Dim _cachedImage5 As Image
    Dim _cachedImage6 As Image

    ''' <summary>
    ''' InitializeComponent has to run before anything else touches the fields. Until it runs, every
    ''' control field above is Nothing, and no Handles clause is wired.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Sub Main runs the message loop with no main form, so closing the main window ends the
    ''' program here, as closing the trial window does.
    ''' </summary>
    Private Sub frmMain_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Application.Exit raises FormClosing on every open form before it ends the message loops.
        ' If any of those handlers cancels, the exit stops and the program keeps running.
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Gives the caption a deep tone of the header's colour, after the colour scheme has changed.
    ''' </summary>
    Public Sub DeepTitleColor()
        ' ControlPaint.Dark derives a darker shade from the header's current BackColor, so the
        ' result follows whatever colour the header has when this runs. Calling it before a scheme
        ' change finishes leaves the caption matched to the old colour.
        lblCaption.ForeColor = ControlPaint.Dark(pHeader.BackColor)
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the container throws, so
        ' the window handle and base resources are still released.
        Try
            ' The disposing argument is False when the call comes from the finaliser. In that case
            ' other managed objects may already be finalised, so the container is only touched on
            ' an explicit Dispose call with True.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' Passing the same disposing flag through lets the base form apply that
            ' managed-versus-finaliser distinction to its own resources.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
