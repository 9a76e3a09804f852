' Stand-in for Visual Basic PowerPacks' PrintForm (not to be had here): only the members that
' Form1 uses. Print takes an image of Form as it stands on screen and prints it on one page.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Linq
Imports System.Windows.Forms

Namespace Global.Microsoft.VisualBasic.PowerPacks.Printing

    Public Class PrintForm
        Inherits Component

        Public Property DocumentName As String
        Public Property Form As Form
        Public Property PrintAction As PrintAction
        Public Property PrinterSettings As PrinterSettings
        Public Property PrintFileName As String

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>
        ''' Prints the image of Form, scaled to fit the page margins, through a PrintDocument named
        ''' DocumentName: in a preview window with PrintToPreview, otherwise to the printer.
        ''' </summary>
        Public Sub Print()
            Dim area As Rectangle = Form.RectangleToScreen(Form.ClientRectangle)
            Using immagine As New Bitmap(area.Width, area.Height), documento As New PrintDocument()
                ' Mono's DrawToBitmap draws the form's background alone: the image is taken from the
                ' screen, where the form stands with its controls.
                Using grafica As Graphics = Graphics.FromImage(immagine)
                    grafica.CopyFromScreen(area.Location, Point.Empty, area.Size)
                End Using
                documento.DocumentName = DocumentName
                If PrinterSettings IsNot Nothing Then documento.PrinterSettings = PrinterSettings
                AddHandler documento.PrintPage,
                    Sub(sender As Object, e As PrintPageEventArgs)
                        Dim margini As Rectangle = e.MarginBounds
                        Dim scala As Single = Math.Min(1.0F, Math.Min(margini.Width / immagine.Width, margini.Height / immagine.Height))
                        e.Graphics.DrawImage(immagine, margini.X, margini.Y, immagine.Width * scala, immagine.Height * scala)
                    End Sub
                If PrintAction = PrintAction.PrintToPreview Then
                    Using anteprima As New PrintPreviewDialog()
                        anteprima.Document = documento
                        anteprima.Size = Form.Size
                        ' Mono's preview window does not print from its print button (tag 0): the
                        ' document is sent to the printer here.
                        For Each barra As ToolBar In anteprima.Controls.OfType(Of ToolBar)()
                            AddHandler barra.ButtonClick,
                                Sub(mittente As Object, e As ToolBarButtonClickEventArgs)
                                    If Equals(e.Button.Tag, 0) Then
                                        documento.PrintController = New StandardPrintController()
                                        documento.Print()
                                    End If
                                End Sub
                        Next
                        anteprima.ShowDialog(Form)
                    End Using
                Else
                    documento.Print()
                End If
            End Using
        End Sub
    End Class
End Namespace
