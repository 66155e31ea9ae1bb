Imports System.IO

''' <summary>
''' Main window. It builds the file list, keeps the settings controls and My.Settings in step, and
''' runs ImageMagick on a background worker. The conversion code reads My.Settings, not the
''' controls.
''' </summary>
Friend Class FormMain
    ' OVERVIEW: Contains all of the functionality of the main form.

    ' Allows to save settings deferred.
    Private __IsOptionsChanged As Boolean = False
    ' We wont process settings save, until we are loading settings.
    Private __SettingsLoaded As Boolean = False
    ' Store last windows state.
    Private __LastWindowState As FormWindowState
    ' Save window last known size.
    Private __LastWindowsSize As Size
    ' Save window last known location.
    Private __LastWindowsLocation As Point
    ' Check processing status
    Private __Processing As Boolean = False

    Private Sub FormMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' OVERVIEW: Code executes after the form loads.
        Try
            ' Execute code to setup the form...
            AppStart()

        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub FormMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' OVERVIEW: Code executes before the form closes.
        Try
            ' Execute the exit process for the program.
            AppExit()

        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Centres the drop label on the page. For example, a 746×352 page and a 254×23 label give 373
    ''' - 127 = 246 and 176 - 11.5 = 164.5, which CInt rounds to 164 (half to even).
    ''' </summary>
    Private Sub FormMain_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        ' OVERVIEW: Code executes after the form resizes.
        Try
            ' Center the DropFiles label, since the maximized form open differently.
            LabelDropFiles.Location = New Point(CInt(TabPageMain.Width / 2 - LabelDropFiles.Width / 2), CInt(TabPageMain.Height / 2 - LabelDropFiles.Height / 2))

        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub ToolStripMenuItemBuyLicense_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemBuyLicense.Click
        Try
            System.Diagnostics.Process.Start(__Purchase)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripMenuItemActivateLicense_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemActivateLicense.Click
        Try
            FormLicenseActivation.ShowDialog()

            ' Checked after the dialog closes. A successful activation hides the licence menu at
            ' once.
            If Not IsTrial Then
                ToolStripDropDownButtonLicense.Visible = False
            End If

        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub ToolStripMenuItemViewHelp_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemViewHelp.Click
        Try
            System.Diagnostics.Process.Start(__ProductHelp)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripMenuItemVisitWebsite_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemVisitWebsite.Click
        Try
            System.Diagnostics.Process.Start(__ProductWebsite)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripMenuItemContactSupport_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemContactSupport.Click
        Try
            System.Diagnostics.Process.Start(__Contact)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripMenuItemAbout_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemAbout.Click
        Try
            FormAbout.ShowDialog()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub TabControlMain_Selected(sender As Object, e As TabControlEventArgs) Handles TabControlMain.Selected
        ' Save the settings only if changed.
        If __IsOptionsChanged = True Then
            ' Saving on tab change carries edits made on the Settings tab into My.Settings before
            ' Convert is pressed on the main tab.
            SaveSettings()
        End If
    End Sub

    Private Sub TabControlMain_Selecting(sender As Object, e As TabControlCancelEventArgs) Handles TabControlMain.Selecting
        Try
            ' Blocking tab changes during work also keeps the Selected handler from saving
            ' settings while the worker is reading them.
            If __Processing = True Then
                e.Cancel = True
            End If

        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub ToolStripButtonAddFiles_Click(sender As Object, e As EventArgs) Handles ToolStripButtonAddFiles.Click
        ' OVERVIEW: Code executes when the user clicks the ToolStripButtonAddFiles menu item. Executes a background worker to add files.
        Try
            ' Set the filename to blank.
            OpenFileDialogForFileList.FileName = ""

            ' Prompt the user to select one or more files.
            If (OpenFileDialogForFileList.ShowDialog() = DialogResult.OK) Then
                ' Disable the screen. This prevents user from conducting other actions.
                LockScreen(True, "Adding files...")

                ' Start worker to add files from the OpenFileDialog.
                BackgroundWorkerForAddingFiles.RunWorkerAsync(OpenFileDialogForFileList.FileNames) ' Array created here.
            End If

        Catch ex As Exception
            ' Unlock the screen.
            LockScreen(False, String.Empty)
        End Try
    End Sub

    Private Sub ToolStripButtonAddFolders_Click(sender As Object, e As EventArgs) Handles ToolStripButtonAddFolders.Click
        ' OVERVIEW: Code executes when the user clicks the ToolStripButtonAddFolders menu item. Executes a background worker to add files.
        Try
            ' Set initial selected path to last selected path.
            If Directory.Exists(My.Settings.LastFolderSelected) Then
                FolderBrowserDialogForFileList.SelectedPath = My.Settings.LastFolderSelected
            End If

            ' Prompt the user to select a folder.
            If (FolderBrowserDialogForFileList.ShowDialog() = DialogResult.OK) Then
                ' Store folder.
                My.Settings.LastFolderSelected = FolderBrowserDialogForFileList.SelectedPath

                ' Disable the screen. This prevents user from conducting other actions.
                LockScreen(True, "Adding files...")

                ' Start worker to add files from the selected folder.
                BackgroundWorkerForAddingFiles.RunWorkerAsync(New String() {FolderBrowserDialogForFileList.SelectedPath}) ' Array created here.
            End If

        Catch ex As Exception
            ' Unlock the screen.
            LockScreen(False, String.Empty)
        End Try
    End Sub

    Private Sub ToolStripButtonConvert_Click(sender As Object, e As EventArgs) Handles ToolStripButtonConvert.Click
        Try
            StartConvert()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripButtonMoveUp_Click(sender As Object, e As EventArgs) Handles ToolStripButtonMoveUp.Click
        Try
            MoveUp()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripButtonMoveDown_Click(sender As Object, e As EventArgs) Handles ToolStripButtonMoveDown.Click
        Try
            MoveDown()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripButtonRemove_Click(sender As Object, e As EventArgs) Handles ToolStripButtonRemove.Click
        ' OVERVIEW: Code executes when the user clicks the ToolStripButtonRemove menu item.
        Try
            ' Remove selected files from the list.
            RemoveSelectedItems()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripButtonRemoveAll_Click(sender As Object, e As EventArgs) Handles ToolStripButtonRemoveAll.Click
        ' OVERVIEW: Code executes when the user clicks the ToolStripButtonRemoveAll menu item.
        Try
            ' Remove all items from the list.
            RemoveAllItems()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub ListViewMain_DragDrop(sender As Object, e As DragEventArgs) Handles ListViewMain.DragDrop
        ' OVERVIEW: Code executes on drag drop event.
        Try
            ' FileDrop data is the array of dropped paths. Folders are included and expanded later
            ' by the worker.
            Dim FileList As String() = DirectCast(e.Data.GetData(DataFormats.FileDrop), String())

            ' Disable the screen. This prevents user from conducting other actions.
            LockScreen(True, "Adding files...")

            ' Start worker to add dragged files.
            BackgroundWorkerForAddingFiles.RunWorkerAsync(FileList)

        Catch ex As Exception
            ' Unlock the screen.
            LockScreen(False, String.Empty)
        End Try
    End Sub

    Private Sub ListViewMain_DragEnter(sender As Object, e As DragEventArgs) Handles ListViewMain.DragEnter
        ' Any drag is accepted here. Filtering by extension happens in the worker.
        e.Effect = DragDropEffects.Copy
    End Sub

    Private Sub ListViewMain_KeyDown(sender As Object, e As KeyEventArgs) Handles ListViewMain.KeyDown
        Try
            ' Keyboard edits are ignored while a worker runs, because LockScreen disables only the
            ' toolbar items.
            If __Processing = False Then
                ' Check if CTRL + A was pressed.
                If e.KeyCode = Keys.A And e.Control Then
                    ' Select all items.
                    For Each lvItem As ListViewItem In ListViewMain.Items
                        lvItem.Selected = True
                    Next
                End If

                ' Check if the Delete key is pressed.
                If e.KeyCode = Keys.Delete Then
                    ' Remove selected items.
                    RemoveSelectedItems()
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub LabelDropFiles_DragDrop(sender As Object, e As DragEventArgs) Handles LabelDropFiles.DragDrop
        ' OVERVIEW: Code executes on drag drop event.
        Try
            Dim FileList As String() = DirectCast(e.Data.GetData(DataFormats.FileDrop), String())

            ' Disable the screen until both add and previous process terminated.
            LockScreen(True, "Adding files...")

            ' Run worker to add dragged files.
            BackgroundWorkerForAddingFiles.RunWorkerAsync(FileList)

        Catch ex As Exception
            ' Unlock the screen.
            LockScreen(False, String.Empty)
        End Try
    End Sub

    Private Sub LabelDropFiles_DragEnter(sender As Object, e As DragEventArgs) Handles LabelDropFiles.DragEnter
        e.Effect = DragDropEffects.Copy
    End Sub

    Private Sub ButtonRestoreDefaults_Click(sender As Object, e As EventArgs) Handles ButtonRestoreDefaults.Click
        RestoreDefaults()
    End Sub

    Private Sub TextBoxOutputDirectory_TextChanged(sender As Object, e As EventArgs) Handles TextBoxOutputFolder.TextChanged
        Try
            ' Any change marks the settings for saving at the next tab change.
            __IsOptionsChanged = True

        Catch ex As Exception
        End Try
    End Sub

    Private Sub CheckBoxSameAsSource_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxSameAsSource.CheckedChanged
        Try
            __IsOptionsChanged = True

            ' With same-as-source, output goes to each file's own folder. So the output folder box
            ' is disabled, and opening one folder after conversion is unchecked and disabled.
            If CheckBoxSameAsSource.Checked = True Then
                TextBoxOutputFolder.Enabled = False
                CheckBoxViewAfterConversion.Checked = False
                CheckBoxViewAfterConversion.Enabled = False
            Else
                TextBoxOutputFolder.Enabled = True
                CheckBoxViewAfterConversion.Enabled = True
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub ButtonBrowse_Click(sender As Object, e As EventArgs) Handles ButtonBrowse.Click
        Try
            Dim selectedFolder As String = BrowseFolder(TextBoxOutputFolder.Text)

            ' Nothing means the dialog was cancelled, and the folder stays unchanged.
            If selectedFolder IsNot Nothing Then
                TextBoxOutputFolder.Text = selectedFolder
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub ButtonOpen_Click(sender As Object, e As EventArgs) Handles ButtonOpen.Click
        Try
            OpenFolder(TextBoxOutputFolder.Text)

        Catch ex As Exception
        End Try
    End Sub

    Private Sub CheckBoxViewAfterConversion_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxViewAfterConversion.CheckedChanged
        Try
            __IsOptionsChanged = True

        Catch ex As Exception
        End Try
    End Sub

    Private Sub RadioButtonOutputMode1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonOutputMode1.CheckedChanged
        Try
            __IsOptionsChanged = True

            ' Keyed on mode 2, the same as the mode 2 handler. In mode 2 the merged PDF needs a
            ' name and one folder, so same-as-source is turned off and the name box is enabled.
            If RadioButtonOutputMode2.Checked = True Then
                CheckBoxSameAsSource.Enabled = False
                CheckBoxSameAsSource.Checked = False
                CheckBoxViewAfterConversion.Enabled = True
                TextBoxOutputPDFName.Enabled = True
                TextBoxOutputFolder.Enabled = True
            Else
                TextBoxOutputPDFName.Enabled = False
                CheckBoxSameAsSource.Enabled = True
            End If

        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub RadioButtonOutputMode2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonOutputMode2.CheckedChanged
        Try
            __IsOptionsChanged = True

            ' Mode 2 writes a single named PDF into the chosen folder. Other modes free the name
            ' box and allow same-as-source again.
            If RadioButtonOutputMode2.Checked = True Then
                CheckBoxSameAsSource.Enabled = False
                CheckBoxSameAsSource.Checked = False
                CheckBoxViewAfterConversion.Enabled = True
                TextBoxOutputPDFName.Enabled = True
                TextBoxOutputFolder.Enabled = True
            Else
                TextBoxOutputPDFName.Enabled = False
                CheckBoxSameAsSource.Enabled = True
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub TextBoxOutputPDFName_TextChanged(sender As Object, e As EventArgs) Handles TextBoxOutputPDFName.TextChanged
        Try
            __IsOptionsChanged = True

        Catch ex As Exception
        End Try
    End Sub
#Region " Functions and Procedures "
    Private Sub SaveSettings()
        ' OVERVIEW: Procedure saves application settings.
        Try
            ' Copies the control values into My.Settings and saves them. Conversion reads only
            ' My.Settings, so this must run before new values take effect.
            My.Settings.S_OutputFolder = Trim(TextBoxOutputFolder.Text)
            My.Settings.S_SaveAsSource = CheckBoxSameAsSource.Checked = True
            My.Settings.S_ViewAfterConversion = CheckBoxViewAfterConversion.Checked = True

            ' Any state other than modes 1 and 2, including no button checked, is saved as 3.
            If RadioButtonOutputMode1.Checked = True Then
                My.Settings.S_OutputMode = 1
            ElseIf RadioButtonOutputMode2.Checked = True Then
                My.Settings.S_OutputMode = 2
            Else
                My.Settings.S_OutputMode = 3
            End If

            My.Settings.S_OutputPDFName = Trim(TextBoxOutputPDFName.Text)

            ' With no compression button checked, no branch runs and the stored value is kept.
            If RadioButtonCompression1.Checked = True Then
                My.Settings.S_Compression = 1
            ElseIf RadioButtonCompression2.Checked = True Then
                My.Settings.S_Compression = 2
            ElseIf RadioButtonCompression3.Checked = True Then
                My.Settings.S_Compression = 3
            ElseIf RadioButtonCompression4.Checked = True Then
                My.Settings.S_Compression = 4
            ElseIf RadioButtonCompression5.Checked = True Then
                My.Settings.S_Compression = 5
            ElseIf RadioButtonCompression6.Checked = True Then
                My.Settings.S_Compression = 6
            End If

            ' Save the program options.
            My.Settings.Save()

        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub LoadSettings()
        ' OVERVIEW: Procedure loads application settings from the user settings.
        Try
            ' The stored value "Output" is replaced with __DefaultOutputFolder and saved, so the
            ' swap happens only once. RestoreDefaults runs this again after Reset.
            If My.Settings.S_OutputFolder = "Output" Then
                My.Settings.S_OutputFolder = __DefaultOutputFolder
                My.Settings.Save()
            End If

            ' Output folder.
            TextBoxOutputFolder.Text = My.Settings.S_OutputFolder
            ' Same as source.
            CheckBoxSameAsSource.Checked = My.Settings.S_SaveAsSource
            ' View after conversion.
            CheckBoxViewAfterConversion.Checked = My.Settings.S_ViewAfterConversion

            ' Mode is applied after the same-as-source box. Checking mode 2 fires its handler,
            ' which unchecks and disables that box, so mode 2 wins. A stored value outside 1–3
            ' checks no mode button.
            If My.Settings.S_OutputMode = 1 Then
                RadioButtonOutputMode1.Checked = True
            ElseIf My.Settings.S_OutputMode = 2 Then
                RadioButtonOutputMode2.Checked = True
            ElseIf My.Settings.S_OutputMode = 3 Then
                RadioButtonOutputMode3.Checked = True
            End If

            TextBoxOutputPDFName.Text = My.Settings.S_OutputPDFName

            ' A stored value outside 1–6 checks no compression button. SaveSettings then leaves
            ' S_Compression as it was.
            If My.Settings.S_Compression = 1 Then
                RadioButtonCompression1.Checked = True
            ElseIf My.Settings.S_Compression = 2 Then
                RadioButtonCompression2.Checked = True
            ElseIf My.Settings.S_Compression = 3 Then
                RadioButtonCompression3.Checked = True
            ElseIf My.Settings.S_Compression = 4 Then
                RadioButtonCompression4.Checked = True
            ElseIf My.Settings.S_Compression = 5 Then
                RadioButtonCompression5.Checked = True
            ElseIf My.Settings.S_Compression = 6 Then
                RadioButtonCompression6.Checked = True
            End If

            ' AppExit writes settings back only after this point. A load that fails earlier cannot
            ' overwrite stored settings with the designer defaults.
            __SettingsLoaded = True

        Catch ex As Exception
        End Try
    End Sub

    Private Sub BackgroundWorkerForAddingFiles_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerForAddingFiles.DoWork
        ' OVERVIEW: Code executes when worker for adding files is running. This process has been implemented in background so that in case of large number of files the main GUI is not hanged.
        Try
            ' The argument is always a String array: the dialog's file names, a one-element folder
            ' array, or the dropped paths.
            Dim FileList As String() = DirectCast(e.Argument, String()) ' Get the passed array.

            ' Search for files in all listed files or folders.
            For Each ListItem As String In FileList
                ' Folders are searched recursively. Single paths are filtered by extension here
                ' because dropped files never pass through the dialog filter.
                If Directory.Exists(ListItem) Then ' If the path is a folder.
                    DirectorySearch(ListItem)
                Else ' The path is a file.
                    Dim fileInfo As New FileInfo(ListItem)
                    ' Lower-casing makes the check case-insensitive, so "SCAN.TIF" is accepted.
                    ' Paths without a .tif or .tiff extension are dropped without notice.
                    Dim ext As String = LCase(fileInfo.Extension)

                    ' Avoid specific file extensions. Filtering are being done here.
                    If fileInfo IsNot Nothing AndAlso (ext = ".tiff" Or ext = ".tif") Then
                        ' Report the current progress.
                        BackgroundWorkerForAddingFiles.ReportProgress(0, ListItem)
                    End If
                End If
            Next

        Catch ex As Exception
            ' Unlock the screen.
            LockScreen(False, String.Empty)
        End Try
    End Sub

    Private Sub BackgroundWorkerForAddingFiles_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorkerForAddingFiles.ProgressChanged
        ' OVERVIEW: Code executes when progress changes.
        Try
            ' The state is a path string from DoWork or a FileInfo from DirectorySearch. ToString
            ' gives the path in both cases, so this one handler serves both.
            Dim fileInfo As New FileInfo(e.UserState.ToString)
            Dim lvItemImages As ListViewItem

            ' Icons are cached by extension, so ExtractAssociatedIcon runs once per extension
            ' instead of once per file.
            If Not ImageListForFileList.Images.ContainsKey(fileInfo.Extension) Then
                ImageListForFileList.Images.Add(fileInfo.Extension, System.Drawing.Icon.ExtractAssociatedIcon(fileInfo.FullName))
            End If

            lvItemImages = New ListViewItem(fileInfo.Name)
            lvItemImages.ImageKey = fileInfo.Extension

            With lvItemImages
                .SubItems.Add(fileInfo.DirectoryName)
                ' Tag holds the full path. StartConversionProcess reads paths from Tag, not from
                ' the name and folder columns.
                .Tag = fileInfo.FullName
            End With

            ' Update the listview as we go.
            ListViewMain.Items.Add(lvItemImages)

            ' Make sure to set the ListView to detail view.
            ListViewMain.View = View.Details

            ' Change label visibility (hidden in loading condition).
            LabelDropFiles.Visible = False

            ' Update file count.
            If ListViewMain.Items.Count = 1 Then
                ToolStripStatusLabelFileCount.Text = ListViewMain.Items.Count & " Item"
            Else
                ToolStripStatusLabelFileCount.Text = ListViewMain.Items.Count & " Items"
            End If

        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub BackgroundWorkerForAddingFiles_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerForAddingFiles.RunWorkerCompleted
        ' OVERVIEW: Code executes when the background worker has completed. Unlocks the screen.
        Try
            ' Restore screen functionality.
            LockScreen(False, String.Empty)

        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the worker thread and only reports paths. The list view is changed only in
    ''' ProgressChanged, on the UI thread.
    ''' </summary>
    Private Sub DirectorySearch(pDirectory As String)
        Try
            ' Read tiff files from folder.
            For Each f As String In Directory.GetFiles(pDirectory, "*.tiff")
                Dim fileInfo As New FileInfo(f)

                ' Report the current progress.
                BackgroundWorkerForAddingFiles.ReportProgress(0, fileInfo)
            Next

            ' Read tif files from folder.
            For Each f As String In Directory.GetFiles(pDirectory, "*.tif")
                Dim fileInfo As New FileInfo(f)

                ' On Windows "*.tif" also matches ".tiff", which the loop above has already reported.
                If LCase(fileInfo.Extension) = ".tif" Then
                    ' Report the current progress.
                    BackgroundWorkerForAddingFiles.ReportProgress(0, fileInfo)
                End If
            Next

            ' Get any sub-directories.
            For Each d In Directory.GetDirectories(pDirectory)
                ' An error in a subfolder, such as access denied, is caught inside that call, so
                ' the search of the remaining folders goes on.
                DirectorySearch(d) ' RECURRENT PROCEDURE.
            Next

        Catch ex As Exception
        End Try
    End Sub

    Private Sub AppStart()
        ' OVERVIEW: Procedure loads the screen and maintain app requirments.
        Try
            ReadyMainForm()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub ReadyMainForm()
        Try
            ' Load program options.
            LoadSettings()
            ' Change the form Text property.
            Me.Text = __ProductName

            ' Set form state.
            If My.Settings.MainFormWindowState = FormWindowState.Maximized Then
                ' When maximized, the saved size and location are not applied.
                Me.WindowState = My.Settings.MainFormWindowState
            Else
                ' Restore any settings.
                If Not My.Settings.MainFormLocation.IsEmpty Then
                    ' Point.IsEmpty is true only at (0,0). A window saved exactly there falls back
                    ' to the saved start position. Mono places the window by StartPosition after
                    ' Load, so a restored location needs Manual.
                    Me.StartPosition = FormStartPosition.Manual
                    Me.Location = My.Settings.MainFormLocation
                Else
                    Me.StartPosition = My.Settings.MainFormStartPosition
                End If

                Me.Size = My.Settings.MainFormSize

                ' A window saved while minimized opens as normal, so it does not start hidden on
                ' the taskbar.
                If My.Settings.MainFormWindowState = FormWindowState.Minimized Then
                    Me.WindowState = FormWindowState.Normal
                Else
                    Me.WindowState = My.Settings.MainFormWindowState
                End If
            End If

            ' Set current tab.
            TabControlMain.SelectedIndex = My.Settings.MainFormTabNo

            ' Set focus.
            If My.Settings.MainFormTabNo = 0 Then
                ListViewMain.Focus()
            Else
                GroupBoxSettings.Focus()
            End If

            ' Details view is set only while the column widths are assigned. List view is then
            ' restored, which is the view used while the list is empty.
            ListViewMain.View = View.Details
            ' Listview column widths.
            ListViewMain.Columns.Item(0).Width = My.Settings.ListviewCol1
            ListViewMain.Columns.Item(1).Width = My.Settings.ListviewCol2
            ListViewMain.View = View.List
            ToolStripStatusLableProcessText.Text = String.Empty
            ToolStripProgressBarProcessing.Visible = False
            LabelDropFiles.Visible = True
            ToolStripStatusLabelFileCount.Text = String.Empty
            ToolStripMenuItemVisitWebsite.ToolTipText = __ProductWebsite
            ToolStripMenuItemBuyLicense.ToolTipText = __Purchase
            ToolStripMenuItemViewHelp.ToolTipText = __ProductHelp
            ToolStripMenuItemContactSupport.ToolTipText = __Contact

            ' The licence menu stays visible only in trial mode.
            If Not IsTrial Then
                ToolStripDropDownButtonLicense.Visible = False
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub RestoreDefaults()
        ' OVERVIEW: Procedure sets default values of settings.
        Try
            ' Reset settings to defaults.
            My.Settings.Reset()

            ' Load the program options back.
            LoadSettings()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub AppExit()
        ' OVERVIEW: Procedure contains all of the code that executes when the program closes.
        Try
            If __SettingsLoaded = True Then
                With My.Settings
                    ' Save window settings.
                    .MainFormStartPosition = StartPosition

                    ' Check what is last windows state to save correct locations and sizes.
                    .MainFormWindowState = WindowState

                    ' Save the location and size.
                    .MainFormSize = __LastWindowsSize
                    ' Saves the last visible size and location tracked by OnResize and
                    ' OnLocationChanged. The current values of a minimized form would not be
                    ' usable.
                    .MainFormLocation = __LastWindowsLocation

                    ' Set current listview column width.
                    .ListviewCol1 = ListViewMain.Columns.Item(0).Width
                    .ListviewCol2 = ListViewMain.Columns.Item(1).Width

                    ' Set current tab position
                    .MainFormTabNo = TabControlMain.SelectedIndex
                End With

                ' Save the settings in this form.
                SaveSettings()
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub RemoveSelectedItems()
        ' OVERVIEW: Procedure removes the selected files in the listview.
        Try
            With ListViewMain
                If .SelectedItems.Count > 0 Then ' If there are selected items.
                    ' Theoretically if the UI is disabled you can't delete items, but just in case set begin update.
                    .BeginUpdate()
                    ' The index of the first selected item is kept so a selection can be placed
                    ' near the removed items afterwards.
                    Dim stselctedIndex = .SelectedItems(0).Index

                    ' Delete all selected items.
                    For intSubItem As Integer = 0 To .SelectedItems.Count - 1
                        ' Always removes SelectedItems(0). The selection shrinks by one on each
                        ' pass, and the loop bound was fixed before the first pass.
                        .SelectedItems(0).Remove()
                    Next

                    If .Items.Count > 0 Then
                        ' Check if previous index is exist.
                        If stselctedIndex <= .Items.Count - 1 Then
                            .Items(stselctedIndex).Selected = True
                        Else
                            ' If the old index is now past the end, the last item is selected
                            ' instead. For example, with five items and the last two selected,
                            ' three remain and index 2 is selected.
                            .Items(stselctedIndex - 1).Selected = True
                        End If
                    End If

                    .EndUpdate()

                    ' Display DropFiles label when the listview is empty.
                    If .Items.Count = 0 Then
                        LabelDropFiles.Visible = True
                        ToolStripStatusLabelFileCount.Text = ""

                        ' Make sure to set the ListView to DropFiles view.
                        .View = View.List
                    Else
                        ' Change label visibility (hidden in loading condition).
                        LabelDropFiles.Visible = False

                        ' Update file count.
                        If .Items.Count = 1 Then
                            ToolStripStatusLabelFileCount.Text = ListViewMain.Items.Count & " Item"
                        Else
                            ToolStripStatusLabelFileCount.Text = ListViewMain.Items.Count & " Items"
                        End If

                        ' Make sure to set the ListView to detail view.
                        .View = View.Details
                    End If
                End If
            End With

        Catch ex As Exception
        End Try
    End Sub

    Private Sub RemoveAllItems()
        ' OVERVIEW: Procedure removes all of the items currently in the ListView.
        Try
            ' Prompt the user before clearing the list.
            If ListViewMain.Items.Count > 0 AndAlso _
               MsgBox("Do you really want to clear the 'File List'?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.Critical, __ProductName) = MsgBoxResult.Yes Then
                ' Clearing asks for confirmation, and only when the list has items.
                With ListViewMain
                    .BeginUpdate()
                    .Items.Clear()

                    ' Make sure to set the ListView to DropFiles view.
                    .View = View.List
                    .EndUpdate()

                    ' Change label visibility (hidden in loading condition).
                    LabelDropFiles.Visible = True
                    ToolStripStatusLabelFileCount.Text = String.Empty

                    ' Make sure to set the ListView to DropFiles view.
                    .View = View.List
                End With
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub MoveUp()
        ' OVERVIEW: Procedure moves up selected listviewitem in the listview.
        Try
            ' Only the first selected item moves. With nothing selected, SelectedItems(0) throws
            ' and the catch ignores it, so nothing happens.
            If ListViewMain.SelectedItems(0).Index > 0 Then
                Dim lvItem As ListViewItem = ListViewMain.SelectedItems(0)
                Dim stselctedIndex = ListViewMain.SelectedItems(0).Index
                ListViewMain.MultiSelect = False
                ListViewMain.Items.Remove(ListViewMain.SelectedItems(0))
                ' The index was captured before removal, so inserting at index - 1 puts the item
                ' one place higher.
                ListViewMain.Items.Insert(stselctedIndex - 1, lvItem)
                ListViewMain.MultiSelect = True
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub MoveDown()
        ' OVERVIEW: Procedure moves down selected listviewitem in the listview.
        Try
            ' The last item cannot move further down.
            If ListViewMain.SelectedItems(0).Index < ListViewMain.Items.Count - 1 Then
                Dim lvItem As ListViewItem = ListViewMain.SelectedItems(0)
                Dim stselctedIndex = ListViewMain.SelectedItems(0).Index
                ListViewMain.MultiSelect = False
                ListViewMain.Items.Remove(ListViewMain.SelectedItems(0))
                ' After removal the list is one shorter, so index + 1 lands one place lower. For A
                ' B C, moving A gives B A C.
                ListViewMain.Items.Insert(stselctedIndex + 1, lvItem)
                ListViewMain.MultiSelect = True
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Function BrowseFolder(pSelectedPath) As String
        ' OVERVIEW: Function returns a selected folder. If the function returns Nothing the user cancelled the selection.
        Try
            With FolderBrowserDialogForOutputFolder
                ' The dialog starts at the current folder. Cancel returns Nothing, so the caller
                ' keeps its text.
                .SelectedPath = pSelectedPath

                ' Display folder-browsing dialogue box and return the directory selected.
                Return If(.ShowDialog() = DialogResult.OK, .SelectedPath, Nothing)
            End With

        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Private Sub OpenFolder(pFolderPath As String)
        ' OVERVIEW: Procedure opens a folder in the native OS file manager.
        Try
            ' Errors from starting Explorer are shown in a message box, not ignored.
            Process.Start("explorer.exe", pFolderPath)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub StartConvert()
        ' OVERVIEW: Start the conversion process.
        Try
            ' Check if there is anything in the listbox.
            If ListViewMain.Items.Count > 0 Then
                ' Folder checks apply only when output goes to the chosen folder. With
                ' same-as-source, each file's own folder is used.
                If Not My.Settings.S_SaveAsSource Then ' If the save to same folder option is disabled.
                    ' Verify all settings are correctly set.
                    If My.Settings.S_OutputFolder <> String.Empty AndAlso Not Directory.Exists(My.Settings.S_OutputFolder) Then
                        ' A missing output folder is created together with any missing parents.
                        ' Failure is reported as a permission problem, and nothing is converted.
                        If Not CanCreateDirectory(My.Settings.S_OutputFolder) Then
                            MsgBox("Your selected 'Output Folder' does not have write permission. Please select non-restricted location from settings or run program as administrator.", MsgBoxStyle.Exclamation, __ProductName)
                            Exit Sub
                        End If
                    End If

                    ' A test write checks that the folder accepts new files before any ImageMagick
                    ' process starts.
                    If Not CanWriteFile(My.Settings.S_OutputFolder) Then
                        MsgBox("Your selected 'Output Folder' does not have write permission. Please select non-restricted location from settings or run program as administrator.", MsgBoxStyle.Exclamation, __ProductName)
                        Exit Sub
                    End If
                End If

                ' Check if output pdf name is set for 'combine all TIFF to PDF' option.
                If My.Settings.S_OutputMode = 2 AndAlso My.Settings.S_OutputPDFName = String.Empty Then
                    ' Merging needs an output name. The check reads the saved setting, so a name
                    ' typed but not yet saved counts as empty.
                    MsgBox("Please, specify the correct output PDF name in the settings.", MsgBoxStyle.Exclamation, __ProductName)
                    Exit Sub
                End If

                ' In trial mode, when DL is 0 the activation dialog is shown first. Conversion
                ' goes on only if IsTrial is false once the dialog closes.
                If IsTrial Then
                    ' Check for trial limitation.
                    If DL = 0 Then
                        FormLicenseActivation.ShowDialog()

                        ' If license activated then continue conversion.
                        If Not IsTrial Then
                            ToolStripDropDownButtonLicense.Visible = False
                            StartConversionProcess()
                        Else
                            ' Cancel the conversion process as we are in trial mode.
                            Exit Sub
                        End If
                    Else
                        StartConversionProcess()
                    End If
                Else
                    StartConversionProcess()
                End If
            Else
                MsgBox("Please, add files in the list to start process.", MsgBoxStyle.Exclamation, __ProductName)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, __ProductName)
        End Try
    End Sub

    Private Function CanCreateDirectory(pPath) As Boolean
        ' OVERVIEW: Function creates directory if not exists with all the missing parents. It also records write permissions for selected path.
        Try
            Directory.CreateDirectory(pPath)
            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Function CanWriteFile(pPath) As Boolean
        ' OVERVIEW: Function records write permissions for selected path. Create empty text file with random name in target directory if the process succeeds, then delete the text file.
        Try
            ' The GUID name avoids touching an existing file. The test file is deleted at once, so
            ' a successful check leaves nothing behind.
            Dim randomFilePath As String = Guid.NewGuid().ToString()
            File.CreateText(pPath & "\" & randomFilePath).Close()
            File.Delete(pPath & "\" & randomFilePath)
            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The lock state is mirrored in __Processing, which the keyboard and tab handlers check, since
    ''' disabling the toolbar does not cover them.
    ''' </summary>
    Private Sub LockScreen(pIsLock As Boolean, pProcessingMessage As String)
        ' OVERVIEW: Procedure locks the screen to stop the user doing anything.
        Try
            ToolStripStatusLableProcessText.Text = pProcessingMessage

            If pIsLock = True Then
                __Processing = True

                ' Show the "Processing..." label, show the progress bar.
                ToolStripProgressBarProcessing.Visible = True
                ToolStripProgressBarProcessing.Style = ProgressBarStyle.Marquee

                ' Keep the main screen from doing anything by disabling everything.
                ListViewMain.AllowDrop = False
                LabelDropFiles.AllowDrop = False
                ToolStripButtonAddFiles.Enabled = False
                ToolStripButtonAddFolders.Enabled = False
                ToolStripButtonConvert.Enabled = False
                ToolStripButtonMoveUp.Enabled = False
                ToolStripButtonMoveDown.Enabled = False
                ToolStripButtonRemove.Enabled = False
                ToolStripButtonRemoveAll.Enabled = False
                ToolStripDropDownButtonHelp.Enabled = False
                ToolStripDropDownButtonLicense.Enabled = False
            Else
                __Processing = False

                ' Hide the "Processing..." label, hide the progress bar.
                ToolStripProgressBarProcessing.Visible = False
                ToolStripProgressBarProcessing.Style = ProgressBarStyle.Blocks

                ' Let the user do stuff again.
                ToolStripButtonAddFiles.Enabled = True
                ToolStripButtonAddFolders.Enabled = True
                ListViewMain.AllowDrop = True
                LabelDropFiles.AllowDrop = True
                ToolStripButtonConvert.Enabled = True
                ToolStripButtonMoveUp.Enabled = True
                ToolStripButtonMoveDown.Enabled = True
                ToolStripButtonRemove.Enabled = True
                ToolStripButtonRemoveAll.Enabled = True
                ToolStripDropDownButtonHelp.Enabled = True
                ToolStripDropDownButtonLicense.Enabled = True
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The screen stays locked until RunWorkerCompleted unlocks it.
    ''' </summary>
    Private Sub StartConversionProcess()
        ' OVERVIEW: Procedure starts the conversion process using background worker.
        Try
            ' Disable the screen. This prevents user from conducting other actions.
            LockScreen(True, "Processing…")

            ' Convert listviewfiles to file_path array.
            Dim filesArray(ListViewMain.Items.Count - 1) As String

            For index = 0 To ListViewMain.Items.Count - 1
                ' Paths are copied in list order on the UI thread, so the worker never reads the
                ' list view. This order is the page order of a merged PDF.
                filesArray(index) = ListViewMain.Items(index).Tag
            Next

            ' Start ImageMagick processor.
            BackgroundWorkerImageMagick.RunWorkerAsync(filesArray) ' Array created here.

        Catch ex As Exception
            ' Unlock the screen.
            LockScreen(False, String.Empty)
        End Try
    End Sub

    Protected Overrides Sub OnLocationChanged(e As System.EventArgs)
        ' OVERVIEW: Code executes when the form location changes.
        Try
            ' Check if the new location is something the user can see.
            If WindowState <> FormWindowState.Minimized Then ' Do not save the this location, since the user cannot see this.
                ' A minimized window reports a position off the visible screen, so only locations
                ' from visible states are kept.
                __LastWindowsLocation = Location
            End If

            MyBase.OnLocationChanged(e)

        Catch ex As Exception
        End Try
    End Sub

    Protected Overrides Sub OnResize(e As EventArgs)
        ' OVERVIEW: Code executes when the form is resized.
        Try
            ' Check if the new state is something worth saving.
            If WindowState <> FormWindowState.Minimized Then ' Do not save this state, since the user cannot see this.
                ' Minimized sizes are skipped for the same reason, leaving the last normal or
                ' maximized size.
                __LastWindowState = WindowState
                __LastWindowsSize = Size

            End If

            MyBase.OnResize(e)

        Catch ex As Exception
        End Try
    End Sub

    Private Function GetPageCount(pInput As String) As Integer
        ' OVERVIEW: Function that counts the total pages of the supplied tiff.
        Try
            Dim i As Integer
            Dim original As Image = Image.FromFile(pInput)
            ' Counts the frames in the page dimension, which are the TIFF pages. The image is
            ' disposed before returning so the file is not held open when ImageMagick reads it.
            ' Any failure returns 0.
            i = original.GetFrameCount(System.Drawing.Imaging.FrameDimension.Page)
            original.Dispose()
            Return i

        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Runs on the worker thread with a snapshot array of paths. Mode 1 writes one PDF per file,
    ''' mode 2 merges all files into one PDF, and mode 3 writes one PDF per page.
    ''' </summary>
    Private Sub BackgroundWorkerImageMagick_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerImageMagick.DoWork
        ' OVERVIEW: This procedure starts the process in background and pass the file to be processed.
        Try
            Dim FileOutputFolder As String
            Dim FileOutputPDFName As String

            ' This stores the command line given to ImageMagick.
            Dim MagickCommand As String = String.Empty

            ' Store caller file list.
            Dim FileArray() As String = DirectCast(e.Argument, String()) ' Get the passed data from background worker.

            ' Start settings of the ImageMagick process.
            Dim MagickStartInfo As New ProcessStartInfo()

            With MagickStartInfo
                ' Shell execute must be off for CreateNoWindow to apply. This keeps a console
                ' window from appearing for each ImageMagick or batch run.
                .UseShellExecute = False
                .WindowStyle = ProcessWindowStyle.Hidden
                .CreateNoWindow = True

                ' Mode and compression come from My.Settings. Values changed in the controls but
                ' not yet written by SaveSettings are not seen here.
                Select Case My.Settings.S_OutputMode
                    Case 1
                        ' Path to the ImageMagick executable.
                        .FileName = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\" + __AppDataFolder + "\" + __AppDataProductName + "\magick.exe"

                        ' Take each files from array, convert to PDF with current settings.
                        For i = 1 To FileArray.Length
                            ' Inside the loop. Report the current progress.
                            BackgroundWorkerImageMagick.ReportProgress(0, i)

                            ' Check if path is a file.
                            If File.Exists(FileArray(i - 1)) Then
                                ' Choose output folder.
                                If My.Settings.S_SaveAsSource Then
                                    ' Existing folder as output.
                                    FileOutputFolder = Path.GetDirectoryName(FileArray(i - 1))
                                Else
                                    ' Specific output folder.
                                    FileOutputFolder = My.Settings.S_OutputFolder
                                End If

                                ' Take filename.
                                FileOutputPDFName = Path.GetFileNameWithoutExtension(FileArray(i - 1)) & ".pdf"

                                ' Compression type.
                                Select Case My.Settings.S_Compression
                                    Case 1 ' None.
                                        MagickCommand = """" + FileArray(i - 1) + """ -density 72 """ + FileOutputFolder + "\" + FileOutputPDFName + """"
                                    Case 2 ' ZIP.
                                        MagickCommand = """" + FileArray(i - 1) + """ -compress zip -density 72 """ + FileOutputFolder + "\" + FileOutputPDFName + """"
                                    Case 3 ' LZW.
                                        MagickCommand = """" + FileArray(i - 1) + """ -compress lzw -density 72 """ + FileOutputFolder + "\" + FileOutputPDFName + """"
                                    Case 4 ' FAX.
                                        MagickCommand = """" + FileArray(i - 1) + """ -compress fax -density 72 """ + FileOutputFolder + "\" + FileOutputPDFName + """"
                                    Case 5 ' Group4.
                                        MagickCommand = """" + FileArray(i - 1) + """ -compress group4 -density 72 """ + FileOutputFolder + "\" + FileOutputPDFName + """"
                                    Case 6 ' RLE.
                                        MagickCommand = """" + FileArray(i - 1) + """ -compress rle -density 72 """ + FileOutputFolder + "\" + FileOutputPDFName + """"
                                End Select

                                ' Run the command if it is set.
                                If MagickCommand <> String.Empty Then
                                    ' MagickCommand starts empty. A compression setting outside
                                    ' 1–6 leaves it empty, and then no process runs.
                                    .Arguments = MagickCommand
                                    ' Each file finishes before the next starts, so the reported
                                    ' count matches the file being converted.
                                    Process.Start(MagickStartInfo).WaitForExit()
                                End If
                            End If
                        Next
                    Case 2
                        ' Report the current progress.
                        BackgroundWorkerImageMagick.ReportProgress(0, 0)

                        ' GUID names keep the temporary files of separate runs apart. Both files
                        ' are deleted once the batch has exited.
                        Dim BatchFile As String = Guid.NewGuid().ToString() + ".bat"
                        Dim ListFile As String = Guid.NewGuid().ToString() + ".txt"

                        ' A batch file is not a program: the command processor runs it.
                        .FileName = "cmd.exe"
                        .Arguments = "/c " + BatchFile
                        ' The batch names magick.exe and the list file without a folder, so both
                        ' are found through this working directory.
                        .WorkingDirectory = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\" + __AppDataFolder + "\" + __AppDataProductName

                        ' Take filename.
                        FileOutputPDFName = Path.GetFileNameWithoutExtension(My.Settings.S_OutputPDFName) + ".pdf"
                        ' Merged output always goes to the chosen output folder. Picking mode 2
                        ' unchecks and disables same-as-source.
                        FileOutputFolder = My.Settings.S_OutputFolder

                        ' Open the StreamWriter file for writing.
                        Dim swListFile As New StreamWriter(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\" + __AppDataFolder + "\" + __AppDataProductName + "\" + ListFile)

                        ' Take each files from array, and add one per line to be converted.
                        For Each Filepath As String In FileArray
                            ' Check if path is a file.
                            If File.Exists(Filepath) Then
                                ' Each path is quoted so a name with spaces stays one entry. Paths
                                ' no longer on disk are left out, not passed to ImageMagick. Line
                                ' order is list order, which becomes page order in the merged PDF.
                                swListFile.WriteLine("""" + Filepath + """")
                            End If
                        Next

                        ' Close the StreamWriter file after writing.
                        swListFile.Close()

                        Dim swBatchFile = New StreamWriter(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\" + __AppDataFolder + "\" + __AppDataProductName + "\" + BatchFile)

                        Select Case My.Settings.S_Compression
                            Case 1 ' None.
                                ' "@" makes ImageMagick read the input names from the list file,
                                ' one quoted path per line. The list file is named without a
                                ' folder and resolves only through the WorkingDirectory set above.
                                MagickCommand = "magick.exe @" + ListFile + " -density 72 """ + FileOutputFolder + "\" + FileOutputPDFName + """"
                            Case 2 ' ZIP.
                                MagickCommand = "magick.exe @" + ListFile + " -compress zip -density 72 """ + FileOutputFolder + "\" + FileOutputPDFName + """"
                            Case 3 ' LZW.
                                MagickCommand = "magick.exe @" + ListFile + " -compress lzw -density 72 """ + FileOutputFolder + "\" + FileOutputPDFName + """"
                            Case 4 ' FAX.
                                MagickCommand = "magick.exe @" + ListFile + " -compress fax -density 72 """ + FileOutputFolder + "\" + FileOutputPDFName + """"
                            Case 5 ' Group4.
                                MagickCommand = "magick.exe @" + ListFile + " -compress group4 -density 72 """ + FileOutputFolder + "\" + FileOutputPDFName + """"
                            Case 6 ' RLE.
                                MagickCommand = "magick.exe @" + ListFile + " -compress rle -density 72 """ + FileOutputFolder + "\" + FileOutputPDFName + """"
                        End Select

                        ' Write script to convert tiff to pdf. Percent signs are doubled so the batch file keeps them literally.
                        swBatchFile.WriteLine(MagickCommand.Replace("%", "%%"))

                        ' Close the StreamWriter file after writing.
                        swBatchFile.Close()

                        ' Blocks the worker until the batch and ImageMagick finish. The temporary
                        ' files are deleted only after this, while nothing is still reading them.
                        Process.Start(MagickStartInfo).WaitForExit()

                        ' Delete temporary files.
                        File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\" + __AppDataFolder + "\" + __AppDataProductName + "\" + ListFile)
                        File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\" + __AppDataFolder + "\" + __AppDataProductName + "\" + BatchFile)
                    Case 3
                        ' Path to the ImageMagick executable.
                        .FileName = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\" + __AppDataFolder + "\" + __AppDataProductName + "\magick.exe"

                        ' Take each files from array, convert to PDF with current settings.
                        For i = 1 To FileArray.Length
                            ' Inside the loop. Report the current progress.
                            BackgroundWorkerImageMagick.ReportProgress(0, i)

                            ' Check if path is a file.
                            If File.Exists(FileArray(i - 1)) Then
                                ' Choose output folder.
                                If My.Settings.S_SaveAsSource Then
                                    ' Existing folder as output.
                                    FileOutputFolder = Path.GetDirectoryName(FileArray(i - 1))
                                Else
                                    ' Specific output folder.
                                    FileOutputFolder = My.Settings.S_OutputFolder
                                End If

                                ' Get total pages of input file.
                                If GetPageCount(FileArray(i - 1)) > 1 Then
                                    ' When the TIFF has more than one page, "%d" makes ImageMagick
                                    ' write one PDF per page, numbered from 0. For scan.tif with 3
                                    ' pages this gives scan-0.pdf, scan-1.pdf and scan-2.pdf. A
                                    ' single-page file, or one whose page count failed (0), keeps
                                    ' the plain name.
                                    FileOutputPDFName = Path.GetFileNameWithoutExtension(FileArray(i - 1)) & "-%d.pdf"
                                Else
                                    FileOutputPDFName = Path.GetFileNameWithoutExtension(FileArray(i - 1)) & ".pdf"
                                End If

                                ' Compression type.
                                Select Case My.Settings.S_Compression
                                    Case 1 ' None.
                                        MagickCommand = """" + FileArray(i - 1) + """ -density 72 """ + FileOutputFolder + "\" + FileOutputPDFName + """"
                                    Case 2 ' ZIP.
                                        MagickCommand = """" + FileArray(i - 1) + """ -compress zip -density 72 """ + FileOutputFolder + "\" + FileOutputPDFName + """"
                                    Case 3 ' LZW.
                                        MagickCommand = """" + FileArray(i - 1) + """ -compress lzw -density 72 """ + FileOutputFolder + "\" + FileOutputPDFName + """"
                                    Case 4 ' FAX.
                                        MagickCommand = """" + FileArray(i - 1) + """ -compress fax -density 72 """ + FileOutputFolder + "\" + FileOutputPDFName + """"
                                    Case 5 ' Group4.
                                        MagickCommand = """" + FileArray(i - 1) + """ -compress group4 -density 72 """ + FileOutputFolder + "\" + FileOutputPDFName + """"
                                    Case 6 ' RLE.
                                        MagickCommand = """" + FileArray(i - 1) + """ -compress rle -density 72 """ + FileOutputFolder + "\" + FileOutputPDFName + """"
                                End Select

                                ' Run the command if it is set.
                                If MagickCommand <> String.Empty Then
                                    .Arguments = MagickCommand
                                    Process.Start(MagickStartInfo).WaitForExit()
                                End If
                            End If
                        Next
                End Select
            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, __ProductName)
        End Try
    End Sub

    Private Sub BackgroundWorkerImageMagick_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorkerImageMagick.ProgressChanged
        Try
            Select Case My.Settings.S_OutputMode
                Case 1
                    ' Shows the 1-based index sent from DoWork against the list count, for example
                    ' "3/10" while the third file converts.
                    ToolStripStatusLableProcessText.Text = "Converting each TIFF to PDF (" & e.UserState.ToString & "/" & ListViewMain.Items.Count & ")..."
                Case 2
                    ToolStripStatusLableProcessText.Text = "Combining all TIFF to PDF..."
                Case 3
                    ToolStripStatusLableProcessText.Text = "Splitting each TIFF to PDF (" & e.UserState.ToString & "/" & ListViewMain.Items.Count & ")..."
            End Select

        Catch ex As Exception
        End Try
    End Sub

    Private Sub BackgroundWorkerImageMagick_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerImageMagick.RunWorkerCompleted
        ' OVERVIEW: Code executes when the background worker has completed. Unlocks the screen.
        Try
            ' Process completed.
            LockScreen(False, String.Empty)

            ' Check if the user wants to view after conversion.
            If My.Settings.S_ViewAfterConversion = True AndAlso My.Settings.S_SaveAsSource = False Then
                ' The folder is opened only when all output went to one chosen folder. With
                ' same-as-source there is no single folder to open.
                OpenFolder(My.Settings.S_OutputFolder)
            End If

        Catch ex As Exception
        End Try
    End Sub
#End Region

End Class
