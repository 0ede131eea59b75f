''' <summary>
''' Shows the program's about dialog. On load it fills the window title and labels from the
''' assembly's info, and the OK button closes it.
''' </summary>
Public NotInheritable Class AboutBox1

    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Name, version, copyright and description come from the assembly's info.
        Me.Text = "About " & My.Application.Info.ProductName
        LabelProductName.Text = My.Application.Info.ProductName
        LabelVersion.Text = "Version " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor
        LabelCopyright.Text = My.Application.Info.Copyright
        TextBoxDescription.Text = My.Application.Info.Description
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
