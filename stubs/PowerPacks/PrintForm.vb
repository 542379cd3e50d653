' Stands in for Microsoft.VisualBasic.PowerPacks.Printing.PrintForm: prints a picture of a form.
Namespace Microsoft.VisualBasic.PowerPacks.Printing
    Public Class PrintForm
        Inherits Component

        Public Enum PrintOption
            FullWindow
        End Enum

        Public Property Form As Form
        Public Property DocumentName As String
        Public Property PrintAction As PrintAction
        Public Property PrinterSettings As PrinterSettings
        Public Property PrintFileName As String

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ' Draws the whole window as the screen shows it (Mono's DrawToBitmap leaves out the child
        ' controls; a part off the screen stays blank), shrunk to fit within the margins if needed, on one page.
        Public Sub Print(ByVal frm As Form, ByVal opt As PrintOption)
            Dim window As Rectangle = frm.RectangleToScreen(frm.ClientRectangle)
            ' A menu or dialog just closed leaves the screen, and the window repaints, before the copy.
            For i As Integer = 1 To 10
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            Next
            Dim bmp As New Bitmap(window.Width, window.Height)
            Dim shown As Rectangle = Rectangle.Intersect(window, Screen.FromControl(frm).Bounds)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.CopyFromScreen(shown.Location, New Point(shown.X - window.X, shown.Y - window.Y), shown.Size)
            End Using
            Using doc As New PrintDocument
                doc.DocumentName = DocumentName
                If PrinterSettings IsNot Nothing Then
                    doc.PrinterSettings = PrinterSettings
                    doc.DefaultPageSettings = CType(PrinterSettings.DefaultPageSettings.Clone(), PageSettings)
                End If
                AddHandler doc.PrintPage, Sub(s As Object, e As PrintPageEventArgs)
                                              Dim r As Rectangle = e.MarginBounds
                                              Dim f As Double = Math.Min(1, Math.Min(r.Width / bmp.Width, r.Height / bmp.Height))
                                              e.Graphics.DrawImage(bmp, r.X, r.Y, CSng(bmp.Width * f), CSng(bmp.Height * f))
                                          End Sub
                If PrintAction = PrintAction.PrintToPreview Then
                    ' Mono's preview draws the paper upright whatever the orientation, so a landscape
                    ' page is handed to it as paper turned on its side.
                    With doc.DefaultPageSettings
                        If .Landscape Then
                            .PaperSize = New PaperSize(.PaperSize.PaperName, .PaperSize.Height, .PaperSize.Width)
                            .Landscape = False
                        End If
                    End With
                    Using dlg As New PrintPreviewDialog
                        dlg.Document = doc
                        dlg.ShowDialog()
                    End Using
                Else
                    If PrintAction = PrintAction.PrintToFile Then
                        doc.PrinterSettings.PrintToFile = True
                        doc.PrinterSettings.PrintFileName = PrintFileName
                    End If
                    doc.Print()
                End If
            End Using
            bmp.Dispose()
        End Sub
    End Class
End Namespace
