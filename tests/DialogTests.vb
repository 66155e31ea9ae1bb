''' <summary>
''' Opens the About box and the licence activation dialog as modeless windows and checks their
''' labels against the product constants and the trial state in DataActions. The activation test
''' changes DL directly and raises OnActivated again, so the days-left label must be worked out on
''' every activation, not only when the dialog is built.
''' </summary>
Public Class DialogTests
    Inherits FormTestBase

    ''' <summary>
    ''' Adding the window to Forms lets Dispose close it.
    ''' </summary>
    Friend Function Shown(Of T As {Form, New})() As T
        Dim form As New T()
        Forms.Add(form)
        form.Show()
        Return form
    End Function

    <Fact>
    Sub AboutBox_ShowsProductDataAndLicenseState()
        Dim about = Shown(Of FormAbout)()

        Assert.Equal("TIFF to PDF Converter", about.LabelProductName.Text)
        Assert.Equal("Version " & __Version, about.LabelVersion.Text)
        Assert.Equal(__Copyright, about.LabelCopyright.Text)
        Assert.Equal(__ProductWebsite, about.LinkLabelWebsite.Text)
        Assert.Equal("Trial", about.LabelLicenseName1.Text)
        Assert.StartsWith("Warning: ", about.LabelWarning.Text)

        ' Activation is stored and read back before a new About box is built.
        RegTrial("FWT")
        CheckCopy()
        Assert.Equal("Activated", Shown(Of FormAbout)().LabelLicenseName1.Text)
    End Sub

    <Fact>
    Sub ActivationDialog_ShowsTrialLengthAndDaysLeftEachTimeItComesBack()
        Dim dialog = Shown(Of FormLicenseActivation)()
        Assert.Equal("TIFF to PDF Converter", dialog.LabelProductName.Text)
        Assert.Equal("Fully-Functional 15 Days Free Trial", dialog.LabelFreeForPersonalUse.Text)

        ' The cases cover plural, singular and zero, and zero shows the expired text rather than a
        ' count.
        For Each expected In {(15, "(15 Days Left)"), (1, "(1 Day Left)"), (0, "(Trial Expired)")}
            DL = expected.Item1
            Raise(dialog, "OnActivated", EventArgs.Empty)
            Assert.Equal(expected.Item2, dialog.LabelTrialCount.Text)
        Next
    End Sub

End Class
