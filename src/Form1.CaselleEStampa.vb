' Checks the value typed into txtuno against a range picked by the two combo boxes, the option
' buttons and CBreversibile, filters keystrokes in txtuno and txtdue, and outputs the current
' selections either through PrintForm1's preview or as a one-page PDF saved where the user
' chooses. Each KeyDown handler sets the shared nonNumberEntered flag and the matching KeyPress
' handler reads it, so a key is judged in KeyDown before KeyPress can swallow its character. The
' Validated handler empties txtuno, and in most branches prnlistino too, when the value is out of
' range. The PDF export reads label, combo and text box contents and draws them at fixed
' positions.
Imports System.Drawing.Printing 'per la stampa nella finestra anteprima di stampa 
Imports System.Drawing.Drawing2D

Imports PdfSharp
Imports PdfSharp.Pdf
Imports PdfSharp.Drawing

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form

#Region "implementazioni al codice"
    ''' <summary>
    ''' Runs when focus leaves txtuno after validation. The branch is chosen by the pair of
    ''' SelectedIndex values of cmbPrimaselez and cmbsecondascelta, then by the checked options;
    ''' inside each If/ElseIf chain only the first matching condition runs. Pairs not listed here,
    ''' such as cmbPrimaselez at index 1, leave the value unchecked.
    ''' </summary>
    Private Sub txtuno_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtuno.Validated
        ' Empty or non-numeric text leaves before any check, so every CDbl below gets text
        ' IsNumeric accepted. Both use the current culture: where the decimal separator is a
        ' comma, "3,7" reads as 3.7.
        If Not IsNumeric(txtuno.Text) Then Exit Sub

        ' This branch rejects with <= and >=, so the bounds themselves fail. With standard and
        ' cabina, 48 is rejected but 48.5 passes, and 135.9 passes but 136 fails.
        If cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 0 Then
            If optstandard.Checked = True And optcabina.Checked = True And CDbl(txtuno.Text) <= 48 Then
                MessageBox.Show("Il valore imputato non deve essere maggiore o uguale a 48CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optstandard.Checked = True And optcabina.Checked = True And CDbl(txtuno.Text) >= 136 Then 'cabbina
                MessageBox.Show("Il valore imputato non deve essere minore uguale a 136CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optstandard.Checked = True And optnocabina.Checked = True And CDbl(txtuno.Text) <= 35 Then
                MessageBox.Show("Il valore imputato non deve essere minore uguale a 35CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optstandard.Checked = True And optnocabina.Checked = True And CDbl(txtuno.Text) >= 114 Then
                MessageBox.Show("Il valore imputato non deve essere minore uguale a 114CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optpowershift.Checked = True And CDbl(txtuno.Text) <= 72 Then
                MessageBox.Show("Il valore imputato non deve essere maggiore uguale a 72CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optpowershift.Checked = True And CDbl(txtuno.Text) >= 265 Then 'standard
                MessageBox.Show("Il valore imputato non deve essere minore uguale a 265CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optcvt.Checked = True And CDbl(txtuno.Text) <= 72 Then
                MessageBox.Show("ll valore imputato non deve essere maggiore uguale a 72CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optcvt.Checked = True And CDbl(txtuno.Text) >= 620 Then
                MessageBox.Show("ll valore imputato non deve essere maggiore uguale a 620CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            End If
        ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 1 Then
            ' With the second choice at index 1, only optcvt is constrained: values must lie
            ' strictly between 160 and 517. Other transmissions pass unchecked.
            If optcvt.Checked = True And CDbl(txtuno.Text) <= 160 Then
                MessageBox.Show("ll valore imputato non deve essere maggiore uguale a 160CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optcvt.Checked = True And CDbl(txtuno.Text) >= 517 Then
                MessageBox.Show("ll valore imputato non deve essere maggiore uguale a 517CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            End If
        ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 2 Then
            ' From here on the tests use < and >, so the bounds are accepted: 72 and 112 pass,
            ' 71.9 fails. optcabina is tested before optcvt, so when both are checked the 72–112
            ' range wins.
            If optcabina.Checked = True And CDbl(txtuno.Text) < 72 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 72CV e 112CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optcabina.Checked = True And CDbl(txtuno.Text) > 112 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 72CV e 112CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optcvt.Checked = True And CDbl(txtuno.Text) < 68 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 68CV e 107CV")
                txtuno.Text = ""
            ElseIf optcvt.Checked = True And CDbl(txtuno.Text) > 107 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 68CV e 107CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optnocabina.Checked = True And CDbl(txtuno.Text) < 38 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 38CV e 107CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optnocabina.Checked = True And CDbl(txtuno.Text) > 107 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 38CV e 107CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            End If

        ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 3 Then
            ' CBreversibile selects the range set. When it is checked, cvt allows 38–98 and other
            ' transmissions 49–98, whatever the cabin option. These branches empty only txtuno and
            ' leave prnlistino as it is.
            If CBreversibile.Checked = True Then
                If optcvt.Checked = True And optnocabina.Checked = True And CDbl(txtuno.Text) < 38 Then
                    MessageBox.Show("Il valore imputato deve essere compreso tra 38CV e 98CV")
                    txtuno.Text = ""
                ElseIf optcvt.Checked = True And optnocabina.Checked = True And CDbl(txtuno.Text) > 98 Then
                    MessageBox.Show("Il valore imputato deve essere compreso tra 38CV e 98CV")
                    txtuno.Text = ""
                ElseIf optcvt.Checked = True And optcabina.Checked = True And CDbl(txtuno.Text) < 38 Then
                    MessageBox.Show("Il valore imputato deve essere compreso tra 38CV e 98CV")
                    txtuno.Text = ""
                ElseIf optcvt.Checked = True And optcabina.Checked = True And CDbl(txtuno.Text) > 98 Then
                    MessageBox.Show("Il valore imputato deve essere compreso tra 38CV e 98CV")
                    txtuno.Text = ""
                ElseIf optcvt.Checked = False And optnocabina.Checked = True And CDbl(txtuno.Text) < 49 Then
                    MessageBox.Show("Il valore imputato deve essere compreso tra 49CV e 98CV")
                    txtuno.Text = ""
                ElseIf optcvt.Checked = False And optnocabina.Checked = True And CDbl(txtuno.Text) > 98 Then
                    MessageBox.Show("Il valore imputato deve essere compreso tra 49CV e 98CV")
                    txtuno.Text = ""
                ElseIf optcvt.Checked = False And optcabina.Checked = True And CDbl(txtuno.Text) < 49 Then
                    MessageBox.Show("Il valore imputato deve essere compreso tra 49CV e 98CV")
                    txtuno.Text = ""
                ElseIf optcvt.Checked = False And optcabina.Checked = True And CDbl(txtuno.Text) > 98 Then
                    MessageBox.Show("Il valore imputato deve essere compreso tra 49CV e 98CV")
                    txtuno.Text = ""
                End If

            ElseIf CBreversibile.Checked = False Then
                ' When CBreversibile is unchecked, only non-cvt choices are tested, for 20–98.
                ' With optcvt checked, any numeric value passes.
                If optcvt.Checked = False And optnocabina.Checked = True And CDbl(txtuno.Text) < 20 Then
                    MessageBox.Show("Il valore imputato deve essere compreso tra 20CV e 98CV")
                    txtuno.Text = ""
                ElseIf optcvt.Checked = False And optnocabina.Checked = True And CDbl(txtuno.Text) > 98 Then
                    MessageBox.Show("Il valore imputato deve essere compreso tra 20CV e 98CV")
                    txtuno.Text = ""
                ElseIf optcvt.Checked = False And optcabina.Checked = True And CDbl(txtuno.Text) < 20 Then
                    MessageBox.Show("Il valore imputato deve essere compreso tra 20CV e 98CV")
                    txtuno.Text = ""
                ElseIf optcvt.Checked = False And optcabina.Checked = True And CDbl(txtuno.Text) > 98 Then
                    MessageBox.Show("Il valore imputato deve essere compreso tra 20CV e 98CV")
                    txtuno.Text = ""
                End If
            End If
        ElseIf cmbPrimaselez.SelectedIndex = 0 And cmbsecondascelta.SelectedIndex = 4 Then
            ' optgomma is tested first and ignores the cabin options, so it always gets 310–674.
            ' The 75–133 steel ranges apply only when optgomma is not checked.
            If optgomma.Checked = True And CDbl(txtuno.Text) < 310 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 310CV e 674CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optgomma.Checked = True And CDbl(txtuno.Text) > 674 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 310CV e 674CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optcabina.Checked = True And optacciaio.Checked = True And CDbl(txtuno.Text) < 75 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 75CV e 133CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optcabina.Checked = True And optacciaio.Checked = True And CDbl(txtuno.Text) > 133 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 75CV e 133CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optnocabina.Checked = True And optacciaio.Checked = True And CDbl(txtuno.Text) < 75 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 75CV e 133CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optnocabina.Checked = True And optacciaio.Checked = True And CDbl(txtuno.Text) > 133 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 75CV e 133CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            End If
        ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 0 Then
            ' optfissa allows 167–790 and optautolivellante 258–381, both bounds inclusive.
            ' optfissa is tested first, so if both were checked its range would apply.
            If optfissa.Checked = True And CDbl(txtuno.Text) < 167 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 167CV e 790CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optfissa.Checked = True And CDbl(txtuno.Text) > 790 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 167CV e 790CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optautolivellante.Checked = True And CDbl(txtuno.Text) < 258 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 258 e 381 CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optautolivellante.Checked = True And CDbl(txtuno.Text) > 381 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 258 e 381 CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            End If

        ElseIf cmbPrimaselez.SelectedIndex = 2 And cmbsecondascelta.SelectedIndex = 1 Then

            ' Units differ by option: metres for optfrumento, rows for optmais, kilograms for
            ' optgirasole. The 3.7 and 10.7 bounds need a decimal, which the key filter allows
            ' through the comma key. For example, "3,6" becomes 3.6 and is rejected.
            If optfrumento.Checked = True And CDbl(txtuno.Text) < 3.7 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 3,7m file e 10,7m")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optfrumento.Checked = True And CDbl(txtuno.Text) > 10.7 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 3,7m file e 10,7m")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optmais.Checked = True And CDbl(txtuno.Text) < 4 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 4 file e 12 file")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optmais.Checked = True And CDbl(txtuno.Text) > 12 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 4 file e 12 file")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optgirasole.Checked = True And CDbl(txtuno.Text) < 1200 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 1200kg e 2500kg")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optgirasole.Checked = True And CDbl(txtuno.Text) > 2500 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 1200kg e 2500kg")
                txtuno.Text = ""
                prnlistino.Text = ""
            End If
        ElseIf cmbPrimaselez.SelectedIndex = 3 And cmbsecondascelta.SelectedIndex = 0 Then
            ' optsemoventi is limited to 60–175 and opttrainate to 450–5200, both inclusive.
            If optsemoventi.Checked = True And CDbl(txtuno.Text) < 60 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 60Cv e 175CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf optsemoventi.Checked = True And CDbl(txtuno.Text) > 175 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 60Cv e 175CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf opttrainate.Checked = True And CDbl(txtuno.Text) < 450 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 450kg e 5200kg")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf opttrainate.Checked = True And CDbl(txtuno.Text) > 5200 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 450kg e 5200kg")
                txtuno.Text = ""
                prnlistino.Text = ""
            End If
        ElseIf cmdscelta.SelectedIndex = 0 And cmbPrimaselez.SelectedIndex = 4 And cmbsecondascelta.SelectedIndex = 0 Then

            ' Accepted range is 408 to 1156 inclusive, whatever the option buttons are.
            If CDbl(txtuno.Text) < 408 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 408CV e 1156CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            ElseIf CDbl(txtuno.Text) > 1156 Then
                MessageBox.Show("Il valore imputato deve essere compreso tra 408CV e 1156CV")
                txtuno.Text = ""
                prnlistino.Text = ""
            End If

        End If

    End Sub

    ''' <summary>
    ''' KeyPress follows the KeyDown of the same key. Setting Handled stops the character from
    ''' reaching the box, so rejected keys never change the text.
    ''' </summary>
    Private Sub txtuno_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtuno.KeyPress
        If Me.nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Resets the flag on every key, so a rejected key does not block the next one. Top-row digits,
    ''' keypad digits, the comma key and Backspace are accepted; period, minus, space and letters
    ''' set the flag. Keys such as Delete and the arrows raise no KeyPress, so the flag has no
    ''' effect on them.
    ''' </summary>
    Private Sub txtuno_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtuno.KeyDown
        Me.nonNumberEntered = False
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Oemcomma Then
                    If e.KeyCode <> Keys.Back Then
                        Me.nonNumberEntered = True
                    End If
                End If
            End If
        End If
        ' Runs after the key tests so it can override them. For example, Shift+1 passes as digit 1
        ' above but is marked here, blocking the symbol on that key. The comparison is with the
        ' whole modifier set, so it matches Shift held alone.
        If System.Windows.Forms.Control.ModifierKeys = Keys.Shift Then
            Me.nonNumberEntered = True
        End If
    End Sub
    ''' <summary>
    ''' Same filter for txtdue, writing the same flag as txtuno. This works because each KeyDown
    ''' resets the flag before its own KeyPress reads it.
    ''' </summary>
    Private Sub txtdue_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtdue.KeyDown
        Me.nonNumberEntered = False
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Oemcomma Then
                    If e.KeyCode <> Keys.Back Then
                        Me.nonNumberEntered = True
                    End If
                End If
            End If
        End If
        If System.Windows.Forms.Control.ModifierKeys = Keys.Shift Then
            Me.nonNumberEntered = True
        End If
    End Sub
    ''' <summary>
    ''' Drops the character when txtdue's KeyDown marked it as non-numeric.
    ''' </summary>
    Private Sub txtdue_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtdue.KeyPress
        If Me.nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

#End Region

#Region "stampa"
    ''' <summary>
    ''' Draws Label1, txtuno and cmbPrimaselez on one row at x 100, 120 and 140 in the page's
    ''' graphics units, then PictureBox2's image scaled into a 100×50 box. PictureBox2 must hold an
    ''' image, since DrawImage rejects Nothing.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        e.Graphics.DrawString(Label1.Text, (Label1.Font), Brushes.Black, New Point(100, 100))
        e.Graphics.DrawString(txtuno.Text, txtuno.Font, Brushes.Black, New Point(120, 100))
        e.Graphics.DrawString(cmbPrimaselez.Text, cmbPrimaselez.Font, Brushes.Black, New Point(140, 100))
        e.Graphics.DrawImage(PictureBox2.Image, 120, 150, 100, 50)

    End Sub
    ''' <summary>
    ''' Output goes through PrintForm1, not PrintDocument1. PrintAction is set before Print so the
    ''' result opens in the preview window instead of going straight to the printer.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPreview
        Me.PrintForm1.Print()

    End Sub


    ''' <summary>
    ''' The whole PDF page is built in memory first, and only then is a file name requested. A
    ''' cancelled dialog discards the document unsaved.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim objDocument As PdfDocument = New PdfDocument() 'dichiaro una variabile che assegna l'oggetto PdFdocument
        Dim ObjPagina As PdfPage = objDocument.AddPage() 'dichiaro una variabile che assegna l'OggettoPdfPage 
        Dim objGrafico As XGraphics = XGraphics.FromPdfPage(ObjPagina) 'dichiaro una variabile che assegna l'oggetto XGraphics passandogli la vaiobile pagina 

        'immagine nel file 
        PictureBox2.Image = My.Resources.Marche170
        ' PictureBox2 is loaded with the resource image before it is read. The PDF therefore
        ' always carries that picture, and the form keeps showing it afterwards.
        Dim img As Image = PictureBox2.Image


        'Parto dicciarando le font che andrò ad utilizzare 
        Fonts.GlobalFontSettings.FallbackFontResolver = New Snippets.Font.FailsafeFontResolver()
        ' Verdana bold italic is used for the entered values and the header, Arial for captions,
        ' and Arial bold for prnlistino. All are 13 points.
        Dim objVerdana As New XFont("Verdana", 13, XFontStyleEx.Bold Or XFontStyleEx.Italic)
        Dim objArial As New XFont("Arial", 13, XFontStyleEx.Regular)
        Dim objArialB As New XFont("Arial", 13, XFontStyleEx.Bold)

        'stampo l'immagine 
        Dim flussoImmagine As New System.IO.MemoryStream()
        ' The picture is re-encoded as PNG into memory for PDFsharp. DrawImage stretches it into
        ' the 550×35-point box, whatever its original aspect ratio.
        img.Save(flussoImmagine, System.Drawing.Imaging.ImageFormat.Png)
        objGrafico.DrawImage(XImage.FromStream(flussoImmagine), New XRect(20, 20, 550, 35))

        'inserisco intestazione + Percorso di selezione 
        objGrafico.DrawString(Label3.Text, objVerdana, XBrushes.Black, New XRect(20, 150, 595, 30), XStringFormat.Center) 'Text Label3  Percoso Trattrici 

        ' Each row puts a caption in the left half (x 20, width 298) and the value in the right
        ' half (x 297), rows 50 points apart from y 200. XStringFormat.Center centres text both
        ' ways in its 30-point-high box.
        objGrafico.DrawString(Label4.Text, objArial, XBrushes.Black, New XRect(20, 200, 298, 30), XStringFormat.Center) 'Text Label4 Primaselezione
        objGrafico.DrawString(cmbPrimaselez.Text, objVerdana, XBrushes.Black, New XRect(297, 200, 298, 30), XStringFormat.Center)

        objGrafico.DrawString(Label5.Text, objArial, XBrushes.Black, New XRect(20, 250, 298, 30), XStringFormat.Center) 'Text Label5 SecondaSelezione
        objGrafico.DrawString(cmbsecondascelta.Text, objVerdana, XBrushes.Black, New XRect(297, 250, 298, 30), XStringFormat.Center)

        objGrafico.DrawString(Label1.Text, objArial, XBrushes.Black, New XRect(20, 300, 298, 30), XStringFormat.Center)
        objGrafico.DrawString(txtuno.Text, objVerdana, XBrushes.Black, New XRect(297, 300, 298, 30), XStringFormat.Center)

        'IF TEXT2 == 0 NON PRODURRE NULLA 
        If Val(txtdue.Text.Replace(",", ".")) = 0 Then
            ' Val reads only a dot as the decimal point, hence the Replace: "2,5" becomes 2.5 and
            ' the row is drawn. Empty text, "0" or "0,0" give 0, and the two empty white strings
            ' leave row y 350 blank.
            objGrafico.DrawString("", objArial, XBrushes.White, New XRect(20, 350, 298, 30), XStringFormat.Center)
            objGrafico.DrawString("", objVerdana, XBrushes.White, New XRect(297, 350, 298, 30), XStringFormat.Center)
        Else
            ' A non-zero txtdue prints Label2's caption and the raw text as typed, comma included.
            objGrafico.DrawString(Label2.Text, objArial, XBrushes.Black, New XRect(20, 350, 298, 30), XStringFormat.Center)
            objGrafico.DrawString(txtdue.Text, objVerdana, XBrushes.Black, New XRect(297, 350, 298, 30), XStringFormat.Center)
        End If


        ' prnlistino is drawn in bold across the page width, lower down at y 700. Label6 follows
        ' in the right half at y 800.
        objGrafico.DrawString(prnlistino.Text, objArialB, XBrushes.Black, New XRect(20, 700, 598, 30), XStringFormat.Center)
        objGrafico.DrawString(Label6.Text, objArial, XBrushes.Black, New XRect(297, 800, 298, 30), XStringFormat.Center)
        '        stampo il foglio 
        Dim salvaPdf As New SaveFileDialog
        salvaPdf.Title = "Salva in PdF"
        salvaPdf.AddExtension = True 'estensione del file
        salvaPdf.Filter = "Salva in Pdf (*.pdf)|*.pdf"
        ' The DialogResult is not read. A cancelled dialog leaves FileName empty, which the test
        ' below catches.
        salvaPdf.ShowDialog()
        Dim nomefile As String
        nomefile = salvaPdf.FileName

        ' An empty name ends the handler without writing anything. The objects built above are
        ' simply dropped.
        If nomefile = "" Then
            Exit Sub
        Else
            ' The match is case-sensitive and needs the dot: "listino.PDF" becomes
            ' "listino.PDF.pdf", and "listinopdf" becomes "listinopdf.pdf".
            If nomefile.EndsWith(".pdf") Then
                nomefile = salvaPdf.FileName
            Else
                nomefile = salvaPdf.FileName + ".pdf"
            End If

            ' Writes the file, then opens it with whatever program the system associates with that
            ' path (xdg-open under Mono). Where none can open it, the file stays saved and the
            ' program goes on.
            objDocument.Save(nomefile)
            ' Only Win32Exception is caught here. Any other exception from Process.Start reaches
            ' the click handler's caller.
            Try
                Process.Start(nomefile) 'visualizza il file 
            Catch ex As System.ComponentModel.Win32Exception
            End Try
        End If
    End Sub

#End Region

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is disposed only on an explicit dispose (disposing True), not from
        ' finalization. MyBase.Dispose sits in Finally so the base form is released even if
        ' disposing a component throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
