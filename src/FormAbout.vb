''' <summary>
''' Fills an About dialog from product fields and the license state on load, opens the website
''' through the shell when the link is clicked, and closes on OK; every handler silently swallows
''' exceptions.
''' </summary>
Friend Class FormAbout

    ' user events and control events 
    Private Sub ButtonOk_Click(sender As Object, e As EventArgs) Handles ButtonOk.Click
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ' form events

    Private Sub FormAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            SetProductData()
        Catch ex As Exception
        End Try
    End Sub

    ' other subroutine

    Private Sub LableWebsite_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabelWebsite.LinkClicked
        Try
            ' Starts the site address through the shell, which opens it with its default handler.
            Process.Start(__ProductWebsite)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub SetProductData()
        Try
            Me.Text = "About"
            LabelProductName.Text = __ProductName
            LabelVersion.Text = "Version " & __Version
            LabelCopyright.Text = __Copyright
            LinkLabelWebsite.Text = __ProductWebsite

            ' An exception on any earlier line skips this, leaving the license label unset.
            If IsTrial Then
                LabelLicenseName1.Text = "Trial"
            Else
                LabelLicenseName1.Text = "Activated"
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
