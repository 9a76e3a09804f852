' Adapts the input area of the form to what the user has picked in three combo boxes, cmdscelta,
' cmbPrimaselez and cmbsecondascelta, and in the option buttons that appear for some choices. A
' change in cmbsecondascelta first puts every related control back to a blank state. It then reads
' all three selected indices and turns on the frames, text boxes and unit labels that fit that
' combination. Each option button's Click handler then empties prnlistino and either enables or
' disables the driving-position frame, or relabels and enables txtuno. The handlers share no
' fields of their own, only the state of the form's controls, so cmdscelta and cmbPrimaselez must
' be set before cmbsecondascelta changes, because its handler reads their indices. A yellow
' background marks each text box the current choice expects the user to fill.
Imports System.Drawing.Printing
imports PdfSharp
imports PdfSharp.Drawing
Imports PdfSharp.Fonts
Imports PdfSharp.Fonts.OpenType
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the input controls each time the second-level selection changes, in three phases: a
    ''' full reset, a branch on the pair (cmbPrimaselez, cmbsecondascelta) within the group picked
    ''' in cmdscelta, and a final unchecking of the option buttons.
    ''' </summary>
    Private Sub cmbsecondascelta_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbsecondascelta.SelectedIndexChanged
        'il codice qui sotto serve solo a colorare di bianco la label di testo1 in modo da rendere indolore il fatto che disabilito il textbox a seconda della scelta fatta nel menu precedente
        Me.txtuno.BackColor = Color.White
        ' Both text boxes go back to white before any branch runs, so only the fields a branch
        ' marks yellow stand out; a branch that enables txtdue without setting its colour leaves
        ' it white.
        Me.txtdue.BackColor = Color.White
        '------------------------------------------------------
        'Resetto tutti i colori del testo
        Me.frmpostoguida.ForeColor = Color.Black
        ' Frame captions are set back to black every time, so any colour another part of the form
        ' applied to a frame does not carry over to the new selection.
        Me.FrmTrasmissione.ForeColor = Color.Black
        Me.frmcingolatura.ForeColor = Color.Black
        Me.frmmietitrebbia.ForeColor = Color.Black
        Me.frmtestata.ForeColor = Color.Black
        Me.frmvendemmiatrici.ForeColor = Color.Black
        '---------------------------------------------------
        'blocco il tetso1 prima di procedere
        'resetto il listino
        Me.prnlistino.Text = ""
        ' Both inputs start disabled and empty, and txtdue and Label2 start hidden. A combination
        ' that matches no branch therefore ends with no editable field, and only the branches that
        ' need a second value show txtdue again.
        Me.txtuno.Enabled = False
        Me.txtdue.Visible = False
        Me.Label2.Visible = False
        Me.txtdue.Enabled = False
        Me.txtuno.Text = ""
        Me.txtdue.Text = ""
        '-------------------------------------
        'azzero le scelte dei radiobutton e spengo il pannello della categoria attrezzatura
        Me.optstandard.Checked = False
        ' Clears every option in every frame, including optpowershift, so no choice made for the
        ' previous machine type is still selected when the frames are re-enabled below.
        Me.optcvt.Checked = False
        Me.optpowershift.Checked = False
        Me.optfissa.Checked = False
        Me.optautolivellante.Checked = False
        Me.optcabina.Checked = False
        Me.optnocabina.Checked = False
        Me.optgomma.Checked = False
        Me.optacciaio.Checked = False
        Me.optsemoventi.Checked = False
        Me.opttrainate.Checked = False
        Me.optmais.Checked = False
        Me.optfrumento.Checked = False
        Me.optgirasole.Checked = False
        ' The cab options are re-enabled here even though their frame is disabled next; only
        ' frames a branch turns back on become usable.
        Me.optcabina.Enabled = True
        Me.optnocabina.Enabled = True
        Me.CBreversibile.Checked = False
        Me.CBreversibile.Enabled = False
        ' All six option frames start disabled; each branch below enables only the frames that
        ' apply, so any frame not named in the matching branch stays disabled.
        Me.FrmTrasmissione.Enabled = False
        Me.frmpostoguida.Enabled = False
        Me.frmcingolatura.Enabled = False
        Me.frmvendemmiatrici.Enabled = False
        Me.frmmietitrebbia.Enabled = False
        Me.frmtestata.Enabled = False
        ' Index 0 of cmdscelta selects the machine group whose branches enable option frames.
        ' Indices 1, 2 and 4 are handled further down. Index 3 and any other index match no
        ' branch, so after the reset txtuno stays disabled.
        If Me.cmdscelta.SelectedIndex = 0 Then
            'questo codice è stato messo nel pulsante di scelta ed è giusto perchè visto che il trattore è unico non importa che lo metta qui
            If Me.cmbPrimaselez.SelectedIndex = 0 And Me.cmbsecondascelta.SelectedIndex = 0 Then
                'scelta 1 abbiamo il tipo di primo lavoro  e secondo lavoro qualunque, entra quando è selezionato il tipo di prima qualunque e seconda categoria trattori. se è unico immetto il cv e populated il frame del tipo di trasmissione

                Me.FrmTrasmissione.Enabled = True
                ' Tractor with any second choice: transmission frame on, standard and powershift
                ' selectable with standard preselected, and txtuno asks for horsepower (CV).
                Me.optstandard.Enabled = True
                Me.optpowershift.Enabled = True
                Me.optstandard.Checked = True
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.Yellow
                Me.Label1.Text = ("CV")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 0 And Me.cmbsecondascelta.SelectedIndex = 1 Then
                'scelta 2 abbiamo il tipo di primo lavoro qualunque e il Secondo lavoro TRATTORI AGRICOLI GOMMATI
                Me.FrmTrasmissione.Enabled = True

                ' Wheeled tractors: the transmission frame is enabled but standard and powershift
                ' are disabled, which leaves only the other transmission options selectable,
                ' optcvt among them.
                Me.optstandard.Enabled = False
                Me.optpowershift.Enabled = False
                Me.optstandard.Checked = False
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("CV")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 0 And Me.cmbsecondascelta.SelectedIndex = 2 Then
                'scelta 3 abbiamo il tipo di primo lavoro qualunque e il Secondo lavoro TRATTRICI CINGOLATE
                Me.frmpostoguida.Enabled = True
                Me.FrmTrasmissione.Enabled = True

                ' Tracked tractors get both the driving-position and transmission frames, with
                ' standard and powershift disabled and optcabina preselected.
                Me.optstandard.Enabled = False
                Me.optpowershift.Enabled = False
                Me.optpowershift.Checked = False
                Me.optcabina.Checked = True
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("CV")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 0 And Me.cmbsecondascelta.SelectedIndex = 3 Then
                'scelta 4 abbiamo il tipo di primo lavoro qualunque e il Secondo lavoro TRATTRICI CON PIATTAFORMA
                Me.FrmTrasmissione.Enabled = True
                ' Platform tractors: only the standard transmission is selectable, and the
                ' driving-position frame is enabled together with the reversible check box, which
                ' is the only branch here that enables CBreversibile.
                Me.optstandard.Enabled = True
                Me.optstandard.Checked = True
                Me.optpowershift.Enabled = False
                Me.frmpostoguida.Enabled = True
                Me.CBreversibile.Enabled = True
                Me.optcabina.Enabled = True
                Me.optnocabina.Enabled = True
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("CV")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 0 And Me.cmbsecondascelta.SelectedIndex = 4 Then
                'scelta 5 abbiamo il tipo di primo lavoro qualunque e il Secondo lavoro TRATTRICI PORTA ATTREZZI CINGOLATURA
                Me.frmcingolatura.Enabled = True
                ' The reset above left optacciaio unchecked, so this test takes the Else branch
                ' and the driving-position frame and both cab options start disabled; clicking
                ' optacciaio later enables them through optacciaio_Click.
                If Me.optacciaio.Checked = True Then
                    Me.frmpostoguida.Enabled = True
                    Me.optcabina.Enabled = True
                    Me.optnocabina.Enabled = True
                Else
                    Me.frmpostoguida.Enabled = False
                    Me.optcabina.Enabled = False
                    Me.optnocabina.Enabled = False
                End If
                ' optacciaio is preselected only after the test above has already chosen which
                ' state the driving-position frame gets.
                Me.optacciaio.Checked = True
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("CV")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 1 And Me.cmbsecondascelta.SelectedIndex = 0 Then
                'scelta 6 abbiamo il tipo di primo lavoro LAVORI DI TRINCIATURA e il Secondo lavoro qualunque
                Me.txtuno.Enabled = True
                ' Shredding work is the only branch of this group that needs two values:
                ' horsepower in txtuno and mass in txtdue, with both text boxes shown and marked
                ' yellow.
                Me.txtuno.BackColor = Color.yellow
                Me.txtdue.Visible = True
                Me.txtdue.Enabled = True
                Me.Label2.Visible = True
                Me.txtdue.BackColor = Color.yellow
                Me.Label1.Text = ("CV")
                Me.Label2.Text = ("Kg")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 2 And Me.cmbsecondascelta.SelectedIndex = 0 Then
                'scelta 7 abbiamo il tipo di primo lavoro MIETITRICI CONDIZIONATRICI e il Secondo lavoro qualunque
                Me.frmmietitrebbia.Enabled = True
                ' Only the frame and Label1 are set here; txtuno stays disabled until an option in
                ' frmmietitrebbia is clicked (for example optfissa or optautolivellante, whose
                ' handlers enable it with the CV label).
                Me.Label1.Text = ("CV")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 2 And Me.cmbsecondascelta.SelectedIndex = 1 Then
                'scelta 8 abbiamo il tipo di primo lavoro MIETITRICI CONDIZIONATRICI e il Secondo lavoro testa di mietimento
                Me.frmtestata.Enabled = True
            ElseIf Me.cmbPrimaselez.SelectedIndex = 3 And Me.cmbsecondascelta.SelectedIndex = 0 Then
                'scelta 9 abbiamo il tipo di primo lavoro VENDEMMIATRICE e il Secondo lavoro qualunque
                Me.frmvendemmiatrici.Enabled = True
            ElseIf Me.cmbPrimaselez.SelectedIndex = 4 And Me.cmbsecondascelta.SelectedIndex = 0 Then
                'scelta 10 abbiamo il tipo di primo lavoro SEMOVENTI e il Secondo lavoro qualunque
                Me.txtuno.Enabled = True
                ' Self-propelled machines need only horsepower. The two branches just above enable
                ' a frame and set no label, so Label1 keeps whatever text the previous selection
                ' left in it.
                Me.Label1.Text = ("CV")
                Me.txtuno.BackColor = Color.Yellow
            End If
        ElseIf Me.cmdscelta.SelectedIndex = 1 Then
            'abbiamo preselezionato rimorchi
            Me.txtdue.Enabled = False
            ' Second group: every branch enables txtuno, and most set only the unit shown in
            ' Label1 (m, kg, Litri, mcubi and so on). txtdue is shown only for the few items that
            ' need a second value.
            If Me.cmbPrimaselez.SelectedIndex = 0 And Me.cmbsecondascelta.SelectedIndex = 8 Then
                'rimorchio cascio
                Me.txtuno.Enabled = True
                ' For this group, index 0 of cmbPrimaselez is matched only together with second
                ' choice 8; other second choices under that first choice fall into the final Else.
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("m")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 1 And Me.cmbsecondascelta.SelectedIndex = 0 Then
                'rimorchio a 1 asse
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("m")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 1 And Me.cmbsecondascelta.SelectedIndex = 1 Then
                'Rimorchio Universale
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("m")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 1 And Me.cmbsecondascelta.SelectedIndex = 2 Then
                'Rimorchio 2 assi rovesciabile
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("m")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 1 And Me.cmbsecondascelta.SelectedIndex = 3 Then
                'cisterna per il trasporto
                Me.Label2.Visible = True
                ' The transport tank asks for two values: a mass in kg in txtuno and a volume in
                ' litres in txtdue. Only txtuno is coloured yellow here, so txtdue keeps the white
                ' set at the start.
                Me.txtdue.Visible = True
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.txtdue.Enabled = True
                Me.Label1.Text = ("kg")
                Me.Label2.Text = ("Litri")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 1 And Me.cmbsecondascelta.SelectedIndex = 4 Then
                'rimorchio fisso
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("kg")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 1 And Me.cmbsecondascelta.SelectedIndex = 6 Then
                'semirimorchio universale
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("m")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 1 And Me.cmbsecondascelta.SelectedIndex = 7 Then
                'semirimorchio ribaltabile
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("m")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 2 And Me.cmbsecondascelta.SelectedIndex = 0 Then
                'barrique
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("Litri")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 2 And Me.cmbsecondascelta.SelectedIndex = 1 Then
                'botte
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("Litri")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 2 And Me.cmbsecondascelta.SelectedIndex = 2 Then
                'piccola botte
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("Litri")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 2 And Me.cmbsecondascelta.SelectedIndex = 3 Then
                'Antividner mcubi
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("mcubi")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 2 And Me.cmbsecondascelta.SelectedIndex = 4 Then
                'spander a tiro  legalmente omologati su assale per liquami mcubi
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("mcubi")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 2 And Me.cmbsecondascelta.SelectedIndex = 5 Then
                'Spander a rullo legalmente omologati su assale mcubi
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("mcubi")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 2 And Me.cmbsecondascelta.SelectedIndex = 6 Then
                'spander a pendolo distributore
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("Litri")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 2 And Me.cmbsecondascelta.SelectedIndex = 7 Then
                'spandibio su asse
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("Litri")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 2 And Me.cmbsecondascelta.SelectedIndex = 8 Then
                'spandi-irroratrice
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("Litri")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 2 And Me.cmbsecondascelta.SelectedIndex = 9 Then
                'sprayer a biga
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("Litri")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 2 And Me.cmbsecondascelta.SelectedIndex = 10 Then
                'spandi trattore+irroratici
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("Litri")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 2 And Me.cmbsecondascelta.SelectedIndex = 11 Then
                'irroratrice
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("Litri")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 3 And Me.cmbsecondascelta.SelectedIndex = 0 Then
                'pompa di irrigazione
                Me.Label1.Text = ("Litri")
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
            ElseIf Me.cmbPrimaselez.SelectedIndex = 3 And Me.cmbsecondascelta.SelectedIndex = 1 Then
                'motopompe irrigazione
                Me.Label1.Text = ("Litri")
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
            ElseIf Me.cmbPrimaselez.SelectedIndex = 3 And Me.cmbsecondascelta.SelectedIndex = 2 Then
                'pompa elettrica di irrigazione
                Me.Label1.Text = ("Litri")
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
            ElseIf Me.cmbPrimaselez.SelectedIndex = 3 And Me.cmbsecondascelta.SelectedIndex = 3 Then
                'motocarriola
                Me.Label1.Text = ("Litri")
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
            ElseIf Me.cmbPrimaselez.SelectedIndex = 3 And Me.cmbsecondascelta.SelectedIndex = 4 Then
                'motosega
                Me.Label2.Visible = True
                ' The chainsaw case reuses both fields: Label1 shows the power prompt for txtuno
                ' and Label2 shows litres for txtdue, and both boxes are marked yellow.
                Me.txtdue.Visible = True
                Me.Label2.Text = ("Litri")
                Me.Label1.Text = ("Potenza")
                Me.txtdue.Enabled = True
                Me.txtdue.BackColor = Color.yellow
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
            ElseIf Me.cmbPrimaselez.SelectedIndex = 3 And Me.cmbsecondascelta.SelectedIndex = 5 Then
                'decespugliatore
                Me.Label1.Text = ("Litri")
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
            ElseIf Me.cmbPrimaselez.SelectedIndex = 3 And Me.cmbsecondascelta.SelectedIndex = 6 Then
                'clipper
                Me.Label1.Text = ("Litri")
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
            ElseIf Me.cmbPrimaselez.SelectedIndex = 3 And Me.cmbsecondascelta.SelectedIndex = 7 Then
                'Soffiatore
                Me.Label1.Text = ("Litri")
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
            ElseIf Me.cmbPrimaselez.SelectedIndex = 3 And Me.cmbsecondascelta.SelectedIndex = 8 Then
                'box scuote olivo
                Me.txtuno.Enabled = True
                ' Here txtuno takes a volume in cubic decimetres and txtdue takes a count (the
                ' Label2 text), both enabled and marked yellow.
                Me.txtuno.BackColor = Color.yellow
                Me.Label2.Visible = True
                Me.Label2.Text = ("Lati parete n.")
                Me.Label1.Text = ("dmcubi")
                Me.txtdue.Visible = True
                Me.txtdue.Enabled = True
                Me.txtdue.BackColor = Color.yellow
            ElseIf Me.cmbPrimaselez.SelectedIndex = 3 And Me.cmbsecondascelta.SelectedIndex = 9 Then
                'serra a nastro a batteria
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("kg")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 4 And Me.cmbsecondascelta.SelectedIndex = 0 Then
                'carro ribaltabile lunghezza
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("m")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 5 And Me.cmbsecondascelta.SelectedIndex = 0 Then
                'pala meccanica
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("mcubi")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 5 And Me.cmbsecondascelta.SelectedIndex = 1 Then
                'escavatore a cucchiaia rovescia
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("CV")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 5 And Me.cmbsecondascelta.SelectedIndex = 2 Then
                'escavatore Ragno sterratore cubatura
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("mcubi")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 5 And Me.cmbsecondascelta.SelectedIndex = 3 Then
                'escavatore mecano idraulico Minipala cubatura
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("mcubi")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 5 And Me.cmbsecondascelta.SelectedIndex = 4 Then
                'escavatore mecano idraulico Minipala Adattabile Benna cubatura
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("mcubi")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 5 And Me.cmbsecondascelta.SelectedIndex = 5 Then
                '.... muletto
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("mcubi")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 5 And Me.cmbsecondascelta.SelectedIndex = 6 Then
                'escavatore cubatura
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("mcubi")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 5 And Me.cmbsecondascelta.SelectedIndex = 7 Then
                'pala meccanica cubatura
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("mcubi")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 8 And Me.cmbsecondascelta.SelectedIndex = 1 Then
                ' First choice 8 with second choice 1 asks for a length in metres in txtuno and a
                ' mass in kg in txtdue, showing both fields.
                Me.txtdue.Visible = True
                Me.txtdue.Enabled = True
                Me.txtdue.BackColor = Color.yellow
                Me.Label2.Visible = True
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("m")
                Me.Label2.Text = ("Kg")
            Else
                'caso di ripresasogache potature trita sarmenti
                Me.txtuno.Enabled = True
                ' Any pair not listed above lands here. For example, first choice 1 with second
                ' choice 5 skips the branches for 4 and 6 and so asks for a single value in Kg.
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("Kg")
            End If
        ElseIf Me.cmdscelta.SelectedIndex = 2 Then
            'abbiamo premuto attivita' agricola e non servono commenti
            'lavoro di scortecciatura
            If Me.cmbPrimaselez.SelectedIndex = 1 And Me.cmbsecondascelta.SelectedIndex = 6 Then
                ' Third group: each branch uses only txtuno. The pairs (1,6) and (3,0) to (3,3)
                ' set a count or a length in metres, and every other pair falls into the Else,
                ' which asks for kg.
                Me.txtdue.Enabled = False
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("Numero")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 3 And Me.cmbsecondascelta.SelectedIndex = 0 Then
                'polverizzazione  condizioni normali
                Me.txtdue.Enabled = False
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("m")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 3 And Me.cmbsecondascelta.SelectedIndex = 1 Then
                'polverizzazione  condizioni estreme
                Me.txtdue.Enabled = False
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("m")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 3 And Me.cmbsecondascelta.SelectedIndex = 2 Then
                'irrigazione  bassa portanza
                Me.txtdue.Enabled = False
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("m")
            ElseIf Me.cmbPrimaselez.SelectedIndex = 3 And Me.cmbsecondascelta.SelectedIndex = 3 Then
                'irrigazione vigneto
                Me.txtdue.Enabled = False
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("m")
            Else
                ' Fallback for the third group: any combination not matched above gets a single kg
                ' field.
                Me.txtdue.Enabled = False
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("kg")
            End If
        ElseIf Me.cmdscelta.SelectedIndex = 4 Then
            'Attivita' di MOVIMENTI TERRENO
            If Me.cmbPrimaselez.SelectedIndex = 0 And Me.cmbsecondascelta.SelectedIndex = 0 Then
                'PALA GOMMATA SOLLEVAMENTO
                Me.Label1.Text = ("Massa a vuoto kg")
                ' Earth-moving group: unlike the other groups, the labels carry the whole quantity
                ' name with its unit. Wheeled and covered loaders also ask for the full-load mass
                ' in txtdue.
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label2.Visible = True
                Me.txtdue.Visible = True
                Me.txtdue.Enabled = True
                Me.Label2.Text = ("Massa complessiva a pieno carico kg")
                Me.txtdue.BackColor = Color.yellow
            ElseIf Me.cmbPrimaselez.SelectedIndex = 0 And Me.cmbsecondascelta.SelectedIndex = 1 Then
                'PALA CINGOLATA SOLLEVAMENTO
                Me.Label1.Text = ("Massa a vuoto kg")
                ' The tracked loader needs only the empty mass, so txtdue stays hidden from the
                ' reset.
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
            ElseIf Me.cmbPrimaselez.SelectedIndex = 0 And Me.cmbsecondascelta.SelectedIndex = 2 Then
                'PALA CAPPOTTATA SOLLEVAMENTO
                Me.Label1.Text = ("Massa a vuoto kg")
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
            ElseIf Me.cmbPrimaselez.SelectedIndex = 0 And Me.cmbsecondascelta.SelectedIndex = 3 Then
                'PALA CINGOLATA SOLLEVAMENTO
                Me.Label1.Text = ("Massa a vuoto kg")
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label2.Visible = True
                Me.txtdue.Visible = True
                Me.txtdue.Enabled = True
                Me.Label2.Text = ("Massa complessiva a pieno carico kg")
                Me.txtdue.BackColor = Color.yellow
            ElseIf Me.cmbPrimaselez.SelectedIndex = 1 And Me.cmbsecondascelta.SelectedIndex = 0 Then
                'ESCAVATORE GOMMATO
                Me.Label1.Text = ("Massa a vuoto kg")
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
            ElseIf Me.cmbPrimaselez.SelectedIndex = 1 And Me.cmbsecondascelta.SelectedIndex = 1 Then
                'ESCAVATORE CINGOLATO
                Me.Label1.Text = ("Massa a vuoto kg")
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
            ElseIf Me.cmbPrimaselez.SelectedIndex = 1 And Me.cmbsecondascelta.SelectedIndex = 2 Then
                'ESCAVATORE CON CAPPOTTO
                Me.Label1.Text = ("Massa a vuoto kg")
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
            ElseIf Me.cmbPrimaselez.SelectedIndex = 2 And Me.cmbsecondascelta.SelectedIndex = 0 Then
                'LAMBIERE
            ElseIf Me.cmbPrimaselez.SelectedIndex = 3 And Me.cmbsecondascelta.SelectedIndex = 0 Then
                'DEMOLITORE
                Me.Label1.Text = ("Diametro massimo abbattimento mm")
                ' The demolisher asks for a single value: Label1 shows the maximum felling
                ' diameter in millimetres for txtuno.
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
            ElseIf Me.cmbPrimaselez.SelectedIndex = 3 And Me.cmbsecondascelta.SelectedIndex = 1 Then
                'TRINCIATRICE
                Me.Label1.Text = ("Massa a vuoto kg")
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label2.Visible = True
                Me.txtdue.Visible = True
                Me.txtdue.Enabled = True
                Me.Label2.Text = ("Diametro massimo abbattimento mm")
                Me.txtdue.BackColor = Color.yellow
            ElseIf Me.cmbPrimaselez.SelectedIndex = 4 And Me.cmbsecondascelta.SelectedIndex = 0 Then
                'GRU GOMMATA
                Me.Label1.Text = ("Lunghezza braccio m")
                ' Wheeled and covered cranes take the boom length in txtuno and the lifting moment
                ' in txtdue. The tracked crane takes only the lifting moment, entered in txtuno.
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label2.Visible = True
                Me.txtdue.Visible = True
                Me.txtdue.Enabled = True
                Me.Label2.Text = ("Momento di sollevamento kNm")
                Me.txtdue.BackColor = Color.yellow
            ElseIf Me.cmbPrimaselez.SelectedIndex = 4 And Me.cmbsecondascelta.SelectedIndex = 1 Then
                'GRU CINGOLATA
                Me.Label1.Text = ("Momento di sollevamento kNm")
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
            ElseIf Me.cmbPrimaselez.SelectedIndex = 4 And Me.cmbsecondascelta.SelectedIndex = 2 Then
                'GRU CON CAPPOTTATURA
                Me.Label1.Text = ("Lunghezza braccio m")
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label2.Visible = True
                Me.txtdue.Visible = True
                Me.txtdue.Enabled = True
                Me.Label2.Text = ("Momento di sollevamento kNm")
                Me.txtdue.BackColor = Color.yellow
            ElseIf Me.cmbPrimaselez.SelectedIndex = 5 And Me.cmbsecondascelta.SelectedIndex = 0 Then
                'MOTOSPAZZATRICE
            ElseIf Me.cmbPrimaselez.SelectedIndex = 6 And Me.cmbsecondascelta.SelectedIndex = 0 Then
                'BOBCAT MOTORE
                Me.Label1.Text = ("Potenza kW")
                ' Both choices under first choice 6 use a single field: power in kW for second
                ' choice 0, mass without rope for second choice 1.
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
            ElseIf Me.cmbPrimaselez.SelectedIndex = 6 And Me.cmbsecondascelta.SelectedIndex = 1 Then
                'BOBCAT Massa
                Me.Label1.Text = ("Massa impianto senza fune kg")
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
            ElseIf Me.cmbPrimaselez.SelectedIndex = 7 And Me.cmbsecondascelta.SelectedIndex = 0 Then
                'FRESA PER BOBCAT
            ElseIf Me.cmbPrimaselez.SelectedIndex = 8 And Me.cmbsecondascelta.SelectedIndex = 0 Then
                'SPAZZANEVE
            ElseIf Me.cmbPrimaselez.SelectedIndex = 9 And Me.cmbsecondascelta.SelectedIndex = 0 Then
                'TAGLIASIEPI
            ElseIf Me.cmbPrimaselez.SelectedIndex = 10 And Me.cmbsecondascelta.SelectedIndex = 0 Then
                'TAGLIAERBA
            ElseIf Me.cmbPrimaselez.SelectedIndex = 11 And Me.cmbsecondascelta.SelectedIndex = 0 Then
                'TAGLIA CEPPAIE
            ElseIf Me.cmbPrimaselez.SelectedIndex = 12 And Me.cmbsecondascelta.SelectedIndex = 0 Then
                'TAGLIAROVI
            ElseIf Me.cmbPrimaselez.SelectedIndex = 13 And Me.cmbsecondascelta.SelectedIndex = 0 Then
                'Biotrituratore
                Me.Label1.Text = ("Massa a vuoto kg")
                ' Several pairs just above, such as (2,0), (5,0) and (7,0) through (12,0), have
                ' empty bodies, so they leave both text boxes disabled and Label1 unchanged. Both
                ' choices under first choice 13 ask for empty mass and maximum shreddable
                ' diameter.
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label2.Visible = True
                Me.txtdue.Visible = True
                Me.txtdue.Enabled = True
                Me.Label2.Text = ("Diametro massimo triturabile mm")
                Me.txtdue.BackColor = Color.yellow
            ElseIf Me.cmbPrimaselez.SelectedIndex = 13 And Me.cmbsecondascelta.SelectedIndex = 1 Then
                'Biotrituratore
                Me.Label1.Text = ("Massa a vuoto kg")
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label2.Visible = True
                Me.txtdue.Visible = True
                Me.txtdue.Enabled = True
                Me.Label2.Text = ("Diametro massimo triturabile mm")
                Me.txtdue.BackColor = Color.yellow
            Else
                ' Fallback for the earth-moving group: any unmatched pair asks for a single kg
                ' value.
                Me.txtdue.Enabled = False
                Me.txtuno.Enabled = True
                Me.txtuno.BackColor = Color.yellow
                Me.Label1.Text = ("kg")
            End If
        End If

        ' Runs after whichever branch ran, so on exit each option listed here is unchecked,
        ' including optstandard, optcabina and optacciaio that some branches above set checked.
        ' optpowershift is not in this list and keeps the unchecked state from the first reset.
        Me.optstandard.Checked = False
        Me.optcvt.Checked = False
        Me.optfissa.Checked = False
        Me.optautolivellante.Checked = False
        Me.optcabina.Checked = False
        Me.optnocabina.Checked = False
        Me.optgomma.Checked = False
        Me.optacciaio.Checked = False
        Me.optsemoventi.Checked = False
        Me.opttrainate.Checked = False
        Me.optmais.Checked = False
        Me.optfrumento.Checked = False
        Me.optgirasole.Checked = False
    End Sub
    ''' <summary>
    ''' Choosing steel tracks opens the driving-position frame and both cab options; optgomma_Click
    ''' does the opposite, so the two handlers toggle the same three controls.
    ''' </summary>
    Private Sub optacciaio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optacciaio.Click
        Me.frmpostoguida.Enabled = True
        Me.optcabina.Enabled = True
        Me.optnocabina.Enabled = True
        Me.prnlistino.Text = ""
    End Sub

    ''' <summary>
    ''' Self-levelling choice: asks for horsepower in txtuno, the same setup optfissa_Click applies.
    ''' </summary>
    Private Sub optautolivellante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optautolivellante.Click
        '--------------------------------------------------
        'resetto il listino
        Me.prnlistino.Text = ""
        Me.Label1.Text = ("CV")
        Me.txtuno.Enabled = True
        Me.txtuno.BackColor = Color.Yellow
        '-----------------------------------------
    End Sub

    ''' <summary>
    ''' Every option handler empties prnlistino when an option is clicked. For tracked tractors
    ''' (pair 0,2) picking a cab also clears optcvt, the counterpart of optcvt_Click clearing both
    ''' cab options for that pair.
    ''' </summary>
    Private Sub optcabina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optcabina.Click
        Me.prnlistino.Text = ""
        If (Me.cmbPrimaselez.SelectedIndex = 0 And Me.cmbsecondascelta.SelectedIndex = 2) Then
            Me.optcvt.Checked = False

        End If
    End Sub

    ''' <summary>
    ''' Same rule as optcabina_Click: for pair (0,2), picking no cab clears optcvt, so a cab choice
    ''' and optcvt are not both left checked there.
    ''' </summary>
    Private Sub optnocabina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optnocabina.Click
        Me.prnlistino.Text = ""
        If (Me.cmbPrimaselez.SelectedIndex = 0 And Me.cmbsecondascelta.SelectedIndex = 2) Then
            Me.optcvt.Checked = False

        End If
    End Sub

    ''' <summary>
    ''' The effect of optcvt depends on the pair read from the two combo boxes: for (0,1) and (0,2)
    ''' it clears both cab options, and for (0,0) it disables the driving-position frame and
    ''' unchecks only optcabina.
    ''' </summary>
    Private Sub optcvt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optcvt.Click
        '--------------------------------------------------
        'resetto il listino
        Me.prnlistino.Text = ""
        '-----------------------------------------
        If (Me.cmbPrimaselez.SelectedIndex = 0 And Me.cmbsecondascelta.SelectedIndex = 1) Then
            ' Wheeled tractors (pair 0,1): both cab options are unchecked but their frame keeps
            ' its enabled state.
            Me.optcabina.Checked = False
            Me.optnocabina.Checked = False

        ElseIf (Me.cmbPrimaselez.SelectedIndex = 0 And Me.cmbsecondascelta.SelectedIndex = 2) Then
            Me.optcabina.Checked = False
            Me.optnocabina.Checked = False
        ElseIf (Me.cmbPrimaselez.SelectedIndex = 0 And Me.cmbsecondascelta.SelectedIndex = 0) Then
            ' Tractor with any second choice (pair 0,0): the driving-position frame is disabled,
            ' as in optPowershift_Click, and optcabina is cleared; optnocabina is left as it was.
            Me.frmpostoguida.Enabled = False
            Me.optcabina.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Standard transmission opens the driving-position frame and preselects a cab, so the user
    ''' starts from the cab version.
    ''' </summary>
    Private Sub optStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optstandard.Click
        '--------------------------------------------------
        'resetto il listino
        Me.prnlistino.Text = ""
        Me.frmpostoguida.Enabled = True
        Me.optcabina.Checked = True
        '-----------------------------------------
    End Sub


    ''' <summary>
    ''' Powershift disables the driving-position frame and clears the cab choice, undoing what
    ''' optStandard_Click sets.
    ''' </summary>
    Private Sub optPowershift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optpowershift.Click
        '--------------------------------------------------
        'resetto il listino
        Me.prnlistino.Text = ""
        Me.frmpostoguida.Enabled = False
        Me.optcabina.Checked = False
        '-----------------------------------------
    End Sub

    ''' <summary>
    ''' Fixed choice: asks for horsepower in txtuno, matching optautolivellante_Click.
    ''' </summary>
    Private Sub optfissa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optfissa.Click
        '--------------------------------------------------
        'resetto il listino
        Me.prnlistino.Text = ""
        Me.Label1.Text = ("CV")
        Me.txtuno.Enabled = True
        Me.txtuno.BackColor = Color.Yellow
    End Sub

    ''' <summary>
    ''' Each crop option sets its own unit for txtuno: metres here, Kg for optgirasole, a file count
    ''' for optmais.
    ''' </summary>
    Private Sub optfrumento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optfrumento.Click
        '--------------------------------------------------
        'resetto il listino
        Me.prnlistino.Text = ""
        Me.Label1.Text = ("m")
        Me.txtuno.Enabled = True
        Me.txtuno.BackColor = Color.Yellow
    End Sub

    ''' <summary>
    ''' Sunflower option: single mass field in Kg.
    ''' </summary>
    Private Sub optgirasole_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optgirasole.Click
        '--------------------------------------------------
        'resetto il listino
        Me.prnlistino.Text = ""
        Me.Label1.Text = ("Kg")
        Me.txtuno.Enabled = True
        Me.txtuno.BackColor = Color.Yellow
    End Sub

    ''' <summary>
    ''' Choosing rubber tracks disables the driving-position frame and both cab options, reversing
    ''' optacciaio_Click.
    ''' </summary>
    Private Sub optgomma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optgomma.Click
        Me.frmpostoguida.Enabled = False
        Me.optcabina.Enabled = False
        Me.optnocabina.Enabled = False
        Me.prnlistino.Text = ""
    End Sub

    ''' <summary>
    ''' Maize option: txtuno takes a number of rows, shown in Label1 as "Num. File".
    ''' </summary>
    Private Sub optmais_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optmais.Click
        '--------------------------------------------------
        'resetto il listino
        Me.prnlistino.Text = ""
        Me.Label1.Text = ("Num. File")
        Me.txtuno.Enabled = True
        Me.txtuno.BackColor = Color.Yellow
    End Sub

    ''' <summary>
    ''' Self-propelled option: asks for horsepower in txtuno, like the tractor branches of the main
    ''' handler.
    ''' </summary>
    Private Sub optsemoventi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optsemoventi.Click
        '--------------------------------------------------
        'resetto il listino
        Me.prnlistino.Text = ""
        Me.txtuno.Enabled = True
        Me.txtuno.BackColor = Color.Yellow
        Me.Label1.Text = ("CV")
    End Sub

    ''' <summary>
    ''' Towed option: enables txtuno and asks for Kg, and, unlike the other option handlers, also
    ''' empties the text already typed.
    ''' </summary>
    Private Sub opttrainate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opttrainate.Click
        '--------------------------------------------------
        'resetto il listino
        Me.prnlistino.Text = ""
        Me.txtuno.Enabled = True
        ' Only the text is cleared; the background colour is not set here, so txtuno keeps
        ' whatever colour it had before.
        Me.txtuno.Text = ("")
        Me.Label1.Text = ("Kg")
    End Sub

End Class
