Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.cmdscelta = New System.Windows.Forms.ComboBox()
        Me.cmbPrimaselez = New System.Windows.Forms.ComboBox()
        Me.cmbsecondascelta = New System.Windows.Forms.ComboBox()
        Me.FrmTrasmissione = New System.Windows.Forms.GroupBox()
        Me.optcvt = New System.Windows.Forms.RadioButton()
        Me.optpowershift = New System.Windows.Forms.RadioButton()
        Me.optstandard = New System.Windows.Forms.RadioButton()
        Me.frmpostoguida = New System.Windows.Forms.GroupBox()
        Me.CBreversibile = New System.Windows.Forms.CheckBox()
        Me.optnocabina = New System.Windows.Forms.RadioButton()
        Me.optcabina = New System.Windows.Forms.RadioButton()
        Me.frmcingolatura = New System.Windows.Forms.GroupBox()
        Me.optacciaio = New System.Windows.Forms.RadioButton()
        Me.optgomma = New System.Windows.Forms.RadioButton()
        Me.frmmietitrebbia = New System.Windows.Forms.GroupBox()
        Me.optautolivellante = New System.Windows.Forms.RadioButton()
        Me.optfissa = New System.Windows.Forms.RadioButton()
        Me.frmtestata = New System.Windows.Forms.GroupBox()
        Me.optgirasole = New System.Windows.Forms.RadioButton()
        Me.optfrumento = New System.Windows.Forms.RadioButton()
        Me.optmais = New System.Windows.Forms.RadioButton()
        Me.frmvendemmiatrici = New System.Windows.Forms.GroupBox()
        Me.opttrainate = New System.Windows.Forms.RadioButton()
        Me.optsemoventi = New System.Windows.Forms.RadioButton()
        Me.txtuno = New System.Windows.Forms.TextBox()
        Me.txtdue = New System.Windows.Forms.TextBox()
        Me.prnlistino = New System.Windows.Forms.Label()
        Me.Plscalcola = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblpeso = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.FrmTrasmissione.SuspendLayout()
        Me.frmpostoguida.SuspendLayout()
        Me.frmcingolatura.SuspendLayout()
        Me.frmmietitrebbia.SuspendLayout()
        Me.frmtestata.SuspendLayout()
        Me.frmvendemmiatrici.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdscelta
        '
        Me.cmdscelta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmdscelta.FormattingEnabled = True
        Me.cmdscelta.Location = New System.Drawing.Point(22, 155)
        Me.cmdscelta.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdscelta.Name = "cmdscelta"
        Me.cmdscelta.Size = New System.Drawing.Size(740, 28)
        Me.cmdscelta.TabIndex = 0
        '
        'cmbPrimaselez
        '
        Me.cmbPrimaselez.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPrimaselez.FormattingEnabled = True
        Me.cmbPrimaselez.Location = New System.Drawing.Point(22, 218)
        Me.cmbPrimaselez.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbPrimaselez.Name = "cmbPrimaselez"
        Me.cmbPrimaselez.Size = New System.Drawing.Size(740, 28)
        Me.cmbPrimaselez.TabIndex = 1
        '
        'cmbsecondascelta
        '
        Me.cmbsecondascelta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbsecondascelta.FormattingEnabled = True
        Me.cmbsecondascelta.Location = New System.Drawing.Point(22, 283)
        Me.cmbsecondascelta.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbsecondascelta.Name = "cmbsecondascelta"
        Me.cmbsecondascelta.Size = New System.Drawing.Size(740, 28)
        Me.cmbsecondascelta.TabIndex = 2
        '
        'FrmTrasmissione
        '
        Me.FrmTrasmissione.Controls.Add(Me.optcvt)
        Me.FrmTrasmissione.Controls.Add(Me.optpowershift)
        Me.FrmTrasmissione.Controls.Add(Me.optstandard)
        Me.FrmTrasmissione.Location = New System.Drawing.Point(22, 329)
        Me.FrmTrasmissione.Margin = New System.Windows.Forms.Padding(2)
        Me.FrmTrasmissione.Name = "FrmTrasmissione"
        Me.FrmTrasmissione.Padding = New System.Windows.Forms.Padding(2)
        Me.FrmTrasmissione.Size = New System.Drawing.Size(214, 192)
        Me.FrmTrasmissione.TabIndex = 3
        Me.FrmTrasmissione.TabStop = False
        Me.FrmTrasmissione.Text = "Trasmissione"
        '
        'optcvt
        '
        Me.optcvt.AutoSize = True
        Me.optcvt.Location = New System.Drawing.Point(14, 142)
        Me.optcvt.Margin = New System.Windows.Forms.Padding(2)
        Me.optcvt.Name = "optcvt"
        Me.optcvt.Size = New System.Drawing.Size(185, 24)
        Me.optcvt.TabIndex = 2
        Me.optcvt.TabStop = True
        Me.optcvt.Text = "CVT-Robotizzati FPS"
        Me.optcvt.UseVisualStyleBackColor = True
        '
        'optpowershift
        '
        Me.optpowershift.AutoSize = True
        Me.optpowershift.Location = New System.Drawing.Point(14, 89)
        Me.optpowershift.Margin = New System.Windows.Forms.Padding(2)
        Me.optpowershift.Name = "optpowershift"
        Me.optpowershift.Size = New System.Drawing.Size(108, 24)
        Me.optpowershift.TabIndex = 1
        Me.optpowershift.TabStop = True
        Me.optpowershift.Text = "Powershift"
        Me.optpowershift.UseVisualStyleBackColor = True
        '
        'optstandard
        '
        Me.optstandard.AutoSize = True
        Me.optstandard.Location = New System.Drawing.Point(14, 45)
        Me.optstandard.Margin = New System.Windows.Forms.Padding(2)
        Me.optstandard.Name = "optstandard"
        Me.optstandard.Size = New System.Drawing.Size(110, 24)
        Me.optstandard.TabIndex = 0
        Me.optstandard.TabStop = True
        Me.optstandard.Text = "Meccanica"
        Me.optstandard.UseVisualStyleBackColor = True
        '
        'frmpostoguida
        '
        Me.frmpostoguida.Controls.Add(Me.CBreversibile)
        Me.frmpostoguida.Controls.Add(Me.optnocabina)
        Me.frmpostoguida.Controls.Add(Me.optcabina)
        Me.frmpostoguida.Location = New System.Drawing.Point(292, 329)
        Me.frmpostoguida.Margin = New System.Windows.Forms.Padding(2)
        Me.frmpostoguida.Name = "frmpostoguida"
        Me.frmpostoguida.Padding = New System.Windows.Forms.Padding(2)
        Me.frmpostoguida.Size = New System.Drawing.Size(216, 192)
        Me.frmpostoguida.TabIndex = 4
        Me.frmpostoguida.TabStop = False
        Me.frmpostoguida.Text = "Posto di guida"
        '
        'CBreversibile
        '
        Me.CBreversibile.AutoSize = True
        Me.CBreversibile.Location = New System.Drawing.Point(14, 142)
        Me.CBreversibile.Margin = New System.Windows.Forms.Padding(2)
        Me.CBreversibile.Name = "CBreversibile"
        Me.CBreversibile.Size = New System.Drawing.Size(112, 24)
        Me.CBreversibile.TabIndex = 2
        Me.CBreversibile.Text = "Reversibile"
        Me.CBreversibile.UseVisualStyleBackColor = True
        '
        'optnocabina
        '
        Me.optnocabina.AutoSize = True
        Me.optnocabina.Location = New System.Drawing.Point(14, 89)
        Me.optnocabina.Margin = New System.Windows.Forms.Padding(2)
        Me.optnocabina.Name = "optnocabina"
        Me.optnocabina.Size = New System.Drawing.Size(134, 24)
        Me.optnocabina.TabIndex = 1
        Me.optnocabina.TabStop = True
        Me.optnocabina.Text = "Senza Cabina"
        Me.optnocabina.UseVisualStyleBackColor = True
        '
        'optcabina
        '
        Me.optcabina.AutoSize = True
        Me.optcabina.Location = New System.Drawing.Point(14, 43)
        Me.optcabina.Margin = New System.Windows.Forms.Padding(2)
        Me.optcabina.Name = "optcabina"
        Me.optcabina.Size = New System.Drawing.Size(117, 24)
        Me.optcabina.TabIndex = 0
        Me.optcabina.TabStop = True
        Me.optcabina.Text = "Con Cabina"
        Me.optcabina.UseVisualStyleBackColor = True
        '
        'frmcingolatura
        '
        Me.frmcingolatura.Controls.Add(Me.optacciaio)
        Me.frmcingolatura.Controls.Add(Me.optgomma)
        Me.frmcingolatura.Location = New System.Drawing.Point(552, 329)
        Me.frmcingolatura.Margin = New System.Windows.Forms.Padding(2)
        Me.frmcingolatura.Name = "frmcingolatura"
        Me.frmcingolatura.Padding = New System.Windows.Forms.Padding(2)
        Me.frmcingolatura.Size = New System.Drawing.Size(210, 192)
        Me.frmcingolatura.TabIndex = 5
        Me.frmcingolatura.TabStop = False
        Me.frmcingolatura.Text = "Cingolatura"
        '
        'optacciaio
        '
        Me.optacciaio.AutoSize = True
        Me.optacciaio.Location = New System.Drawing.Point(20, 80)
        Me.optacciaio.Margin = New System.Windows.Forms.Padding(2)
        Me.optacciaio.Name = "optacciaio"
        Me.optacciaio.Size = New System.Drawing.Size(101, 24)
        Me.optacciaio.TabIndex = 1
        Me.optacciaio.TabStop = True
        Me.optacciaio.Text = "In acciaio"
        Me.optacciaio.UseVisualStyleBackColor = True
        '
        'optgomma
        '
        Me.optgomma.AutoSize = True
        Me.optgomma.Location = New System.Drawing.Point(20, 34)
        Me.optgomma.Margin = New System.Windows.Forms.Padding(2)
        Me.optgomma.Name = "optgomma"
        Me.optgomma.Size = New System.Drawing.Size(105, 24)
        Me.optgomma.TabIndex = 0
        Me.optgomma.TabStop = True
        Me.optgomma.Text = "In gomma"
        Me.optgomma.UseVisualStyleBackColor = True
        '
        'frmmietitrebbia
        '
        Me.frmmietitrebbia.Controls.Add(Me.optautolivellante)
        Me.frmmietitrebbia.Controls.Add(Me.optfissa)
        Me.frmmietitrebbia.ForeColor = System.Drawing.Color.Black
        Me.frmmietitrebbia.Location = New System.Drawing.Point(22, 535)
        Me.frmmietitrebbia.Margin = New System.Windows.Forms.Padding(2)
        Me.frmmietitrebbia.Name = "frmmietitrebbia"
        Me.frmmietitrebbia.Padding = New System.Windows.Forms.Padding(2)
        Me.frmmietitrebbia.Size = New System.Drawing.Size(214, 171)
        Me.frmmietitrebbia.TabIndex = 6
        Me.frmmietitrebbia.TabStop = False
        Me.frmmietitrebbia.Text = "Mietitrebbia"
        '
        'optautolivellante
        '
        Me.optautolivellante.AutoSize = True
        Me.optautolivellante.Location = New System.Drawing.Point(14, 78)
        Me.optautolivellante.Margin = New System.Windows.Forms.Padding(2)
        Me.optautolivellante.Name = "optautolivellante"
        Me.optautolivellante.Size = New System.Drawing.Size(128, 24)
        Me.optautolivellante.TabIndex = 1
        Me.optautolivellante.TabStop = True
        Me.optautolivellante.Text = "Autolivellante"
        Me.optautolivellante.UseVisualStyleBackColor = True
        '
        'optfissa
        '
        Me.optfissa.AutoSize = True
        Me.optfissa.Location = New System.Drawing.Point(14, 38)
        Me.optfissa.Margin = New System.Windows.Forms.Padding(2)
        Me.optfissa.Name = "optfissa"
        Me.optfissa.Size = New System.Drawing.Size(72, 24)
        Me.optfissa.TabIndex = 0
        Me.optfissa.TabStop = True
        Me.optfissa.Text = "Fissa"
        Me.optfissa.UseVisualStyleBackColor = True
        '
        'frmtestata
        '
        Me.frmtestata.Controls.Add(Me.optgirasole)
        Me.frmtestata.Controls.Add(Me.optfrumento)
        Me.frmtestata.Controls.Add(Me.optmais)
        Me.frmtestata.Location = New System.Drawing.Point(292, 529)
        Me.frmtestata.Margin = New System.Windows.Forms.Padding(2)
        Me.frmtestata.Name = "frmtestata"
        Me.frmtestata.Padding = New System.Windows.Forms.Padding(2)
        Me.frmtestata.Size = New System.Drawing.Size(216, 171)
        Me.frmtestata.TabIndex = 7
        Me.frmtestata.TabStop = False
        Me.frmtestata.Text = "Testata"
        '
        'optgirasole
        '
        Me.optgirasole.AutoSize = True
        Me.optgirasole.Location = New System.Drawing.Point(14, 131)
        Me.optgirasole.Margin = New System.Windows.Forms.Padding(2)
        Me.optgirasole.Name = "optgirasole"
        Me.optgirasole.Size = New System.Drawing.Size(93, 24)
        Me.optgirasole.TabIndex = 2
        Me.optgirasole.TabStop = True
        Me.optgirasole.Text = "Girasole"
        Me.optgirasole.UseVisualStyleBackColor = True
        '
        'optfrumento
        '
        Me.optfrumento.AutoSize = True
        Me.optfrumento.Location = New System.Drawing.Point(14, 86)
        Me.optfrumento.Margin = New System.Windows.Forms.Padding(2)
        Me.optfrumento.Name = "optfrumento"
        Me.optfrumento.Size = New System.Drawing.Size(103, 24)
        Me.optfrumento.TabIndex = 1
        Me.optfrumento.TabStop = True
        Me.optfrumento.Text = "Frumento"
        Me.optfrumento.UseVisualStyleBackColor = True
        '
        'optmais
        '
        Me.optmais.AutoSize = True
        Me.optmais.Location = New System.Drawing.Point(14, 38)
        Me.optmais.Margin = New System.Windows.Forms.Padding(2)
        Me.optmais.Name = "optmais"
        Me.optmais.Size = New System.Drawing.Size(67, 24)
        Me.optmais.TabIndex = 0
        Me.optmais.TabStop = True
        Me.optmais.Text = "Mais"
        Me.optmais.UseVisualStyleBackColor = True
        '
        'frmvendemmiatrici
        '
        Me.frmvendemmiatrici.Controls.Add(Me.opttrainate)
        Me.frmvendemmiatrici.Controls.Add(Me.optsemoventi)
        Me.frmvendemmiatrici.Location = New System.Drawing.Point(552, 535)
        Me.frmvendemmiatrici.Margin = New System.Windows.Forms.Padding(2)
        Me.frmvendemmiatrici.Name = "frmvendemmiatrici"
        Me.frmvendemmiatrici.Padding = New System.Windows.Forms.Padding(2)
        Me.frmvendemmiatrici.Size = New System.Drawing.Size(210, 163)
        Me.frmvendemmiatrici.TabIndex = 8
        Me.frmvendemmiatrici.TabStop = False
        Me.frmvendemmiatrici.Text = "Vendemmiatrici"
        '
        'opttrainate
        '
        Me.opttrainate.AutoSize = True
        Me.opttrainate.Location = New System.Drawing.Point(12, 77)
        Me.opttrainate.Margin = New System.Windows.Forms.Padding(2)
        Me.opttrainate.Name = "opttrainate"
        Me.opttrainate.Size = New System.Drawing.Size(92, 24)
        Me.opttrainate.TabIndex = 1
        Me.opttrainate.TabStop = True
        Me.opttrainate.Text = "Trainate"
        Me.opttrainate.UseVisualStyleBackColor = True
        '
        'optsemoventi
        '
        Me.optsemoventi.AutoSize = True
        Me.optsemoventi.Location = New System.Drawing.Point(12, 29)
        Me.optsemoventi.Margin = New System.Windows.Forms.Padding(2)
        Me.optsemoventi.Name = "optsemoventi"
        Me.optsemoventi.Size = New System.Drawing.Size(109, 24)
        Me.optsemoventi.TabIndex = 0
        Me.optsemoventi.TabStop = True
        Me.optsemoventi.Text = "Semoventi"
        Me.optsemoventi.UseVisualStyleBackColor = True
        '
        'txtuno
        '
        Me.txtuno.Location = New System.Drawing.Point(292, 723)
        Me.txtuno.Margin = New System.Windows.Forms.Padding(2)
        Me.txtuno.Name = "txtuno"
        Me.txtuno.Size = New System.Drawing.Size(126, 26)
        Me.txtuno.TabIndex = 9
        '
        'txtdue
        '
        Me.txtdue.Location = New System.Drawing.Point(292, 762)
        Me.txtdue.Margin = New System.Windows.Forms.Padding(2)
        Me.txtdue.Name = "txtdue"
        Me.txtdue.Size = New System.Drawing.Size(126, 26)
        Me.txtdue.TabIndex = 10
        '
        'prnlistino
        '
        Me.prnlistino.AutoSize = True
        Me.prnlistino.Location = New System.Drawing.Point(32, 810)
        Me.prnlistino.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.prnlistino.Name = "prnlistino"
        Me.prnlistino.Size = New System.Drawing.Size(330, 20)
        Me.prnlistino.TabIndex = 11
        Me.prnlistino.Text = "Prezzo di riferimento con scontistica applicata"
        '
        'Plscalcola
        '
        Me.Plscalcola.Location = New System.Drawing.Point(468, 722)
        Me.Plscalcola.Margin = New System.Windows.Forms.Padding(2)
        Me.Plscalcola.Name = "Plscalcola"
        Me.Plscalcola.Size = New System.Drawing.Size(136, 62)
        Me.Plscalcola.TabIndex = 12
        Me.Plscalcola.Text = "Calcola"
        Me.Plscalcola.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(26, 726)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 20)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(26, 763)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 20)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Label2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblpeso
        '
        Me.lblpeso.AutoSize = True
        Me.lblpeso.Location = New System.Drawing.Point(4, 635)
        Me.lblpeso.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblpeso.Name = "lblpeso"
        Me.lblpeso.Size = New System.Drawing.Size(0, 20)
        Me.lblpeso.TabIndex = 18
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(22, 132)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(136, 20)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Macchine agricole"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(22, 195)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(201, 20)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "Seleziona Tipo di Macchina"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(22, 258)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 20)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "Tipologia"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(624, 722)
        Me.Button2.Margin = New System.Windows.Forms.Padding(2)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(138, 61)
        Me.Button2.TabIndex = 27
        Me.Button2.Text = "Anteprima e Stampa"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintForm1
        '
        Me.PrintForm1.DocumentName = "document"
        Me.PrintForm1.Form = Me
        Me.PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintForm1.PrinterSettings = CType(resources.GetObject("PrintForm1.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm1.PrintFileName = Nothing
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(624, 789)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(138, 61)
        Me.Button1.TabIndex = 28
        Me.Button1.Text = "Salva PdF"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(560, 810)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 20)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "Label6"
        Me.Label6.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(611, 13)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(151, 102)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 30
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox2.ErrorImage = CType(resources.GetObject("PictureBox2.ErrorImage"), System.Drawing.Image)
        Me.PictureBox2.Image = My.Resources.Resources.LOGHI_IST_PSR_CYLALIA
        Me.PictureBox2.InitialImage = CType(resources.GetObject("PictureBox2.InitialImage"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(36, 11)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(533, 104)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 24
        Me.PictureBox2.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(810, 854)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblpeso)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Plscalcola)
        Me.Controls.Add(Me.prnlistino)
        Me.Controls.Add(Me.txtdue)
        Me.Controls.Add(Me.txtuno)
        Me.Controls.Add(Me.frmvendemmiatrici)
        Me.Controls.Add(Me.frmtestata)
        Me.Controls.Add(Me.frmmietitrebbia)
        Me.Controls.Add(Me.frmcingolatura)
        Me.Controls.Add(Me.frmpostoguida)
        Me.Controls.Add(Me.FrmTrasmissione)
        Me.Controls.Add(Me.cmbsecondascelta)
        Me.Controls.Add(Me.cmbPrimaselez)
        Me.Controls.Add(Me.cmdscelta)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximumSize = New System.Drawing.Size(832, 910)
        Me.MinimumSize = New System.Drawing.Size(832, 622)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Costo massimo di riferimento delle macchine agricole - Versione 1.0"
        Me.FrmTrasmissione.ResumeLayout(False)
        Me.FrmTrasmissione.PerformLayout()
        Me.frmpostoguida.ResumeLayout(False)
        Me.frmpostoguida.PerformLayout()
        Me.frmcingolatura.ResumeLayout(False)
        Me.frmcingolatura.PerformLayout()
        Me.frmmietitrebbia.ResumeLayout(False)
        Me.frmmietitrebbia.PerformLayout()
        Me.frmtestata.ResumeLayout(False)
        Me.frmtestata.PerformLayout()
        Me.frmvendemmiatrici.ResumeLayout(False)
        Me.frmvendemmiatrici.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdscelta As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPrimaselez As System.Windows.Forms.ComboBox
    Friend WithEvents cmbsecondascelta As System.Windows.Forms.ComboBox
    Friend WithEvents FrmTrasmissione As System.Windows.Forms.GroupBox
    Friend WithEvents frmpostoguida As System.Windows.Forms.GroupBox
    Friend WithEvents frmcingolatura As System.Windows.Forms.GroupBox
    Friend WithEvents frmmietitrebbia As System.Windows.Forms.GroupBox
    Friend WithEvents frmtestata As System.Windows.Forms.GroupBox
    Friend WithEvents frmvendemmiatrici As System.Windows.Forms.GroupBox
    Friend WithEvents txtuno As System.Windows.Forms.TextBox
End Class
