''' <summary>
''' Shows product details and trial status, and turns a typed key into an activated license. Load
''' fills the fixed product labels once, while Activated rewrites the trial label each time the
''' window gains focus. When DataActions.ValidateKey accepts a key, the form calls
''' DataActions.RegTrial, clears DataActions.IsTrial and closes. Every handler swallows exceptions
''' silently, so a failure shows no message.
''' </summary>
Class FormLicenseActivation
    Private Sub FormLicenseActivation_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Try
            TextBoxLicenseKey.Focus()

            ' A value of 0 shows expiry, 1 takes the singular "Day", and any other value,
            ' negatives included, falls to the plural branch, e.g. 5 gives "(5 Days Left)".
            If DataActions.DL = 0 Then
                LabelTrialCount.Text = "(Trial Expired)"

            ElseIf DataActions.DL = 1 Then
                LabelTrialCount.Text = "(" & DataActions.DL & " Day Left)"

            Else
                LabelTrialCount.Text = "(" & DataActions.DL & " Days Left)"
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FormLicenseActivation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            SetProductData()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ButtonActivateLicense_Click(sender As Object, e As EventArgs) Handles ButtonActivateLicense.Click
        Try
            ' Trim makes a key of only spaces count as empty, but the untrimmed text is what gets
            ' validated.
            If Trim(TextBoxLicenseKey.Text) = String.Empty Then
                MsgBox("Please, enter your License Key.", vbInformation + vbOKOnly, "License Activation")

            Else

                If DataActions.ValidateKey(TextBoxLicenseKey.Text) = True Then
                    ' The form closes only on this path; an invalid key leaves it open.
                    DataActions.RegTrial("FWT")
                    DataActions.IsTrial = False
                    MsgBox("License Activated Successfully.", vbInformation + vbOKOnly, "License Activation")
                    Me.Close()

                Else
                    MsgBox("Invalid License Key.", vbCritical + vbOKOnly, "License Activation")
                End If

            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ButtonBuyLicense_Click(sender As Object, e As EventArgs) Handles ButtonBuyLicense.Click
        Try
            ' The stored value goes to the shell's default handler.
            Process.Start(DataActions.__Purchase)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ButtonContactSupport_Click(sender As Object, e As EventArgs) Handles ButtonContactSupport.Click
        Try
            Process.Start(DataActions.__Contact)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LinkLabelWebsite_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelWebsite.LinkClicked
        Try
            Process.Start(DataActions.__ProductWebsite)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SetProductData()
        Try
            LabelProductName.Text = DataActions.__ProductName
            LabelVersion.Text = "Version " & DataActions.__Version
            LabelCopyright.Text = DataActions.__Copyright
            LinkLabelWebsite.Text = DataActions.__ProductWebsite
            ' TD is joined as it stands, e.g. 30 gives "Fully-Functional 30 Days Free Trial".
            LabelFreeForPersonalUse.Text = "Fully-Functional " & DataActions.TD & " Days Free Trial"

        Catch ex As Exception

        End Try
    End Sub
End Class
