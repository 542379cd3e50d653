Public Class Dialog2
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Perform the uninstall
        ' Get the product code that should be in Dialog1
        Process.Start("msiexec", "/x """ + Replace(Dialog1.ProductCode, """", "") + """ /qn")
        Me.Close()
        Dialog1.Close()
    End Sub

End Class
