Imports System.Linq

''' <summary>
''' The form's jobs as a user does them: choose, type, Calcola, leave a box.
''' </summary>
Public Class Form1Tests
    Inherits ModuloAperto

    ''' <summary>
    ''' Checks the form as the ModuloAperto constructor leaves it. The sector list must hold these
    ''' five entries in this order. Label6 must show today's date in the long format of the it-IT
    ''' culture that the constructor sets. The price label must be empty and Button1 hidden.
    ''' </summary>
    <Fact>
    Public Sub Avvio_ElencaISettoriConDataEPrezzoVuoto()
        Assert.Equal({"Macchine agricole semoventi", "Macchine operatrici", "Macchine per la viticultura", "Macchine raccolta olive", "Macchine forestali"},
                     Ctl(Of ComboBox)("cmdscelta").Items.Cast(Of String)())
        Assert.Equal(Date.Today.ToLongDateString(), Ctl(Of Label)("Label6").Text)
        Assert.Equal("", Ctl(Of Label)("prnlistino").Text)
        Assert.False(Ctl(Of Button)("Button1").Visible)
    End Sub

    <Fact>
    Public Sub Settore_RiempieLeCategorieEAzzeraIlResto()
        ' A full path is chosen and a figure typed first, so that changing the sector has
        ' something to reset; on a fresh form the asserts below would pass with nothing done.
        Scegli(0, 0, 0)
        Ctl(Of TextBox)("txtuno").Text = "100"

        Ctl(Of ComboBox)("cmdscelta").SelectedIndex = 1

        Dim categorie = Ctl(Of ComboBox)("cmbPrimaselez").Items
        Assert.Equal(9, categorie.Count)
        Assert.Equal("Lavorazione del terreno", categorie(0))
        Assert.Equal(0, Ctl(Of ComboBox)("cmbsecondascelta").Items.Count)
        Assert.Equal("", Ctl(Of TextBox)("txtuno").Text)
        Assert.False(Ctl(Of TextBox)("txtuno").Enabled)
        Assert.False(Ctl(Of GroupBox)("FrmTrasmissione").Enabled)
    End Sub

    ''' <summary>
    ''' Category 0 of sector 0 has subtypes, so txtuno stays disabled until one is picked. Category
    ''' 3 has none: the subtype list is disabled, txtuno opens at once and Label1 shows the unit.
    ''' </summary>
    <Fact>
    Public Sub Categoria_RiempieLeTipologieOChiedeLaMisura()
        Scegli(0, 0)
        Assert.Equal("Trattori Convenzionali", Ctl(Of ComboBox)("cmbsecondascelta").Items(0))
        Assert.False(Ctl(Of TextBox)("txtuno").Enabled)

        Scegli(3, 0)
        Assert.False(Ctl(Of ComboBox)("cmbsecondascelta").Enabled)
        Assert.True(Ctl(Of TextBox)("txtuno").Enabled)
        Assert.Equal("KWe", Ctl(Of Label)("Label1").Text)
    End Sub

    <Fact>
    Public Sub TipologiaEOpzioni_AbilitanoGruppiECaselle()
        Scegli(0, 0, 0)
        Assert.True(Ctl(Of GroupBox)("FrmTrasmissione").Enabled)
        Assert.False(Ctl(Of GroupBox)("frmpostoguida").Enabled)
        Assert.True(Ctl(Of TextBox)("txtuno").Enabled)
        Assert.Equal("CV", Ctl(Of Label)("Label1").Text)

        ' optstandard and then optpowershift show that frmpostoguida follows the transmission. For
        ' standard it is enabled with optcabina checked; for powershift it is disabled and
        ' optcabina unchecked.
        Ctl(Of RadioButton)("optstandard").PerformClick()
        Assert.True(Ctl(Of GroupBox)("frmpostoguida").Enabled)
        Assert.True(Ctl(Of RadioButton)("optcabina").Checked)

        Ctl(Of RadioButton)("optpowershift").PerformClick()
        Assert.False(Ctl(Of GroupBox)("frmpostoguida").Enabled)
        Assert.False(Ctl(Of RadioButton)("optcabina").Checked)
    End Sub

    ''' <summary>
    ''' Each row gives sector, category and subtype, where -1 leaves the subtype list alone as
    ''' Scegli does. Then come an optional radio button to click, the txtuno and txtdue figures, and
    ''' the expected price in it-IT form, with a dot for thousands and a comma for decimals.
    ''' </summary>
    <Theory>
    <InlineData(0, 0, 0, "optcvt", "100", "", "98.492,00")>
    <InlineData(0, 1, 0, "", "100", "10000", "127.957,00")>
    <InlineData(1, 0, 0, "", "1000", "", "11.696,00")>
    <InlineData(2, 1, 2, "", "", "", "19.810,00")>
    <InlineData(3, 2, -1, "", "", "", "420,73")>
    <InlineData(4, 0, 0, "", "1000", "3000", "8.000,82")>
    Public Sub Calcola_MostraIlPrezzoInEuroConLaData(settore As Integer, categoria As Integer, tipologia As Integer,
                                                     opzione As String, uno As String, due As String, prezzo As String)
        Scegli(settore, categoria, tipologia)
        If opzione <> "" Then Ctl(Of RadioButton)(opzione).PerformClick()
        ' An empty due still sets txtdue to "", because Calcola skips txtdue only for Nothing.
        Calcola(uno, due)

        Assert.Equal("Prezzo di riferimento € " & prezzo & " - " & Date.Today.ToLongDateString(), Ctl(Of Label)("prnlistino").Text)
        ' Rows with no first figure also check that the press of Calcola leaves "0" in txtuno.
        If uno = "" Then Assert.Equal("0", Ctl(Of TextBox)("txtuno").Text)
    End Sub

    <Fact>
    Public Sub SettoreForestale_ChiedeLeDueMisureECalcolaIlForwarder()
        ' Items are chosen by text, so the test does not depend on where the forestry sector or
        ' Forwarder sit in their lists.
        Ctl(Of ComboBox)("cmdscelta").SelectedItem = "Macchine forestali"
        Ctl(Of ComboBox)("cmbPrimaselez").SelectedItem = "Forwarder"
        Assert.False(Ctl(Of ComboBox)("cmbsecondascelta").Enabled)
        Assert.Equal("Potenza kW", Ctl(Of Label)("Label1").Text)
        Assert.Equal("Sbraccio massimo gru m", Ctl(Of Label)("Label2").Text)
        Assert.True(Ctl(Of TextBox)("txtdue").Enabled)
        Calcola("100", "6")

        ' StartsWith is used because the date follows the price after the space.
        Assert.StartsWith("Prezzo di riferimento € 184.711,56 ", Ctl(Of Label)("prnlistino").Text)
    End Sub

    <Fact>
    Public Sub Calcola_FuoriIntervallo_AvvisaESvuotaLaCasella()
        Scegli(1, 0, 0)

        Assert.Equal({"Il valore imputato deve essere compreso tra 320kg e 4850kg"}, Messaggi(Sub() Calcola("100")))
        Assert.Equal("", Ctl(Of TextBox)("txtuno").Text)

        ' The keys let "1,,2" through, and that is no number.
        Digita(Ctl(Of TextBox)("txtuno"), "1,,2")
        ' Digita sends real key messages, so the box's keyboard filter runs; setting Text would
        ' bypass it. Plscalcola is clicked directly because the Calcola helper would overwrite
        ' txtuno.
        Assert.Equal({"Il valore imputato deve essere un numero"}, Messaggi(Sub() Ctl(Of Button)("Plscalcola").PerformClick()))
    End Sub

    <Fact>
    Public Sub Calcola_SecondaMisuraFuoriIntervallo_SvuotaSoloLaSeconda()
        Scegli(0, 1, 0)

        ' Only the second figure is out of range, so only txtdue is emptied while txtuno keeps its
        ' 100.
        Assert.Equal({"Il valore imputato deveesere compreso tra 4260 e 16250 kg"}, Messaggi(Sub() Calcola("100", "20000")))
        Assert.Equal("100", Ctl(Of TextBox)("txtuno").Text)
        Assert.Equal("", Ctl(Of TextBox)("txtdue").Text)
    End Sub

    <Fact>
    Public Sub Calcola_PowershiftCambiaFormulaTra193E194()
        Scegli(0, 0, 0)
        Ctl(Of RadioButton)("optpowershift").PerformClick()
        Dim prezzi As New List(Of String)
        ' 193 and 194 lie on either side of the formula change, and each is checked against its
        ' own fixed price.
        For Each potenza In {"193", "194"}
            Calcola(potenza)
            prezzi.Add(Ctl(Of Label)("prnlistino").Text)
        Next
        Assert.StartsWith("Prezzo di riferimento € 145.116,06 ", prezzi(0))
        Assert.StartsWith("Prezzo di riferimento € 148.601,46 ", prezzi(1))
    End Sub

    <Fact>
    Public Sub UscitaDaTxtuno_ControllaLIntervallo()
        Scegli(0, 0, 0)
        Ctl(Of RadioButton)("optstandard").PerformClick()
        Dim casella = Ctl(Of TextBox)("txtuno")
        ' The box takes focus first, so that moving focus to Plscalcola leaves txtuno. That leave
        ' runs the range check on "40" with no press of Calcola.
        casella.Focus()
        casella.Text = "40"

        Assert.Equal({"Il valore imputato non deve essere maggiore o uguale a 48CV"},
                     Messaggi(Sub() Ctl(Of Button)("Plscalcola").Focus()))
        Assert.Equal("", casella.Text)
    End Sub

    <Fact>
    Public Sub Caselle_AccettanoSoloCifreVirgolaECancella()
        Scegli(0, 1, 0)
        For Each nome In {"txtuno", "txtdue"}
            Dim casella = Ctl(Of TextBox)(nome)
            ' The letter and the period are refused, and the backspace deletes the 5, so "12a,5.",
            ' backspace, "7" ends as "12,7". Category 1 enables txtdue too, so both boxes are
            ' tested.
            Digita(casella, "12a,5." & ControlChars.Back & "7")
            Assert.Equal("12,7", casella.Text)
        Next
    End Sub
End Class
