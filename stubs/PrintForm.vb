' Stand-in for PrintForm of the Visual Basic Power Packs (Microsoft.VisualBasic.PowerPacks.Printing),
' which is not to be had here. It copies the form, its client area or its whole window, from the
' screen to a bitmap and prints that one page through System.Drawing.Printing.PrintDocument.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.PowerPacks.Printing

    Public Class PrintForm
        Inherits Component

        Public Enum PrintOption
            CompatibleModeFullWindow = 1
            ClientAreaOnly = 2
            FullWindow = 3
        End Enum

        Public Property Form As Form
        Public Property PrintAction As PrintAction = PrintAction.PrintToPrinter
        Public Property PrinterSettings As PrinterSettings
        Public Property PrintFileName As String

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Sub Print(ByVal printForm As Form, ByVal printFormOption As PrintOption)
            Using page As Bitmap = CopyPage(printForm, printFormOption), document As New PrintDocument()
                If PrinterSettings IsNot Nothing Then document.PrinterSettings = PrinterSettings
                document.DocumentName = printForm.Text
                AddHandler document.PrintPage,
                    Sub(sender As Object, e As PrintPageEventArgs)
                        ' At 96 pixels an inch, made smaller where it is larger than the margins.
                        Dim width As Single = page.Width * 100.0F / 96
                        Dim height As Single = page.Height * 100.0F / 96
                        Dim scale As Single = Math.Min(1.0F, Math.Min(e.MarginBounds.Width / width, e.MarginBounds.Height / height))
                        e.Graphics.DrawImage(page, e.MarginBounds.X, e.MarginBounds.Y, width * scale, height * scale)
                    End Sub
                Select Case PrintAction
                    Case PrintAction.PrintToPreview
                        Using preview As New PrintPreviewDialog()
                            preview.Document = document
                            preview.ShowDialog(printForm)
                        End Using
                    Case PrintAction.PrintToFile
                        document.PrinterSettings.PrintToFile = True
                        document.PrinterSettings.PrintFileName = PrintFileName
                        document.Print()
                    Case Else
                        document.Print()
                End Select
            End Using
        End Sub

        ' The form is copied from the screen as it shows once it has repainted: its whole window, or
        ' only its client area.
        Private Shared Function CopyPage(ByVal printForm As Form, ByVal printFormOption As PrintOption) As Bitmap
            printForm.Refresh()
            Application.DoEvents()
            Dim area As Rectangle = printForm.Bounds
            If printFormOption = PrintOption.ClientAreaOnly Then area = printForm.RectangleToScreen(printForm.ClientRectangle)
            Dim page As New Bitmap(area.Width, area.Height)
            Using g As Graphics = Graphics.FromImage(page)
                g.CopyFromScreen(area.Location, Point.Empty, area.Size)
            End Using
            Return page
        End Function

    End Class

End Namespace
