''' <summary>
''' Trial reminder dialog whose caller sets the four fields before showing it, since Load reads them
''' only once. Continue is disabled once the trial has expired, and each link is shown only when its
''' address isn't blank. The purchase link opens its address and then ends the whole application,
''' while the home page link leaves the form open.
''' </summary>
Public Class frmBuyNow
    Inherits System.Windows.Forms.Form

    Protected Friend strTrialMessage As String
    Protected Friend strPurchaseUrl As String
    Protected Friend strHomePageUrl As String
    Protected Friend blnTrialExpired As Boolean

    Private Sub frmBuyNow_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblTrialMessage.Text = strTrialMessage
        ' Once expired, the only ways out are the purchase link or ending the trial, and both stop
        ' the program.
        If blnTrialExpired Then
            btnContinue.Enabled = False
        Else
            btnContinue.Enabled = True
        End If
        ' A blank or all-space address, such as "  ", trims to length 0 and hides the link.
        If Len(Trim(strPurchaseUrl)) > 0 Then
            LinkLabel1.Visible = True
        Else
            LinkLabel1.Visible = False
        End If
        If Len(Trim(strHomePageUrl)) > 0 Then
            LinkLabel2.Visible = True
            LinkLabel2.Text = strHomePageUrl
        Else
            LinkLabel2.Visible = False
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        System.Diagnostics.Process.Start(strPurchaseUrl)

        ' Ending the program right after this leaves the browser open on the purchase page.
        e.Link.Visited = True

        '  transfer the user to the preapproved e-commerce page
        End

    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked

        System.Diagnostics.Process.Start(strHomePageUrl)

        e.Link.Visited = True

    End Sub

    Private Sub btnContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinue.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' End stops the process at once without raising form closing events.
    ''' </summary>
    Private Sub btnEndTrial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEndTrial.Click
        End
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub lnklabel_New_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

        Dim VersionUrl As String

        VersionUrl = "http://gordosoftware.com/ProdSales/Software/DorneVia2009CSetup.zip"

        System.Diagnostics.Process.Start(VersionUrl)

        e.Link.Visited = True

    End Sub
End Class
