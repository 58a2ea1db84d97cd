''' <summary>
''' Fills the About box's labels with the running application's product name and version.
''' </summary>
Public Class FrmAbout
    Private Sub FrmAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.LblProductName.Text = Application.ProductName
        Me.LblVersion.Text = "Version " & Application.ProductVersion
    End Sub
End Class
