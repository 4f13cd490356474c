' A form that shows a list of system file entries. On load it scales its image list to the screen
' DPI, attaches a context menu and fills the list with six entries. Double-clicking opens the
' selected entry, and each selection change refreshes the menu state.
#Region "Imports"

Imports W8MPCL
Imports App.Resources

#End Region

Namespace WindowsUtilities
Public Class frmDisk
    Private Sub frmDisk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' This scaling runs before any items are added because setting ImageList.ImageSize clears
        ' the images it already holds.
        Call ImageListDPIScale()
        ShellHelper.ShowContextMenu(LivDisk)
        ' BeginUpdate and EndUpdate wrap the six additions so the list redraws once.
        LivDisk.BeginUpdate()
        ShellHelper.AddFileItem(ShellHelper.SystemFolder + ResourceStrings.ReadString(3482), ResourceStrings.ReadString(3505), LivDisk, IlDisk, "", ResourceStrings.ReadString(3540), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder + ResourceStrings.ReadString(3698), ResourceStrings.ReadString(3725), LivDisk, IlDisk, "", ResourceStrings.ReadString(3756), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder + ResourceStrings.ReadString(3974), ResourceStrings.ReadString(4001), LivDisk, IlDisk, "", ResourceStrings.ReadString(4026), False, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder + ResourceStrings.ReadString(2064), ResourceStrings.ReadString(4131), LivDisk, IlDisk, ResourceStrings.ReadString(4190), ResourceStrings.ReadString(4309), False, ShellHelper.SystemFolder + ResourceStrings.ReadString(4689), ResourceStrings.ReadString(2061))
        ' These two calls share the same path but pass True where the others pass False.
        ShellHelper.AddFileItem(ShellHelper.SystemFolder + ResourceStrings.ReadString(4720), ResourceStrings.ReadString(4737), LivDisk, IlDisk, ResourceStrings.ReadString(4758), "", True, "", ResourceStrings.ReadString(2061))
        ShellHelper.AddFileItem(ShellHelper.SystemFolder + ResourceStrings.ReadString(4720), ResourceStrings.ReadString(4785), LivDisk, IlDisk, ResourceStrings.ReadString(4802), "", True, "", ResourceStrings.ReadString(2061))
        LivDisk.EndUpdate()
    End Sub

    Private Sub ImageListDPIScale()
        ' For example, a scale of 1.5 turns 16x16 icons into 24x24, with CInt rounding any
        ' fraction.
        Dim scale As Single = DPI.GetDPIScale
        IlDisk.ImageSize = New System.Drawing.Size(CInt(IlDisk.ImageSize.Width * scale), CInt(IlDisk.ImageSize.Height * scale))
    End Sub

    Private Sub livDisk_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LivDisk.DoubleClick
        Me.Cursor = Cursors.WaitCursor
        ShellHelper.OpenSelectedItem(CType(sender, ListView))
        Me.Cursor = Cursors.Default
    End Sub

    Public Sub livDisk_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles LivDisk.SelectedIndexChanged
        ' This also runs when the selection is cleared, so the menu state is refreshed then too.
        ShellHelper.UpdateMenuState(LivDisk)
    End Sub
End Class
End Namespace
