Imports System.Diagnostics
Imports System.IO
Imports System.Linq

''' <summary>Salva PdF: the click of the hidden Button1 writes the result as a PDF file.</summary>
Public Class SalvaPdfTests
    Inherits ModuloAperto

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own random temp folder. The
    ''' empty-folder check then sees only that test's files.
    ''' </summary>
    Private ReadOnly cartella As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName

    ''' <summary>Raises Button1's Click and answers the file dialog with nome, or cancels it when nome is Nothing.</summary>
    Private Sub Salva(nome As String)
        ' PerformClick raises Click only when the button can be selected, and a hidden button
        ' cannot, so OnClick is invoked through reflection.
        Dim clic = GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim finestre = ConFinestre(Sub() clic.Invoke(Ctl(Of Button)("Button1"), New Object() {EventArgs.Empty}),
                                   Sub(dialogo)
                                       If nome Is Nothing Then
                                           CType(dialogo.CancelButton, Button).PerformClick()
                                       Else
                                           ' The dialog's active control is taken as the file-name
                                           ' box, and the full path inside the test folder is
                                           ' typed there.
                                           dialogo.ActiveControl.Text = Path.Combine(cartella, nome)
                                           CType(dialogo.AcceptButton, Button).PerformClick()
                                       End If
                                   End Sub)
        ' Single proves exactly one window opened, and its title proves it was the save dialog.
        Assert.Equal("Salva in PdF", finestre.Single().Text)
    End Sub

    Private Shared Function Testo(file As String) As String
        ' The "-" sends pdftotext's output to standard output, and reading it as UTF-8 keeps the €
        ' sign intact. The quotes keep a path with spaces as one argument.
        Dim info As New ProcessStartInfo("pdftotext", """" & file & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Text.Encoding.UTF8}
        Using programma = Process.Start(info)
            Return programma.StandardOutput.ReadToEnd()
        End Using
    End Function

    <Fact>
    Public Sub SalvaPdf_ScriveIlRisultatoEAggiungeLEstensione()
        Scegli(0, 1, 0)
        Calcola("100", "10000")

        ' The name is given without an extension but read back as listino.pdf, so the save must
        ' add ".pdf".
        Salva("listino")

        ' Lines are split on line feeds with empty ones dropped, and Assert.Contains on the array
        ' needs each expected text to match a whole line.
        Dim righe = Testo(Path.Combine(cartella, "listino.pdf")).Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        For Each atteso In {"Macchine agricole", "Telescopici", "CV", "100", "Kg", "10000",
                            "Prezzo di riferimento € 127.957,00 - " & Date.Today.ToLongDateString(), Date.Today.ToLongDateString()}
            Assert.Contains(atteso, righe)
        Next
    End Sub

    <Fact>
    Public Sub SalvaPdf_SecondaMisuraZero_LasciaLaRigaVuota()
        Scegli(0, 0, 0)
        Ctl(Of RadioButton)("optcvt").PerformClick()
        Calcola("100")

        ' A name already ending in .pdf must be used as is, since the file is read back as
        ' cvt.pdf.
        Salva("cvt.pdf")

        Dim contenuto = Testo(Path.Combine(cartella, "cvt.pdf"))
        Assert.Contains("98.492,00", contenuto)
        ' With no second figure, its row stays blank instead of showing the text Label2.
        Assert.DoesNotContain("Label2", contenuto)
    End Sub

    <Fact>
    Public Sub SalvaPdf_Annullato_NonScriveNulla()
        ' Cancelling the dialog must leave the test's folder empty.
        Salva(Nothing)
        Assert.Empty(Directory.GetFiles(cartella))
    End Sub
End Class
