' Stand-in for PrintForm of the Visual Basic Power Packs (Microsoft.VisualBasic.PowerPacks.Printing),
' which is not to be had here. It draws the form, its client area or its whole window, to a bitmap
' and prints that one page through System.Drawing.Printing.PrintDocument.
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
            Using page As Bitmap = DrawPage(printForm, printFormOption), document As New PrintDocument()
                If PrinterSettings IsNot Nothing Then document.PrinterSettings = PrinterSettings
                document.DocumentName = printForm.Text
                AddHandler document.PrintPage, Sub(sender As Object, e As PrintPageEventArgs) e.Graphics.DrawImage(page, e.MarginBounds.Location)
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

        ' The whole window is drawn first; the client area is then cut out of it where asked.
        Private Shared Function DrawPage(ByVal printForm As Form, ByVal printFormOption As PrintOption) As Bitmap
            Dim window As New Bitmap(printForm.Width, printForm.Height)
            printForm.DrawToBitmap(window, New Rectangle(Point.Empty, printForm.Size))
            If printFormOption <> PrintOption.ClientAreaOnly Then Return window
            Dim clientOrigin As Point = printForm.PointToScreen(Point.Empty)
            Dim clientArea As New Rectangle(clientOrigin.X - printForm.Left, clientOrigin.Y - printForm.Top, printForm.ClientSize.Width, printForm.ClientSize.Height)
            clientArea.Intersect(New Rectangle(Point.Empty, window.Size))
            Using window
                Return window.Clone(clientArea, window.PixelFormat)
            End Using
        End Function

    End Class

End Namespace
