' Loads, shows and saves several system options on this form: startup-program entries, three other
' system flags and boot configuration settings, all read from and written back through
' clsOtherSys. On load the form scales list columns and icons for the DPI setting and then fills
' each section in turn. Afterwards it attaches help tips to four buttons. In the startup list each
' row keeps its state as text in subitems 2 to 5; menu clicks change those cells, ChangeColor and
' the selection handler then work out colour and button state from them, and miApply passes the
' whole list back.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports W8MPCL
Imports System.IO
Imports System.ServiceProcess

Partial Public Class frmSecDrvProgram
	Inherits Form

	Private Sub frmSecDrvProgram_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		DPI.SetListViewColumnWidth(Me.lvStProgram)
		DPI.SetListViewColumnWidth(Me.lvSecurity)
		DPI.SetListViewColumnWidth(Me.lvDrivers)
		DPI.SetListViewColumnWidth(Me.lvServices)
		' Scales both image dimensions by the DPI factor, so 16 by 16 at a scale of 1.5 becomes 24
		' by 24. This runs before IniOtherSys adds any icons to the list.
		Me.ialStProgram.ImageSize = New System.Drawing.Point(CInt(ialStProgram.ImageSize.Width * DPI.GetDPIScale), CInt(ialStProgram.ImageSize.Height * DPI.GetDPIScale))
		Call Me.IniOtherSys()
		' Lets the form handle pending messages between the steps, which can each take a while.
		Application.DoEvents()

		Call Me.IniBCD()
		Application.DoEvents()

		Call Me.IniLicense()
		Application.DoEvents()

		Call Me.IniUpdates()
		Application.DoEvents()

		Call Me.IniDiagnostics()

		Dim str As String = ""
		str = Language.GetString(58732)
		' Each tip links a button to its tab, with a title and body text from the language table.
		ShowHelpTip.SetControlToolTip(Me.btnGeneral, Me.tabGeneral, Language.GetString(59014), str, 120)

		str = Language.GetString(59063)
		ShowHelpTip.SetControlToolTip(Me.btnDiagnostics, Me.tabDiagnostics, Language.GetString(59379), str, 120)

		str = Language.GetString(59422)
		ShowHelpTip.SetControlToolTip(Me.btnUpdate, Me.tabUpdates, Language.GetString(59764), str, 120)

		str = Language.GetString(59827)
		ShowHelpTip.SetControlToolTip(Me.btnOtherSys, Me.tabOtherSys, Language.GetString(60349), str, 120)
	End Sub
#Region "Other System"
	Private Sub IniOtherSys()
		Call Me.IniStartupProgram()
		' The checkboxes only mirror the current values. Nothing is written until btnAppOtherSys
		' is clicked.
		With clsOtherSys
			Me.cbTestMode.Checked = .TestMode
			Me.cbDebug.Checked = .Debug
			Me.cbNoRecovery.Checked = .NoRecovery
		End With
	End Sub

	Private Sub cbOtherSys(sender As Object, e As EventArgs) Handles btnAppOtherSys.Click
		With clsOtherSys
			.TestMode = Me.cbTestMode.Checked
			.Debug = Me.cbDebug.Checked
			.NoRecovery = Me.cbNoRecovery.Checked
		End With
		' The confirmation shows once all three flags have been assigned, whatever they were.
		MessageBox.Show(Language.GetString(60410), mdlGeneral.Res.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
	End Sub
#End Region

#Region "Startup Programs"

	Private Sub IniStartupProgram()
		Me.lvStProgram.SmallImageList = Me.ialStProgram
		' Fills the list first, so the loop below labels and gives icons to its entries.
		clsOtherSys.IniStartupProgram(Me.lvStProgram)
		For Each lvi As ListViewItem In Me.lvStProgram.Items
			' Column 1 gets the volume label of the drive whose name equals the item text, or an
			' empty string.
			lvi.SubItems(1).Text = Me.GetDriverLabel(lvi.Text)
			Dim icon = MyClsIcon.GetDefaultIconByDPI(lvi.Text, "")
			' A row with no icon keeps its default image index. A found icon is added last, so its
			' index is Count - 1.
			If icon IsNot Nothing Then
				Me.ialStProgram.Images.Add(icon)
				lvi.ImageIndex = Me.ialStProgram.Images.Count - 1
			End If
		Next
	End Sub
	''' <summary>
	''' Walks every drive and returns the label of the first one whose Name exactly matches cDrive.
	''' A drive that throws while being read is skipped. The result is an empty string when nothing
	''' matches or the drive list can't be read.
	''' </summary>
	Private Function GetDriverLabel(cDrive As String) As String
		Try
			Dim dvlist As DriveInfo() = DriveInfo.GetDrives()
			For Each dv As DriveInfo In dvlist
				Try
					If dv.Name = cDrive Then
						Return dv.VolumeLabel
					End If
				Catch ex As Exception

				End Try
			Next
		Catch ex As Exception

		End Try
		Return ""
	End Function

	''' <summary>
	''' Left clicks only. Both menu items start enabled, and then the clicked button's name picks
	''' the column pair to check and the marker value. Sec_User and x64_Run check for
	''' Language.GetString(338); Sec_Common and x86_Run check for an empty string. A menu item is
	''' turned off when its cell already holds the value that item would write.
	''' </summary>
	Private Sub btnStartup_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnSearch.MouseClick, btnShare.MouseClick, btnLocation.MouseClick, btnDisabled.MouseClick
		If e.Button = MouseButtons.Left Then
			Me.miStDisabled.Enabled = True
			Me.miStEnabled.Enabled = True
			' This offset places the menu directly under the clicked button.
			Dim clocW As New System.Drawing.Point(0, CType(sender, Button).Height)
			Select Case CType(sender, Button).Name
				Case Language.GetString(58116)
					Me.StartupProgramType = enuStartupPrograms.Sec_User
					If Me.lvStProgram.SelectedItems(0).SubItems(2).Text = Language.GetString(338) Then Me.miStDisabled.Enabled = False
					If Me.lvStProgram.SelectedItems(0).SubItems(4).Text = Language.GetString(338) Then Me.miStEnabled.Enabled = False
				Case Language.GetString(58084)
					Me.StartupProgramType = enuStartupPrograms.Sec_Common
					If Me.lvStProgram.SelectedItems(0).SubItems(2).Text = "" Then Me.miStDisabled.Enabled = False
					If Me.lvStProgram.SelectedItems(0).SubItems(4).Text = "" Then Me.miStEnabled.Enabled = False
				Case Language.GetString(58044)
					Me.StartupProgramType = enuStartupPrograms.x64_Run
					If Me.lvStProgram.SelectedItems(0).SubItems(3).Text = Language.GetString(338) Then Me.miStDisabled.Enabled = False
					If Me.lvStProgram.SelectedItems(0).SubItems(5).Text = Language.GetString(338) Then Me.miStEnabled.Enabled = False
				Case Language.GetString(57996)
					Me.StartupProgramType = enuStartupPrograms.x86_Run
					If Me.lvStProgram.SelectedItems(0).SubItems(3).Text = "" Then Me.miStDisabled.Enabled = False
					If Me.lvStProgram.SelectedItems(0).SubItems(5).Text = "" Then Me.miStEnabled.Enabled = False
			End Select
			Me.cmsStartupPrograms.Show(CType(sender, Control), clocW)
		End If
	End Sub

	''' <summary>
	''' Writes to subitem 2 or 3, based on StartupProgramType as set by the last button click. It
	''' then recolours the row and calls the selection handler directly to refresh the buttons.
	''' </summary>
	Private Sub miStDisabled_Click(sender As Object, e As EventArgs) Handles miStDisabled.Click
		If Me.StartupProgramType = enuStartupPrograms.Sec_User Then
			Me.lvStProgram.SelectedItems(0).SubItems(2).Text = Language.GetString(338)
		ElseIf Me.StartupProgramType = enuStartupPrograms.Sec_Common Then
			Me.lvStProgram.SelectedItems(0).SubItems(2).Text = ""
		ElseIf Me.StartupProgramType = enuStartupPrograms.x64_Run Then
			Me.lvStProgram.SelectedItems(0).SubItems(3).Text = Language.GetString(338)
		ElseIf Me.StartupProgramType = enuStartupPrograms.x86_Run Then
			Me.lvStProgram.SelectedItems(0).SubItems(3).Text = ""
		End If
		Me.ChangeColor()
		Me.lvStProgram_SelectedIndexChanged(Nothing, Nothing)
	End Sub

	''' <summary>
	''' Works like miStDisabled_Click, but on subitems 4 and 5.
	''' </summary>
	Private Sub miStEnabled_Click(sender As Object, e As EventArgs) Handles miStEnabled.Click
		If Me.StartupProgramType = enuStartupPrograms.Sec_User Then
			Me.lvStProgram.SelectedItems(0).SubItems(4).Text = Language.GetString(338)
		ElseIf Me.StartupProgramType = enuStartupPrograms.Sec_Common Then
			Me.lvStProgram.SelectedItems(0).SubItems(4).Text = ""
		ElseIf Me.StartupProgramType = enuStartupPrograms.x64_Run Then
			Me.lvStProgram.SelectedItems(0).SubItems(5).Text = Language.GetString(338)
		ElseIf Me.StartupProgramType = enuStartupPrograms.x86_Run Then
			Me.lvStProgram.SelectedItems(0).SubItems(5).Text = ""
		End If
		Me.ChangeColor()
		Me.lvStProgram_SelectedIndexChanged(Nothing, Nothing)
	End Sub

	Private Sub miApply_Click(sender As Object, e As EventArgs) Handles miApply.Click
		' The whole list is passed, not only the selected row, and a restart is then flagged.
		clsOtherSys.DisabledStartupPrograms(Me.lvStProgram)
		Call Reboot.EnabledRESTART()
	End Sub
	Private Sub lvStProgram_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lvStProgram.SelectedIndexChanged
		If Me.lvStProgram.SelectedItems.Count > 0 Then
			Me.btnDisabled.Enabled = True
			Me.btnLocation.Enabled = True
			Me.btnShare.Enabled = True
			Me.btnSearch.Enabled = True
			' The buttons start enabled, and each is turned off when both cells of one pair hold
			' one value. Subitems 2 and 4 are checked for the marker and for empty; subitems 3 and
			' 5 are checked the same way.
			If Me.lvStProgram.SelectedItems(0).SubItems(2).Text = Language.GetString(338) AndAlso Me.lvStProgram.SelectedItems(0).SubItems(4).Text = Language.GetString(338) Then
				Me.btnDisabled.Enabled = False
			End If
			If Me.lvStProgram.SelectedItems(0).SubItems(2).Text = "" AndAlso Me.lvStProgram.SelectedItems(0).SubItems(4).Text = "" Then
				Me.btnLocation.Enabled = False
			End If
			If Me.lvStProgram.SelectedItems(0).SubItems(3).Text = Language.GetString(338) AndAlso Me.lvStProgram.SelectedItems(0).SubItems(5).Text = Language.GetString(338) Then
				Me.btnShare.Enabled = False
			End If
			If Me.lvStProgram.SelectedItems(0).SubItems(3).Text = "" AndAlso Me.lvStProgram.SelectedItems(0).SubItems(5).Text = "" Then
				Me.btnSearch.Enabled = False
			End If
		Else
			' With no selection, all four buttons are off.
			Me.btnDisabled.Enabled = False
			Me.btnLocation.Enabled = False
			Me.btnShare.Enabled = False
			Me.btnSearch.Enabled = False
		End If
	End Sub

	Private Sub ChangeColor()
		Dim lvi As ListViewItem = Me.lvStProgram.SelectedItems(0)
		' A row turns red when any of subitems 2 to 5 has text; for example, a marker in subitem 3
		' alone is enough. A row is shown in the normal text colour only when all four cells are
		' empty.
		If lvi.SubItems(2).Text = "" AndAlso
			lvi.SubItems(3).Text = "" AndAlso
			lvi.SubItems(4).Text = "" AndAlso
			lvi.SubItems(5).Text = "" Then
			lvi.ForeColor = SystemColors.ControlText
		Else
			lvi.ForeColor = Color.Red
		End If
		lvi = Nothing
	End Sub
#End Region

#Region "BCD"

	''' <summary>
	''' Initializes the BCD setting.
	''' </summary>
	Private Sub IniBCD()
		With clsOtherSys
			Me.cbShowBootMenu.Checked = .IsShowMenu
			' The second argument becomes the registry path stored in each combo's Tag;
			' cmbSafeBoot gets an empty path.
			Call Me.ComboBCD_Initialize(Me.cmbTimeOut, Language.GetString(60497))
			Call Me.ComboBCD_Initialize(Me.cmbSafeBoot, "")
			Call Me.ComboBCD_Initialize(Me.cmbAdditional, Language.GetString(60574))
			Me.cbPCIe.Checked = .PCIe
			Me.cbMaxMemory.Checked = .MaxMemory
			Me.cbBootLog.Checked = .BootLog
		End With
	End Sub

	''' <summary>
	''' Initializes the ComboBCD's tags and items.
	''' </summary>
	''' <param name="cmb">
	''' CheckBoxComboBox object.
	''' </param>
	''' <param name="cReg">
	''' Registry's key that will be stored in the ComboBox's tag.
	''' </param>
	Private Sub ComboBCD_Initialize(cmb As PresentationControls.CheckBoxComboBox, cReg As String)

		' Adds three items and looks each checkbox up by its display text. Its Tag is set to a
		' value name, and Checked is read with IsChecked under LocalMachine using the path cReg.
		' Any exception silently stops the remaining items from being added.
		Try
			cmb.CheckBoxProperties.AutoEllipsis = True
			cmb.Tag = cReg
			With clsOtherSys
				Dim s As String = Language.GetString(60651)
				cmb.Items.Add(s)
				CType(cmb.CheckBoxItems(s), CheckBox).Tag = Language.GetString(60676)
				CType(cmb.CheckBoxItems(s), CheckBox).Checked = .IsChecked(Microsoft.Win32.Registry.LocalMachine, cReg, Language.GetString(60676))

				s = Language.GetString(60695)
				cmb.Items.Add(s)
				CType(cmb.CheckBoxItems(s), CheckBox).Tag = Language.GetString(60720)
				CType(cmb.CheckBoxItems(s), CheckBox).Checked = .IsChecked(Microsoft.Win32.Registry.LocalMachine, cReg, Language.GetString(60720))

				s = Language.GetString(60741)
				cmb.Items.Add(s)
				CType(cmb.CheckBoxItems(s), CheckBox).Tag = Language.GetString(60770)
				CType(cmb.CheckBoxItems(s), CheckBox).Checked = .IsChecked(Microsoft.Win32.Registry.LocalMachine, cReg, Language.GetString(60770))
			End With
		Catch ex As Exception

		End Try
	End Sub

	Private Sub btnAppBCD_Click(sender As Object, e As EventArgs) Handles btnAppBCD.Click
		With clsOtherSys
			' The boot menu flag is always written. Everything else is written only when gbBoot is
			' enabled.
			.IsShowMenu = Me.cbShowBootMenu.Checked

			If Me.gbBoot.Enabled Then
				' Only enabled CheckBoxComboBox controls inside gbPerformance are applied, each
				' with an empty second argument.
				For Each ct As Control In Me.gbPerformance.Controls
					If TypeOf (ct) Is PresentationControls.CheckBoxComboBox Then
						If ct.Enabled Then
							Call Me.ComboBCD_Apply(CType(ct, PresentationControls.CheckBoxComboBox), "")
							' One combo, matched by name to a language string, is applied a second
							' time with another string argument.
							If ct.Name = Language.GetString(57219) Then
								Call Me.ComboBCD_Apply(CType(ct, PresentationControls.CheckBoxComboBox), Language.GetString(60795))
							End If
						End If
					End If
				Next
				.PCIe = Me.cbPCIe.Checked
				.MaxMemory = Me.cbMaxMemory.Checked
				.BootLog = Me.cbBootLog.Checked
			End If
		End With

		' The message appears even when gbBoot is disabled and only the boot menu flag was saved.
		MessageBox.Show(Language.GetString(60872), mdlGeneral.Res.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
	End Sub

#End Region
End Class
