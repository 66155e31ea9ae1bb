''' <summary>
''' Checks that the Settings tab writes its controls into Settings when the user leaves it, that the
''' values and the selected tab survive closing the window and are shown at the next start, and how
''' Restore Defaults and the output choices enable and disable other controls. The next start is
''' imitated with Settings.Reload and a second main form.
''' </summary>
Public Class SettingsTests
    Inherits FormTestBase

    <Fact>
    Sub SettingsTab_IsSavedOnLeavingAndOnExitAndReadBackAtNextStart()
        Dim form = ShowMainForm()
        form.TabControlMain.SelectedIndex = 1
        form.TextBoxOutputFolder.Text = Folder
        form.CheckBoxViewAfterConversion.Checked = False
        form.RadioButtonOutputMode3.Checked = True
        form.CheckBoxSameAsSource.Checked = True
        ' The surrounding spaces check that the name is trimmed when saved, as the later assertion
        ' expects "Merged.pdf".
        form.TextBoxOutputPDFName.Text = "  Merged.pdf "
        form.RadioButtonCompression5.Checked = True

        ' Leaving the tab is what saves, so the assertions below depend on this switch.
        form.TabControlMain.SelectedIndex = 0

        Assert.Equal(Folder, Settings.S_OutputFolder)
        Assert.True(Settings.S_SaveAsSource)
        Assert.False(Settings.S_ViewAfterConversion)
        Assert.Equal(3, Settings.S_OutputMode)
        Assert.Equal("Merged.pdf", Settings.S_OutputPDFName)
        Assert.Equal(5, Settings.S_Compression)

        ' The tab is left on Settings so that closing records index 1, and Reload then drops the
        ' in-memory values and reads back what was saved.
        form.TabControlMain.SelectedIndex = 1
        form.Close()
        Settings.Reload()
        Dim nextStart = ShowMainForm()

        Assert.Equal(1, nextStart.TabControlMain.SelectedIndex)
        Assert.Equal(Folder, nextStart.TextBoxOutputFolder.Text)
        Assert.True(nextStart.CheckBoxSameAsSource.Checked)
        Assert.False(nextStart.CheckBoxViewAfterConversion.Checked)
        Assert.True(nextStart.RadioButtonOutputMode3.Checked)
        Assert.Equal("Merged.pdf", nextStart.TextBoxOutputPDFName.Text)
        Assert.True(nextStart.RadioButtonCompression5.Checked)
    End Sub

    <Fact>
    Sub RestoreDefaults_PutsTheDefaultsBackInTheControls()
        Dim form = ShowMainForm()
        form.TabControlMain.SelectedIndex = 1
        form.TextBoxOutputFolder.Text = Folder
        form.RadioButtonOutputMode2.Checked = True
        form.TextBoxOutputPDFName.Text = "Other.pdf"
        form.RadioButtonCompression1.Checked = True
        ' Leaving and coming back saves the changed values first, so Restore Defaults has saved
        ' values to replace.
        form.TabControlMain.SelectedIndex = 0
        form.TabControlMain.SelectedIndex = 1

        form.ButtonRestoreDefaults.PerformClick()

        Assert.Equal(__DefaultOutputFolder, form.TextBoxOutputFolder.Text)
        Assert.True(form.RadioButtonOutputMode1.Checked)
        Assert.Equal("Output.pdf", form.TextBoxOutputPDFName.Text)
        Assert.True(form.RadioButtonCompression3.Checked)
        Assert.True(form.CheckBoxViewAfterConversion.Checked)
        ' Restore Defaults writes the default folder into Settings as well as into the text box.
        Assert.Equal(__DefaultOutputFolder, Settings.S_OutputFolder)
    End Sub

    <Fact>
    Sub OutputChoices_ModeTwoTurnsOffSameAsSourceWhichTurnsOffTheFolderBox()
        Dim form = ShowMainForm()
        form.TabControlMain.SelectedIndex = 1

        ' Saving beside the source disables the folder box and clears and disables view after
        ' conversion.
        form.CheckBoxSameAsSource.Checked = True
        Assert.False(form.TextBoxOutputFolder.Enabled)
        Assert.False(form.CheckBoxViewAfterConversion.Checked)
        Assert.False(form.CheckBoxViewAfterConversion.Enabled)

        ' Combining into one PDF clears and disables saving beside the source, which enables the
        ' folder box again, and enables the PDF name.
        form.RadioButtonOutputMode2.Checked = True
        Assert.False(form.CheckBoxSameAsSource.Checked)
        Assert.False(form.CheckBoxSameAsSource.Enabled)
        Assert.True(form.TextBoxOutputPDFName.Enabled)
        Assert.True(form.TextBoxOutputFolder.Enabled)

        form.RadioButtonOutputMode1.Checked = True
        Assert.True(form.CheckBoxSameAsSource.Enabled)
        Assert.False(form.TextBoxOutputPDFName.Enabled)
    End Sub

End Class
