Public NotInheritable Class AboutBox1

    ''' <summary>
    ''' Shows the program's title and version from the assembly information.
    ''' </summary>
    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "关于 " & My.Application.Info.Title
        Me.LabelProductName.Text = My.Application.Info.Title
        Me.LabelVersion.Text = "版本 " & My.Application.Info.Version.ToString
    End Sub

End Class
