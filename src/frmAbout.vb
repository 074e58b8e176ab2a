''' <summary>
''' Makes the about window's link labels and picture open fixed web pages: each click handler passes
''' its own address to Process.Start, and the handlers share no state and need no call order.
''' </summary>
Public Class frmAbout

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' The clicked-link details in e are ignored, so any link area on this label opens the same
        ' page.
        System.Diagnostics.Process.Start("http://blog.halloway.example/")
    End Sub

    'picLightning aka lightning_icon.ico
    Private Sub picLightning_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picLightning.Click
        ' A Click handler lets the picture act as a link.
        System.Diagnostics.Process.Start("http://www.contosolabs.example")
    End Sub

    'Twitter
    Private Sub lblTwitter_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblTwitter.LinkClicked
        System.Diagnostics.Process.Start("http://twitter.com/#!/contoso_labs")
    End Sub

    'Facebook
    Private Sub lblFacebook_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblFacebook.LinkClicked
        System.Diagnostics.Process.Start("http://www.facebook.com/pages/Contoso-Labs/000000000000000")
    End Sub

    'YouTube
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        System.Diagnostics.Process.Start("http://www.youtube.com/user/ContosoLabs?feature=mhum")
    End Sub
End Class
