Imports System.Drawing.Printing

''' <summary>
''' Prints a chart window: the picture of the form, scaled to fit the page's margins.
''' </summary>
Friend Module FormPrinter

    ''' <summary>Where the pages go; Nothing for the default printer.</summary>
    Friend PrintController As PrintController

    Friend Sub PrintForm(ByVal form As Form)
        Using picture As New Bitmap(form.ClientSize.Width, form.ClientSize.Height), document As New PrintDocument()
            form.DrawToBitmap(picture, New Rectangle(Point.Empty, picture.Size))
            If PrintController IsNot Nothing Then document.PrintController = PrintController
            AddHandler document.PrintPage,
                Sub(sender As Object, e As PrintPageEventArgs)
                    Dim scale As Single = Math.Min(e.MarginBounds.Width / picture.Width, e.MarginBounds.Height / picture.Height)
                    e.Graphics.DrawImage(picture, e.MarginBounds.Left, e.MarginBounds.Top, picture.Width * scale, picture.Height * scale)
                End Sub
            document.Print()
        End Using
    End Sub

End Module
