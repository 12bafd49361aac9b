' Stand-in for PowerPacks' PrintForm (Microsoft.VisualBasic.PowerPacks.Printing), which is not to be had here.
' Print draws the form onto one page of a System.Drawing.Printing document and sends it to the printer that
' PrinterSettings names. The page starts from the printer's own defaults (a fresh copy, as PrinterSettings gives
' one on each read), and QueryPageSettings, raised before the page, sets the margins and orientation it prints with.

Namespace Microsoft.VisualBasic.PowerPacks.Printing

    Public Class PrintForm
        Inherits Component

        Public Enum PrintOption
            ClientAreaOnly = 0
            CompatibleModeClientAreaOnly = 1
            FullWindow = 2
        End Enum

        Private settings As New PrinterSettings

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property DocumentName As String
        Public Property Form As Form
        Public Property PrintAction As PrintAction
        Public Property PrintFileName As String

        Public Event QueryPageSettings As QueryPageSettingsEventHandler

        ' The designers set this from resources that hold none; the settings of the default printer then stay.
        Public Property PrinterSettings As PrinterSettings
            Get
                Return settings
            End Get
            Set(value As PrinterSettings)
                If value IsNot Nothing Then settings = value
            End Set
        End Property

        Public Sub Print(printForm As Form, Optional printFormOption As PrintOption = PrintOption.ClientAreaOnly)
            Using image = Capture(printForm, printFormOption = PrintOption.FullWindow), document As New PrintDocument
                ' Mono keeps what was set on DefaultPageSettings; a clone's are the printer's defaults.
                Dim page As New QueryPageSettingsEventArgs(CType(settings.Clone(), PrinterSettings).DefaultPageSettings)
                RaiseEvent QueryPageSettings(Me, page)
                document.DocumentName = DocumentName
                document.PrinterSettings = settings
                ' Mono takes the orientation of the whole job from here, not from the document's own QueryPageSettings.
                document.DefaultPageSettings = page.PageSettings
                document.PrintController = New StandardPrintController
                AddHandler document.PrintPage,
                    Sub(sender, e)
                        ' Image pixels at the screen's resolution, made smaller where the page is too small.
                        Dim area = e.MarginBounds
                        Dim width = image.Width * 100.0F / image.HorizontalResolution
                        Dim height = image.Height * 100.0F / image.VerticalResolution
                        Dim scale = Math.Min(1.0F, Math.Min(area.Width / width, area.Height / height))
                        e.Graphics.DrawImage(image, area.Left, area.Top, width * scale, height * scale)
                    End Sub
                document.Print()
            End Using
        End Sub

        ' The form as it shows on the screen: its client area, or the whole window with its frame.
        Private Shared Function Capture(printForm As Form, fullWindow As Boolean) As Bitmap
            printForm.Refresh()
            Application.DoEvents()
            Dim area = If(fullWindow, printForm.Bounds, printForm.RectangleToScreen(printForm.ClientRectangle))
            Dim image As New Bitmap(area.Width, area.Height)
            Using screen = printForm.CreateGraphics(), g = Graphics.FromImage(image)
                image.SetResolution(screen.DpiX, screen.DpiY)
                g.CopyFromScreen(area.Location, Point.Empty, area.Size)
            End Using
            Return image
        End Function

    End Class

End Namespace
