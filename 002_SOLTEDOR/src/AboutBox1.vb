''' <summary>
''' Shows the about window: on load it fills the title and label from the application's assembly
''' information, and OK closes it.
''' </summary>
Public NotInheritable Class AboutBox1

    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With My.Application.Info
            Me.Text = "About " & .Title
            InfoLabel.Text = .ProductName & vbCrLf & "Version " & .Version.ToString & vbCrLf & .Copyright & vbCrLf & vbCrLf & .Description
        End With
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
