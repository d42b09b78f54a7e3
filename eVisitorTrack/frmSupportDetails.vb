''' <summary>
''' Shows support contact details read from shared fields on Main and lets the user edit them in a
''' modal frmEditSupportDetails. The labels are refilled from Main both on load and after the editor
''' closes.
''' </summary>
Public Class frmSupportDetails

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' The link's own text is passed to the shell as the target to open, so the Website value
        ' must be something Process.Start can launch.
        System.Diagnostics.Process.Start(LinkLabel1.Text)
    End Sub

    Private Sub frmSupportDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.LoadSupportDetails()
    End Sub

    Private Sub lnk_Edit_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_Edit.LinkClicked
        Dim objUpdate As frmEditSupportDetails
        objUpdate = New frmEditSupportDetails()
        objUpdate.Owner = Me
        ' The editor is prefilled from the labels currently shown rather than from Main.
        objUpdate.txt_company.Text = Me.lbl_Company.Text
        objUpdate.txt_address1.Text = Me.lbl_Address1.Text
        objUpdate.txt_address2.Text = Me.lbl_Address2.Text
        objUpdate.txt_ContactNo.Text = Me.lbl_Phone.Text
        objUpdate.txt_WebSite.Text = Me.LinkLabel1.Text
        objUpdate.ShowDialog()
        ' ShowDialog blocks until the editor closes, so this reload runs afterwards and shows any
        ' values the editor wrote back to Main.
        Me.LoadSupportDetails()
    End Sub
    Sub LoadSupportDetails()
        Me.lbl_Company.Text = Main.SupportingCompanyName
        Me.lbl_Address1.Text = Main.Address1
        Me.lbl_Address2.Text = Main.Address2
        Me.lbl_Phone.Text = Main.CompanyContactNo
        Me.LinkLabel1.Text = Main.Website

    End Sub
End Class
