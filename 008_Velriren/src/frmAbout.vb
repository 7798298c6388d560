''' <summary>
''' Builds the about box's text when the form loads and opens a web page when the link label is
''' clicked.
''' </summary>
Public Class frmAbout
    ''' <summary>
    ''' Each statement appends to lblContents.Text, so the order of statements is the order of the
    ''' text; vbCrLf ends a line and a lone vbCrLf leaves a blank line.
    ''' </summary>
    Private Sub frmAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Application.ProductVersion comes from the assembly's version information, so the shown
        ' version follows the build without edits here.
        lblContents.Text = "Velriren version " & Application.ProductVersion & "  - Release" & vbCrLf
        lblContents.Text += vbCrLf
        lblContents.Text += "Warning: This cumputer program is protected by copyright law and international treaties." + vbCrLf
        lblContents.Text += vbCrLf
        lblContents.Text += "Unauthorized reproduction or distribution of this program, or any portion of it, "
        lblContents.Text += "may result in civil and criminial penalties, and will be prosecuted to the maximum extent possible under the law." + vbCrLf

        lblContents.Text += vbCrLf + "This software is provided without warranty of any kind." + vbCrLf
        lblContents.Text += "Velriren inc. will not be liable for any consequential or incidental damage releating to your use of this software." + vbCrLf + vbCrLf
        lblContents.Text += "Enjoy using Velriren." + vbCrLf + vbCrLf + "The Velriren team: Jordan Reed and Casey Lane" + vbCrLf + vbCrLf
        lblContents.Text += "Special thanks to Alex B, Sam K, Robin T," + vbCrLf + "Chris P, Dana W, Morgan H, Terry N" + vbCrLf + " And Jamie R"
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Process.Start with an address hands it to the shell, which opens it in the registered
        ' handler, usually the default browser.
        System.Diagnostics.Process.Start("http://www.vendor.example")

    End Sub

End Class
