' Declares part of a Windows Forms dialog: its tab control, tab pages, panels, buttons, tooltip
' and trackbar fields, plus construction and disposal. The constructor creates m_PreviewMRU before
' InitializeComponent builds the controls, and Dispose frees the component container before the
' base form's cleanup.
Imports Microsoft.Win32
Imports System.ServiceProcess
Imports System.Security.Principal
Imports DevComponents.DotNetBar

Imports System.Management
Partial Public Class frmNetWork
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared, so every instance of this form sees the same reference.
    ''' </summary>
    Public Shared ObjfrmMain As frmMain
    Private m_PreviewMRU As CMRUList
    ''' <summary>
    ''' Holds non-control components; it may stay Nothing, which Dispose checks.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets handlers elsewhere in the partial class attach to these controls with
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnRestoreNetwork As System.Windows.Forms.Button
    Friend WithEvents btnSaveNetwork As System.Windows.Forms.Button
  Friend WithEvents TCNetwork As DevComponents.DotNetBar.TabControl
  Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
  Friend WithEvents TIAccelerateNetwork As DevComponents.DotNetBar.TabItem
  Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
  Friend WithEvents TIShareManager As DevComponents.DotNetBar.TabItem
  Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
  Friend WithEvents TITweakNetwork As DevComponents.DotNetBar.TabItem
  Friend WithEvents panNetworkAccelerate As System.Windows.Forms.Panel
  Friend WithEvents panShareManager As System.Windows.Forms.Panel
  Friend WithEvents panTweakNetwork As System.Windows.Forms.Panel
  Friend WithEvents IPHost As DevComponents.DotNetBar.ItemPanel
  Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
  Friend WithEvents panOneDrive As System.Windows.Forms.Panel
  Friend WithEvents tiSkyDrive As DevComponents.DotNetBar.TabItem
  Friend WithEvents trbNumberOfConcurrentUploads As System.Windows.Forms.TrackBar

  Public Sub New()
    ' Assigned first, so it is already set before any control is built.
    m_PreviewMRU = New CMRUList()


    ''This call is required by the Windows Form Designer.
    InitializeComponent()

  End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True.
        If disposing AndAlso components IsNot Nothing Then
               components.Dispose()
        End If
        ' The base call runs either way, so the form's own resources are always released.
        MyBase.Dispose(disposing)
    End Sub

End Class
