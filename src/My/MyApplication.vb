' Handles application startup: runs a check on first launch, and shows the main form again when
' another launch is redirected here.
Namespace My
    Partial Friend Class MyApplication
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            ' Any exception from the check is swallowed, so startup always continues.
            Try
                DataActions.CheckCopy()
            Catch ex As Exception

            End Try
        End Sub

        Private Sub MyApplication_StartupNextInstance(sender As Object, e As ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
            ' The main form stays hidden while the license activation form is open.
            If Not My.Forms.FormLicenseActivation.Visible Then MainForm.Visible = True
        End Sub

    End Class
End Namespace
