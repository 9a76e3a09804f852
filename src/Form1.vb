Option Explicit On
Imports System
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.PowerPacks


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first so that every control exists before Form1_Load touches
    ''' it.
    ''' </summary>
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Dim nonNumberEntered As Boolean = False
    Dim d As Double
    Dim e As String

    Private components As System.ComponentModel.IContainer


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Carica il menu' a tendina con gli elementi
        ' 1 item  Macchine semoventi
        ' 2 item  Macchine operatrici
        ' 3 item  Macchine per la viticultura
        ' 4 item  Macchine raccolta olive
        ' 5 item  Macchine forestali

        cmdscelta.Items.Add("Macchine agricole semoventi")
        ' The position of each Add becomes the SelectedIndex tested in
        ' cmdscelta_SelectedIndexChanged, so keep this order in step with those branches.
        cmdscelta.Items.Add("Macchine operatrici")
        cmdscelta.Items.Add("Macchine per la viticultura")
        cmdscelta.Items.Add("Macchine raccolta olive")
        cmdscelta.Items.Add("Macchine forestali")

        'Cancella eventuale valore preimpostato nella label
        prnlistino.Text = ""

        'Disattiva le due caselle di testo che contengono i prezzi 

        txtuno.Enabled = False
        txtdue.Enabled = False

        Dim unita_misura_cv As String = "CV"

        Label1.Text = unita_misura_cv

        Label2.Visible = False
        txtdue.Visible = False

        'Cancella eventuali valori pre-impostati all'interno delle caselle di testo

        txtuno.Text = ""
        txtdue.Text = ""


        'Disabilita le CheckBox e RadioButton visto che la dropbox iniziale è vuota 
        FrmTrasmissione.Enabled = False
        ' Disabling a GroupBox also disables every control inside it, so the options cannot be
        ' clicked even though they keep their own Enabled value.
        frmpostoguida.Enabled = False
        frmcingolatura.Enabled = False
        frmvendemmiatrici.Enabled = False
        frmmietitrebbia.Enabled = False
        frmtestata.Enabled = False

        'Label data corrente 
        Dim Valore_ritornato As DateTime

        ' Today carries a zero time part and is read once at load, so the label keeps the load
        ' date if the form stays open past midnight.
        Valore_ritornato = System.DateTime.Today()

        ' ToLongDateString formats with the current culture, so the text follows the regional
        ' settings of the machine.
        Label6.Text = Valore_ritornato.ToLongDateString

        'disattivazione buttone stampa 

        Button1.Visible = False


    End Sub

    ''' <summary>
    ''' Every change of family first resets colours, lists, text boxes, options and groups, then
    ''' fills cmbPrimaselez again. If SelectedIndex is -1, no branch matches and both lists stay
    ''' empty.
    ''' </summary>
    Private Sub cmdscelta_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdscelta.SelectedIndexChanged

        ' La combobox della prima scelta (cmdscelta) contine 5 items ,
        ' e una volta terminata ogni selezione agisce su cmbPrimaselez

        'Cambio colore delle textbox sulle selezioni
        txtuno.BackColor = Color.White
        ' Resetting the colours here means any colour set earlier does not carry over to the newly
        ' chosen family.
        txtdue.BackColor = Color.White
        frmpostoguida.ForeColor = Color.Black
        FrmTrasmissione.ForeColor = Color.Black
        frmcingolatura.ForeColor = Color.Black
        frmmietitrebbia.ForeColor = Color.Black
        frmtestata.ForeColor = Color.Black
        frmvendemmiatrici.ForeColor = Color.Black


        ' Il SelectIndexChange della dropbox cmdscelta dovrà : 
        ' fare "Clear" dei 2 menu a tendina
        ' poi caricare il menu cmbPrimaselez

        'Resettaggio delle combobox prima giusto per tenere tutto pulito na botta acchiappato e na botta pulito
        cmbPrimaselez.Items.Clear()
        ' Clearing before adding is required. Otherwise each change of family would append its
        ' items after those of the previous family.
        cmbsecondascelta.Items.Clear()

        'Disattiva i TEXTBOX
        txtuno.Enabled = False
        txtdue.Enabled = False

        ' txtdue is hidden again on every family change, as it was at load.
        txtdue.Visible = False

        'Resetto tutti i possibili valori contenuti nelle caselle di testo

        txtuno.Text = ""
        txtdue.Text = ""

        'Deseleziona tutti CheckBox e RadioButton che ,ne dovessero contenere
        'in seguito ad elaborazioni precedenti tutti button visibili non piu'
        'inerenti un ramo appena selezionato
        'CheckBox(CB)

        optstandard.Checked = False
        ' Each RadioButton is unchecked one by one, because unchecking one never checks another.
        ' After this no option is selected in any group.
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

        ' The cabin choices are enabled on every family change, so they do not keep a disabled
        ' state from earlier work. Their group stays off until frmpostoguida is enabled.
        optcabina.Enabled = True
        optnocabina.Enabled = True

        CBreversibile.Checked = False
        ' Unchecked first, because disabling alone would keep the previous checked state.
        CBreversibile.Enabled = False

        'Disabilita i gruppi di opzioni visto che la parte iniziale è vuota

        FrmTrasmissione.Enabled = False
        ' None of the branches below enables a group, so every group stays disabled after a family
        ' change.
        frmpostoguida.Enabled = False
        frmcingolatura.Enabled = False
        frmvendemmiatrici.Enabled = False
        frmmietitrebbia.Enabled = False
        frmtestata.Enabled = False


        ' These indexes follow the order of Items.Add in Form1_Load: 0 semoventi, 1 operatrici, 2
        ' viticultura, 3 olive, 4 forestali. Reordering the items there means changing these branches too.
        If cmdscelta.SelectedIndex = 0 Then

            ' Se item1 viene selezionato (macchine agricole semoventi) :

            ' popola il menu  cmbPrimaselez con 5 elementi (indice da  0 a 4 )

            cmbPrimaselez.Items.Add("Trattori")
            cmbPrimaselez.Items.Add("Telescopici")
            cmbPrimaselez.Items.Add("Mititrebbiatrici")
            cmbPrimaselez.Items.Add("Vendemmiatrici")
            cmbPrimaselez.Items.Add("Falciatrincicaricatrici")


        ElseIf cmdscelta.SelectedIndex = 1 Then
            ' Se item 2 viene selezionato (macchine operatrici) :

            ' popola il menu  cmbPrimaselez con 9 elementi (indice da 0 a 8)

            cmbPrimaselez.Items.Add("Lavorazione del terreno")
            cmbPrimaselez.Items.Add("Semina")
            cmbPrimaselez.Items.Add("Distribuzione fertilizzanti")
            cmbPrimaselez.Items.Add("Difesa delle colture")
            cmbPrimaselez.Items.Add("Fienagione")
            cmbPrimaselez.Items.Add("Alimentazione stalla")
            cmbPrimaselez.Items.Add("Irrigazione")
            cmbPrimaselez.Items.Add("Trasporto")
            cmbPrimaselez.Items.Add("Altro")


        ElseIf cmdscelta.SelectedIndex = 2 Then
            ' Se item 3 viene selezionato (macchine per la viticultura) :

            ' popola il menu  cmbPrimaselez con 5 elementi (indice da 0 a 4 )

            cmbPrimaselez.Items.Add("Lavorazioni interceppo")
            cmbPrimaselez.Items.Add("Potatrici")
            cmbPrimaselez.Items.Add("Spollonatrici")
            cmbPrimaselez.Items.Add("Cimatrici")
            cmbPrimaselez.Items.Add("Defogliatrici")

        ElseIf cmdscelta.SelectedIndex = 3 Then
            ' Se item 4 viene selezionato (Macchine raccolta olive) :

            ' popola il menu  cmbPrimaselez con 9 elementi (indice da 0 a 8 )

            cmbPrimaselez.Items.Add("Bacchiatrici elettriche al piombo")
            cmbPrimaselez.Items.Add("Bacchiatrici elettriche al Litio")
            cmbPrimaselez.Items.Add("Bacchiatrici pneumatiche")
            cmbPrimaselez.Items.Add("Raccoglitrici semoventi da terra")
            cmbPrimaselez.Items.Add("Raccoglitrici Scavallanti trainate")
            cmbPrimaselez.Items.Add("Raccoglitrici Scavallanti semoventi")
            cmbPrimaselez.Items.Add("Scuotitrici ad asta")
            cmbPrimaselez.Items.Add("Scuotitrici portate o trainate")
            cmbPrimaselez.Items.Add("Scuotitrici semoventi")

        ElseIf cmdscelta.SelectedIndex = 4 Then

            cmbPrimaselez.Items.Add("Rimorchi forestali con Ruote Motrici")
            cmbPrimaselez.Items.Add("Rimorchi forestali con assali non motrici")
            cmbPrimaselez.Items.Add("Forwarder")
            cmbPrimaselez.Items.Add("Teste Harvester")
            cmbPrimaselez.Items.Add("Gru forestali")
            cmbPrimaselez.Items.Add("Pinza per tronchi")
            cmbPrimaselez.Items.Add("Gru a cavo bifune")
            cmbPrimaselez.Items.Add("Gru a cavo trifune ")
            cmbPrimaselez.Items.Add("Verricelli")
            cmbPrimaselez.Items.Add("Mini-verricelli")
            cmbPrimaselez.Items.Add("Motoseghe Professionali")
            cmbPrimaselez.Items.Add("Decespugliatori e trincia forestali")
            cmbPrimaselez.Items.Add("Carrelli forestali")
            cmbPrimaselez.Items.Add("Cippatrici")

        End If

    End Sub

End Class
