' Reacts to a new choice in cmbPrimaselez by wiping the dependent controls and then preparing the
' next input step, chosen by the pair of indices cmdscelta.SelectedIndex and
' cmbPrimaselez.SelectedIndex. Every run first puts the form back to a neutral state: it empties
' the second list and the two text boxes, unchecks every option button and the reversible check
' box, disables the option frames, and restores their black captions and the white text box
' backgrounds. A branch on cmdscelta (0 to 4) then picks a catalogue, and within it the
' cmbPrimaselez index picks either a fixed list of subtypes for cmbsecondascelta or a numeric
' entry in txtuno, and sometimes txtdue, highlighted in yellow with Label1 and Label2 naming the
' expected unit. The choices are matched only by position, so reordering the items of cmdscelta or
' cmbPrimaselez changes which list or input appears.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub cmbprimaselez_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPrimaselez.SelectedIndexChanged

        ' Cleared first so entries from the previously chosen category never remain, even when the
        ' branch below adds nothing, for example an unmatched index or a numeric-only case.
        cmbsecondascelta.Items.Clear()
        ' Yellow marks a box the user must fill in, so both boxes go back to white and only the
        ' branch that needs a value paints one again.
        txtuno.BackColor = Color.White
        txtdue.BackColor = Color.White
        ' Puts the captions of the six option frames back to black whatever colour they had
        ' before, so no highlight carries over to the new category.
        frmpostoguida.ForeColor = Color.Black
        FrmTrasmissione.ForeColor = Color.Black
        frmcingolatura.ForeColor = Color.Black
        frmmietitrebbia.ForeColor = Color.Black
        frmtestata.ForeColor = Color.Black
        frmvendemmiatrici.ForeColor = Color.Black
        ' Clears the shown result, so a figure worked out for the old category is not left next to
        ' the new choice.
        prnlistino.Text = ""

        ' Both inputs start disabled and empty, and txtdue and its label start hidden; only the
        ' branches that ask for a number enable txtuno again, and only cmdscelta 4 with index 2 or
        ' 12 shows txtdue. Label1.Text and Label2.Text are not reset here, so where txtuno stays
        ' disabled Label1 keeps the text of the last numeric branch.
        txtuno.Enabled = False
        txtdue.Visible = False
        Label2.Visible = False
        txtdue.Enabled = False
        txtuno.Text = ""
        txtdue.Text = ""


        ' Unchecks every option button and the reversible check box, so no earlier choice about
        ' transmission, cab, tracks, harvester type or crop carries over to the new machine.
        optstandard.Checked = False
        optcvt.Checked = False
        optpowershift.Checked = False
        optfissa.Checked = False
        optautolivellante.Checked = False
        optcabina.Checked = False
        optnocabina.Checked = False
        optgomma.Checked = False
        optacciaio.Checked = False
        optsemoventi.Checked = False
        opttrainate.Checked = False
        optmais.Checked = False
        optfrumento.Checked = False
        optgirasole.Checked = False
        CBreversibile.Checked = False

        ' The frames and the check box are disabled here and no branch of this handler enables
        ' them again, so after a change of first choice they stay locked until something else
        ' unlocks them.
        CBreversibile.Enabled = False
        FrmTrasmissione.Enabled = False
        frmpostoguida.Enabled = False
        frmcingolatura.Enabled = False
        frmvendemmiatrici.Enabled = False
        frmmietitrebbia.Enabled = False
        frmtestata.Enabled = False
        ' The second list is enabled by default; only the numeric-entry branches (all of cmdscelta
        ' 3, and indices 2, 5, 7 to 12 of cmdscelta 4) disable it again.
        cmbsecondascelta.Enabled = True

        ' If cmdscelta has no selection (index -1) or an index above 4, no branch runs and the
        ' form stays in the reset state with an empty but enabled second list.
        If cmdscelta.SelectedIndex = 0 Then
            ' Each index of the first choice maps to one fixed list; for example index 2 gives two
            ' entries, so cmbsecondascelta index 0 means harvesters and 1 means headers. An index
            ' outside 0 to 4 leaves the list empty.
            If cmbPrimaselez.SelectedIndex = 0 Then
                cmbsecondascelta.Items.Clear()
                cmbsecondascelta.Items.Add("Trattori Convenzionali")
                cmbsecondascelta.Items.Add("Trattori Multifunzionali")
                cmbsecondascelta.Items.Add("Trattori Specializzati")
                cmbsecondascelta.Items.Add("Trattori Isodiametrici")
                cmbsecondascelta.Items.Add("Trattori Cingolati")
            ElseIf cmbPrimaselez.SelectedIndex = 1 Then
                cmbsecondascelta.Items.Clear()
                cmbsecondascelta.Items.Add("Telescopici")
            ElseIf cmbPrimaselez.SelectedIndex = 2 Then
                cmbsecondascelta.Items.Clear()
                cmbsecondascelta.Items.Add("Mietitrebbiatrici")
                cmbsecondascelta.Items.Add("Testate")
            ElseIf cmbPrimaselez.SelectedIndex = 3 Then
                cmbsecondascelta.Items.Clear()
                cmbsecondascelta.Items.Add("Vendemmiatrici")
            ElseIf cmbPrimaselez.SelectedIndex = 4 Then
                cmbsecondascelta.Items.Clear()
                cmbsecondascelta.Items.Add("Falciatrincicaricatrici")
            End If

        ElseIf cmdscelta.SelectedIndex = 1 Then
            '----------seconda scelta macchine per terreno
            cmbsecondascelta.Enabled = True
            ' Indices 0 to 8 each load one group of soil, seeding, fertilising, spraying, forage,
            ' feed-mixing, irrigation, trailer or shredder subtypes; any other index, including
            ' -1, leaves the list empty. The order of the Add calls fixes the index that
            ' cmbsecondascelta reports for each subtype.
            If cmbPrimaselez.SelectedIndex = 0 Then
                cmbsecondascelta.Items.Clear()
                cmbsecondascelta.Items.Add("Aratri Bassa Tecnologia, larghezza fissa o variabile meccanica")
                cmbsecondascelta.Items.Add("Aratri Alta Tecnologia, regolazione idrauliche, larghezza variabile")
                cmbsecondascelta.Items.Add("Aratri trainati e a disco")
                cmbsecondascelta.Items.Add("Erpici rotanti largh. <= 3m")
                cmbsecondascelta.Items.Add("Erpici rotanti largh. > 3m")
                cmbsecondascelta.Items.Add("Erpici a dischi bassa tecnologia")
                cmbsecondascelta.Items.Add("Erpici a dischi alta tecnologia")
                cmbsecondascelta.Items.Add("Erpici a denti")
                cmbsecondascelta.Items.Add("Erpici strigliatori")
                cmbsecondascelta.Items.Add("Coltivatori")
                cmbsecondascelta.Items.Add("Preparatori combinati a bassa tecnologia")
                cmbsecondascelta.Items.Add("Preparatori combinati ad alta tecnologia")
                cmbsecondascelta.Items.Add("Sarchiatrici")
                cmbsecondascelta.Items.Add("Coltivatori a striscie (strip tiller)")
                cmbsecondascelta.Items.Add("Zappatrici")
            ElseIf cmbPrimaselez.SelectedIndex = 1 Then
                cmbsecondascelta.Items.Clear()
                ' Index 1 lists eight seeder types; the position of each entry, from 0 to 7, is
                ' the only thing that tells them apart once one is selected.
                cmbsecondascelta.Items.Add("A righe a distribuzione meccanica")
                cmbsecondascelta.Items.Add("A righe a distribuzione pneumatica trasmissione meccanica")
                cmbsecondascelta.Items.Add("A righe a distribuzione pneumatica trasmissione elettrica")
                cmbsecondascelta.Items.Add("di precisione")
                cmbsecondascelta.Items.Add("Combinate")
                cmbsecondascelta.Items.Add("Tramoggia frontale")
                cmbsecondascelta.Items.Add("Da sodo assolcatori ad ancora o falcioni")
                cmbsecondascelta.Items.Add("Da sodo assolcatori a disco")
            ElseIf cmbPrimaselez.SelectedIndex = 2 Then
                cmbsecondascelta.Items.Clear()
                ' Index 2 lists twelve fertiliser, manure and slurry spreaders, grouped by
                ' regulation type or number of axles.
                cmbsecondascelta.Items.Add("Spandiconcime localizzati")
                cmbsecondascelta.Items.Add("Spandiconcime centrifughi regolazione man. mec.idr.")
                cmbsecondascelta.Items.Add("Spandiconcime centrifughi regolazione elettronica")
                cmbsecondascelta.Items.Add("Spandiletame 1 asse")
                cmbsecondascelta.Items.Add("Spandiletame 2-3 assi e tandem")
                cmbsecondascelta.Items.Add("Spandiletame 1 asse motrice")
                cmbsecondascelta.Items.Add("Spandiliquame 1 asse bassa pressione")
                cmbsecondascelta.Items.Add("Spandiliquame 1 asse alta pressione")
                cmbsecondascelta.Items.Add("Spandiliquame 2 assi senza organi interratori")
                cmbsecondascelta.Items.Add("Spandiliquame 2 assi con organi interratori (2 ancore)")
                cmbsecondascelta.Items.Add("Spandiliquame 3-4 assi senza organi interratori")
                cmbsecondascelta.Items.Add("Spandiliquame 3-4 assi con organi interratori")
            ElseIf cmbPrimaselez.SelectedIndex = 3 Then
                cmbsecondascelta.Items.Clear()
                ' Index 3 lists ten sprayers and dusters, split by level of electronics and by air
                ' transport.
                cmbsecondascelta.Items.Add("Irroratrici a barre base")
                cmbsecondascelta.Items.Add("Irroratrici a barre con elettronica")
                cmbsecondascelta.Items.Add("Irroratrici a trasporto pneumatico")
                cmbsecondascelta.Items.Add("Irroratrici con e eletronica a trasporto pneumatico")
                cmbsecondascelta.Items.Add("Irroratrici semoventi per seminativi")
                cmbsecondascelta.Items.Add("Atomizzatori bassa tecnologia (ventola con deflettori manuali)")
                cmbsecondascelta.Items.Add("Atomizzatori alta tecnologia base (con sistemi di controllo diffusione aria)")
                cmbsecondascelta.Items.Add("Atomizzatori alta tecnologia con sistemi elettronici de flusso")
                cmbsecondascelta.Items.Add("Irroratrici tunnel")
                cmbsecondascelta.Items.Add("Impolveratrici")
            ElseIf cmbPrimaselez.SelectedIndex = 4 Then
                cmbsecondascelta.Items.Clear()
                cmbsecondascelta.Items.Add("Falciatrici a lama oscillante")
                cmbsecondascelta.Items.Add("Falciatrici (dischi, tamburo)")
                cmbsecondascelta.Items.Add("Falciacondizionatrici")
                cmbsecondascelta.Items.Add("Voltafieno e ranghinatori")
                cmbsecondascelta.Items.Add("Rimorchi autocaricanti")
                cmbsecondascelta.Items.Add("Imballatrici giganti")
                cmbsecondascelta.Items.Add("Rotoimballatrici ")
                cmbsecondascelta.Items.Add("Fasciatrici per rotoballe")
                cmbsecondascelta.Items.Add("Fasciatrici rotoballe portate")
                cmbsecondascelta.Items.Add("Fasciatrici rotoballe trainate")
            ElseIf cmbPrimaselez.SelectedIndex = 5 Then
                cmbsecondascelta.Items.Clear()
                ' Index 5 lists eight mixer wagons: three self-propelled, four towed and one
                ' stationary.
                cmbsecondascelta.Items.Add("Carri miscelatori semoventi a botte rotante")
                cmbsecondascelta.Items.Add("Carri miscelatori semoventi a coclee verticali")
                cmbsecondascelta.Items.Add("Carri miscelatori semoventi coclee orizzontali")
                cmbsecondascelta.Items.Add("Carri miscelatori trainati verticali senza desilatore")
                cmbsecondascelta.Items.Add("Carri miscelatori trainati verticali con desilatore")
                cmbsecondascelta.Items.Add("Carri miscelatori trainati orizzontali senza desilatore")
                cmbsecondascelta.Items.Add("Carri miscelatori trainati orizzontali con desilatore")
                cmbsecondascelta.Items.Add("Carri miscelatori stazionari")
            ElseIf cmbPrimaselez.SelectedIndex = 6 Then
                cmbsecondascelta.Items.Clear()
                cmbsecondascelta.Items.Add("Irrigatori mobili")
            ElseIf cmbPrimaselez.SelectedIndex = 7 Then
                cmbsecondascelta.Items.Clear()
                cmbsecondascelta.Items.Add("Rimorchi 1 asse")
                cmbsecondascelta.Items.Add("Rimorchi 2 assi")
                cmbsecondascelta.Items.Add("Rimorchi 3-4 assi")
                cmbsecondascelta.Items.Add("Rimorchi motrici")
                cmbsecondascelta.Items.Add("trasporto balle e portacingoli")
            ElseIf cmbPrimaselez.SelectedIndex = 8 Then
                cmbsecondascelta.Items.Clear()
                cmbsecondascelta.Items.Add("Trinciastocchi")
                cmbsecondascelta.Items.Add("Bracci decespugliatori")
            End If
            '---------seconda scelta macchine per manutenzione e conservazione verde pubblico e privato
        ElseIf cmdscelta.SelectedIndex = 2 Then
            ' Only indices 0 to 4 are handled for this catalogue; a higher index, or -1, leaves
            ' the second list empty but enabled.
            If cmbPrimaselez.SelectedIndex = 0 Then
                cmbsecondascelta.Items.Clear()
                ' The first ten entries of index 0 pair the hydraulic circuit source with the side
                ' and sensor type, and the last five are tool types, all in one flat list, so
                ' positions 0 to 9 and 10 to 14 belong to different kinds of choice.
                cmbsecondascelta.Items.Add("Circuito idraulico indipendente - Laterale, tastatore elettroidraulico")
                cmbsecondascelta.Items.Add("Circuito idraulico indipendente - Laterale, tastatore idraulico")
                cmbsecondascelta.Items.Add("Circuito idraulico indipendente - Bilaterale,tastatore elettroidraulico")
                cmbsecondascelta.Items.Add("Circuito idraulico indipendente - Bilaterale, tastatore idraulico")
                cmbsecondascelta.Items.Add("Circuito idraulico trattore - Laterale, ventrale")
                cmbsecondascelta.Items.Add("Circuito idraulico trattore - Laterale, tastatore elettroidraulico")
                cmbsecondascelta.Items.Add("Circuito idraulico trattore - Laterale, tastatore idraulico")
                cmbsecondascelta.Items.Add("Circuito idraulico trattore - Laterale, tastatore meccanico")
                cmbsecondascelta.Items.Add("Circuito idraulico trattore - Bilaterale,tastatore elettroidraulico")
                cmbsecondascelta.Items.Add("Circuito idraulico trattore - Bilaterale, tastatore idraulico")
                cmbsecondascelta.Items.Add("Utensili a disco folle")
                cmbsecondascelta.Items.Add("Utensili a disco motrice")
                cmbsecondascelta.Items.Add("Utensili a rotofresa")
                cmbsecondascelta.Items.Add("Utensili a lama")
                cmbsecondascelta.Items.Add("Utensili a spollonatrici")
            ElseIf cmbPrimaselez.SelectedIndex = 1 Then
                cmbsecondascelta.Items.Clear()
                cmbsecondascelta.Items.Add("Pre-potatrici a barra falciante")
                cmbsecondascelta.Items.Add("Pre-potatrici a dischi")
                cmbsecondascelta.Items.Add("Potatrici")
                cmbsecondascelta.Items.Add("Stralciatrici")
                cmbsecondascelta.Items.Add("Stralciatrici , trinciatrici")
            ElseIf cmbPrimaselez.SelectedIndex = 2 Then
                cmbsecondascelta.Items.Clear()
                cmbsecondascelta.Items.Add("Laterali")
                cmbsecondascelta.Items.Add("Bilaterali")
                cmbsecondascelta.Items.Add("Scavallanti")
            ElseIf cmbPrimaselez.SelectedIndex = 3 Then
                cmbsecondascelta.Items.Clear()
                cmbsecondascelta.Items.Add("Barra falciante senza regolazioni elettroniche")
                cmbsecondascelta.Items.Add("Barra faciante con regolazioni elettroniche")
                cmbsecondascelta.Items.Add("Coltelli rotanti senza regolazioni elettroniche")
                cmbsecondascelta.Items.Add("Coltelli rotanti con regolazioni elettroniche")

            ElseIf cmbPrimaselez.SelectedIndex = 4 Then
                cmbsecondascelta.Items.Clear()
                cmbsecondascelta.Items.Add("Meccaniche - coltelli rotanti")
                cmbsecondascelta.Items.Add("Meccaniche - rulli controrotanti")
                cmbsecondascelta.Items.Add("Meccaniche - rulli controrotanti VRT")
                cmbsecondascelta.Items.Add("Meccaniche - tamburo e rullo controrotanti laterali")
                cmbsecondascelta.Items.Add("Meccaniche - tamburo e rullo controrotanti bilaterali o scavallanti")
                cmbsecondascelta.Items.Add("Pneumatiche - laterali")
                cmbsecondascelta.Items.Add("Pneumatiche - Bilaterali o scavallanti")

            End If
        ElseIf cmdscelta.SelectedIndex = 3 Then
            ' This catalogue never uses the second list: it is cleared and disabled, and the user
            ' instead types one value in txtuno, whose unit is shown in Label1.
            cmbsecondascelta.Items.Clear()
            cmbsecondascelta.Enabled = False
            ' Repeats the reset of the text boxes inside this branch; because of it the branch
            ' stands alone even if the general reset above changes.
            txtuno.Text = ""
            Label2.Visible = False
            txtdue.Visible = False
            txtdue.Text = ""
            ' Indices 0 and 1 both use kilowatt units, written as "KWe" and "kWe", while indices 2
            ' to 5 and 8 ask for horsepower ("CV").
            If cmbPrimaselez.SelectedIndex = 0 Then 'DUMPER
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "KWe"
            ElseIf cmbPrimaselez.SelectedIndex = 1 Then ' vibratori
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "kWe"
            ElseIf cmbPrimaselez.SelectedIndex = 2 Then 'Carrelli forca
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "CV"
            ElseIf cmbPrimaselez.SelectedIndex = 3 Then 'dissodatori
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "CV"
            ElseIf cmbPrimaselez.SelectedIndex = 4 Then 'seminatrici vano
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "CV"
            ElseIf cmbPrimaselez.SelectedIndex = 5 Then 'caricatrici
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "CV"
            ElseIf cmbPrimaselez.SelectedIndex = 8 Then 'macchine per l'agricoltura biologica
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "CV"
            Else
                ' Catches every index without its own branch, so indices 6 and 7, any index above
                ' 8 and also -1 all ask for a mass in "Kg". For example, index 7 enables txtuno in
                ' yellow with Label1 set to "Kg".
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label1.Text = "Kg"
            End If
        ElseIf cmdscelta.SelectedIndex = 4 Then
            ' The second list and both text boxes are cleared again because this catalogue mixes
            ' the two ways of input: some indices fill the list, others disable it and ask for one
            ' or two numbers. An index above 13 leaves an empty but enabled list and disabled
            ' inputs.
            cmbsecondascelta.Items.Clear()
            txtdue.Text = ""
            txtuno.Text = ""
            txtdue.Visible = False
            Label2.Visible = False
            txtdue.Text = ""
            If cmbPrimaselez.SelectedIndex = 0 Then
                ' Index 0 offers four axle layouts; the list stays enabled because the choice is
                ' made here rather than in a text box.
                cmbsecondascelta.Items.Add("1 asse")
                cmbsecondascelta.Items.Add("2 assi")
                cmbsecondascelta.Items.Add("2 assi motrici")
                cmbsecondascelta.Items.Add("4 assi motrici")
            ElseIf cmbPrimaselez.SelectedIndex = 1 Then
                cmbsecondascelta.Items.Add("fisso")
                cmbsecondascelta.Items.Add("ribaltabile tre lati")
                cmbsecondascelta.Items.Add("culla per tronchi")
            ElseIf cmbPrimaselez.SelectedIndex = 2 Then
                ' Index 2 is one of only two cases here that need two numbers. For example,
                ' choosing it disables the list, asks for "Potenza kW" in txtuno and shows txtdue
                ' labelled "Sbraccio massimo gru m", both in yellow.
                cmbsecondascelta.Enabled = False
                Label1.Text = "Potenza kW"
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label2.Visible = True
                txtdue.Visible = True
                txtdue.Enabled = True
                Label2.Text = "Sbraccio massimo gru m"
                txtdue.BackColor = Color.Yellow
            ElseIf cmbPrimaselez.SelectedIndex = 3 Then
                ' Indices 3, 4, 6 and 13 only fill the list; txtuno stays disabled and Label1
                ' keeps whatever text it had before.
                cmbsecondascelta.Items.Add("a rulli")
                cmbsecondascelta.Items.Add("a cingoli")
            ElseIf cmbPrimaselez.SelectedIndex = 4 Then
                cmbsecondascelta.Items.Add("a braccio dritto")
                cmbsecondascelta.Items.Add("a braccio telescopico")
                cmbsecondascelta.Items.Add("a braccio ripiegamento a z")
            ElseIf cmbPrimaselez.SelectedIndex = 5 Then
                ' Indices 5 and 7 to 11 each ask for a single value in txtuno, and only Label1
                ' changes: aperture in mm, cable length in m, pulling force in kN, power in kW
                ' (indices 9 and 10) or empty mass in kg (index 11).
                cmbsecondascelta.Enabled = False
                Label1.Text = "Massima apertura mm"
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
            ElseIf cmbPrimaselez.SelectedIndex = 6 Then
                cmbsecondascelta.Items.Add("con motore indipendente")
                cmbsecondascelta.Items.Add("con motore PdP")
            ElseIf cmbPrimaselez.SelectedIndex = 7 Then
                cmbsecondascelta.Enabled = False
                Label1.Text = "lunghezza fune portante m"
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
            ElseIf cmbPrimaselez.SelectedIndex = 8 Then
                cmbsecondascelta.Enabled = False
                Label1.Text = "Forza trazione kN"
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
            ElseIf cmbPrimaselez.SelectedIndex = 9 Then '    " Impianto frigorifero ventilato producibilità kW"
                cmbsecondascelta.Enabled = False
                Label1.Text = "Potenza kW"
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
            ElseIf cmbPrimaselez.SelectedIndex = 10 Then ' " Impianto frigorifero statico plurilocali kW"
                cmbsecondascelta.Enabled = False
                Label1.Text = "Potenza kW"
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
            ElseIf cmbPrimaselez.SelectedIndex = 11 Then '      " Trasportatori a nastri ed elevatori a tazze massa a vuoto kg"
                cmbsecondascelta.Enabled = False
                Label1.Text = "Massa a vuoto kg"
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
            ElseIf cmbPrimaselez.SelectedIndex = 12 Then
                ' Index 12 needs two masses, the empty mass in txtuno and the maximum load in
                ' txtdue, so it shows and enables the second box and its label just as index 2
                ' does.
                cmbsecondascelta.Enabled = False
                Label1.Text = "Massa a vuoto kg"
                txtuno.Enabled = True
                txtuno.BackColor = Color.Yellow
                Label2.Visible = True
                txtdue.Visible = True
                txtdue.Enabled = True
                Label2.Text = "Portata massima kg"
                txtdue.BackColor = Color.Yellow
            ElseIf cmbPrimaselez.SelectedIndex = 13 Then
                ' Index 13 offers the same two drive choices as index 6 (own engine or PTO), so
                ' both report the same cmbsecondascelta positions, 0 and 1.
                cmbsecondascelta.Items.Add("con motore indipendente")
                cmbsecondascelta.Items.Add("con motore PdP")
            End If
        End If

    End Sub
End Class
