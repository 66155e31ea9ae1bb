''' <summary>
''' Checks how the main list is filled and edited: files dropped on the empty-list label and on the
''' list, what the adding worker keeps from the paths it receives, and the move and remove commands.
''' Every fill goes through BackgroundWorkerForAddingFiles followed by WaitFor, so the items and the
''' count label are read only after the worker has finished.
''' </summary>
Public Class FileListTests
    Inherits FormTestBase

    <Fact>
    Sub DroppingFilesAndFolders_ListsTiffsWithNameFolderAndCount()
        Dim form = ShowMainForm()
        Dim oneFile = MakeFile("one.tif")

        ' While the list is empty, the drop label takes the drop, and it is hidden once an item
        ' exists.
        Drop(form.LabelDropFiles, oneFile)
        WaitFor(form.BackgroundWorkerForAddingFiles)

        Assert.Equal({"one.tif"}, Names(form))
        ' The second column holds the containing folder, and Tag holds the full path.
        Assert.Equal(Folder, form.ListViewMain.Items(0).SubItems(1).Text)
        Assert.Equal(oneFile, form.ListViewMain.Items(0).Tag)
        Assert.Equal("1 Item", form.ToolStripStatusLabelFileCount.Text)
        Assert.False(form.LabelDropFiles.Visible)

        Drop(form.ListViewMain, MakeFile("scans", "two.tiff"))
        WaitFor(form.BackgroundWorkerForAddingFiles)

        Assert.Equal("2 Items", form.ToolStripStatusLabelFileCount.Text)
    End Sub

    <Fact>
    Sub AddingFiles_KeepsOnlyTifAndTiffInAnyCaseAndSearchesSubfolders()
        Dim form = ShowMainForm()
        MakeFile("scans", "a.tif")
        MakeFile("scans", "deeper", "still", "b.tiff")
        MakeFile("scans", "notes.txt")
        Dim loose = {MakeFile("C.TIF"), MakeFile("d.TIFF"), MakeFile("e.png"), MakeFile("f.tif.bak")}

        ' Loose files come first and the folder last; the expected order keeps the loose files in
        ' argument order, then adds the folder's TIFFs, including those two levels down, and drops
        ' .png, .txt and .tif.bak because only the last extension counts.
        form.BackgroundWorkerForAddingFiles.RunWorkerAsync(loose.Concat({IO.Path.Combine(Folder, "scans")}).ToArray())
        WaitFor(form.BackgroundWorkerForAddingFiles)

        Assert.Equal({"C.TIF", "d.TIFF", "a.tif", "b.tiff"}, Names(form))
    End Sub

    Friend Function ListOf(ParamArray names As String()) As FormMain
        Dim form = ShowMainForm()
        ' Each name becomes an empty file in the test folder, which is enough for listing.
        form.BackgroundWorkerForAddingFiles.RunWorkerAsync(names.Select(Function(n) MakeFile(n)).ToArray())
        WaitFor(form.BackgroundWorkerForAddingFiles)
        Return form
    End Function

    <Fact>
    Sub MoveUpAndDown_MoveTheFirstSelectedItemOnePlaceButNotPastTheEnds()
        Dim form = ListOf("a.tif", "b.tif", "c.tif")

        ' Selects c at index 2; of the three presses, only two can move it, since it then sits at
        ' the top.
        form.ListViewMain.Items(2).Selected = True
        form.ToolStripButtonMoveUp.PerformClick()
        Assert.Equal({"a.tif", "c.tif", "b.tif"}, Names(form))
        form.ToolStripButtonMoveUp.PerformClick()
        form.ToolStripButtonMoveUp.PerformClick()
        Assert.Equal({"c.tif", "a.tif", "b.tif"}, Names(form))

        ' Moving down starts from the same item, still selected at the top, and stops at the
        ' bottom.
        form.ToolStripButtonMoveDown.PerformClick()
        Assert.Equal({"a.tif", "c.tif", "b.tif"}, Names(form))
        form.ToolStripButtonMoveDown.PerformClick()
        form.ToolStripButtonMoveDown.PerformClick()
        Assert.Equal({"a.tif", "b.tif", "c.tif"}, Names(form))
    End Sub

    <Fact>
    Sub Remove_DropsSelectedItemsAndSelectsTheItemThatTookTheirPlace()
        Dim form = ListOf("a.tif", "b.tif", "c.tif", "d.tif", "e.tif")

        form.ListViewMain.Items(1).Selected = True
        form.ToolStripButtonRemove.PerformClick()
        Assert.Equal({"a.tif", "c.tif", "d.tif", "e.tif"}, Names(form))
        ' After index 1 is removed, the item that moved into index 1 (c) is selected.
        Assert.True(form.ListViewMain.Items(1).Selected)
        Assert.Equal("4 Items", form.ToolStripStatusLabelFileCount.Text)

        ' With the last two selected, the item now last is selected.
        form.ListViewMain.Items(1).Selected = False
        form.ListViewMain.Items(2).Selected = True
        form.ListViewMain.Items(3).Selected = True
        ' The Delete key, raised through OnKeyDown, removes items the same way the button does.
        Raise(form.ListViewMain, "OnKeyDown", New KeyEventArgs(Keys.Delete))
        Assert.Equal({"a.tif", "c.tif"}, Names(form))
        ' Removing indexes 2 and 3 of four leaves no index 2, so the new last item, index 1, is
        ' selected.
        Assert.True(form.ListViewMain.Items(1).Selected)

        ' Ctrl+A selects every item before the final delete.
        Raise(form.ListViewMain, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.A))
        Raise(form.ListViewMain, "OnKeyDown", New KeyEventArgs(Keys.Delete))
        Assert.Empty(Names(form))
        Assert.True(form.LabelDropFiles.Visible)
        ' An empty list clears the count text instead of showing "0 Items".
        Assert.Equal("", form.ToolStripStatusLabelFileCount.Text)
    End Sub

End Class
