Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Linq

''' <summary>Anteprima e Stampa: the preview shows a page with the form as it stands on screen.</summary>
Public Class AnteprimaTests
    Inherits ModuloAperto

    <Fact>
    Public Sub AnteprimaEStampa_MostraLaPaginaColModulo()
        Scegli(0, 0, 0)
        Ctl(Of RadioButton)("optstandard").PerformClick()
        Calcola("100")
        Disegna()
        Dim pagina As Bitmap = Nothing

        Dim finestre = ConFinestre(Sub() Ctl(Of Button)("Button2").PerformClick(),
                                   Sub(finestra)
                                       Dim documento = CType(finestra, PrintPreviewDialog).Document
                                       Dim anteprima As New PreviewPrintController()
                                       documento.PrintController = anteprima
                                       documento.Print()
                                       pagina = New Bitmap(anteprima.GetPreviewPageInfo().Single().Image)
                                       finestra.Close()
                                   End Sub)

        Assert.IsType(Of PrintPreviewDialog)(finestre.Single())
        ' The yellow of txtuno, the box of the figure, is on the page only if the controls were taken.
        Dim gialli = Aggregate x In Enumerable.Range(0, pagina.Width), y In Enumerable.Range(0, pagina.Height)
                     Where pagina.GetPixel(x, y).ToArgb() = Color.Yellow.ToArgb() Into Count()
        Assert.True(gialli > 100, "pixel gialli: " & gialli)
    End Sub
End Class
