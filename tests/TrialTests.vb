<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class TrialTests
    Inherits FormTestBase

    <Fact>
    Sub Start_ShowsTitledWindowWhereSettingsPutItAndLicenseMenuInTrial()
        ' The values are set before the form is made, so the test checks that the form applies
        ' them when it is shown.
        Settings.MainFormSize = New Size(800, 520)
        Settings.MainFormLocation = New Point(30, 40)

        Dim form = ShowMainForm()

        Assert.Equal("TIFF to PDF Converter", form.Text)
        Assert.Equal(New Size(800, 520), form.Size)
        Assert.Equal(New Point(30, 40), form.Location)
        Assert.True(form.ToolStripDropDownButtonLicense.Visible)
    End Sub

    <Fact>
    Sub FirstRun_StoresTrialStartAndLeaves15Days()
        ' With no stored value and DL at zero, CheckCopy must take the first-run path; the second
        ' call reads the date the first one stored and still finds 15 days.
        ForgetTrial()
        DL = 0

        CheckCopy()

        Assert.True(IsTrial)
        Assert.Equal(15, DL)
        CheckCopy()
        Assert.Equal(15, DL)
    End Sub

    <Fact>
    Sub DaysLeft_CountsWholeDaysSinceStartAndStopsAtZero()
        ' 15 - 14 = 1 and 15 - 15 = 0, while at 40 days Math.Max turns -25 into 0 and the copy
        ' stays in trial.
        StartTrial(14)
        Assert.Equal(1, DL)
        StartTrial(15)
        Assert.Equal(0, DL)
        StartTrial(40)
        Assert.Equal(0, DL)
        Assert.True(IsTrial)
    End Sub

    <Fact>
    Sub ActivatedState_EndsTrialAndHidesLicenseMenu()
        ' "FWT" is the stored activated state.
        RegTrial("FWT")
        CheckCopy()

        Assert.False(IsTrial)
        Assert.False(ShowMainForm().ToolStripDropDownButtonLicense.Visible)
    End Sub

End Class
