' Stand-in for Microsoft.VisualBasic.PowerPacks.Printing.PrintForm, which is not to be had here.
' It prints an image of a form: the form's window is copied from the screen as it stands (so the
' caller lets it repaint first; Mono's DrawToBitmap would draw no child controls), and a
' PrintDocument sends it to the chosen printer with the page setup kept in PrinterSettings, or it is
' written as a PNG file to PrintFileName with PrintAction.PrintToFile.
Namespace Global.Microsoft.VisualBasic.PowerPacks.Printing

    Public Class PrintForm
        Inherits System.ComponentModel.Component

        Public Property DocumentName As String = "document"
        Public Property Form As Form
        Public Property PrintAction As System.Drawing.Printing.PrintAction
        Public Property PrinterSettings As System.Drawing.Printing.PrinterSettings
        Public Property PrintFileName As String

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Public Sub Print()
            Dim area As Rectangle = If(Form.Parent Is Nothing, Form.Bounds, Form.Parent.RectangleToScreen(Form.Bounds))
            ' Only the part of the window that is on the screen can be copied from it.
            area.Intersect(Screen.GetBounds(area))
            Using image As New Bitmap(area.Width, area.Height)
                Using screen As Graphics = Graphics.FromImage(image)
                    screen.CopyFromScreen(area.Location, Point.Empty, area.Size)
                End Using
                If PrintAction = System.Drawing.Printing.PrintAction.PrintToFile Then
                    image.Save(PrintFileName, Imaging.ImageFormat.Png)
                    Return
                End If
                Using document As New System.Drawing.Printing.PrintDocument()
                    document.DocumentName = DocumentName
                    If PrinterSettings IsNot Nothing Then
                        document.PrinterSettings = PrinterSettings
                        document.DefaultPageSettings = PrinterSettings.DefaultPageSettings
                    End If
                    AddHandler document.PrintPage, Sub(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)
                                                       Dim scale = Math.Min(1.0, Math.Min(e.MarginBounds.Width / image.Width, e.MarginBounds.Height / image.Height))
                                                       e.Graphics.DrawImage(image, e.MarginBounds.X, e.MarginBounds.Y, CSng(image.Width * scale), CSng(image.Height * scale))
                                                   End Sub
                    document.Print()
                End Using
            End Using
        End Sub
    End Class
End Namespace
