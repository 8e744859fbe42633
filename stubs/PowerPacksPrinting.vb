' Stand-in for Microsoft.VisualBasic.PowerPacks.Printing.PrintForm, which this machine does not
' have: it prints an image of the form through a PrintDocument, to the printer or to a preview.
Namespace Global.Microsoft.VisualBasic.PowerPacks.Printing

    Public Class PrintForm
        Inherits System.ComponentModel.Component

        Public Enum PrintOption
            FullWindow = 1
            ClientAreaOnly = 2
            CompatibleModeFullWindow = 3
            CompatibleModeClientAreaOnly = 4
            Scrollable = 5
        End Enum

        Private m_settings As New System.Drawing.Printing.PrinterSettings
        Private m_image As System.Drawing.Bitmap

        Public Property Form As System.Windows.Forms.Form
        Public Property DocumentName As String = "document"
        Public Property PrintFileName As String
        Public Property PrintAction As System.Drawing.Printing.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        ' A designer value of Nothing keeps the default printer settings.
        Public Property PrinterSettings As System.Drawing.Printing.PrinterSettings
            Get
                Return m_settings
            End Get
            Set(ByVal value As System.Drawing.Printing.PrinterSettings)
                If value IsNot Nothing Then m_settings = value
            End Set
        End Property

        Public Sub Print(ByVal frm As System.Windows.Forms.Form, ByVal options As PrintOption)
            Dim area As System.Drawing.Rectangle = If(options = PrintOption.ClientAreaOnly OrElse options = PrintOption.CompatibleModeClientAreaOnly,
                frm.ClientRectangle, New System.Drawing.Rectangle(0, 0, frm.Width, frm.Height))
            Dim whole As New System.Drawing.Bitmap(frm.Width, frm.Height)
            ' The window is copied from the screen, as the compatible modes do: Mono's DrawToBitmap
            ' draws the form alone, without its controls. Only the part on the screen is copied.
            Dim shown As System.Drawing.Rectangle = System.Drawing.Rectangle.Intersect(frm.Bounds, System.Windows.Forms.Screen.FromControl(frm).Bounds)
            Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(whole)
                g.CopyFromScreen(shown.Location, New System.Drawing.Point(shown.X - frm.Left, shown.Y - frm.Top), shown.Size)
            End Using
            If area.Size = frm.ClientSize Then
                Dim offset As System.Drawing.Point = frm.PointToScreen(System.Drawing.Point.Empty)
                area.Offset(offset.X - frm.Left, offset.Y - frm.Top)
            End If
            m_image = whole.Clone(System.Drawing.Rectangle.Intersect(area, New System.Drawing.Rectangle(0, 0, frm.Width, frm.Height)), whole.PixelFormat)
            Using doc As New System.Drawing.Printing.PrintDocument
                doc.DocumentName = DocumentName
                doc.PrinterSettings = m_settings
                ' The page settings are handed over whole: Mono reads no page setting back while no
                ' printer is installed, but still opens the preview.
                doc.DefaultPageSettings = m_settings.DefaultPageSettings
                AddHandler doc.PrintPage, AddressOf PrintPage
                If PrintAction = System.Drawing.Printing.PrintAction.PrintToPreview Then
                    Using preview As New System.Windows.Forms.PrintPreviewDialog
                        preview.Document = doc
                        preview.ShowDialog()
                    End Using
                Else
                    If PrintAction = System.Drawing.Printing.PrintAction.PrintToFile AndAlso PrintFileName <> "" Then
                        doc.PrinterSettings.PrintToFile = True
                        doc.PrinterSettings.PrintFileName = PrintFileName
                    End If
                    doc.Print()
                End If
            End Using
        End Sub

        Private Sub PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
            Dim bounds As System.Drawing.Rectangle = e.MarginBounds
            Dim scale As Double = Math.Min(1.0, Math.Min(bounds.Width / m_image.Width, bounds.Height / m_image.Height))
            e.Graphics.DrawImage(m_image, bounds.X, bounds.Y, CInt(m_image.Width * scale), CInt(m_image.Height * scale))
            e.HasMorePages = False
        End Sub
    End Class

End Namespace
