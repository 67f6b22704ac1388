''' <summary>
''' Fills the about box's title and labels from the assembly's product name, version and description
''' when it loads, and closes when OK is clicked.
''' </summary>
Public Class frmAbout

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "About " & My.Application.Info.ProductName
        lbProductName.Text = My.Application.Info.ProductName
        lbVersion.Text = "Version " & My.Application.Info.Version.ToString
        lbDescription.Text = My.Application.Info.Description
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub
End Class
