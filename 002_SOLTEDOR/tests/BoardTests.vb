Imports System.Windows.Forms
Imports Xunit

Public Class BoardTests

    <Fact>
    Public Sub StartFindsTheBoardAndReadsTheRegisters()
        Dim texts = WithMainWindow(DialogResult.OK,
            Sub(form)
                Assert.True(form.LOCKBox.Checked)
            End Sub)
        Assert.Equal({"A DC590 and OBDEREN694x were found!"}, texts)
    End Sub

End Class
