' Moves settings between _customSystemStore and this tab's controls, and handles the form-wide
' Save and Reset buttons. LoadNotificationTab copies store flags into check boxes, fills the
' check-box combo with items whose Tag is a store key, and loads the tool text pair and argument
' text. SaveNotificationTab writes the same controls back, using those tags as keys. Check-box
' handlers enable or disable dependent controls, and the list's Enabled state decides whether
' per-item flags are saved. Save runs every tab's save before AppSettings.Save, and Reset clears
' all tabs and then saves.
Imports PresentationControls
Imports App
Partial Public Class frmCustomSystem
    Inherits System.Windows.Forms.Form

#Region "Load Custom System"

    ''' <summary>
    ''' The five limit handlers below make each numeric input usable only while its check box is
    ''' checked, so an unchecked limit cannot be edited.
    ''' </summary>
    Private Sub OnLimitFiveCheckChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxOption19.CheckedChanged
        NumericInput6.Enabled = CheckBoxOption19.Checked
    End Sub

    Private Sub OnLimitOneCheckChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxOption18.CheckedChanged
        NumericInput5.Enabled = CheckBoxOption18.Checked
    End Sub

    Private Sub OnLimitThreeCheckChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxOption16.CheckedChanged
        NumericInput3.Enabled = CheckBoxOption16.Checked
    End Sub

    Private Sub OnLimitTwoCheckChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxOption15.CheckedChanged
        NumericInput1.Enabled = CheckBoxOption15.Checked
    End Sub

    Private Sub OnLimitFourCheckChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxOption14.CheckedChanged
        NumericInput2.Enabled = CheckBoxOption14.Checked
    End Sub

    ''' <summary>
    ''' The group toggles work the other way from the limit handlers: checking the box disables the
    ''' dependent control.
    ''' </summary>
    Private Sub OnThirdGroupToggleChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxOption8.CheckedChanged
        GroupStartup.Enabled = Not CheckBoxOption8.Checked
    End Sub

    Private Sub OnFifthGroupToggleChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxOption10.CheckedChanged
        CheckBoxAutoStart.Enabled = Not CheckBoxOption10.Checked
    End Sub

    Private Sub OnFourthGroupToggleChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxOption9.CheckedChanged
        FourthGroup.Enabled = Not CheckBoxOption9.Checked
    End Sub

    Private Sub LoadNotificationTab()

        With _customSystemStore

            CheckBoxOption1.Checked = .GUI
            CheckBoxOption5.Checked = .Misc
            CheckBoxOption4.Checked = .Logs

            ' AddTaggedItem catches its own errors, so this outer Try only covers failures in
            ' setting AutoEllipsis or reading the string table; such a failure skips the items not
            ' yet added.
            Try
                ' Long item texts are cut off with an ellipsis rather than spilling past the
                ' drop-down width.
                CheckBoxComboList.CheckBoxProperties.AutoEllipsis = True
                ' Each item gets its display text and its store key from the string table, and the
                ' key is used to look up and later save its checked state.
                AddTaggedItem(CheckBoxComboList, StringTable.GetString(41813), StringTable.GetString(41850))
                AddTaggedItem(CheckBoxComboList, StringTable.GetString(41877), StringTable.GetString(41902))
                AddTaggedItem(CheckBoxComboList, StringTable.GetString(41931), StringTable.GetString(41972))
                AddTaggedItem(CheckBoxComboList, StringTable.GetString(42001), StringTable.GetString(42024))
            Catch ex As Exception

            End Try

            CheckBoxOption2.Checked = .Cleaner

            ' This fills the text box and the combo together. SaveNotificationTab writes them back as a
            ' pair through SetCleanToolData.
            .LoadCleanToolData(KeyTextBox, KeyCombo)

            NoteTextBox.Text = .CleanToolArguments

            CheckBoxOption6.Checked = .AutoCleanAfterBoot
            CustomOptionCheckBox.Checked = .AutoCleanBrowser

        End With

    End Sub

    Private Sub AddTaggedItem(comboBox As CheckBoxComboBox, itemText As String, itemKey As String)

        Try

            ' The new item is found again by its text, so two items with the same text could not
            ' be told apart here.
            comboBox.Items.Add(itemText)
            ' The Tag holds the store key. SaveNotificationTab reads it back, so load and save use the
            ' same key for each item.
            comboBox.CheckBoxItems(itemText).Tag = itemKey
            ' The checked state is read from the store under the same key that was just put in the
            ' Tag.
            comboBox.CheckBoxItems(itemText).Checked = _customSystemStore.CleanGUIData(itemKey)

        Catch ex As Exception

        End Try

    End Sub
#End Region


#Region "Save Custom System"
    ''' <summary>
    ''' The item list can only be edited while this box is checked. Its Enabled state also decides
    ''' whether SaveNotificationTab writes the per-item flags.
    ''' </summary>
    Private Sub OnItemsCheckChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxOption3.CheckedChanged
        ' The list is enabled only while CheckBoxOption3 is checked.
        CheckBoxComboList.Enabled = CheckBoxOption3.Checked
    End Sub

    Private Sub SaveNotificationTab()

        With _customSystemStore

            .GUI = CheckBoxOption1.Checked
            .Misc = CheckBoxOption5.Checked
            .Logs = CheckBoxOption4.Checked

            ' When the list is disabled, the stored per-item flags are left as they were, not
            ' overwritten with the list's current checks.
            If CheckBoxComboList.Enabled = True Then
                For Each Item As CheckBoxComboBoxItem In CheckBoxComboList.CheckBoxItems
                    Try
                        ' Items without a Tag are skipped. The key is the Tag text set by
                        ' AddTaggedItem, so each flag is written back under the key it was loaded
                        ' from. A failure on one item does not stop the rest.
                        If Not Item.Tag Is Nothing Then .CleanGUIData(Item.Tag.ToString) = Item.Checked
                    Catch ex As Exception

                    End Try
                Next
            End If

            .Cleaner = CheckBoxOption2.Checked

            .SetCleanToolData(KeyTextBox.Text, KeyCombo.Text)

            .CleanToolArguments = NoteTextBox.Text

            .AutoCleanAfterBoot = CheckBoxOption6.Checked
            .AutoCleanBrowser = CustomOptionCheckBox.Checked

        End With

    End Sub

#End Region

#Region "Buttons"

    Private Sub ResetNotificationTab()
        ' Checking CheckBoxOption3 afterwards enables the combo list through OnItemsCheckChanged,
        ' so the cleared item flags below are written by the save that follows a reset.
        W8MPCL.SetCheckbox.UncheckAllCheckbox(CheckboxPanel, False) 'uncheck all checkboxes
        CheckBoxOption3.Checked = True
        For Each Item As CheckBoxComboBoxItem In CheckBoxComboList.CheckBoxItems
            Item.Checked = False
        Next
        ' The text pair and argument text are emptied, so the save that follows a reset passes
        ' empty strings to SetCleanToolData and CleanToolArguments.
        KeyTextBox.Text = ""
        KeyCombo.Text = ""
        NoteTextBox.Text = ""
    End Sub

    Private Sub OnInsertButtonClick(sender As System.Object, e As System.EventArgs) Handles ActionButton1.Click

        ' The menu is built only on the first click and reused on later clicks, so items and Click
        ' handlers are not added twice.
        If InsertMenu.Items.Count = 0 Then ''do not create the menu if the content already exists

            ' Every entry shows one string-table text and carries another in its Tag, and all of
            ' them share OnInsertMenuItemClick, which appends that Tag text.
            Dim TM1 As New ToolStripMenuItem(StringTable.GetString(42051))
            InsertMenu.Items.Add(TM1)
            TM1.Tag = StringTable.GetString(42092)
            AddHandler TM1.Click, AddressOf OnInsertMenuItemClick

            TM1 = New ToolStripMenuItem(StringTable.GetString(42097))
            InsertMenu.Items.Add(TM1)
            TM1.Tag = StringTable.GetString(42130)
            AddHandler TM1.Click, AddressOf OnInsertMenuItemClick

            Dim TSS1 As New ToolStripSeparator
            InsertMenu.Items.Add(TSS1)

            TM1 = New ToolStripMenuItem(StringTable.GetString(42139))
            InsertMenu.Items.Add(TM1)
            TM1.Tag = StringTable.GetString(42158)
            AddHandler TM1.Click, AddressOf OnInsertMenuItemClick

            TM1 = New ToolStripMenuItem(StringTable.GetString(42161))
            InsertMenu.Items.Add(TM1)
            TM1.Tag = StringTable.GetString(42182)
            AddHandler TM1.Click, AddressOf OnInsertMenuItemClick

            TM1 = New ToolStripMenuItem(StringTable.GetString(42187))
            InsertMenu.Items.Add(TM1)
            TM1.Tag = StringTable.GetString(42242)
            AddHandler TM1.Click, AddressOf OnInsertMenuItemClick

            TM1 = New ToolStripMenuItem(StringTable.GetString(42249))
            InsertMenu.Items.Add(TM1)
            TM1.Tag = StringTable.GetString(42298)
            AddHandler TM1.Click, AddressOf OnInsertMenuItemClick

            Dim TSS As New ToolStripSeparator
            InsertMenu.Items.Add(TSS)

            TM1 = New ToolStripMenuItem(StringTable.GetString(42307))
            InsertMenu.Items.Add(TM1)
            TM1.Tag = StringTable.GetString(42322)
            AddHandler TM1.Click, AddressOf OnInsertMenuItemClick

            TM1 = New ToolStripMenuItem(StringTable.GetString(42325))
            InsertMenu.Items.Add(TM1)
            TM1.Tag = StringTable.GetString(42342)
            AddHandler TM1.Click, AddressOf OnInsertMenuItemClick

            Dim TSS2 As New ToolStripSeparator
            InsertMenu.Items.Add(TSS2)

            TM1 = New ToolStripMenuItem(StringTable.GetString(42347))
            InsertMenu.Items.Add(TM1)
            TM1.Tag = StringTable.GetString(42400)
            AddHandler TM1.Click, AddressOf OnInsertMenuItemClick

            TM1 = New ToolStripMenuItem(StringTable.GetString(42407))
            InsertMenu.Items.Add(TM1)
            TM1.Tag = StringTable.GetString(42456)
            AddHandler TM1.Click, AddressOf OnInsertMenuItemClick

            Dim TSS3 As New ToolStripSeparator
            InsertMenu.Items.Add(TSS3)

            TM1 = New ToolStripMenuItem(StringTable.GetString(42465))
            InsertMenu.Items.Add(TM1)
            TM1.Tag = StringTable.GetString(42492)
            AddHandler TM1.Click, AddressOf OnInsertMenuItemClick

            TM1 = New ToolStripMenuItem(StringTable.GetString(42495))
            InsertMenu.Items.Add(TM1)
            TM1.Tag = StringTable.GetString(42522)
            AddHandler TM1.Click, AddressOf OnInsertMenuItemClick

            TM1 = New ToolStripMenuItem(StringTable.GetString(42525))
            InsertMenu.Items.Add(TM1)
            TM1.Tag = StringTable.GetString(2587)
            AddHandler TM1.Click, AddressOf OnInsertMenuItemClick

            TM1 = New ToolStripMenuItem(StringTable.GetString(42552))
            InsertMenu.Items.Add(TM1)
            TM1.Tag = StringTable.GetString(1898)
            AddHandler TM1.Click, AddressOf OnInsertMenuItemClick

        End If

        Dim p As Point
        ' The point is in the button's own coordinates, so (0, Height) opens the menu at the
        ' button's bottom-left corner; a button 23 pixels high gives (0, 23).
        p = New Point(0, CType(sender, Windows.Forms.Button).Height)
        InsertMenu.Show(CType(sender, Windows.Forms.Button), p)

    End Sub

    Private Sub OnInsertMenuItemClick(sender As System.Object, e As System.EventArgs)
        ' The Tag text is appended with no separator: a box holding "a" and an entry tagged "b"
        ' ends up holding "ab".
        NoteTextBox.Text = NoteTextBox.Text & CType(sender, ToolStripMenuItem).Tag.ToString
    End Sub

    Private Sub OnFirstGroupToggleChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxOption1.CheckedChanged
        FirstGroup.Enabled = Not CheckBoxOption1.Checked
    End Sub

    Private Sub OnSecondGroupToggleChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxOption2.CheckedChanged
        GroupPanel2.Enabled = Not CheckBoxOption2.Checked
    End Sub

    ''' <summary>
    ''' Despite its name, this handles the Save button. Each tab's save only writes into the store,
    ''' and AppSettings.Save at the end persists everything in one step.
    ''' </summary>
    Private Sub OnPageLoad(sender As System.Object, e As System.EventArgs) Handles SaveButton.Click
        Me.Cursor = Cursors.WaitCursor
        SaveSystemTab()
        SaveFirstExplorerTab()
        SaveSecondExplorerTab()
        SaveDesktopTab()
        SaveTaskbarTab()
        SaveNotificationTab()
        Me.Cursor = Cursors.Default
        AppSettings.Save()
    End Sub

    Private Sub OnResetButtonClick(sender As System.Object, e As System.EventArgs) Handles ResetButton.Click
        ' Answering No leaves every tab and the stored settings unchanged.
        If MessageBox.Show(StringTable.GetString(42587), ApplicationHost.ApplicationInfo.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            Exit Sub
        End If
        ResetSystemTab()
        ResetFirstExplorerTab()
        ResetSecondExplorerTab()
        ResetDesktopTab()
        ResetTaskbarTab()
        ResetNotificationTab()
        ' After the reset, the save handler runs straight away, so the cleared values are written
        ' to the store and persisted without a separate click on Save.
        OnPageLoad(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Works like AddTaggedItem, but the caller supplies the checked state directly instead of
    ''' having it read from the store. Errors are swallowed.
    ''' </summary>
    Private Sub AddCheckedItem(comboBox As CheckBoxComboBox, itemText As String, itemTag As String, isChecked As Boolean)
        Try
            With comboBox
                .Items.Add(itemText)
                .CheckBoxItems(itemText).Tag = itemTag
                .CheckBoxItems(itemText).Checked = isChecked
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A click on any of the three combos gives focus to the clicked control. A sender that is not
    ''' a CheckBoxComboBox fails the cast, and that error is caught.
    ''' </summary>
    Private Sub OnEditorEnter(sender As System.Object, e As System.EventArgs) Handles CheckBoxComboList.Click, CheckableComboBox.Click, ComboBoxProfiles.Click
        Try
            CType(sender, CheckBoxComboBox).Focus()
        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
