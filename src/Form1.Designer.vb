Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla utilizzando l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.cmdFileConfigurazione = New System.Windows.Forms.Button()
        Me.cmdMemoria = New System.Windows.Forms.Button()
        Me.cmdRadio = New System.Windows.Forms.Button()
        Me.cmdLetturaContinua = New System.Windows.Forms.Button()
        Me.cmdCanali = New System.Windows.Forms.Button()
        Me.cmdTimer = New System.Windows.Forms.Button()
        Me.cmdDataOra = New System.Windows.Forms.Button()
        Me.cmdConnessione = New System.Windows.Forms.Button()
        Me.PBSfondoBottoni = New System.Windows.Forms.PictureBox()
        Me.pnRadio = New System.Windows.Forms.Panel()
        Me.cmdScriviFileRadio = New System.Windows.Forms.Button()
        Me.cmdScegliFileRadio = New System.Windows.Forms.Button()
        Me.txtFileRadio = New System.Windows.Forms.TextBox()
        Me.cmdScriviRadio = New System.Windows.Forms.Button()
        Me.cmdLeggiRadio = New System.Windows.Forms.Button()
        Me.txtNWKSKEY = New System.Windows.Forms.TextBox()
        Me.txtAPPSKEY = New System.Windows.Forms.TextBox()
        Me.TXTHWEUI = New System.Windows.Forms.TextBox()
        Me.txtNomeRadio = New System.Windows.Forms.TextBox()
        Me.txtDEVADDR = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.pnLetturaContinua = New System.Windows.Forms.Panel()
        Me.cmdStopLetturaContinua = New System.Windows.Forms.Button()
        Me.cmdVolt = New System.Windows.Forms.Button()
        Me.cmdStartLetturaContinua = New System.Windows.Forms.Button()
        Me.txtCH2 = New System.Windows.Forms.TextBox()
        Me.txtCH3 = New System.Windows.Forms.TextBox()
        Me.txtTemp = New System.Windows.Forms.TextBox()
        Me.txtCH1 = New System.Windows.Forms.TextBox()
        Me.txtVolt = New System.Windows.Forms.TextBox()
        Me.txtCH0 = New System.Windows.Forms.TextBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.pnCanali = New System.Windows.Forms.Panel()
        Me.cmdScriviParametriCanali = New System.Windows.Forms.Button()
        Me.cmdLeggiParametriCanali = New System.Windows.Forms.Button()
        Me.txtC3 = New System.Windows.Forms.TextBox()
        Me.txtC2 = New System.Windows.Forms.TextBox()
        Me.txtC1 = New System.Windows.Forms.TextBox()
        Me.txtC0 = New System.Windows.Forms.TextBox()
        Me.txtB3 = New System.Windows.Forms.TextBox()
        Me.txtB2 = New System.Windows.Forms.TextBox()
        Me.txtB1 = New System.Windows.Forms.TextBox()
        Me.txtB0 = New System.Windows.Forms.TextBox()
        Me.txtA3 = New System.Windows.Forms.TextBox()
        Me.txtD3 = New System.Windows.Forms.TextBox()
        Me.txtA2 = New System.Windows.Forms.TextBox()
        Me.txtD2 = New System.Windows.Forms.TextBox()
        Me.txtA1 = New System.Windows.Forms.TextBox()
        Me.txtD1 = New System.Windows.Forms.TextBox()
        Me.txtA0 = New System.Windows.Forms.TextBox()
        Me.txtD0 = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.lblCH = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.PnDataOra = New System.Windows.Forms.Panel()
        Me.cmdScriviOrologioStart = New System.Windows.Forms.Button()
        Me.cmdScriviOrologio = New System.Windows.Forms.Button()
        Me.cmdOrologioStart = New System.Windows.Forms.Button()
        Me.txtSecStart = New System.Windows.Forms.TextBox()
        Me.cmdLeggiOrologio = New System.Windows.Forms.Button()
        Me.txtMinStart = New System.Windows.Forms.TextBox()
        Me.txtSec = New System.Windows.Forms.TextBox()
        Me.txtAnnoStart = New System.Windows.Forms.TextBox()
        Me.txtMin = New System.Windows.Forms.TextBox()
        Me.txtMeseStart = New System.Windows.Forms.TextBox()
        Me.txtAnno = New System.Windows.Forms.TextBox()
        Me.txtGiornoStart = New System.Windows.Forms.TextBox()
        Me.txtMese = New System.Windows.Forms.TextBox()
        Me.txtOreStart = New System.Windows.Forms.TextBox()
        Me.txtGiorno = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtOre = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PnConnessione = New System.Windows.Forms.Panel()
        Me.pnTestoFile = New System.Windows.Forms.Panel()
        Me.cmdAnnullaTestoFile = New System.Windows.Forms.Button()
        Me.cmdOKTestoFile = New System.Windows.Forms.Button()
        Me.txtTestoFile = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmdConnetti = New System.Windows.Forms.Button()
        Me.txtConnessione = New System.Windows.Forms.TextBox()
        Me.cmdDisconnetti = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.pnFileConfigurazione = New System.Windows.Forms.Panel()
        Me.txtMasterIPPort = New System.Windows.Forms.TextBox()
        Me.txtMasterFTPPort = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtMasterIPFolder = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.txtMasterIPPassword = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.txtMasterDataStart = New System.Windows.Forms.TextBox()
        Me.txtMasterAPN = New System.Windows.Forms.TextBox()
        Me.txtMasterFTPPasswrd = New System.Windows.Forms.TextBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.txtMasterIPUser = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.txtMasterFTPUser = New System.Windows.Forms.TextBox()
        Me.txtMasterIPServer = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtMasterID = New System.Windows.Forms.TextBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.txtMasterFTPServer = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.cmdConfigurazioneMasterScrivi = New System.Windows.Forms.Button()
        Me.cmdConfigurazioneMasterLeggi = New System.Windows.Forms.Button()
        Me.cmdUpload = New System.Windows.Forms.Button()
        Me.cmdAPN = New System.Windows.Forms.Button()
        Me.cmdScegliFileRadioPerRadioList = New System.Windows.Forms.Button()
        Me.pnMemoria = New System.Windows.Forms.Panel()
        Me.cmdReset = New System.Windows.Forms.Button()
        Me.cmdScegliFile = New System.Windows.Forms.Button()
        Me.cmdScriviFile = New System.Windows.Forms.Button()
        Me.cmdAzzeraMemoria = New System.Windows.Forms.Button()
        Me.cmdLeggiMemoria = New System.Windows.Forms.Button()
        Me.txtFile = New System.Windows.Forms.TextBox()
        Me.txtAcqDisponibili = New System.Windows.Forms.TextBox()
        Me.txtAcqSalvate = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.pnTimer = New System.Windows.Forms.Panel()
        Me.cmdScriviSfasamento = New System.Windows.Forms.Button()
        Me.cmdScriviPreaccensione = New System.Windows.Forms.Button()
        Me.cmdScriviTimer = New System.Windows.Forms.Button()
        Me.cmdLeggiSfasamento = New System.Windows.Forms.Button()
        Me.cmdLeggiPreaccensione = New System.Windows.Forms.Button()
        Me.cmdLeggiTimer = New System.Windows.Forms.Button()
        Me.txtSecTimer = New System.Windows.Forms.TextBox()
        Me.txtSfasamento = New System.Windows.Forms.TextBox()
        Me.txtMinTimer = New System.Windows.Forms.TextBox()
        Me.txtPreAccensione = New System.Windows.Forms.TextBox()
        Me.txtOreTimer = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.lblmsec = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.txtDR = New System.Windows.Forms.TextBox()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.PBSfondoBottoni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnRadio.SuspendLayout()
        Me.pnLetturaContinua.SuspendLayout()
        Me.pnCanali.SuspendLayout()
        Me.PnDataOra.SuspendLayout()
        Me.PnConnessione.SuspendLayout()
        Me.pnTestoFile.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnFileConfigurazione.SuspendLayout()
        Me.pnMemoria.SuspendLayout()
        Me.pnTimer.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdFileConfigurazione)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdMemoria)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdRadio)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdLetturaContinua)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdCanali)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdTimer)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdDataOra)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdConnessione)
        Me.SplitContainer1.Panel1.Controls.Add(Me.PBSfondoBottoni)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.pnRadio)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pnLetturaContinua)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pnCanali)
        Me.SplitContainer1.Panel2.Controls.Add(Me.PnDataOra)
        Me.SplitContainer1.Panel2.Controls.Add(Me.PnConnessione)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pnFileConfigurazione)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pnMemoria)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pnTimer)
        Me.SplitContainer1.Size = New System.Drawing.Size(733, 486)
        Me.SplitContainer1.SplitterDistance = 173
        Me.SplitContainer1.TabIndex = 0
        '
        'cmdFileConfigurazione
        '
        Me.cmdFileConfigurazione.BackColor = System.Drawing.Color.Khaki
        Me.cmdFileConfigurazione.Location = New System.Drawing.Point(12, 436)
        Me.cmdFileConfigurazione.Name = "cmdFileConfigurazione"
        Me.cmdFileConfigurazione.Size = New System.Drawing.Size(148, 38)
        Me.cmdFileConfigurazione.TabIndex = 1
        Me.cmdFileConfigurazione.Text = "Master"
        Me.cmdFileConfigurazione.UseVisualStyleBackColor = False
        '
        'cmdMemoria
        '
        Me.cmdMemoria.Enabled = False
        Me.cmdMemoria.Location = New System.Drawing.Point(12, 347)
        Me.cmdMemoria.Name = "cmdMemoria"
        Me.cmdMemoria.Size = New System.Drawing.Size(148, 38)
        Me.cmdMemoria.TabIndex = 1
        Me.cmdMemoria.Text = "Memory"
        Me.cmdMemoria.UseVisualStyleBackColor = True
        '
        'cmdRadio
        '
        Me.cmdRadio.Enabled = False
        Me.cmdRadio.Location = New System.Drawing.Point(12, 295)
        Me.cmdRadio.Name = "cmdRadio"
        Me.cmdRadio.Size = New System.Drawing.Size(148, 38)
        Me.cmdRadio.TabIndex = 1
        Me.cmdRadio.Text = "Radio"
        Me.cmdRadio.UseVisualStyleBackColor = True
        '
        'cmdLetturaContinua
        '
        Me.cmdLetturaContinua.Enabled = False
        Me.cmdLetturaContinua.Location = New System.Drawing.Point(12, 238)
        Me.cmdLetturaContinua.Name = "cmdLetturaContinua"
        Me.cmdLetturaContinua.Size = New System.Drawing.Size(148, 38)
        Me.cmdLetturaContinua.TabIndex = 1
        Me.cmdLetturaContinua.Text = "Reading"
        Me.cmdLetturaContinua.UseVisualStyleBackColor = True
        '
        'cmdCanali
        '
        Me.cmdCanali.Enabled = False
        Me.cmdCanali.Location = New System.Drawing.Point(12, 184)
        Me.cmdCanali.Name = "cmdCanali"
        Me.cmdCanali.Size = New System.Drawing.Size(148, 38)
        Me.cmdCanali.TabIndex = 1
        Me.cmdCanali.Text = "Channels"
        Me.cmdCanali.UseVisualStyleBackColor = True
        '
        'cmdTimer
        '
        Me.cmdTimer.Enabled = False
        Me.cmdTimer.Location = New System.Drawing.Point(12, 127)
        Me.cmdTimer.Name = "cmdTimer"
        Me.cmdTimer.Size = New System.Drawing.Size(148, 38)
        Me.cmdTimer.TabIndex = 1
        Me.cmdTimer.Text = "Timer"
        Me.cmdTimer.UseVisualStyleBackColor = True
        '
        'cmdDataOra
        '
        Me.cmdDataOra.Enabled = False
        Me.cmdDataOra.Location = New System.Drawing.Point(12, 66)
        Me.cmdDataOra.Name = "cmdDataOra"
        Me.cmdDataOra.Size = New System.Drawing.Size(148, 38)
        Me.cmdDataOra.TabIndex = 1
        Me.cmdDataOra.Text = "Date and Time"
        Me.cmdDataOra.UseVisualStyleBackColor = True
        '
        'cmdConnessione
        '
        Me.cmdConnessione.BackColor = System.Drawing.Color.Khaki
        Me.cmdConnessione.Enabled = False
        Me.cmdConnessione.Location = New System.Drawing.Point(12, 12)
        Me.cmdConnessione.Name = "cmdConnessione"
        Me.cmdConnessione.Size = New System.Drawing.Size(148, 38)
        Me.cmdConnessione.TabIndex = 0
        Me.cmdConnessione.Text = "Connection"
        Me.cmdConnessione.UseVisualStyleBackColor = False
        '
        'PBSfondoBottoni
        '
        Me.PBSfondoBottoni.BackColor = System.Drawing.Color.Orange
        Me.PBSfondoBottoni.Location = New System.Drawing.Point(5, 5)
        Me.PBSfondoBottoni.Name = "PBSfondoBottoni"
        Me.PBSfondoBottoni.Size = New System.Drawing.Size(162, 52)
        Me.PBSfondoBottoni.TabIndex = 2
        Me.PBSfondoBottoni.TabStop = False
        '
        'pnRadio
        '
        Me.pnRadio.Controls.Add(Me.cmdScriviFileRadio)
        Me.pnRadio.Controls.Add(Me.cmdScegliFileRadio)
        Me.pnRadio.Controls.Add(Me.txtFileRadio)
        Me.pnRadio.Controls.Add(Me.cmdScriviRadio)
        Me.pnRadio.Controls.Add(Me.cmdLeggiRadio)
        Me.pnRadio.Controls.Add(Me.txtNWKSKEY)
        Me.pnRadio.Controls.Add(Me.txtAPPSKEY)
        Me.pnRadio.Controls.Add(Me.TXTHWEUI)
        Me.pnRadio.Controls.Add(Me.txtDR)
        Me.pnRadio.Controls.Add(Me.txtNomeRadio)
        Me.pnRadio.Controls.Add(Me.txtDEVADDR)
        Me.pnRadio.Controls.Add(Me.Label79)
        Me.pnRadio.Controls.Add(Me.Label53)
        Me.pnRadio.Controls.Add(Me.Label58)
        Me.pnRadio.Controls.Add(Me.Label49)
        Me.pnRadio.Controls.Add(Me.Label51)
        Me.pnRadio.Controls.Add(Me.Label52)
        Me.pnRadio.Location = New System.Drawing.Point(10, 9)
        Me.pnRadio.Name = "pnRadio"
        Me.pnRadio.Size = New System.Drawing.Size(554, 474)
        Me.pnRadio.TabIndex = 3
        '
        'cmdScriviFileRadio
        '
        Me.cmdScriviFileRadio.Location = New System.Drawing.Point(203, 390)
        Me.cmdScriviFileRadio.Name = "cmdScriviFileRadio"
        Me.cmdScriviFileRadio.Size = New System.Drawing.Size(148, 38)
        Me.cmdScriviFileRadio.TabIndex = 44
        Me.cmdScriviFileRadio.Text = "Write Radio File"
        Me.cmdScriviFileRadio.UseVisualStyleBackColor = True
        '
        'cmdScegliFileRadio
        '
        Me.cmdScegliFileRadio.Location = New System.Drawing.Point(76, 391)
        Me.cmdScegliFileRadio.Name = "cmdScegliFileRadio"
        Me.cmdScegliFileRadio.Size = New System.Drawing.Size(148, 38)
        Me.cmdScegliFileRadio.TabIndex = 40
        Me.cmdScegliFileRadio.Text = "File"
        Me.cmdScegliFileRadio.UseVisualStyleBackColor = True
        Me.cmdScegliFileRadio.Visible = False
        '
        'txtFileRadio
        '
        Me.txtFileRadio.Location = New System.Drawing.Point(76, 366)
        Me.txtFileRadio.Name = "txtFileRadio"
        Me.txtFileRadio.Size = New System.Drawing.Size(373, 20)
        Me.txtFileRadio.TabIndex = 39
        Me.txtFileRadio.Visible = False
        '
        'cmdScriviRadio
        '
        Me.cmdScriviRadio.Location = New System.Drawing.Point(302, 305)
        Me.cmdScriviRadio.Name = "cmdScriviRadio"
        Me.cmdScriviRadio.Size = New System.Drawing.Size(148, 38)
        Me.cmdScriviRadio.TabIndex = 33
        Me.cmdScriviRadio.Text = "Write"
        Me.cmdScriviRadio.UseVisualStyleBackColor = True
        '
        'cmdLeggiRadio
        '
        Me.cmdLeggiRadio.Location = New System.Drawing.Point(75, 305)
        Me.cmdLeggiRadio.Name = "cmdLeggiRadio"
        Me.cmdLeggiRadio.Size = New System.Drawing.Size(148, 38)
        Me.cmdLeggiRadio.TabIndex = 32
        Me.cmdLeggiRadio.Text = "Read"
        Me.cmdLeggiRadio.UseVisualStyleBackColor = True
        '
        'txtNWKSKEY
        '
        Me.txtNWKSKEY.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNWKSKEY.Location = New System.Drawing.Point(76, 255)
        Me.txtNWKSKEY.Name = "txtNWKSKEY"
        Me.txtNWKSKEY.Size = New System.Drawing.Size(374, 26)
        Me.txtNWKSKEY.TabIndex = 30
        Me.txtNWKSKEY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAPPSKEY
        '
        Me.txtAPPSKEY.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPPSKEY.Location = New System.Drawing.Point(76, 210)
        Me.txtAPPSKEY.Name = "txtAPPSKEY"
        Me.txtAPPSKEY.Size = New System.Drawing.Size(374, 26)
        Me.txtAPPSKEY.TabIndex = 30
        Me.txtAPPSKEY.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXTHWEUI
        '
        Me.TXTHWEUI.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTHWEUI.Location = New System.Drawing.Point(244, 140)
        Me.TXTHWEUI.Name = "TXTHWEUI"
        Me.TXTHWEUI.Size = New System.Drawing.Size(170, 26)
        Me.TXTHWEUI.TabIndex = 30
        Me.TXTHWEUI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNomeRadio
        '
        Me.txtNomeRadio.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomeRadio.Location = New System.Drawing.Point(75, 84)
        Me.txtNomeRadio.Name = "txtNomeRadio"
        Me.txtNomeRadio.Size = New System.Drawing.Size(115, 26)
        Me.txtNomeRadio.TabIndex = 29
        Me.txtNomeRadio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDEVADDR
        '
        Me.txtDEVADDR.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDEVADDR.Location = New System.Drawing.Point(76, 140)
        Me.txtDEVADDR.Name = "txtDEVADDR"
        Me.txtDEVADDR.Size = New System.Drawing.Size(115, 26)
        Me.txtDEVADDR.TabIndex = 29
        Me.txtDEVADDR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(75, 194)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(61, 13)
        Me.Label53.TabIndex = 25
        Me.Label53.Text = "NWKSKEY"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(93, 67)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(66, 13)
        Me.Label58.TabIndex = 25
        Me.Label58.Text = "Radio Name"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(280, 123)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(74, 13)
        Me.Label49.TabIndex = 25
        Me.Label49.Text = "Hardware EUI"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(87, 123)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(82, 13)
        Me.Label51.TabIndex = 28
        Me.Label51.Text = "Device Address"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(73, 22)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(40, 13)
        Me.Label52.TabIndex = 23
        Me.Label52.Text = "Radio"
        '
        'pnLetturaContinua
        '
        Me.pnLetturaContinua.Controls.Add(Me.cmdStopLetturaContinua)
        Me.pnLetturaContinua.Controls.Add(Me.cmdVolt)
        Me.pnLetturaContinua.Controls.Add(Me.cmdStartLetturaContinua)
        Me.pnLetturaContinua.Controls.Add(Me.txtCH2)
        Me.pnLetturaContinua.Controls.Add(Me.txtCH3)
        Me.pnLetturaContinua.Controls.Add(Me.txtTemp)
        Me.pnLetturaContinua.Controls.Add(Me.txtCH1)
        Me.pnLetturaContinua.Controls.Add(Me.txtVolt)
        Me.pnLetturaContinua.Controls.Add(Me.txtCH0)
        Me.pnLetturaContinua.Controls.Add(Me.Label78)
        Me.pnLetturaContinua.Controls.Add(Me.Label77)
        Me.pnLetturaContinua.Controls.Add(Me.Label15)
        Me.pnLetturaContinua.Controls.Add(Me.Label57)
        Me.pnLetturaContinua.Controls.Add(Me.Label18)
        Me.pnLetturaContinua.Controls.Add(Me.Label56)
        Me.pnLetturaContinua.Controls.Add(Me.Label16)
        Me.pnLetturaContinua.Controls.Add(Me.Label48)
        Me.pnLetturaContinua.Controls.Add(Me.Label50)
        Me.pnLetturaContinua.Location = New System.Drawing.Point(12, 12)
        Me.pnLetturaContinua.Name = "pnLetturaContinua"
        Me.pnLetturaContinua.Size = New System.Drawing.Size(552, 438)
        Me.pnLetturaContinua.TabIndex = 2
        '
        'cmdStopLetturaContinua
        '
        Me.cmdStopLetturaContinua.Location = New System.Drawing.Point(301, 212)
        Me.cmdStopLetturaContinua.Name = "cmdStopLetturaContinua"
        Me.cmdStopLetturaContinua.Size = New System.Drawing.Size(148, 38)
        Me.cmdStopLetturaContinua.TabIndex = 33
        Me.cmdStopLetturaContinua.Text = "Stop"
        Me.cmdStopLetturaContinua.UseVisualStyleBackColor = True
        '
        'cmdVolt
        '
        Me.cmdVolt.Location = New System.Drawing.Point(301, 294)
        Me.cmdVolt.Name = "cmdVolt"
        Me.cmdVolt.Size = New System.Drawing.Size(148, 38)
        Me.cmdVolt.TabIndex = 32
        Me.cmdVolt.Text = "Read"
        Me.cmdVolt.UseVisualStyleBackColor = True
        '
        'cmdStartLetturaContinua
        '
        Me.cmdStartLetturaContinua.Location = New System.Drawing.Point(74, 212)
        Me.cmdStartLetturaContinua.Name = "cmdStartLetturaContinua"
        Me.cmdStartLetturaContinua.Size = New System.Drawing.Size(148, 38)
        Me.cmdStartLetturaContinua.TabIndex = 32
        Me.cmdStartLetturaContinua.Text = "Start"
        Me.cmdStartLetturaContinua.UseVisualStyleBackColor = True
        '
        'txtCH2
        '
        Me.txtCH2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCH2.Location = New System.Drawing.Point(77, 123)
        Me.txtCH2.Name = "txtCH2"
        Me.txtCH2.Size = New System.Drawing.Size(115, 26)
        Me.txtCH2.TabIndex = 31
        Me.txtCH2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCH3
        '
        Me.txtCH3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCH3.Location = New System.Drawing.Point(295, 123)
        Me.txtCH3.Name = "txtCH3"
        Me.txtCH3.Size = New System.Drawing.Size(115, 26)
        Me.txtCH3.TabIndex = 30
        Me.txtCH3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTemp
        '
        Me.txtTemp.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTemp.Location = New System.Drawing.Point(198, 302)
        Me.txtTemp.Name = "txtTemp"
        Me.txtTemp.Size = New System.Drawing.Size(81, 26)
        Me.txtTemp.TabIndex = 30
        Me.txtTemp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCH1
        '
        Me.txtCH1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCH1.Location = New System.Drawing.Point(295, 68)
        Me.txtCH1.Name = "txtCH1"
        Me.txtCH1.Size = New System.Drawing.Size(115, 26)
        Me.txtCH1.TabIndex = 30
        Me.txtCH1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtVolt
        '
        Me.txtVolt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVolt.Location = New System.Drawing.Point(76, 302)
        Me.txtVolt.Name = "txtVolt"
        Me.txtVolt.Size = New System.Drawing.Size(60, 26)
        Me.txtVolt.TabIndex = 29
        Me.txtVolt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCH0
        '
        Me.txtCH0.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCH0.Location = New System.Drawing.Point(76, 68)
        Me.txtCH0.Name = "txtCH0"
        Me.txtCH0.Size = New System.Drawing.Size(115, 26)
        Me.txtCH0.TabIndex = 29
        Me.txtCH0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(161, 307)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(31, 13)
        Me.Label78.TabIndex = 24
        Me.Label78.Text = "CH1"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(39, 307)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(31, 13)
        Me.Label77.TabIndex = 24
        Me.Label77.Text = "CH0"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(40, 128)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(31, 13)
        Me.Label15.TabIndex = 24
        Me.Label15.Text = "CH4"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(219, 286)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(42, 13)
        Me.Label57.TabIndex = 25
        Me.Label57.Text = "Temp."
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(258, 131)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(31, 13)
        Me.Label18.TabIndex = 25
        Me.Label18.Text = "CH5"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(91, 286)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(29, 13)
        Me.Label56.TabIndex = 28
        Me.Label56.Text = "Volt"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(258, 76)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(31, 13)
        Me.Label16.TabIndex = 25
        Me.Label16.Text = "CH3"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(40, 76)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(31, 13)
        Me.Label48.TabIndex = 28
        Me.Label48.Text = "CH2"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(73, 22)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(115, 13)
        Me.Label50.TabIndex = 23
        Me.Label50.Text = "Real Time Reading"
        '
        'pnCanali
        '
        Me.pnCanali.Controls.Add(Me.cmdScriviParametriCanali)
        Me.pnCanali.Controls.Add(Me.cmdLeggiParametriCanali)
        Me.pnCanali.Controls.Add(Me.txtC3)
        Me.pnCanali.Controls.Add(Me.txtC2)
        Me.pnCanali.Controls.Add(Me.txtC1)
        Me.pnCanali.Controls.Add(Me.txtC0)
        Me.pnCanali.Controls.Add(Me.txtB3)
        Me.pnCanali.Controls.Add(Me.txtB2)
        Me.pnCanali.Controls.Add(Me.txtB1)
        Me.pnCanali.Controls.Add(Me.txtB0)
        Me.pnCanali.Controls.Add(Me.txtA3)
        Me.pnCanali.Controls.Add(Me.txtD3)
        Me.pnCanali.Controls.Add(Me.txtA2)
        Me.pnCanali.Controls.Add(Me.txtD2)
        Me.pnCanali.Controls.Add(Me.txtA1)
        Me.pnCanali.Controls.Add(Me.txtD1)
        Me.pnCanali.Controls.Add(Me.txtA0)
        Me.pnCanali.Controls.Add(Me.txtD0)
        Me.pnCanali.Controls.Add(Me.Label38)
        Me.pnCanali.Controls.Add(Me.Label45)
        Me.pnCanali.Controls.Add(Me.Label39)
        Me.pnCanali.Controls.Add(Me.Label44)
        Me.pnCanali.Controls.Add(Me.Label76)
        Me.pnCanali.Controls.Add(Me.Label75)
        Me.pnCanali.Controls.Add(Me.Label40)
        Me.pnCanali.Controls.Add(Me.Label74)
        Me.pnCanali.Controls.Add(Me.Label43)
        Me.pnCanali.Controls.Add(Me.Label41)
        Me.pnCanali.Controls.Add(Me.Label47)
        Me.pnCanali.Controls.Add(Me.lblCH)
        Me.pnCanali.Controls.Add(Me.Label42)
        Me.pnCanali.Location = New System.Drawing.Point(12, 12)
        Me.pnCanali.Name = "pnCanali"
        Me.pnCanali.Size = New System.Drawing.Size(552, 438)
        Me.pnCanali.TabIndex = 1
        '
        'cmdScriviParametriCanali
        '
        Me.cmdScriviParametriCanali.Location = New System.Drawing.Point(306, 249)
        Me.cmdScriviParametriCanali.Name = "cmdScriviParametriCanali"
        Me.cmdScriviParametriCanali.Size = New System.Drawing.Size(148, 38)
        Me.cmdScriviParametriCanali.TabIndex = 20
        Me.cmdScriviParametriCanali.Text = "Write"
        Me.cmdScriviParametriCanali.UseVisualStyleBackColor = True
        '
        'cmdLeggiParametriCanali
        '
        Me.cmdLeggiParametriCanali.Location = New System.Drawing.Point(79, 249)
        Me.cmdLeggiParametriCanali.Name = "cmdLeggiParametriCanali"
        Me.cmdLeggiParametriCanali.Size = New System.Drawing.Size(148, 38)
        Me.cmdLeggiParametriCanali.TabIndex = 19
        Me.cmdLeggiParametriCanali.Text = "Read"
        Me.cmdLeggiParametriCanali.UseVisualStyleBackColor = True
        '
        'txtC3
        '
        Me.txtC3.Location = New System.Drawing.Point(268, 205)
        Me.txtC3.Name = "txtC3"
        Me.txtC3.Size = New System.Drawing.Size(88, 20)
        Me.txtC3.TabIndex = 17
        Me.txtC3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtC2
        '
        Me.txtC2.Location = New System.Drawing.Point(268, 181)
        Me.txtC2.Name = "txtC2"
        Me.txtC2.Size = New System.Drawing.Size(88, 20)
        Me.txtC2.TabIndex = 17
        Me.txtC2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtC1
        '
        Me.txtC1.Location = New System.Drawing.Point(268, 155)
        Me.txtC1.Name = "txtC1"
        Me.txtC1.Size = New System.Drawing.Size(88, 20)
        Me.txtC1.TabIndex = 17
        Me.txtC1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtC0
        '
        Me.txtC0.Location = New System.Drawing.Point(268, 129)
        Me.txtC0.Name = "txtC0"
        Me.txtC0.Size = New System.Drawing.Size(88, 20)
        Me.txtC0.TabIndex = 17
        Me.txtC0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtB3
        '
        Me.txtB3.Location = New System.Drawing.Point(173, 205)
        Me.txtB3.Name = "txtB3"
        Me.txtB3.Size = New System.Drawing.Size(88, 20)
        Me.txtB3.TabIndex = 16
        Me.txtB3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtB2
        '
        Me.txtB2.Location = New System.Drawing.Point(173, 181)
        Me.txtB2.Name = "txtB2"
        Me.txtB2.Size = New System.Drawing.Size(88, 20)
        Me.txtB2.TabIndex = 16
        Me.txtB2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtB1
        '
        Me.txtB1.Location = New System.Drawing.Point(173, 155)
        Me.txtB1.Name = "txtB1"
        Me.txtB1.Size = New System.Drawing.Size(88, 20)
        Me.txtB1.TabIndex = 16
        Me.txtB1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtB0
        '
        Me.txtB0.Location = New System.Drawing.Point(173, 129)
        Me.txtB0.Name = "txtB0"
        Me.txtB0.Size = New System.Drawing.Size(88, 20)
        Me.txtB0.TabIndex = 16
        Me.txtB0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtA3
        '
        Me.txtA3.Location = New System.Drawing.Point(78, 205)
        Me.txtA3.Name = "txtA3"
        Me.txtA3.Size = New System.Drawing.Size(88, 20)
        Me.txtA3.TabIndex = 15
        Me.txtA3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtD3
        '
        Me.txtD3.Location = New System.Drawing.Point(363, 205)
        Me.txtD3.Name = "txtD3"
        Me.txtD3.Size = New System.Drawing.Size(87, 20)
        Me.txtD3.TabIndex = 18
        Me.txtD3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtA2
        '
        Me.txtA2.Location = New System.Drawing.Point(78, 181)
        Me.txtA2.Name = "txtA2"
        Me.txtA2.Size = New System.Drawing.Size(88, 20)
        Me.txtA2.TabIndex = 15
        Me.txtA2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtD2
        '
        Me.txtD2.Location = New System.Drawing.Point(363, 181)
        Me.txtD2.Name = "txtD2"
        Me.txtD2.Size = New System.Drawing.Size(87, 20)
        Me.txtD2.TabIndex = 18
        Me.txtD2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtA1
        '
        Me.txtA1.Location = New System.Drawing.Point(78, 155)
        Me.txtA1.Name = "txtA1"
        Me.txtA1.Size = New System.Drawing.Size(88, 20)
        Me.txtA1.TabIndex = 15
        Me.txtA1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtD1
        '
        Me.txtD1.Location = New System.Drawing.Point(363, 155)
        Me.txtD1.Name = "txtD1"
        Me.txtD1.Size = New System.Drawing.Size(87, 20)
        Me.txtD1.TabIndex = 18
        Me.txtD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtA0
        '
        Me.txtA0.Location = New System.Drawing.Point(78, 129)
        Me.txtA0.Name = "txtA0"
        Me.txtA0.Size = New System.Drawing.Size(88, 20)
        Me.txtA0.TabIndex = 15
        Me.txtA0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtD0
        '
        Me.txtD0.Location = New System.Drawing.Point(363, 129)
        Me.txtD0.Name = "txtD0"
        Me.txtD0.Size = New System.Drawing.Size(87, 20)
        Me.txtD0.TabIndex = 18
        Me.txtD0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(280, 112)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(71, 13)
        Me.Label38.TabIndex = 11
        Me.Label38.Text = "Physical Zero"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(30, 208)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(31, 13)
        Me.Label45.TabIndex = 10
        Me.Label45.Text = "CH5"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(185, 112)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(58, 13)
        Me.Label39.TabIndex = 12
        Me.Label39.Text = "Electric FS"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(30, 184)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(31, 13)
        Me.Label44.TabIndex = 10
        Me.Label44.Text = "CH4"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(87, 87)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(116, 13)
        Me.Label76.TabIndex = 13
        Me.Label76.Text = "Temperature [°C x 100]"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(87, 61)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(124, 13)
        Me.Label75.TabIndex = 13
        Me.Label75.Text = "Battery Voltage [V x 100]"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(87, 112)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(67, 13)
        Me.Label40.TabIndex = 13
        Me.Label40.Text = "Electric Zero"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(30, 87)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(31, 13)
        Me.Label74.TabIndex = 10
        Me.Label74.Text = "CH1"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(30, 158)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(31, 13)
        Me.Label43.TabIndex = 10
        Me.Label43.Text = "CH3"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(381, 112)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(62, 13)
        Me.Label41.TabIndex = 14
        Me.Label41.Text = "Physical FS"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(30, 61)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(31, 13)
        Me.Label47.TabIndex = 10
        Me.Label47.Text = "CH0"
        '
        'lblCH
        '
        Me.lblCH.AutoSize = True
        Me.lblCH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCH.Location = New System.Drawing.Point(30, 132)
        Me.lblCH.Name = "lblCH"
        Me.lblCH.Size = New System.Drawing.Size(31, 13)
        Me.lblCH.TabIndex = 10
        Me.lblCH.Text = "CH2"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(76, 25)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(59, 13)
        Me.Label42.TabIndex = 10
        Me.Label42.Text = "Channels"
        '
        'PnDataOra
        '
        Me.PnDataOra.BackColor = System.Drawing.SystemColors.Control
        Me.PnDataOra.Controls.Add(Me.cmdScriviOrologioStart)
        Me.PnDataOra.Controls.Add(Me.cmdScriviOrologio)
        Me.PnDataOra.Controls.Add(Me.cmdOrologioStart)
        Me.PnDataOra.Controls.Add(Me.txtSecStart)
        Me.PnDataOra.Controls.Add(Me.cmdLeggiOrologio)
        Me.PnDataOra.Controls.Add(Me.txtMinStart)
        Me.PnDataOra.Controls.Add(Me.txtSec)
        Me.PnDataOra.Controls.Add(Me.txtAnnoStart)
        Me.PnDataOra.Controls.Add(Me.txtMin)
        Me.PnDataOra.Controls.Add(Me.txtMeseStart)
        Me.PnDataOra.Controls.Add(Me.txtAnno)
        Me.PnDataOra.Controls.Add(Me.txtGiornoStart)
        Me.PnDataOra.Controls.Add(Me.txtMese)
        Me.PnDataOra.Controls.Add(Me.txtOreStart)
        Me.PnDataOra.Controls.Add(Me.txtGiorno)
        Me.PnDataOra.Controls.Add(Me.Label30)
        Me.PnDataOra.Controls.Add(Me.txtOre)
        Me.PnDataOra.Controls.Add(Me.Label29)
        Me.PnDataOra.Controls.Add(Me.Label4)
        Me.PnDataOra.Controls.Add(Me.Label28)
        Me.PnDataOra.Controls.Add(Me.Label3)
        Me.PnDataOra.Controls.Add(Me.Label27)
        Me.PnDataOra.Controls.Add(Me.Label6)
        Me.PnDataOra.Controls.Add(Me.Label26)
        Me.PnDataOra.Controls.Add(Me.Label8)
        Me.PnDataOra.Controls.Add(Me.Label25)
        Me.PnDataOra.Controls.Add(Me.Label7)
        Me.PnDataOra.Controls.Add(Me.Label24)
        Me.PnDataOra.Controls.Add(Me.Label5)
        Me.PnDataOra.Controls.Add(Me.Label23)
        Me.PnDataOra.Controls.Add(Me.Label20)
        Me.PnDataOra.Controls.Add(Me.Label22)
        Me.PnDataOra.Controls.Add(Me.Label21)
        Me.PnDataOra.Controls.Add(Me.Label19)
        Me.PnDataOra.Controls.Add(Me.Label9)
        Me.PnDataOra.Controls.Add(Me.Label2)
        Me.PnDataOra.Controls.Add(Me.Label31)
        Me.PnDataOra.Controls.Add(Me.Label1)
        Me.PnDataOra.Location = New System.Drawing.Point(12, 12)
        Me.PnDataOra.Name = "PnDataOra"
        Me.PnDataOra.Size = New System.Drawing.Size(552, 438)
        Me.PnDataOra.TabIndex = 1
        '
        'cmdScriviOrologioStart
        '
        Me.cmdScriviOrologioStart.Location = New System.Drawing.Point(302, 248)
        Me.cmdScriviOrologioStart.Name = "cmdScriviOrologioStart"
        Me.cmdScriviOrologioStart.Size = New System.Drawing.Size(148, 38)
        Me.cmdScriviOrologioStart.TabIndex = 17
        Me.cmdScriviOrologioStart.Text = "Write"
        Me.cmdScriviOrologioStart.UseVisualStyleBackColor = True
        '
        'cmdScriviOrologio
        '
        Me.cmdScriviOrologio.Location = New System.Drawing.Point(302, 98)
        Me.cmdScriviOrologio.Name = "cmdScriviOrologio"
        Me.cmdScriviOrologio.Size = New System.Drawing.Size(148, 38)
        Me.cmdScriviOrologio.TabIndex = 9
        Me.cmdScriviOrologio.Text = "Write"
        Me.cmdScriviOrologio.UseVisualStyleBackColor = True
        '
        'cmdOrologioStart
        '
        Me.cmdOrologioStart.Location = New System.Drawing.Point(75, 248)
        Me.cmdOrologioStart.Name = "cmdOrologioStart"
        Me.cmdOrologioStart.Size = New System.Drawing.Size(148, 38)
        Me.cmdOrologioStart.TabIndex = 16
        Me.cmdOrologioStart.Text = "Read"
        Me.cmdOrologioStart.UseVisualStyleBackColor = True
        '
        'txtSecStart
        '
        Me.txtSecStart.Location = New System.Drawing.Point(416, 222)
        Me.txtSecStart.Name = "txtSecStart"
        Me.txtSecStart.Size = New System.Drawing.Size(34, 20)
        Me.txtSecStart.TabIndex = 15
        Me.txtSecStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdLeggiOrologio
        '
        Me.cmdLeggiOrologio.Location = New System.Drawing.Point(75, 98)
        Me.cmdLeggiOrologio.Name = "cmdLeggiOrologio"
        Me.cmdLeggiOrologio.Size = New System.Drawing.Size(148, 38)
        Me.cmdLeggiOrologio.TabIndex = 8
        Me.cmdLeggiOrologio.Text = "Read"
        Me.cmdLeggiOrologio.UseVisualStyleBackColor = True
        '
        'txtMinStart
        '
        Me.txtMinStart.Location = New System.Drawing.Point(360, 222)
        Me.txtMinStart.Name = "txtMinStart"
        Me.txtMinStart.Size = New System.Drawing.Size(34, 20)
        Me.txtMinStart.TabIndex = 14
        Me.txtMinStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSec
        '
        Me.txtSec.Location = New System.Drawing.Point(416, 72)
        Me.txtSec.Name = "txtSec"
        Me.txtSec.Size = New System.Drawing.Size(34, 20)
        Me.txtSec.TabIndex = 7
        Me.txtSec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAnnoStart
        '
        Me.txtAnnoStart.Location = New System.Drawing.Point(227, 222)
        Me.txtAnnoStart.Name = "txtAnnoStart"
        Me.txtAnnoStart.Size = New System.Drawing.Size(52, 20)
        Me.txtAnnoStart.TabIndex = 12
        Me.txtAnnoStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMin
        '
        Me.txtMin.Location = New System.Drawing.Point(360, 72)
        Me.txtMin.Name = "txtMin"
        Me.txtMin.Size = New System.Drawing.Size(34, 20)
        Me.txtMin.TabIndex = 6
        Me.txtMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMeseStart
        '
        Me.txtMeseStart.Location = New System.Drawing.Point(150, 222)
        Me.txtMeseStart.Name = "txtMeseStart"
        Me.txtMeseStart.Size = New System.Drawing.Size(52, 20)
        Me.txtMeseStart.TabIndex = 11
        Me.txtMeseStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAnno
        '
        Me.txtAnno.Location = New System.Drawing.Point(227, 72)
        Me.txtAnno.Name = "txtAnno"
        Me.txtAnno.Size = New System.Drawing.Size(52, 20)
        Me.txtAnno.TabIndex = 4
        Me.txtAnno.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGiornoStart
        '
        Me.txtGiornoStart.Location = New System.Drawing.Point(75, 222)
        Me.txtGiornoStart.Name = "txtGiornoStart"
        Me.txtGiornoStart.Size = New System.Drawing.Size(52, 20)
        Me.txtGiornoStart.TabIndex = 10
        Me.txtGiornoStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMese
        '
        Me.txtMese.Location = New System.Drawing.Point(150, 72)
        Me.txtMese.Name = "txtMese"
        Me.txtMese.Size = New System.Drawing.Size(52, 20)
        Me.txtMese.TabIndex = 3
        Me.txtMese.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOreStart
        '
        Me.txtOreStart.Location = New System.Drawing.Point(304, 222)
        Me.txtOreStart.Name = "txtOreStart"
        Me.txtOreStart.Size = New System.Drawing.Size(34, 20)
        Me.txtOreStart.TabIndex = 13
        Me.txtOreStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGiorno
        '
        Me.txtGiorno.Location = New System.Drawing.Point(75, 72)
        Me.txtGiorno.Name = "txtGiorno"
        Me.txtGiorno.Size = New System.Drawing.Size(52, 20)
        Me.txtGiorno.TabIndex = 2
        Me.txtGiorno.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(423, 206)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(21, 13)
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "SS"
        '
        'txtOre
        '
        Me.txtOre.Location = New System.Drawing.Point(304, 72)
        Me.txtOre.Name = "txtOre"
        Me.txtOre.Size = New System.Drawing.Size(34, 20)
        Me.txtOre.TabIndex = 5
        Me.txtOre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(366, 206)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(25, 13)
        Me.Label29.TabIndex = 1
        Me.Label29.Text = "MM"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(423, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(21, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "SS"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(208, 225)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(12, 13)
        Me.Label28.TabIndex = 1
        Me.Label28.Text = "/"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(366, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(25, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "MM"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(400, 225)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(10, 13)
        Me.Label27.TabIndex = 1
        Me.Label27.Text = ":"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(208, 75)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(12, 13)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "/"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(344, 225)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(10, 13)
        Me.Label26.TabIndex = 1
        Me.Label26.Text = ":"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(400, 75)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(10, 13)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = ":"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(133, 225)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(12, 13)
        Me.Label25.TabIndex = 1
        Me.Label25.Text = "/"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(344, 75)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(10, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = ":"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(237, 206)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(29, 13)
        Me.Label24.TabIndex = 1
        Me.Label24.Text = "Year"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(133, 75)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(12, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "/"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(160, 206)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(37, 13)
        Me.Label23.TabIndex = 1
        Me.Label23.Text = "Month"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(237, 56)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(29, 13)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "Year"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(82, 206)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(26, 13)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "Day"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(160, 56)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(37, 13)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "Month"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(310, 206)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(23, 13)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "HH"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(82, 56)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(26, 13)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Day"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(310, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "HH"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(72, 171)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(99, 13)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "Next Acquisition"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(72, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Clock"
        '
        'PnConnessione
        '
        Me.PnConnessione.Controls.Add(Me.pnTestoFile)
        Me.PnConnessione.Controls.Add(Me.Panel2)
        Me.PnConnessione.Controls.Add(Me.GroupBox1)
        Me.PnConnessione.Controls.Add(Me.cmdConnetti)
        Me.PnConnessione.Controls.Add(Me.txtConnessione)
        Me.PnConnessione.Controls.Add(Me.cmdDisconnetti)
        Me.PnConnessione.Controls.Add(Me.PictureBox1)
        Me.PnConnessione.Location = New System.Drawing.Point(9, 10)
        Me.PnConnessione.Name = "PnConnessione"
        Me.PnConnessione.Size = New System.Drawing.Size(555, 470)
        Me.PnConnessione.TabIndex = 0
        '
        'pnTestoFile
        '
        Me.pnTestoFile.Controls.Add(Me.cmdAnnullaTestoFile)
        Me.pnTestoFile.Controls.Add(Me.cmdOKTestoFile)
        Me.pnTestoFile.Controls.Add(Me.txtTestoFile)
        Me.pnTestoFile.Location = New System.Drawing.Point(0, 5)
        Me.pnTestoFile.Name = "pnTestoFile"
        Me.pnTestoFile.Size = New System.Drawing.Size(558, 462)
        Me.pnTestoFile.TabIndex = 42
        Me.pnTestoFile.Visible = False
        '
        'cmdAnnullaTestoFile
        '
        Me.cmdAnnullaTestoFile.Location = New System.Drawing.Point(30, 433)
        Me.cmdAnnullaTestoFile.Name = "cmdAnnullaTestoFile"
        Me.cmdAnnullaTestoFile.Size = New System.Drawing.Size(114, 25)
        Me.cmdAnnullaTestoFile.TabIndex = 41
        Me.cmdAnnullaTestoFile.Text = "Cancel"
        Me.cmdAnnullaTestoFile.UseVisualStyleBackColor = True
        '
        'cmdOKTestoFile
        '
        Me.cmdOKTestoFile.Location = New System.Drawing.Point(415, 432)
        Me.cmdOKTestoFile.Name = "cmdOKTestoFile"
        Me.cmdOKTestoFile.Size = New System.Drawing.Size(114, 25)
        Me.cmdOKTestoFile.TabIndex = 41
        Me.cmdOKTestoFile.Text = "Confirm"
        Me.cmdOKTestoFile.UseVisualStyleBackColor = True
        '
        'txtTestoFile
        '
        Me.txtTestoFile.Location = New System.Drawing.Point(29, 46)
        Me.txtTestoFile.MaximumSize = New System.Drawing.Size(500, 382)
        Me.txtTestoFile.MinimumSize = New System.Drawing.Size(500, 382)
        Me.txtTestoFile.Multiline = True
        Me.txtTestoFile.Name = "txtTestoFile"
        Me.txtTestoFile.Size = New System.Drawing.Size(500, 382)
        Me.txtTestoFile.TabIndex = 40
        '
        'Panel2
        '
        Me.Panel2.Location = New System.Drawing.Point(1, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(62, 59)
        Me.Panel2.TabIndex = 5
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(18, 93)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 187)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "COM Port"
        '
        'cmdConnetti
        '
        Me.cmdConnetti.Location = New System.Drawing.Point(231, 289)
        Me.cmdConnetti.Name = "cmdConnetti"
        Me.cmdConnetti.Size = New System.Drawing.Size(259, 41)
        Me.cmdConnetti.TabIndex = 2
        Me.cmdConnetti.Text = "Connect"
        Me.cmdConnetti.UseVisualStyleBackColor = True
        '
        'txtConnessione
        '
        Me.txtConnessione.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtConnessione.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConnessione.Location = New System.Drawing.Point(230, 93)
        Me.txtConnessione.Multiline = True
        Me.txtConnessione.Name = "txtConnessione"
        Me.txtConnessione.Size = New System.Drawing.Size(260, 187)
        Me.txtConnessione.TabIndex = 0
        Me.txtConnessione.Text = "Please select a COM port..." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'cmdDisconnetti
        '
        Me.cmdDisconnetti.Location = New System.Drawing.Point(230, 289)
        Me.cmdDisconnetti.Name = "cmdDisconnetti"
        Me.cmdDisconnetti.Size = New System.Drawing.Size(260, 41)
        Me.cmdDisconnetti.TabIndex = 3
        Me.cmdDisconnetti.Text = "Disconnect"
        Me.cmdDisconnetti.UseVisualStyleBackColor = True
        Me.cmdDisconnetti.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(309, 370)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(181, 57)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'pnFileConfigurazione
        '
        Me.pnFileConfigurazione.Controls.Add(Me.txtMasterIPPort)
        Me.pnFileConfigurazione.Controls.Add(Me.txtMasterFTPPort)
        Me.pnFileConfigurazione.Controls.Add(Me.Label66)
        Me.pnFileConfigurazione.Controls.Add(Me.Label14)
        Me.pnFileConfigurazione.Controls.Add(Me.txtMasterIPFolder)
        Me.pnFileConfigurazione.Controls.Add(Me.Label67)
        Me.pnFileConfigurazione.Controls.Add(Me.txtMasterIPPassword)
        Me.pnFileConfigurazione.Controls.Add(Me.Label65)
        Me.pnFileConfigurazione.Controls.Add(Me.txtMasterDataStart)
        Me.pnFileConfigurazione.Controls.Add(Me.txtMasterAPN)
        Me.pnFileConfigurazione.Controls.Add(Me.txtMasterFTPPasswrd)
        Me.pnFileConfigurazione.Controls.Add(Me.Label70)
        Me.pnFileConfigurazione.Controls.Add(Me.txtMasterIPUser)
        Me.pnFileConfigurazione.Controls.Add(Me.Label13)
        Me.pnFileConfigurazione.Controls.Add(Me.Label61)
        Me.pnFileConfigurazione.Controls.Add(Me.txtMasterFTPUser)
        Me.pnFileConfigurazione.Controls.Add(Me.txtMasterIPServer)
        Me.pnFileConfigurazione.Controls.Add(Me.Label11)
        Me.pnFileConfigurazione.Controls.Add(Me.Label17)
        Me.pnFileConfigurazione.Controls.Add(Me.txtMasterID)
        Me.pnFileConfigurazione.Controls.Add(Me.Label71)
        Me.pnFileConfigurazione.Controls.Add(Me.txtMasterFTPServer)
        Me.pnFileConfigurazione.Controls.Add(Me.Label10)
        Me.pnFileConfigurazione.Controls.Add(Me.Label69)
        Me.pnFileConfigurazione.Controls.Add(Me.Label73)
        Me.pnFileConfigurazione.Controls.Add(Me.Label72)
        Me.pnFileConfigurazione.Controls.Add(Me.Label68)
        Me.pnFileConfigurazione.Controls.Add(Me.Label59)
        Me.pnFileConfigurazione.Controls.Add(Me.cmdConfigurazioneMasterScrivi)
        Me.pnFileConfigurazione.Controls.Add(Me.cmdConfigurazioneMasterLeggi)
        Me.pnFileConfigurazione.Controls.Add(Me.cmdUpload)
        Me.pnFileConfigurazione.Controls.Add(Me.cmdAPN)
        Me.pnFileConfigurazione.Controls.Add(Me.cmdScegliFileRadioPerRadioList)
        Me.pnFileConfigurazione.Location = New System.Drawing.Point(3, 4)
        Me.pnFileConfigurazione.Name = "pnFileConfigurazione"
        Me.pnFileConfigurazione.Size = New System.Drawing.Size(561, 476)
        Me.pnFileConfigurazione.TabIndex = 6
        '
        'txtMasterIPPort
        '
        Me.txtMasterIPPort.Location = New System.Drawing.Point(373, 268)
        Me.txtMasterIPPort.Name = "txtMasterIPPort"
        Me.txtMasterIPPort.Size = New System.Drawing.Size(60, 20)
        Me.txtMasterIPPort.TabIndex = 40
        '
        'txtMasterFTPPort
        '
        Me.txtMasterFTPPort.Location = New System.Drawing.Point(122, 268)
        Me.txtMasterFTPPort.Name = "txtMasterFTPPort"
        Me.txtMasterFTPPort.Size = New System.Drawing.Size(60, 20)
        Me.txtMasterFTPPort.TabIndex = 40
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(318, 271)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(26, 13)
        Me.Label66.TabIndex = 39
        Me.Label66.Text = "Port"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(67, 271)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(26, 13)
        Me.Label14.TabIndex = 39
        Me.Label14.Text = "Port"
        '
        'txtMasterIPFolder
        '
        Me.txtMasterIPFolder.Location = New System.Drawing.Point(373, 160)
        Me.txtMasterIPFolder.Name = "txtMasterIPFolder"
        Me.txtMasterIPFolder.Size = New System.Drawing.Size(154, 20)
        Me.txtMasterIPFolder.TabIndex = 40
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(318, 163)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(36, 13)
        Me.Label67.TabIndex = 39
        Me.Label67.Text = "Folder"
        '
        'txtMasterIPPassword
        '
        Me.txtMasterIPPassword.Location = New System.Drawing.Point(373, 241)
        Me.txtMasterIPPassword.Name = "txtMasterIPPassword"
        Me.txtMasterIPPassword.Size = New System.Drawing.Size(154, 20)
        Me.txtMasterIPPassword.TabIndex = 40
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(318, 244)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(53, 13)
        Me.Label65.TabIndex = 39
        Me.Label65.Text = "Password"
        '
        'txtMasterDataStart
        '
        Me.txtMasterDataStart.Location = New System.Drawing.Point(122, 134)
        Me.txtMasterDataStart.Name = "txtMasterDataStart"
        Me.txtMasterDataStart.Size = New System.Drawing.Size(154, 20)
        Me.txtMasterDataStart.TabIndex = 40
        '
        'txtMasterAPN
        '
        Me.txtMasterAPN.Location = New System.Drawing.Point(164, 371)
        Me.txtMasterAPN.Name = "txtMasterAPN"
        Me.txtMasterAPN.Size = New System.Drawing.Size(131, 20)
        Me.txtMasterAPN.TabIndex = 40
        '
        'txtMasterFTPPasswrd
        '
        Me.txtMasterFTPPasswrd.Location = New System.Drawing.Point(122, 241)
        Me.txtMasterFTPPasswrd.Name = "txtMasterFTPPasswrd"
        Me.txtMasterFTPPasswrd.Size = New System.Drawing.Size(154, 20)
        Me.txtMasterFTPPasswrd.TabIndex = 40
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(67, 137)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(55, 13)
        Me.Label70.TabIndex = 39
        Me.Label70.Text = "Start Date"
        '
        'txtMasterIPUser
        '
        Me.txtMasterIPUser.Location = New System.Drawing.Point(373, 214)
        Me.txtMasterIPUser.Name = "txtMasterIPUser"
        Me.txtMasterIPUser.Size = New System.Drawing.Size(154, 20)
        Me.txtMasterIPUser.TabIndex = 40
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(67, 244)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 13)
        Me.Label13.TabIndex = 39
        Me.Label13.Text = "Password"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(318, 217)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(29, 13)
        Me.Label61.TabIndex = 39
        Me.Label61.Text = "User"
        '
        'txtMasterFTPUser
        '
        Me.txtMasterFTPUser.Location = New System.Drawing.Point(122, 214)
        Me.txtMasterFTPUser.Name = "txtMasterFTPUser"
        Me.txtMasterFTPUser.Size = New System.Drawing.Size(154, 20)
        Me.txtMasterFTPUser.TabIndex = 40
        '
        'txtMasterIPServer
        '
        Me.txtMasterIPServer.Location = New System.Drawing.Point(373, 187)
        Me.txtMasterIPServer.Name = "txtMasterIPServer"
        Me.txtMasterIPServer.Size = New System.Drawing.Size(154, 20)
        Me.txtMasterIPServer.TabIndex = 40
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(67, 217)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 13)
        Me.Label11.TabIndex = 39
        Me.Label11.Text = "User"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(318, 190)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(38, 13)
        Me.Label17.TabIndex = 39
        Me.Label17.Text = "Server"
        '
        'txtMasterID
        '
        Me.txtMasterID.Location = New System.Drawing.Point(122, 160)
        Me.txtMasterID.Name = "txtMasterID"
        Me.txtMasterID.Size = New System.Drawing.Size(154, 20)
        Me.txtMasterID.TabIndex = 40
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(67, 163)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(18, 13)
        Me.Label71.TabIndex = 39
        Me.Label71.Text = "ID"
        '
        'txtMasterFTPServer
        '
        Me.txtMasterFTPServer.Location = New System.Drawing.Point(122, 187)
        Me.txtMasterFTPServer.Name = "txtMasterFTPServer"
        Me.txtMasterFTPServer.Size = New System.Drawing.Size(154, 20)
        Me.txtMasterFTPServer.TabIndex = 40
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(67, 190)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(38, 13)
        Me.Label10.TabIndex = 39
        Me.Label10.Text = "Server"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(318, 137)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(169, 13)
        Me.Label69.TabIndex = 38
        Me.Label69.Text = "Parameters for IP Address Upload:"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(92, 103)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(124, 13)
        Me.Label73.TabIndex = 38
        Me.Label73.Text = "Master Configuration"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(92, 443)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(47, 13)
        Me.Label72.TabIndex = 38
        Me.Label72.Text = "Upload"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(92, 374)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(32, 13)
        Me.Label68.TabIndex = 38
        Me.Label68.Text = "APN"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(92, 41)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(64, 13)
        Me.Label59.TabIndex = 38
        Me.Label59.Text = "Radio List"
        '
        'cmdConfigurazioneMasterScrivi
        '
        Me.cmdConfigurazioneMasterScrivi.Location = New System.Drawing.Point(322, 305)
        Me.cmdConfigurazioneMasterScrivi.Name = "cmdConfigurazioneMasterScrivi"
        Me.cmdConfigurazioneMasterScrivi.Size = New System.Drawing.Size(148, 38)
        Me.cmdConfigurazioneMasterScrivi.TabIndex = 37
        Me.cmdConfigurazioneMasterScrivi.Text = "Write FTPServer File"
        Me.cmdConfigurazioneMasterScrivi.UseVisualStyleBackColor = True
        '
        'cmdConfigurazioneMasterLeggi
        '
        Me.cmdConfigurazioneMasterLeggi.Location = New System.Drawing.Point(122, 305)
        Me.cmdConfigurazioneMasterLeggi.Name = "cmdConfigurazioneMasterLeggi"
        Me.cmdConfigurazioneMasterLeggi.Size = New System.Drawing.Size(148, 38)
        Me.cmdConfigurazioneMasterLeggi.TabIndex = 37
        Me.cmdConfigurazioneMasterLeggi.Text = "Open FTPServer File"
        Me.cmdConfigurazioneMasterLeggi.UseVisualStyleBackColor = True
        '
        'cmdUpload
        '
        Me.cmdUpload.Location = New System.Drawing.Point(321, 429)
        Me.cmdUpload.Name = "cmdUpload"
        Me.cmdUpload.Size = New System.Drawing.Size(148, 38)
        Me.cmdUpload.TabIndex = 37
        Me.cmdUpload.Text = "Upload Files"
        Me.cmdUpload.UseVisualStyleBackColor = True
        '
        'cmdAPN
        '
        Me.cmdAPN.Location = New System.Drawing.Point(321, 363)
        Me.cmdAPN.Name = "cmdAPN"
        Me.cmdAPN.Size = New System.Drawing.Size(148, 38)
        Me.cmdAPN.TabIndex = 37
        Me.cmdAPN.Text = "Write APN File"
        Me.cmdAPN.UseVisualStyleBackColor = True
        '
        'cmdScegliFileRadioPerRadioList
        '
        Me.cmdScegliFileRadioPerRadioList.Location = New System.Drawing.Point(321, 28)
        Me.cmdScegliFileRadioPerRadioList.Name = "cmdScegliFileRadioPerRadioList"
        Me.cmdScegliFileRadioPerRadioList.Size = New System.Drawing.Size(148, 38)
        Me.cmdScegliFileRadioPerRadioList.TabIndex = 37
        Me.cmdScegliFileRadioPerRadioList.Text = "Write Radio List"
        Me.cmdScegliFileRadioPerRadioList.UseVisualStyleBackColor = True
        '
        'pnMemoria
        '
        Me.pnMemoria.Controls.Add(Me.cmdReset)
        Me.pnMemoria.Controls.Add(Me.cmdScegliFile)
        Me.pnMemoria.Controls.Add(Me.cmdScriviFile)
        Me.pnMemoria.Controls.Add(Me.cmdAzzeraMemoria)
        Me.pnMemoria.Controls.Add(Me.cmdLeggiMemoria)
        Me.pnMemoria.Controls.Add(Me.txtFile)
        Me.pnMemoria.Controls.Add(Me.txtAcqDisponibili)
        Me.pnMemoria.Controls.Add(Me.txtAcqSalvate)
        Me.pnMemoria.Controls.Add(Me.Label60)
        Me.pnMemoria.Controls.Add(Me.Label55)
        Me.pnMemoria.Controls.Add(Me.Label62)
        Me.pnMemoria.Controls.Add(Me.Label63)
        Me.pnMemoria.Controls.Add(Me.Label64)
        Me.pnMemoria.Location = New System.Drawing.Point(9, 7)
        Me.pnMemoria.Name = "pnMemoria"
        Me.pnMemoria.Size = New System.Drawing.Size(555, 438)
        Me.pnMemoria.TabIndex = 2
        '
        'cmdReset
        '
        Me.cmdReset.Location = New System.Drawing.Point(198, 368)
        Me.cmdReset.Name = "cmdReset"
        Me.cmdReset.Size = New System.Drawing.Size(148, 38)
        Me.cmdReset.TabIndex = 36
        Me.cmdReset.Text = "Reset"
        Me.cmdReset.UseVisualStyleBackColor = True
        '
        'cmdScegliFile
        '
        Me.cmdScegliFile.Location = New System.Drawing.Point(77, 240)
        Me.cmdScegliFile.Name = "cmdScegliFile"
        Me.cmdScegliFile.Size = New System.Drawing.Size(148, 38)
        Me.cmdScegliFile.TabIndex = 35
        Me.cmdScegliFile.Text = "File"
        Me.cmdScegliFile.UseVisualStyleBackColor = True
        '
        'cmdScriviFile
        '
        Me.cmdScriviFile.Location = New System.Drawing.Point(302, 241)
        Me.cmdScriviFile.Name = "cmdScriviFile"
        Me.cmdScriviFile.Size = New System.Drawing.Size(148, 38)
        Me.cmdScriviFile.TabIndex = 36
        Me.cmdScriviFile.Text = "Write"
        Me.cmdScriviFile.UseVisualStyleBackColor = True
        '
        'cmdAzzeraMemoria
        '
        Me.cmdAzzeraMemoria.Location = New System.Drawing.Point(303, 99)
        Me.cmdAzzeraMemoria.Name = "cmdAzzeraMemoria"
        Me.cmdAzzeraMemoria.Size = New System.Drawing.Size(148, 38)
        Me.cmdAzzeraMemoria.TabIndex = 33
        Me.cmdAzzeraMemoria.Text = "Erase Memory"
        Me.cmdAzzeraMemoria.UseVisualStyleBackColor = True
        '
        'cmdLeggiMemoria
        '
        Me.cmdLeggiMemoria.Location = New System.Drawing.Point(76, 99)
        Me.cmdLeggiMemoria.Name = "cmdLeggiMemoria"
        Me.cmdLeggiMemoria.Size = New System.Drawing.Size(148, 38)
        Me.cmdLeggiMemoria.TabIndex = 32
        Me.cmdLeggiMemoria.Text = "Read Parameters"
        Me.cmdLeggiMemoria.UseVisualStyleBackColor = True
        '
        'txtFile
        '
        Me.txtFile.Location = New System.Drawing.Point(77, 215)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.Size = New System.Drawing.Size(373, 20)
        Me.txtFile.TabIndex = 34
        '
        'txtAcqDisponibili
        '
        Me.txtAcqDisponibili.Location = New System.Drawing.Point(201, 73)
        Me.txtAcqDisponibili.Name = "txtAcqDisponibili"
        Me.txtAcqDisponibili.Size = New System.Drawing.Size(87, 20)
        Me.txtAcqDisponibili.TabIndex = 29
        Me.txtAcqDisponibili.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAcqSalvate
        '
        Me.txtAcqSalvate.Location = New System.Drawing.Point(76, 73)
        Me.txtAcqSalvate.Name = "txtAcqSalvate"
        Me.txtAcqSalvate.Size = New System.Drawing.Size(87, 20)
        Me.txtAcqSalvate.TabIndex = 29
        Me.txtAcqSalvate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(152, 217)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(0, 13)
        Me.Label60.TabIndex = 28
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(201, 57)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(28, 13)
        Me.Label55.TabIndex = 28
        Me.Label55.Text = "Free"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(75, 57)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(38, 13)
        Me.Label62.TabIndex = 28
        Me.Label62.Text = "Saved"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(72, 172)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(94, 13)
        Me.Label63.TabIndex = 23
        Me.Label63.Text = "Data Download"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(73, 22)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(90, 13)
        Me.Label64.TabIndex = 23
        Me.Label64.Text = "Memory Usage"
        '
        'pnTimer
        '
        Me.pnTimer.Controls.Add(Me.cmdScriviSfasamento)
        Me.pnTimer.Controls.Add(Me.cmdScriviPreaccensione)
        Me.pnTimer.Controls.Add(Me.cmdScriviTimer)
        Me.pnTimer.Controls.Add(Me.cmdLeggiSfasamento)
        Me.pnTimer.Controls.Add(Me.cmdLeggiPreaccensione)
        Me.pnTimer.Controls.Add(Me.cmdLeggiTimer)
        Me.pnTimer.Controls.Add(Me.txtSecTimer)
        Me.pnTimer.Controls.Add(Me.txtSfasamento)
        Me.pnTimer.Controls.Add(Me.txtMinTimer)
        Me.pnTimer.Controls.Add(Me.txtPreAccensione)
        Me.pnTimer.Controls.Add(Me.txtOreTimer)
        Me.pnTimer.Controls.Add(Me.Label37)
        Me.pnTimer.Controls.Add(Me.Label36)
        Me.pnTimer.Controls.Add(Me.Label35)
        Me.pnTimer.Controls.Add(Me.Label54)
        Me.pnTimer.Controls.Add(Me.Label34)
        Me.pnTimer.Controls.Add(Me.lblmsec)
        Me.pnTimer.Controls.Add(Me.Label46)
        Me.pnTimer.Controls.Add(Me.Label33)
        Me.pnTimer.Controls.Add(Me.Label12)
        Me.pnTimer.Controls.Add(Me.Label32)
        Me.pnTimer.Location = New System.Drawing.Point(12, 12)
        Me.pnTimer.Name = "pnTimer"
        Me.pnTimer.Size = New System.Drawing.Size(552, 438)
        Me.pnTimer.TabIndex = 1
        '
        'cmdScriviSfasamento
        '
        Me.cmdScriviSfasamento.Location = New System.Drawing.Point(303, 382)
        Me.cmdScriviSfasamento.Name = "cmdScriviSfasamento"
        Me.cmdScriviSfasamento.Size = New System.Drawing.Size(148, 38)
        Me.cmdScriviSfasamento.TabIndex = 39
        Me.cmdScriviSfasamento.Text = "Write"
        Me.cmdScriviSfasamento.UseVisualStyleBackColor = True
        '
        'cmdScriviPreaccensione
        '
        Me.cmdScriviPreaccensione.Location = New System.Drawing.Point(302, 241)
        Me.cmdScriviPreaccensione.Name = "cmdScriviPreaccensione"
        Me.cmdScriviPreaccensione.Size = New System.Drawing.Size(148, 38)
        Me.cmdScriviPreaccensione.TabIndex = 36
        Me.cmdScriviPreaccensione.Text = "Write"
        Me.cmdScriviPreaccensione.UseVisualStyleBackColor = True
        '
        'cmdScriviTimer
        '
        Me.cmdScriviTimer.Location = New System.Drawing.Point(303, 99)
        Me.cmdScriviTimer.Name = "cmdScriviTimer"
        Me.cmdScriviTimer.Size = New System.Drawing.Size(148, 38)
        Me.cmdScriviTimer.TabIndex = 33
        Me.cmdScriviTimer.Text = "Write"
        Me.cmdScriviTimer.UseVisualStyleBackColor = True
        '
        'cmdLeggiSfasamento
        '
        Me.cmdLeggiSfasamento.Location = New System.Drawing.Point(76, 382)
        Me.cmdLeggiSfasamento.Name = "cmdLeggiSfasamento"
        Me.cmdLeggiSfasamento.Size = New System.Drawing.Size(148, 38)
        Me.cmdLeggiSfasamento.TabIndex = 38
        Me.cmdLeggiSfasamento.Text = "Read"
        Me.cmdLeggiSfasamento.UseVisualStyleBackColor = True
        '
        'cmdLeggiPreaccensione
        '
        Me.cmdLeggiPreaccensione.Location = New System.Drawing.Point(75, 241)
        Me.cmdLeggiPreaccensione.Name = "cmdLeggiPreaccensione"
        Me.cmdLeggiPreaccensione.Size = New System.Drawing.Size(148, 38)
        Me.cmdLeggiPreaccensione.TabIndex = 35
        Me.cmdLeggiPreaccensione.Text = "Read"
        Me.cmdLeggiPreaccensione.UseVisualStyleBackColor = True
        '
        'cmdLeggiTimer
        '
        Me.cmdLeggiTimer.Location = New System.Drawing.Point(76, 99)
        Me.cmdLeggiTimer.Name = "cmdLeggiTimer"
        Me.cmdLeggiTimer.Size = New System.Drawing.Size(148, 38)
        Me.cmdLeggiTimer.TabIndex = 32
        Me.cmdLeggiTimer.Text = "Read"
        Me.cmdLeggiTimer.UseVisualStyleBackColor = True
        '
        'txtSecTimer
        '
        Me.txtSecTimer.Location = New System.Drawing.Point(188, 73)
        Me.txtSecTimer.Name = "txtSecTimer"
        Me.txtSecTimer.Size = New System.Drawing.Size(34, 20)
        Me.txtSecTimer.TabIndex = 31
        Me.txtSecTimer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSfasamento
        '
        Me.txtSfasamento.Location = New System.Drawing.Point(76, 356)
        Me.txtSfasamento.Name = "txtSfasamento"
        Me.txtSfasamento.Size = New System.Drawing.Size(70, 20)
        Me.txtSfasamento.TabIndex = 37
        Me.txtSfasamento.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMinTimer
        '
        Me.txtMinTimer.Location = New System.Drawing.Point(132, 73)
        Me.txtMinTimer.Name = "txtMinTimer"
        Me.txtMinTimer.Size = New System.Drawing.Size(34, 20)
        Me.txtMinTimer.TabIndex = 30
        Me.txtMinTimer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPreAccensione
        '
        Me.txtPreAccensione.Location = New System.Drawing.Point(75, 215)
        Me.txtPreAccensione.Name = "txtPreAccensione"
        Me.txtPreAccensione.Size = New System.Drawing.Size(71, 20)
        Me.txtPreAccensione.TabIndex = 34
        Me.txtPreAccensione.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOreTimer
        '
        Me.txtOreTimer.Location = New System.Drawing.Point(76, 73)
        Me.txtOreTimer.Name = "txtOreTimer"
        Me.txtOreTimer.Size = New System.Drawing.Size(34, 20)
        Me.txtOreTimer.TabIndex = 29
        Me.txtOreTimer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(195, 57)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(21, 13)
        Me.Label37.TabIndex = 24
        Me.Label37.Text = "SS"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(138, 57)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(25, 13)
        Me.Label36.TabIndex = 25
        Me.Label36.Text = "MM"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(172, 76)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(10, 13)
        Me.Label35.TabIndex = 26
        Me.Label35.Text = ":"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(152, 359)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(24, 13)
        Me.Label54.TabIndex = 28
        Me.Label54.Text = "Min"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(116, 76)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(10, 13)
        Me.Label34.TabIndex = 27
        Me.Label34.Text = ":"
        '
        'lblmsec
        '
        Me.lblmsec.AutoSize = True
        Me.lblmsec.Location = New System.Drawing.Point(152, 217)
        Me.lblmsec.Name = "lblmsec"
        Me.lblmsec.Size = New System.Drawing.Size(53, 13)
        Me.lblmsec.TabIndex = 28
        Me.lblmsec.Text = "cent. Sec"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(73, 318)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(116, 13)
        Me.Label46.TabIndex = 23
        Me.Label46.Text = "Transmission Delay"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(83, 57)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(23, 13)
        Me.Label33.TabIndex = 28
        Me.Label33.Text = "HH"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(72, 172)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(103, 13)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "Pre-heating Time"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(73, 22)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(38, 13)
        Me.Label32.TabIndex = 23
        Me.Label32.Text = "Timer"
        '
        'SerialPort1
        '
        Me.SerialPort1.DiscardNull = True
        Me.SerialPort1.DtrEnable = True
        Me.SerialPort1.ReadTimeout = 10000
        Me.SerialPort1.WriteBufferSize = 1024
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DereferenceLinks = False
        Me.SaveFileDialog1.SupportMultiDottedExtensions = True
        Me.SaveFileDialog1.Title = "Salva"
        '
        'Timer1
        '
        Me.Timer1.Interval = 5000
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Multiselect = True
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(241, 67)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(56, 13)
        Me.Label79.TabIndex = 25
        Me.Label79.Text = "Data Rate"
        '
        'txtDR
        '
        Me.txtDR.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDR.Location = New System.Drawing.Point(244, 84)
        Me.txtDR.Name = "txtDR"
        Me.txtDR.Size = New System.Drawing.Size(47, 26)
        Me.txtDR.TabIndex = 29
        Me.txtDR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(733, 486)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "WD400 - v1.04"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.PBSfondoBottoni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnRadio.ResumeLayout(False)
        Me.pnRadio.PerformLayout()
        Me.pnLetturaContinua.ResumeLayout(False)
        Me.pnLetturaContinua.PerformLayout()
        Me.pnCanali.ResumeLayout(False)
        Me.pnCanali.PerformLayout()
        Me.PnDataOra.ResumeLayout(False)
        Me.PnDataOra.PerformLayout()
        Me.PnConnessione.ResumeLayout(False)
        Me.PnConnessione.PerformLayout()
        Me.pnTestoFile.ResumeLayout(False)
        Me.pnTestoFile.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnFileConfigurazione.ResumeLayout(False)
        Me.pnFileConfigurazione.PerformLayout()
        Me.pnMemoria.ResumeLayout(False)
        Me.pnMemoria.PerformLayout()
        Me.pnTimer.ResumeLayout(False)
        Me.pnTimer.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
