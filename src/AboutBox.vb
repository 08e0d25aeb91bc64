Public Class AboutBox

    ' Product and version come from the assembly information
    Private Sub AboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "About " & My.Application.Info.ProductName
        LabelProductName.Text = My.Application.Info.ProductName
        LabelVersion.Text = "Version " & My.Application.Info.Version.ToString
    End Sub

End Class
