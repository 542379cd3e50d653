Imports System.ComponentModel
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Each test gets its own instance, so each has its own temporary .pllset path, which Dispose
''' deletes afterwards.
''' </summary>
Public Class FileTests
    Implements IDisposable

    Private ReadOnly file As String = Path.Combine(Path.GetTempPath(), "soltedor" & Guid.NewGuid().ToString("N") & ".pllset")

    Public Sub Dispose() Implements IDisposable.Dispose
        IO.File.Delete(file)
    End Sub

    ' Raises a file dialog's FileOk as the dialog does when the user accepts a file.
    Private Shared Sub Accept(dialog As FileDialog, name As String)
        dialog.FileName = name
        ' OnFileOk is not public, so reflection calls it. The form's FileOk handling then runs as
        ' if the user had accepted the name.
        GetType(FileDialog).GetMethod("OnFileOk", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(dialog, {New CancelEventArgs()})
    End Sub

    Private Sub SaveDesign(form As Form46, n As Integer, reg5 As Byte)
        form.settings.N = n
        ' With AutoWrite off, setting register 5 changes only the held value that the save then
        ' stores.
        form.Regs6946.AutoWrite = False
        form.Regs6946(5) = reg5
        Accept(form.SaveFileDialog1, file)
    End Sub

    <Fact>
    Public Sub SavedSettingsLoadBackThroughTheDialogAndReachThePart()
        WithMainWindow(DialogResult.OK,
            Sub(form)
                SaveDesign(form, 321, &H5A)
                form.settings.N = 100
                form.Regs6946(5) = 0
                ' N and register 5 are both changed after saving. Loading the file must restore N
                ' to 321 and bring &H5A back into Held(5).
                Accept(form.OpenFileDialog1, file)
                Assert.Equal(321, form.settings.N)
                Assert.Equal(&H5A, CInt(Held(5)))
            End Sub)
    End Sub

    <Fact>
    Public Sub ASettingsFileNamedAtStartLoads()
        WithMainWindow(DialogResult.OK, Sub(form) SaveDesign(form, 456, 0))
        ' The first window saves the file. The second receives the file name as a start argument
        ' and must come up with N = 456.
        WithMainWindow(DialogResult.OK, Sub(form) Assert.Equal(456, form.settings.N), file)
    End Sub

    <Fact>
    Public Sub AFileThatIsNoSettingsFileGivesAMessageAndKeepsTheDesign()
        IO.File.WriteAllText(file, "not settings")
        Dim texts = WithMainWindow(DialogResult.OK,
            Sub(form)
                Dim n As Integer = form.settings.N
                Accept(form.OpenFileDialog1, file)
                ' A file that is not a settings file leaves N unchanged and the window open. The
                ' error text is collected in texts.
                Assert.Equal(n, form.settings.N)
                Assert.True(form.Visible)
            End Sub)
        Assert.Contains("Unable to open file for reading...", texts)
    End Sub

End Class
