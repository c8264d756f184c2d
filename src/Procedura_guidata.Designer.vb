Partial Class Procedura_guidata
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Procedura_guidata))
        Me.RichTextBox25 = New System.Windows.Forms.RichTextBox()
        Me.btnIndietro = New System.Windows.Forms.Button()
        Me.btnAvanti = New System.Windows.Forms.Button()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LinguaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.InformazioniToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControllaAggiornamentoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EsciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LinguaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InformazioniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControllaAggiornamentoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.txtStato = New System.Windows.Forms.TextBox()
        Me.ButtonHome = New System.Windows.Forms.Button()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.NumericUpDown16 = New System.Windows.Forms.NumericUpDown()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.NumericUpDown17 = New System.Windows.Forms.NumericUpDown()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.NumericUpDown18 = New System.Windows.Forms.NumericUpDown()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.NumericUpDown19 = New System.Windows.Forms.NumericUpDown()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Safety_val2 = New System.Windows.Forms.NumericUpDown()
        Me.TimerPauseTest = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl1 = New EasyZ3AO.DratefenTabControl()
        Me.TabPage35 = New EasyZ3AO.DratefenTabPage()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.PictureBox21 = New System.Windows.Forms.PictureBox()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label_versione = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.TabPage30 = New EasyZ3AO.DratefenTabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label193 = New System.Windows.Forms.Label()
        Me.Label191 = New System.Windows.Forms.Label()
        Me.Label190 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.btnRicercaMan = New System.Windows.Forms.Button()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnOffline = New System.Windows.Forms.Button()
        Me.btnRicercaAut = New System.Windows.Forms.Button()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.TabPage31 = New EasyZ3AO.DratefenTabPage()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.btnStopRicAut = New System.Windows.Forms.Button()
        Me.pBarRicercaAut = New System.Windows.Forms.ProgressBar()
        Me.TabPage2 = New EasyZ3AO.DratefenTabPage()
        Me.GroupBoxScala3 = New EasyZ3AO.DratefenGroupBox()
        Me.TextBoxFineScalaUnitaMisura3 = New System.Windows.Forms.TextBox()
        Me.FineScalaOut3 = New System.Windows.Forms.NumericUpDown()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.TextBoxInizioScalaUnitaMisura3 = New System.Windows.Forms.TextBox()
        Me.InizioScalaOut3 = New System.Windows.Forms.NumericUpDown()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.GroupBoxScala2 = New EasyZ3AO.DratefenGroupBox()
        Me.TextBoxFineScalaUnitaMisura2 = New System.Windows.Forms.TextBox()
        Me.FineScalaOut2 = New System.Windows.Forms.NumericUpDown()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.TextBoxInizioScalaUnitaMisura2 = New System.Windows.Forms.TextBox()
        Me.InizioScalaOut2 = New System.Windows.Forms.NumericUpDown()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.DratefenGroupBox11 = New EasyZ3AO.DratefenGroupBox()
        Me.LabelDisclaimerUscite = New System.Windows.Forms.Label()
        Me.ComboBoxOut3Type = New System.Windows.Forms.ComboBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.ComboBoxOut2Type = New System.Windows.Forms.ComboBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.ComboBoxOut1Type = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBoxScala1 = New EasyZ3AO.DratefenGroupBox()
        Me.TextBoxFineScalaUnitaMisura1 = New System.Windows.Forms.TextBox()
        Me.FineScalaOut1 = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBoxInizioScalaUnitaMisura1 = New System.Windows.Forms.TextBox()
        Me.InizioScalaOut1 = New System.Windows.Forms.NumericUpDown()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TabPage3 = New EasyZ3AO.DratefenTabPage()
        Me.DratefenGroupBoxCondErrore = New EasyZ3AO.DratefenGroupBox()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.NumericUpDownTimeoutComunicazione = New System.Windows.Forms.NumericUpDown()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.DratefenGroupBoxValSicurezza = New EasyZ3AO.DratefenGroupBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.NumericUpDownSafety_val3 = New System.Windows.Forms.NumericUpDown()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.NumericUpDownSafety_val2 = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.NumericUpDownSafety_val1 = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.ComboBoxFailMode = New System.Windows.Forms.ComboBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.TabPage4 = New EasyZ3AO.DratefenTabPage()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.btnCancelConfigura = New System.Windows.Forms.Button()
        Me.btnOKConfigura = New System.Windows.Forms.Button()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TabPage26 = New EasyZ3AO.DratefenTabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.PictureBoxDipConf1 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDipConf2 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDipConf3 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LabelAddr = New System.Windows.Forms.Label()
        Me.LabelBaud = New System.Windows.Forms.Label()
        Me.LabelDIP1 = New System.Windows.Forms.Label()
        Me.LabelDIP8 = New System.Windows.Forms.Label()
        Me.LabelDIP2 = New System.Windows.Forms.Label()
        Me.LabelDIP7 = New System.Windows.Forms.Label()
        Me.LabelDIP3 = New System.Windows.Forms.Label()
        Me.LabelDIP6 = New System.Windows.Forms.Label()
        Me.LabelDIP4 = New System.Windows.Forms.Label()
        Me.LabelDIP5 = New System.Windows.Forms.Label()
        Me.PictureBoxDip1Completed = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDip2Completed = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDip3Completed = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDip4Completed = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDip5Completed = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDip6Completed = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDip7Completed = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDip8Completed = New System.Windows.Forms.PictureBox()
        Me.Btn_InviaCfg = New System.Windows.Forms.Button()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.ButtonTornaMenuCfg = New System.Windows.Forms.Button()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.btnSaveCfgFile = New System.Windows.Forms.Button()
        Me.TabPage27 = New EasyZ3AO.DratefenTabPage()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnTestCfg = New System.Windows.Forms.Button()
        Me.btnModCfg = New System.Windows.Forms.Button()
        Me.btnNuovaCfg = New System.Windows.Forms.Button()
        Me.TabPage28 = New EasyZ3AO.DratefenTabPage()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.pBar2 = New System.Windows.Forms.ProgressBar()
        Me.btnLoadStrum = New System.Windows.Forms.Button()
        Me.btnLoadFile = New System.Windows.Forms.Button()
        Me.TabPage29 = New EasyZ3AO.DratefenTabPage()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.btnSendMultipleStrum = New System.Windows.Forms.Button()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pBar3 = New System.Windows.Forms.ProgressBar()
        Me.btnSendStrum = New System.Windows.Forms.Button()
        Me.btnChangeCfg = New System.Windows.Forms.Button()
        Me.TabPage33 = New EasyZ3AO.DratefenTabPage()
        Me.GroupBoxUscita3 = New EasyZ3AO.DratefenGroupBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ButtonScriviOut3 = New System.Windows.Forms.Button()
        Me.TextBoxOutValue3 = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.NumericUpDownOut3Val = New System.Windows.Forms.NumericUpDown()
        Me.TextBoxOut3Type = New System.Windows.Forms.TextBox()
        Me.GroupBoxUscita2 = New EasyZ3AO.DratefenGroupBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.ButtonScriviOut2 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxOutValue2 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.NumericUpDownOut2Val = New System.Windows.Forms.NumericUpDown()
        Me.TextBoxOut2Type = New System.Windows.Forms.TextBox()
        Me.GroupBoxUscita1 = New EasyZ3AO.DratefenGroupBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.ButtonScriviOut1 = New System.Windows.Forms.Button()
        Me.TextBoxOutValue1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NumericUpDownOut1Val = New System.Windows.Forms.NumericUpDown()
        Me.TextBoxOut1Type = New System.Windows.Forms.TextBox()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.pBarReading = New System.Windows.Forms.ProgressBar()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.PictureBoxOutputsFail = New System.Windows.Forms.PictureBox()
        Me.TabPage1 = New EasyZ3AO.DratefenTabPage()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.DratefenGroupBox18 = New EasyZ3AO.DratefenGroupBox()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.cmbModbusParity = New System.Windows.Forms.ComboBox()
        Me.cmbModbusBaud = New System.Windows.Forms.ComboBox()
        Me.numModbusAddr = New System.Windows.Forms.NumericUpDown()
        Me.cmbModbusCom = New System.Windows.Forms.ComboBox()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.TabPage7 = New EasyZ3AO.DratefenTabPage()
        Me.GroupBox43 = New EasyZ3AO.DratefenGroupBox()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.cmbMBon = New System.Windows.Forms.ComboBox()
        Me.DratefenGroupBoxProtocol = New EasyZ3AO.DratefenGroupBox()
        Me.ComboBoxModbusDelayResponse = New System.Windows.Forms.ComboBox()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.ComboBoxNewParity = New System.Windows.Forms.ComboBox()
        Me.NumericUpDownModbusNewAddr = New System.Windows.Forms.NumericUpDown()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.ComboBoxNewBaud = New System.Windows.Forms.ComboBox()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.TabPage5 = New EasyZ3AO.DratefenTabPage()
        Me.TabPage6 = New EasyZ3AO.DratefenTabPage()
        Me.TabPage8 = New EasyZ3AO.DratefenTabPage()
        Me.TabPage9 = New EasyZ3AO.DratefenTabPage()
        Me.TabPage10 = New EasyZ3AO.DratefenTabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.PictureBoxDipConfigurazione3 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDipConfigurazione1 = New System.Windows.Forms.PictureBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.PictureBoxDipConfigurazione2 = New System.Windows.Forms.PictureBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.PictureBox22 = New System.Windows.Forms.PictureBox()
        Me.PictureBox29 = New System.Windows.Forms.PictureBox()
        Me.PictureBox28 = New System.Windows.Forms.PictureBox()
        Me.PictureBox27 = New System.Windows.Forms.PictureBox()
        Me.PictureBox26 = New System.Windows.Forms.PictureBox()
        Me.PictureBox25 = New System.Windows.Forms.PictureBox()
        Me.PictureBox24 = New System.Windows.Forms.PictureBox()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.PictureBox23 = New System.Windows.Forms.PictureBox()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.Label186 = New System.Windows.Forms.Label()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.Label185 = New System.Windows.Forms.Label()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.btn_sendClone = New System.Windows.Forms.Button()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.pBarMult = New System.Windows.Forms.ProgressBar()
        Me.Label179 = New System.Windows.Forms.Label()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.numAddrSendMult = New System.Windows.Forms.NumericUpDown()
        Me.TabPage13 = New EasyZ3AO.DratefenTabPage()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ComboBox13 = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ComboBox14 = New System.Windows.Forms.ComboBox()
        Me.ComboBox15 = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TabPage14 = New EasyZ3AO.DratefenTabPage()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ComboBox16 = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TabPage15 = New EasyZ3AO.DratefenTabPage()
        Me.GroupBox17 = New EasyZ3AO.DratefenGroupBox()
        Me.RichTextBox38 = New System.Windows.Forms.RichTextBox()
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.GroupBox18 = New EasyZ3AO.DratefenGroupBox()
        Me.RichTextBox39 = New System.Windows.Forms.RichTextBox()
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.NumericUpDown9 = New System.Windows.Forms.NumericUpDown()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TabPage16 = New EasyZ3AO.DratefenTabPage()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.GroupBox19 = New EasyZ3AO.DratefenGroupBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.RichTextBox40 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox41 = New System.Windows.Forms.RichTextBox()
        Me.NumericUpDown10 = New System.Windows.Forms.NumericUpDown()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TabPage17 = New EasyZ3AO.DratefenTabPage()
        Me.RichTextBox42 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox43 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox44 = New System.Windows.Forms.RichTextBox()
        Me.TrackBar1 = New EasyZ3AO.DratefenTrackBar()
        Me.RichTextBox45 = New System.Windows.Forms.RichTextBox()
        Me.ComboBox17 = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TabPage18 = New EasyZ3AO.DratefenTabPage()
        Me.GroupBox20 = New EasyZ3AO.DratefenGroupBox()
        Me.RichTextBox46 = New System.Windows.Forms.RichTextBox()
        Me.ComboBox18 = New System.Windows.Forms.ComboBox()
        Me.GroupBox21 = New EasyZ3AO.DratefenGroupBox()
        Me.ComboBox19 = New System.Windows.Forms.ComboBox()
        Me.RichTextBox47 = New System.Windows.Forms.RichTextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.RichTextBox48 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox49 = New System.Windows.Forms.RichTextBox()
        Me.TabPage19 = New EasyZ3AO.DratefenTabPage()
        Me.GroupBox22 = New EasyZ3AO.DratefenGroupBox()
        Me.ComboBox20 = New System.Windows.Forms.ComboBox()
        Me.RichTextBox50 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox51 = New System.Windows.Forms.RichTextBox()
        Me.TabPage20 = New EasyZ3AO.DratefenTabPage()
        Me.GroupBox23 = New EasyZ3AO.DratefenGroupBox()
        Me.RichTextBox52 = New System.Windows.Forms.RichTextBox()
        Me.ComboBox21 = New System.Windows.Forms.ComboBox()
        Me.RichTextBox53 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox54 = New System.Windows.Forms.RichTextBox()
        Me.GroupBox24 = New EasyZ3AO.DratefenGroupBox()
        Me.RichTextBox55 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox56 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox57 = New System.Windows.Forms.RichTextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TrackBar2 = New EasyZ3AO.DratefenTrackBar()
        Me.TabPage21 = New EasyZ3AO.DratefenTabPage()
        Me.GroupBox25 = New EasyZ3AO.DratefenGroupBox()
        Me.ComboBox22 = New System.Windows.Forms.ComboBox()
        Me.RichTextBox58 = New System.Windows.Forms.RichTextBox()
        Me.GroupBox26 = New EasyZ3AO.DratefenGroupBox()
        Me.ComboBox23 = New System.Windows.Forms.ComboBox()
        Me.RichTextBox59 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox60 = New System.Windows.Forms.RichTextBox()
        Me.TabPage22 = New EasyZ3AO.DratefenTabPage()
        Me.RichTextBox61 = New System.Windows.Forms.RichTextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.GroupBox27 = New EasyZ3AO.DratefenGroupBox()
        Me.ComboBox24 = New System.Windows.Forms.ComboBox()
        Me.RichTextBox62 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox63 = New System.Windows.Forms.RichTextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.RichTextBox64 = New System.Windows.Forms.RichTextBox()
        Me.NumericUpDown11 = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox28 = New EasyZ3AO.DratefenGroupBox()
        Me.ComboBox25 = New System.Windows.Forms.ComboBox()
        Me.RichTextBox65 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox66 = New System.Windows.Forms.RichTextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.RichTextBox67 = New System.Windows.Forms.RichTextBox()
        Me.NumericUpDown12 = New System.Windows.Forms.NumericUpDown()
        Me.RichTextBox68 = New System.Windows.Forms.RichTextBox()
        Me.TabPage23 = New EasyZ3AO.DratefenTabPage()
        Me.GroupBox29 = New EasyZ3AO.DratefenGroupBox()
        Me.ComboBox26 = New System.Windows.Forms.ComboBox()
        Me.RichTextBox69 = New System.Windows.Forms.RichTextBox()
        Me.GroupBox30 = New EasyZ3AO.DratefenGroupBox()
        Me.NumericUpDown13 = New System.Windows.Forms.NumericUpDown()
        Me.RichTextBox70 = New System.Windows.Forms.RichTextBox()
        Me.GroupBox31 = New EasyZ3AO.DratefenGroupBox()
        Me.NumericUpDown14 = New System.Windows.Forms.NumericUpDown()
        Me.RichTextBox71 = New System.Windows.Forms.RichTextBox()
        Me.GroupBox32 = New EasyZ3AO.DratefenGroupBox()
        Me.ComboBox27 = New System.Windows.Forms.ComboBox()
        Me.RichTextBox72 = New System.Windows.Forms.RichTextBox()
        Me.GroupBox33 = New EasyZ3AO.DratefenGroupBox()
        Me.ComboBox28 = New System.Windows.Forms.ComboBox()
        Me.RichTextBox73 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox74 = New System.Windows.Forms.RichTextBox()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Safety_val2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage35.SuspendLayout()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage30.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage31.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBoxScala3.SuspendLayout()
        CType(Me.FineScalaOut3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InizioScalaOut3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxScala2.SuspendLayout()
        CType(Me.FineScalaOut2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InizioScalaOut2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DratefenGroupBox11.SuspendLayout()
        Me.GroupBoxScala1.SuspendLayout()
        CType(Me.FineScalaOut1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InizioScalaOut1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.DratefenGroupBoxCondErrore.SuspendLayout()
        CType(Me.NumericUpDownTimeoutComunicazione, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DratefenGroupBoxValSicurezza.SuspendLayout()
        CType(Me.NumericUpDownSafety_val3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSafety_val2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownSafety_val1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.TabPage26.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBoxDipConf1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDipConf2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDipConf3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBoxDip1Completed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDip2Completed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDip3Completed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDip4Completed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDip5Completed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDip6Completed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDip7Completed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDip8Completed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage27.SuspendLayout()
        Me.TabPage28.SuspendLayout()
        Me.TabPage29.SuspendLayout()
        Me.TabPage33.SuspendLayout()
        Me.GroupBoxUscita3.SuspendLayout()
        CType(Me.NumericUpDownOut3Val, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxUscita2.SuspendLayout()
        CType(Me.NumericUpDownOut2Val, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxUscita1.SuspendLayout()
        CType(Me.NumericUpDownOut1Val, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxOutputsFail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        Me.DratefenGroupBox18.SuspendLayout()
        CType(Me.numModbusAddr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox43.SuspendLayout()
        Me.DratefenGroupBoxProtocol.SuspendLayout()
        CType(Me.NumericUpDownModbusNewAddr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage10.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBoxDipConfigurazione3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDipConfigurazione1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDipConfigurazione2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numAddrSendMult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage13.SuspendLayout()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage14.SuspendLayout()
        Me.TabPage15.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox18.SuspendLayout()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage16.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage17.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage18.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage19.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.TabPage20.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage21.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.TabPage22.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox28.SuspendLayout()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage23.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox31.SuspendLayout()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox32.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        Me.SuspendLayout()
        '
        'RichTextBox25
        '
        Me.RichTextBox25.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox25, "RichTextBox25")
        Me.RichTextBox25.Name = "RichTextBox25"
        '
        'btnIndietro
        '
        Me.btnIndietro.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnIndietro.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnIndietro, "btnIndietro")
        Me.btnIndietro.Image = My.Resources.Resources.indietro3_trasp_ok
        Me.btnIndietro.Name = "btnIndietro"
        Me.btnIndietro.UseVisualStyleBackColor = False
        '
        'btnAvanti
        '
        Me.btnAvanti.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnAvanti.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.btnAvanti, "btnAvanti")
        Me.btnAvanti.Image = My.Resources.Resources.avanti3_trasp_ok
        Me.btnAvanti.Name = "btnAvanti"
        Me.btnAvanti.UseVisualStyleBackColor = False
        '
        'Timer3
        '
        Me.Timer3.Interval = 50
        '
        'Timer4
        '
        Me.Timer4.Interval = 1000
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.SkyBlue
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem7, Me.ToolStripMenuItem9, Me.ToolStripMenuItem10})
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem8})
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        resources.ApplyResources(Me.ToolStripMenuItem7, "ToolStripMenuItem7")
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        resources.ApplyResources(Me.ToolStripMenuItem8, "ToolStripMenuItem8")
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        resources.ApplyResources(Me.ToolStripMenuItem9, "ToolStripMenuItem9")
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem11, Me.ToolStripMenuItem12})
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        resources.ApplyResources(Me.ToolStripMenuItem10, "ToolStripMenuItem10")
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        resources.ApplyResources(Me.ToolStripMenuItem11, "ToolStripMenuItem11")
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        resources.ApplyResources(Me.ToolStripMenuItem12, "ToolStripMenuItem12")
        '
        'FileToolStripMenuItem1
        '
        Me.FileToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem1.Name = "FileToolStripMenuItem1"
        resources.ApplyResources(Me.FileToolStripMenuItem1, "FileToolStripMenuItem1")
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        resources.ApplyResources(Me.ExitToolStripMenuItem, "ExitToolStripMenuItem")
        '
        'LinguaToolStripMenuItem1
        '
        Me.LinguaToolStripMenuItem1.Name = "LinguaToolStripMenuItem1"
        resources.ApplyResources(Me.LinguaToolStripMenuItem1, "LinguaToolStripMenuItem1")
        '
        'InformazioniToolStripMenuItem1
        '
        Me.InformazioniToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem1, Me.ControllaAggiornamentoToolStripMenuItem1})
        Me.InformazioniToolStripMenuItem1.Name = "InformazioniToolStripMenuItem1"
        resources.ApplyResources(Me.InformazioniToolStripMenuItem1, "InformazioniToolStripMenuItem1")
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        resources.ApplyResources(Me.HelpToolStripMenuItem1, "HelpToolStripMenuItem1")
        '
        'ControllaAggiornamentoToolStripMenuItem1
        '
        Me.ControllaAggiornamentoToolStripMenuItem1.Name = "ControllaAggiornamentoToolStripMenuItem1"
        resources.ApplyResources(Me.ControllaAggiornamentoToolStripMenuItem1, "ControllaAggiornamentoToolStripMenuItem1")
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EsciToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        resources.ApplyResources(Me.FileToolStripMenuItem, "FileToolStripMenuItem")
        '
        'EsciToolStripMenuItem
        '
        Me.EsciToolStripMenuItem.Name = "EsciToolStripMenuItem"
        resources.ApplyResources(Me.EsciToolStripMenuItem, "EsciToolStripMenuItem")
        '
        'LinguaToolStripMenuItem
        '
        Me.LinguaToolStripMenuItem.Name = "LinguaToolStripMenuItem"
        resources.ApplyResources(Me.LinguaToolStripMenuItem, "LinguaToolStripMenuItem")
        '
        'InformazioniToolStripMenuItem
        '
        Me.InformazioniToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem, Me.ControllaAggiornamentoToolStripMenuItem})
        Me.InformazioniToolStripMenuItem.Name = "InformazioniToolStripMenuItem"
        resources.ApplyResources(Me.InformazioniToolStripMenuItem, "InformazioniToolStripMenuItem")
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        resources.ApplyResources(Me.HelpToolStripMenuItem, "HelpToolStripMenuItem")
        '
        'ControllaAggiornamentoToolStripMenuItem
        '
        Me.ControllaAggiornamentoToolStripMenuItem.Name = "ControllaAggiornamentoToolStripMenuItem"
        resources.ApplyResources(Me.ControllaAggiornamentoToolStripMenuItem, "ControllaAggiornamentoToolStripMenuItem")
        '
        'Label38
        '
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Name = "Label38"
        '
        'Label39
        '
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Name = "Label39"
        '
        'btnHelp
        '
        Me.btnHelp.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnHelp, "btnHelp")
        Me.btnHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp.Image = My.Resources.Resources.help_trasp
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.UseVisualStyleBackColor = False
        '
        'txtStato
        '
        Me.txtStato.BackColor = System.Drawing.Color.LightSkyBlue
        Me.txtStato.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.txtStato, "txtStato")
        Me.txtStato.Name = "txtStato"
        Me.txtStato.ReadOnly = True
        '
        'ButtonHome
        '
        Me.ButtonHome.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.ButtonHome, "ButtonHome")
        Me.ButtonHome.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonHome.Image = My.Resources.Resources.home
        Me.ButtonHome.Name = "ButtonHome"
        Me.ButtonHome.UseVisualStyleBackColor = False
        '
        'Timer2
        '
        Me.Timer2.Interval = 3000
        '
        'NumericUpDown16
        '
        Me.NumericUpDown16.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown16.DecimalPlaces = 5
        resources.ApplyResources(Me.NumericUpDown16, "NumericUpDown16")
        Me.NumericUpDown16.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown16.Maximum = New Decimal(New Integer() {252, 0, 0, 0})
        Me.NumericUpDown16.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown16.Name = "NumericUpDown16"
        Me.NumericUpDown16.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label49
        '
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.ForeColor = System.Drawing.Color.White
        Me.Label49.Name = "Label49"
        '
        'NumericUpDown17
        '
        Me.NumericUpDown17.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown17.DecimalPlaces = 5
        resources.ApplyResources(Me.NumericUpDown17, "NumericUpDown17")
        Me.NumericUpDown17.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown17.Maximum = New Decimal(New Integer() {252, 0, 0, 0})
        Me.NumericUpDown17.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown17.Name = "NumericUpDown17"
        Me.NumericUpDown17.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label50
        '
        resources.ApplyResources(Me.Label50, "Label50")
        Me.Label50.ForeColor = System.Drawing.Color.White
        Me.Label50.Name = "Label50"
        '
        'NumericUpDown18
        '
        Me.NumericUpDown18.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown18.DecimalPlaces = 5
        resources.ApplyResources(Me.NumericUpDown18, "NumericUpDown18")
        Me.NumericUpDown18.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown18.Maximum = New Decimal(New Integer() {252, 0, 0, 0})
        Me.NumericUpDown18.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown18.Name = "NumericUpDown18"
        Me.NumericUpDown18.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label51
        '
        resources.ApplyResources(Me.Label51, "Label51")
        Me.Label51.ForeColor = System.Drawing.Color.White
        Me.Label51.Name = "Label51"
        '
        'NumericUpDown19
        '
        Me.NumericUpDown19.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDown19.DecimalPlaces = 5
        resources.ApplyResources(Me.NumericUpDown19, "NumericUpDown19")
        Me.NumericUpDown19.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown19.Maximum = New Decimal(New Integer() {252, 0, 0, 0})
        Me.NumericUpDown19.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown19.Name = "NumericUpDown19"
        Me.NumericUpDown19.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label52
        '
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.ForeColor = System.Drawing.Color.White
        Me.Label52.Name = "Label52"
        '
        'Safety_val2
        '
        Me.Safety_val2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.Safety_val2, "Safety_val2")
        Me.Safety_val2.ForeColor = System.Drawing.Color.Black
        Me.Safety_val2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Safety_val2.Name = "Safety_val2"
        Me.Safety_val2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TimerPauseTest
        '
        Me.TimerPauseTest.Interval = 1000
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage35)
        Me.TabControl1.Controls.Add(Me.TabPage30)
        Me.TabControl1.Controls.Add(Me.TabPage31)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage26)
        Me.TabControl1.Controls.Add(Me.TabPage27)
        Me.TabControl1.Controls.Add(Me.TabPage28)
        Me.TabControl1.Controls.Add(Me.TabPage29)
        Me.TabControl1.Controls.Add(Me.TabPage33)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPage35
        '
        Me.TabPage35.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage35.Controls.Add(Me.Label80)
        Me.TabPage35.Controls.Add(Me.Label153)
        Me.TabPage35.Controls.Add(Me.Label154)
        Me.TabPage35.Controls.Add(Me.Label155)
        Me.TabPage35.Controls.Add(Me.Label156)
        Me.TabPage35.Controls.Add(Me.Label157)
        Me.TabPage35.Controls.Add(Me.Label158)
        Me.TabPage35.Controls.Add(Me.Label159)
        Me.TabPage35.Controls.Add(Me.Label160)
        Me.TabPage35.Controls.Add(Me.PictureBox14)
        Me.TabPage35.Controls.Add(Me.PictureBox15)
        Me.TabPage35.Controls.Add(Me.PictureBox16)
        Me.TabPage35.Controls.Add(Me.PictureBox17)
        Me.TabPage35.Controls.Add(Me.PictureBox18)
        Me.TabPage35.Controls.Add(Me.PictureBox19)
        Me.TabPage35.Controls.Add(Me.PictureBox20)
        Me.TabPage35.Controls.Add(Me.PictureBox21)
        Me.TabPage35.Controls.Add(Me.Label152)
        Me.TabPage35.Controls.Add(Me.Label124)
        Me.TabPage35.Controls.Add(Me.Label_versione)
        Me.TabPage35.Controls.Add(Me.Label123)
        resources.ApplyResources(Me.TabPage35, "TabPage35")
        Me.TabPage35.Name = "TabPage35"
        Me.TabPage35.UseVisualStyleBackColor = True
        '
        'Label80
        '
        resources.ApplyResources(Me.Label80, "Label80")
        Me.Label80.ForeColor = System.Drawing.Color.Red
        Me.Label80.Name = "Label80"
        '
        'Label153
        '
        resources.ApplyResources(Me.Label153, "Label153")
        Me.Label153.BackColor = System.Drawing.Color.Transparent
        Me.Label153.ForeColor = System.Drawing.Color.White
        Me.Label153.Name = "Label153"
        '
        'Label154
        '
        resources.ApplyResources(Me.Label154, "Label154")
        Me.Label154.BackColor = System.Drawing.Color.Transparent
        Me.Label154.ForeColor = System.Drawing.Color.White
        Me.Label154.Name = "Label154"
        '
        'Label155
        '
        resources.ApplyResources(Me.Label155, "Label155")
        Me.Label155.BackColor = System.Drawing.Color.Transparent
        Me.Label155.ForeColor = System.Drawing.Color.White
        Me.Label155.Name = "Label155"
        '
        'Label156
        '
        resources.ApplyResources(Me.Label156, "Label156")
        Me.Label156.BackColor = System.Drawing.Color.Transparent
        Me.Label156.ForeColor = System.Drawing.Color.White
        Me.Label156.Name = "Label156"
        '
        'Label157
        '
        resources.ApplyResources(Me.Label157, "Label157")
        Me.Label157.BackColor = System.Drawing.Color.Transparent
        Me.Label157.ForeColor = System.Drawing.Color.White
        Me.Label157.Name = "Label157"
        '
        'Label158
        '
        resources.ApplyResources(Me.Label158, "Label158")
        Me.Label158.BackColor = System.Drawing.Color.Transparent
        Me.Label158.ForeColor = System.Drawing.Color.White
        Me.Label158.Name = "Label158"
        '
        'Label159
        '
        resources.ApplyResources(Me.Label159, "Label159")
        Me.Label159.BackColor = System.Drawing.Color.Transparent
        Me.Label159.ForeColor = System.Drawing.Color.White
        Me.Label159.Name = "Label159"
        '
        'Label160
        '
        resources.ApplyResources(Me.Label160, "Label160")
        Me.Label160.BackColor = System.Drawing.Color.Transparent
        Me.Label160.ForeColor = System.Drawing.Color.White
        Me.Label160.Name = "Label160"
        '
        'PictureBox14
        '
        Me.PictureBox14.BackgroundImage = My.Resources.Resources.dip_generic_on
        resources.ApplyResources(Me.PictureBox14, "PictureBox14")
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.TabStop = False
        '
        'PictureBox15
        '
        Me.PictureBox15.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox15, "PictureBox15")
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.TabStop = False
        '
        'PictureBox16
        '
        Me.PictureBox16.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox16, "PictureBox16")
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.TabStop = False
        '
        'PictureBox17
        '
        Me.PictureBox17.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox17, "PictureBox17")
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.TabStop = False
        '
        'PictureBox18
        '
        Me.PictureBox18.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox18, "PictureBox18")
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.TabStop = False
        '
        'PictureBox19
        '
        Me.PictureBox19.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox19, "PictureBox19")
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.TabStop = False
        '
        'PictureBox20
        '
        Me.PictureBox20.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox20, "PictureBox20")
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.TabStop = False
        '
        'PictureBox21
        '
        Me.PictureBox21.BackgroundImage = My.Resources.Resources.dip_generic_on
        resources.ApplyResources(Me.PictureBox21, "PictureBox21")
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.TabStop = False
        '
        'Label152
        '
        resources.ApplyResources(Me.Label152, "Label152")
        Me.Label152.BackColor = System.Drawing.Color.Transparent
        Me.Label152.ForeColor = System.Drawing.Color.White
        Me.Label152.Name = "Label152"
        '
        'Label124
        '
        resources.ApplyResources(Me.Label124, "Label124")
        Me.Label124.ForeColor = System.Drawing.Color.White
        Me.Label124.Name = "Label124"
        '
        'Label_versione
        '
        resources.ApplyResources(Me.Label_versione, "Label_versione")
        Me.Label_versione.ForeColor = System.Drawing.Color.Red
        Me.Label_versione.Name = "Label_versione"
        '
        'Label123
        '
        resources.ApplyResources(Me.Label123, "Label123")
        Me.Label123.ForeColor = System.Drawing.Color.White
        Me.Label123.Name = "Label123"
        '
        'TabPage30
        '
        Me.TabPage30.BackColor = System.Drawing.Color.Transparent
        Me.TabPage30.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage30.Controls.Add(Me.Label1)
        Me.TabPage30.Controls.Add(Me.Label103)
        Me.TabPage30.Controls.Add(Me.Label193)
        Me.TabPage30.Controls.Add(Me.Label191)
        Me.TabPage30.Controls.Add(Me.Label190)
        Me.TabPage30.Controls.Add(Me.Label105)
        Me.TabPage30.Controls.Add(Me.Label115)
        Me.TabPage30.Controls.Add(Me.btnRicercaMan)
        Me.TabPage30.Controls.Add(Me.Label99)
        Me.TabPage30.Controls.Add(Me.Label85)
        Me.TabPage30.Controls.Add(Me.Label137)
        Me.TabPage30.Controls.Add(Me.Label136)
        Me.TabPage30.Controls.Add(Me.Label104)
        Me.TabPage30.Controls.Add(Me.Label102)
        Me.TabPage30.Controls.Add(Me.Label33)
        Me.TabPage30.Controls.Add(Me.Label13)
        Me.TabPage30.Controls.Add(Me.btnOffline)
        Me.TabPage30.Controls.Add(Me.btnRicercaAut)
        Me.TabPage30.Controls.Add(Me.PictureBox3)
        Me.TabPage30.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.TabPage30, "TabPage30")
        Me.TabPage30.Name = "TabPage30"
        Me.TabPage30.UseVisualStyleBackColor = True
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Name = "Label1"
        '
        'Label103
        '
        resources.ApplyResources(Me.Label103, "Label103")
        Me.Label103.ForeColor = System.Drawing.Color.White
        Me.Label103.Name = "Label103"
        '
        'Label193
        '
        Me.Label193.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Label193, "Label193")
        Me.Label193.Name = "Label193"
        '
        'Label191
        '
        resources.ApplyResources(Me.Label191, "Label191")
        Me.Label191.ForeColor = System.Drawing.Color.White
        Me.Label191.Name = "Label191"
        '
        'Label190
        '
        resources.ApplyResources(Me.Label190, "Label190")
        Me.Label190.ForeColor = System.Drawing.Color.White
        Me.Label190.Name = "Label190"
        '
        'Label105
        '
        resources.ApplyResources(Me.Label105, "Label105")
        Me.Label105.ForeColor = System.Drawing.Color.White
        Me.Label105.Name = "Label105"
        '
        'Label115
        '
        resources.ApplyResources(Me.Label115, "Label115")
        Me.Label115.BackColor = System.Drawing.Color.Transparent
        Me.Label115.ForeColor = System.Drawing.Color.White
        Me.Label115.Name = "Label115"
        '
        'btnRicercaMan
        '
        Me.btnRicercaMan.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnRicercaMan.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRicercaMan.Image = My.Resources.Resources.ricerca_trasp
        resources.ApplyResources(Me.btnRicercaMan, "btnRicercaMan")
        Me.btnRicercaMan.Name = "btnRicercaMan"
        Me.btnRicercaMan.UseVisualStyleBackColor = False
        '
        'Label99
        '
        resources.ApplyResources(Me.Label99, "Label99")
        Me.Label99.ForeColor = System.Drawing.Color.White
        Me.Label99.Name = "Label99"
        '
        'Label85
        '
        resources.ApplyResources(Me.Label85, "Label85")
        Me.Label85.ForeColor = System.Drawing.Color.White
        Me.Label85.Name = "Label85"
        '
        'Label137
        '
        resources.ApplyResources(Me.Label137, "Label137")
        Me.Label137.ForeColor = System.Drawing.Color.White
        Me.Label137.Name = "Label137"
        '
        'Label136
        '
        resources.ApplyResources(Me.Label136, "Label136")
        Me.Label136.ForeColor = System.Drawing.Color.White
        Me.Label136.Name = "Label136"
        '
        'Label104
        '
        resources.ApplyResources(Me.Label104, "Label104")
        Me.Label104.ForeColor = System.Drawing.Color.White
        Me.Label104.Name = "Label104"
        '
        'Label102
        '
        resources.ApplyResources(Me.Label102, "Label102")
        Me.Label102.ForeColor = System.Drawing.Color.White
        Me.Label102.Name = "Label102"
        '
        'Label33
        '
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Name = "Label33"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Name = "Label13"
        '
        'btnOffline
        '
        Me.btnOffline.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnOffline.BackgroundImage = My.Resources.Resources.offline_trasp_Z
        resources.ApplyResources(Me.btnOffline, "btnOffline")
        Me.btnOffline.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOffline.Name = "btnOffline"
        Me.btnOffline.UseVisualStyleBackColor = False
        '
        'btnRicercaAut
        '
        Me.btnRicercaAut.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnRicercaAut.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRicercaAut.Image = My.Resources.Resources.ricerca_auto_trasp_ok
        resources.ApplyResources(Me.btnRicercaAut, "btnRicercaAut")
        Me.btnRicercaAut.Name = "btnRicercaAut"
        Me.btnRicercaAut.UseVisualStyleBackColor = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.collegamento_Z_new
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        '
        'TabPage31
        '
        Me.TabPage31.BackColor = System.Drawing.Color.Transparent
        Me.TabPage31.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage31.Controls.Add(Me.Label107)
        Me.TabPage31.Controls.Add(Me.Label106)
        Me.TabPage31.Controls.Add(Me.btnStopRicAut)
        Me.TabPage31.Controls.Add(Me.pBarRicercaAut)
        Me.TabPage31.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.TabPage31, "TabPage31")
        Me.TabPage31.Name = "TabPage31"
        Me.TabPage31.UseVisualStyleBackColor = True
        '
        'Label107
        '
        resources.ApplyResources(Me.Label107, "Label107")
        Me.Label107.ForeColor = System.Drawing.Color.White
        Me.Label107.Name = "Label107"
        '
        'Label106
        '
        resources.ApplyResources(Me.Label106, "Label106")
        Me.Label106.ForeColor = System.Drawing.Color.White
        Me.Label106.Name = "Label106"
        '
        'btnStopRicAut
        '
        Me.btnStopRicAut.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnStopRicAut.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStopRicAut.Image = My.Resources.Resources.stop_trasp
        resources.ApplyResources(Me.btnStopRicAut, "btnStopRicAut")
        Me.btnStopRicAut.Name = "btnStopRicAut"
        Me.btnStopRicAut.UseVisualStyleBackColor = False
        '
        'pBarRicercaAut
        '
        Me.pBarRicercaAut.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.pBarRicercaAut, "pBarRicercaAut")
        Me.pBarRicercaAut.Name = "pBarRicercaAut"
        Me.pBarRicercaAut.Value = 50
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Transparent
        Me.TabPage2.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage2.Controls.Add(Me.GroupBoxScala3)
        Me.TabPage2.Controls.Add(Me.GroupBoxScala2)
        Me.TabPage2.Controls.Add(Me.DratefenGroupBox11)
        Me.TabPage2.Controls.Add(Me.GroupBoxScala1)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBoxScala3
        '
        Me.GroupBoxScala3.Controls.Add(Me.TextBoxFineScalaUnitaMisura3)
        Me.GroupBoxScala3.Controls.Add(Me.FineScalaOut3)
        Me.GroupBoxScala3.Controls.Add(Me.Label64)
        Me.GroupBoxScala3.Controls.Add(Me.TextBoxInizioScalaUnitaMisura3)
        Me.GroupBoxScala3.Controls.Add(Me.InizioScalaOut3)
        Me.GroupBoxScala3.Controls.Add(Me.Label150)
        Me.GroupBoxScala3.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBoxScala3, "GroupBoxScala3")
        Me.GroupBoxScala3.Name = "GroupBoxScala3"
        Me.GroupBoxScala3.TabStop = False
        '
        'TextBoxFineScalaUnitaMisura3
        '
        resources.ApplyResources(Me.TextBoxFineScalaUnitaMisura3, "TextBoxFineScalaUnitaMisura3")
        Me.TextBoxFineScalaUnitaMisura3.Name = "TextBoxFineScalaUnitaMisura3"
        Me.TextBoxFineScalaUnitaMisura3.ReadOnly = True
        '
        'FineScalaOut3
        '
        Me.FineScalaOut3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.FineScalaOut3.DecimalPlaces = 3
        resources.ApplyResources(Me.FineScalaOut3, "FineScalaOut3")
        Me.FineScalaOut3.ForeColor = System.Drawing.Color.Black
        Me.FineScalaOut3.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.FineScalaOut3.Maximum = New Decimal(New Integer() {22000, 0, 0, 0})
        Me.FineScalaOut3.Minimum = New Decimal(New Integer() {11000, 0, 0, -2147483648})
        Me.FineScalaOut3.Name = "FineScalaOut3"
        Me.FineScalaOut3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label64
        '
        resources.ApplyResources(Me.Label64, "Label64")
        Me.Label64.ForeColor = System.Drawing.Color.White
        Me.Label64.Name = "Label64"
        '
        'TextBoxInizioScalaUnitaMisura3
        '
        resources.ApplyResources(Me.TextBoxInizioScalaUnitaMisura3, "TextBoxInizioScalaUnitaMisura3")
        Me.TextBoxInizioScalaUnitaMisura3.Name = "TextBoxInizioScalaUnitaMisura3"
        Me.TextBoxInizioScalaUnitaMisura3.ReadOnly = True
        '
        'InizioScalaOut3
        '
        Me.InizioScalaOut3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.InizioScalaOut3.DecimalPlaces = 3
        resources.ApplyResources(Me.InizioScalaOut3, "InizioScalaOut3")
        Me.InizioScalaOut3.ForeColor = System.Drawing.Color.Black
        Me.InizioScalaOut3.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.InizioScalaOut3.Maximum = New Decimal(New Integer() {22000, 0, 0, 0})
        Me.InizioScalaOut3.Minimum = New Decimal(New Integer() {11000, 0, 0, -2147483648})
        Me.InizioScalaOut3.Name = "InizioScalaOut3"
        Me.InizioScalaOut3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label150
        '
        resources.ApplyResources(Me.Label150, "Label150")
        Me.Label150.ForeColor = System.Drawing.Color.White
        Me.Label150.Name = "Label150"
        '
        'GroupBoxScala2
        '
        Me.GroupBoxScala2.Controls.Add(Me.TextBoxFineScalaUnitaMisura2)
        Me.GroupBoxScala2.Controls.Add(Me.FineScalaOut2)
        Me.GroupBoxScala2.Controls.Add(Me.Label53)
        Me.GroupBoxScala2.Controls.Add(Me.TextBoxInizioScalaUnitaMisura2)
        Me.GroupBoxScala2.Controls.Add(Me.InizioScalaOut2)
        Me.GroupBoxScala2.Controls.Add(Me.Label55)
        Me.GroupBoxScala2.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBoxScala2, "GroupBoxScala2")
        Me.GroupBoxScala2.Name = "GroupBoxScala2"
        Me.GroupBoxScala2.TabStop = False
        '
        'TextBoxFineScalaUnitaMisura2
        '
        resources.ApplyResources(Me.TextBoxFineScalaUnitaMisura2, "TextBoxFineScalaUnitaMisura2")
        Me.TextBoxFineScalaUnitaMisura2.Name = "TextBoxFineScalaUnitaMisura2"
        Me.TextBoxFineScalaUnitaMisura2.ReadOnly = True
        '
        'FineScalaOut2
        '
        Me.FineScalaOut2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.FineScalaOut2.DecimalPlaces = 3
        resources.ApplyResources(Me.FineScalaOut2, "FineScalaOut2")
        Me.FineScalaOut2.ForeColor = System.Drawing.Color.Black
        Me.FineScalaOut2.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.FineScalaOut2.Maximum = New Decimal(New Integer() {22000, 0, 0, 0})
        Me.FineScalaOut2.Minimum = New Decimal(New Integer() {11000, 0, 0, -2147483648})
        Me.FineScalaOut2.Name = "FineScalaOut2"
        Me.FineScalaOut2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label53
        '
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.ForeColor = System.Drawing.Color.White
        Me.Label53.Name = "Label53"
        '
        'TextBoxInizioScalaUnitaMisura2
        '
        resources.ApplyResources(Me.TextBoxInizioScalaUnitaMisura2, "TextBoxInizioScalaUnitaMisura2")
        Me.TextBoxInizioScalaUnitaMisura2.Name = "TextBoxInizioScalaUnitaMisura2"
        Me.TextBoxInizioScalaUnitaMisura2.ReadOnly = True
        '
        'InizioScalaOut2
        '
        Me.InizioScalaOut2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.InizioScalaOut2.DecimalPlaces = 3
        resources.ApplyResources(Me.InizioScalaOut2, "InizioScalaOut2")
        Me.InizioScalaOut2.ForeColor = System.Drawing.Color.Black
        Me.InizioScalaOut2.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.InizioScalaOut2.Maximum = New Decimal(New Integer() {22000, 0, 0, 0})
        Me.InizioScalaOut2.Minimum = New Decimal(New Integer() {11000, 0, 0, -2147483648})
        Me.InizioScalaOut2.Name = "InizioScalaOut2"
        Me.InizioScalaOut2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label55
        '
        resources.ApplyResources(Me.Label55, "Label55")
        Me.Label55.ForeColor = System.Drawing.Color.White
        Me.Label55.Name = "Label55"
        '
        'DratefenGroupBox11
        '
        Me.DratefenGroupBox11.Controls.Add(Me.LabelDisclaimerUscite)
        Me.DratefenGroupBox11.Controls.Add(Me.ComboBoxOut3Type)
        Me.DratefenGroupBox11.Controls.Add(Me.Label65)
        Me.DratefenGroupBox11.Controls.Add(Me.ComboBoxOut2Type)
        Me.DratefenGroupBox11.Controls.Add(Me.Label60)
        Me.DratefenGroupBox11.Controls.Add(Me.ComboBoxOut1Type)
        Me.DratefenGroupBox11.Controls.Add(Me.Label8)
        Me.DratefenGroupBox11.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBox11, "DratefenGroupBox11")
        Me.DratefenGroupBox11.Name = "DratefenGroupBox11"
        Me.DratefenGroupBox11.TabStop = False
        '
        'LabelDisclaimerUscite
        '
        Me.LabelDisclaimerUscite.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.LabelDisclaimerUscite, "LabelDisclaimerUscite")
        Me.LabelDisclaimerUscite.ForeColor = System.Drawing.Color.Red
        Me.LabelDisclaimerUscite.Name = "LabelDisclaimerUscite"
        '
        'ComboBoxOut3Type
        '
        Me.ComboBoxOut3Type.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxOut3Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxOut3Type, "ComboBoxOut3Type")
        Me.ComboBoxOut3Type.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxOut3Type.FormattingEnabled = True
        Me.ComboBoxOut3Type.Items.AddRange(New Object() {resources.GetString("ComboBoxOut3Type.Items"), resources.GetString("ComboBoxOut3Type.Items1"), resources.GetString("ComboBoxOut3Type.Items2")})
        Me.ComboBoxOut3Type.Name = "ComboBoxOut3Type"
        '
        'Label65
        '
        resources.ApplyResources(Me.Label65, "Label65")
        Me.Label65.ForeColor = System.Drawing.Color.White
        Me.Label65.Name = "Label65"
        '
        'ComboBoxOut2Type
        '
        Me.ComboBoxOut2Type.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxOut2Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxOut2Type, "ComboBoxOut2Type")
        Me.ComboBoxOut2Type.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxOut2Type.FormattingEnabled = True
        Me.ComboBoxOut2Type.Items.AddRange(New Object() {resources.GetString("ComboBoxOut2Type.Items"), resources.GetString("ComboBoxOut2Type.Items1"), resources.GetString("ComboBoxOut2Type.Items2")})
        Me.ComboBoxOut2Type.Name = "ComboBoxOut2Type"
        '
        'Label60
        '
        resources.ApplyResources(Me.Label60, "Label60")
        Me.Label60.ForeColor = System.Drawing.Color.White
        Me.Label60.Name = "Label60"
        '
        'ComboBoxOut1Type
        '
        Me.ComboBoxOut1Type.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxOut1Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxOut1Type, "ComboBoxOut1Type")
        Me.ComboBoxOut1Type.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxOut1Type.FormattingEnabled = True
        Me.ComboBoxOut1Type.Items.AddRange(New Object() {resources.GetString("ComboBoxOut1Type.Items"), resources.GetString("ComboBoxOut1Type.Items1"), resources.GetString("ComboBoxOut1Type.Items2")})
        Me.ComboBoxOut1Type.Name = "ComboBoxOut1Type"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Name = "Label8"
        '
        'GroupBoxScala1
        '
        Me.GroupBoxScala1.Controls.Add(Me.TextBoxFineScalaUnitaMisura1)
        Me.GroupBoxScala1.Controls.Add(Me.FineScalaOut1)
        Me.GroupBoxScala1.Controls.Add(Me.Label14)
        Me.GroupBoxScala1.Controls.Add(Me.TextBoxInizioScalaUnitaMisura1)
        Me.GroupBoxScala1.Controls.Add(Me.InizioScalaOut1)
        Me.GroupBoxScala1.Controls.Add(Me.Label48)
        Me.GroupBoxScala1.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBoxScala1, "GroupBoxScala1")
        Me.GroupBoxScala1.Name = "GroupBoxScala1"
        Me.GroupBoxScala1.TabStop = False
        '
        'TextBoxFineScalaUnitaMisura1
        '
        resources.ApplyResources(Me.TextBoxFineScalaUnitaMisura1, "TextBoxFineScalaUnitaMisura1")
        Me.TextBoxFineScalaUnitaMisura1.Name = "TextBoxFineScalaUnitaMisura1"
        Me.TextBoxFineScalaUnitaMisura1.ReadOnly = True
        '
        'FineScalaOut1
        '
        Me.FineScalaOut1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.FineScalaOut1.DecimalPlaces = 3
        resources.ApplyResources(Me.FineScalaOut1, "FineScalaOut1")
        Me.FineScalaOut1.ForeColor = System.Drawing.Color.Black
        Me.FineScalaOut1.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.FineScalaOut1.Maximum = New Decimal(New Integer() {22000, 0, 0, 0})
        Me.FineScalaOut1.Minimum = New Decimal(New Integer() {11000, 0, 0, -2147483648})
        Me.FineScalaOut1.Name = "FineScalaOut1"
        Me.FineScalaOut1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Name = "Label14"
        '
        'TextBoxInizioScalaUnitaMisura1
        '
        resources.ApplyResources(Me.TextBoxInizioScalaUnitaMisura1, "TextBoxInizioScalaUnitaMisura1")
        Me.TextBoxInizioScalaUnitaMisura1.Name = "TextBoxInizioScalaUnitaMisura1"
        Me.TextBoxInizioScalaUnitaMisura1.ReadOnly = True
        '
        'InizioScalaOut1
        '
        Me.InizioScalaOut1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.InizioScalaOut1.DecimalPlaces = 3
        resources.ApplyResources(Me.InizioScalaOut1, "InizioScalaOut1")
        Me.InizioScalaOut1.ForeColor = System.Drawing.Color.Black
        Me.InizioScalaOut1.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.InizioScalaOut1.Maximum = New Decimal(New Integer() {22000, 0, 0, 0})
        Me.InizioScalaOut1.Minimum = New Decimal(New Integer() {11000, 0, 0, -2147483648})
        Me.InizioScalaOut1.Name = "InizioScalaOut1"
        Me.InizioScalaOut1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label48
        '
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.ForeColor = System.Drawing.Color.White
        Me.Label48.Name = "Label48"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Name = "Label7"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Transparent
        Me.TabPage3.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage3.Controls.Add(Me.DratefenGroupBoxCondErrore)
        Me.TabPage3.Controls.Add(Me.DratefenGroupBoxValSicurezza)
        Me.TabPage3.Controls.Add(Me.Label67)
        Me.TabPage3.Controls.Add(Me.ComboBoxFailMode)
        Me.TabPage3.Controls.Add(Me.Label57)
        Me.TabPage3.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'DratefenGroupBoxCondErrore
        '
        Me.DratefenGroupBoxCondErrore.Controls.Add(Me.Label114)
        Me.DratefenGroupBoxCondErrore.Controls.Add(Me.Label88)
        Me.DratefenGroupBoxCondErrore.Controls.Add(Me.NumericUpDownTimeoutComunicazione)
        Me.DratefenGroupBoxCondErrore.Controls.Add(Me.Label59)
        Me.DratefenGroupBoxCondErrore.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxCondErrore, "DratefenGroupBoxCondErrore")
        Me.DratefenGroupBoxCondErrore.Name = "DratefenGroupBoxCondErrore"
        Me.DratefenGroupBoxCondErrore.TabStop = False
        '
        'Label114
        '
        resources.ApplyResources(Me.Label114, "Label114")
        Me.Label114.ForeColor = System.Drawing.Color.White
        Me.Label114.Name = "Label114"
        '
        'Label88
        '
        resources.ApplyResources(Me.Label88, "Label88")
        Me.Label88.ForeColor = System.Drawing.Color.White
        Me.Label88.Name = "Label88"
        '
        'NumericUpDownTimeoutComunicazione
        '
        Me.NumericUpDownTimeoutComunicazione.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDownTimeoutComunicazione.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownTimeoutComunicazione, "NumericUpDownTimeoutComunicazione")
        Me.NumericUpDownTimeoutComunicazione.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownTimeoutComunicazione.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownTimeoutComunicazione.Maximum = New Decimal(New Integer() {255, 0, 0, 65536})
        Me.NumericUpDownTimeoutComunicazione.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownTimeoutComunicazione.Name = "NumericUpDownTimeoutComunicazione"
        Me.NumericUpDownTimeoutComunicazione.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'Label59
        '
        resources.ApplyResources(Me.Label59, "Label59")
        Me.Label59.ForeColor = System.Drawing.Color.White
        Me.Label59.Name = "Label59"
        '
        'DratefenGroupBoxValSicurezza
        '
        Me.DratefenGroupBoxValSicurezza.Controls.Add(Me.Label70)
        Me.DratefenGroupBoxValSicurezza.Controls.Add(Me.Label69)
        Me.DratefenGroupBoxValSicurezza.Controls.Add(Me.Label68)
        Me.DratefenGroupBoxValSicurezza.Controls.Add(Me.NumericUpDownSafety_val3)
        Me.DratefenGroupBoxValSicurezza.Controls.Add(Me.Label58)
        Me.DratefenGroupBoxValSicurezza.Controls.Add(Me.NumericUpDownSafety_val2)
        Me.DratefenGroupBoxValSicurezza.Controls.Add(Me.Label12)
        Me.DratefenGroupBoxValSicurezza.Controls.Add(Me.Label97)
        Me.DratefenGroupBoxValSicurezza.Controls.Add(Me.NumericUpDownSafety_val1)
        Me.DratefenGroupBoxValSicurezza.Controls.Add(Me.Label9)
        Me.DratefenGroupBoxValSicurezza.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxValSicurezza, "DratefenGroupBoxValSicurezza")
        Me.DratefenGroupBoxValSicurezza.Name = "DratefenGroupBoxValSicurezza"
        Me.DratefenGroupBoxValSicurezza.TabStop = False
        '
        'Label70
        '
        resources.ApplyResources(Me.Label70, "Label70")
        Me.Label70.ForeColor = System.Drawing.Color.White
        Me.Label70.Name = "Label70"
        '
        'Label69
        '
        resources.ApplyResources(Me.Label69, "Label69")
        Me.Label69.ForeColor = System.Drawing.Color.White
        Me.Label69.Name = "Label69"
        '
        'Label68
        '
        resources.ApplyResources(Me.Label68, "Label68")
        Me.Label68.ForeColor = System.Drawing.Color.White
        Me.Label68.Name = "Label68"
        '
        'NumericUpDownSafety_val3
        '
        Me.NumericUpDownSafety_val3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDownSafety_val3.DecimalPlaces = 2
        resources.ApplyResources(Me.NumericUpDownSafety_val3, "NumericUpDownSafety_val3")
        Me.NumericUpDownSafety_val3.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownSafety_val3.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDownSafety_val3.Maximum = New Decimal(New Integer() {110, 0, 0, 0})
        Me.NumericUpDownSafety_val3.Minimum = New Decimal(New Integer() {110, 0, 0, -2147483648})
        Me.NumericUpDownSafety_val3.Name = "NumericUpDownSafety_val3"
        '
        'Label58
        '
        resources.ApplyResources(Me.Label58, "Label58")
        Me.Label58.ForeColor = System.Drawing.Color.White
        Me.Label58.Name = "Label58"
        '
        'NumericUpDownSafety_val2
        '
        Me.NumericUpDownSafety_val2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDownSafety_val2.DecimalPlaces = 2
        resources.ApplyResources(Me.NumericUpDownSafety_val2, "NumericUpDownSafety_val2")
        Me.NumericUpDownSafety_val2.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownSafety_val2.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDownSafety_val2.Maximum = New Decimal(New Integer() {110, 0, 0, 0})
        Me.NumericUpDownSafety_val2.Minimum = New Decimal(New Integer() {110, 0, 0, -2147483648})
        Me.NumericUpDownSafety_val2.Name = "NumericUpDownSafety_val2"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Name = "Label12"
        '
        'Label97
        '
        Me.Label97.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Label97, "Label97")
        Me.Label97.Name = "Label97"
        '
        'NumericUpDownSafety_val1
        '
        Me.NumericUpDownSafety_val1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDownSafety_val1.DecimalPlaces = 2
        resources.ApplyResources(Me.NumericUpDownSafety_val1, "NumericUpDownSafety_val1")
        Me.NumericUpDownSafety_val1.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownSafety_val1.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDownSafety_val1.Maximum = New Decimal(New Integer() {110, 0, 0, 0})
        Me.NumericUpDownSafety_val1.Minimum = New Decimal(New Integer() {110, 0, 0, -2147483648})
        Me.NumericUpDownSafety_val1.Name = "NumericUpDownSafety_val1"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Name = "Label9"
        '
        'Label67
        '
        resources.ApplyResources(Me.Label67, "Label67")
        Me.Label67.ForeColor = System.Drawing.Color.White
        Me.Label67.Name = "Label67"
        '
        'ComboBoxFailMode
        '
        Me.ComboBoxFailMode.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxFailMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxFailMode, "ComboBoxFailMode")
        Me.ComboBoxFailMode.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxFailMode.FormattingEnabled = True
        Me.ComboBoxFailMode.Items.AddRange(New Object() {resources.GetString("ComboBoxFailMode.Items"), resources.GetString("ComboBoxFailMode.Items1")})
        Me.ComboBoxFailMode.Name = "ComboBoxFailMode"
        '
        'Label57
        '
        resources.ApplyResources(Me.Label57, "Label57")
        Me.Label57.ForeColor = System.Drawing.Color.White
        Me.Label57.Name = "Label57"
        '
        'TabPage4
        '
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.BackColor = System.Drawing.Color.Transparent
        Me.TabPage4.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage4.Controls.Add(Me.Label72)
        Me.TabPage4.Controls.Add(Me.Label71)
        Me.TabPage4.Controls.Add(Me.btnCancelConfigura)
        Me.TabPage4.Controls.Add(Me.btnOKConfigura)
        Me.TabPage4.Controls.Add(Me.Label63)
        Me.TabPage4.Controls.Add(Me.Label56)
        Me.TabPage4.Controls.Add(Me.Label54)
        Me.TabPage4.Controls.Add(Me.Label43)
        Me.TabPage4.Controls.Add(Me.Label41)
        Me.TabPage4.Controls.Add(Me.Label40)
        Me.TabPage4.ForeColor = System.Drawing.Color.Black
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label72
        '
        resources.ApplyResources(Me.Label72, "Label72")
        Me.Label72.ForeColor = System.Drawing.Color.White
        Me.Label72.Name = "Label72"
        '
        'Label71
        '
        resources.ApplyResources(Me.Label71, "Label71")
        Me.Label71.ForeColor = System.Drawing.Color.White
        Me.Label71.Name = "Label71"
        '
        'btnCancelConfigura
        '
        Me.btnCancelConfigura.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnCancelConfigura, "btnCancelConfigura")
        Me.btnCancelConfigura.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancelConfigura.Name = "btnCancelConfigura"
        Me.btnCancelConfigura.UseVisualStyleBackColor = False
        '
        'btnOKConfigura
        '
        Me.btnOKConfigura.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnOKConfigura.BackgroundImage = My.Resources.Resources.ok_trasp
        resources.ApplyResources(Me.btnOKConfigura, "btnOKConfigura")
        Me.btnOKConfigura.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOKConfigura.Name = "btnOKConfigura"
        Me.btnOKConfigura.UseVisualStyleBackColor = False
        '
        'Label63
        '
        resources.ApplyResources(Me.Label63, "Label63")
        Me.Label63.ForeColor = System.Drawing.Color.White
        Me.Label63.Name = "Label63"
        '
        'Label56
        '
        resources.ApplyResources(Me.Label56, "Label56")
        Me.Label56.ForeColor = System.Drawing.Color.White
        Me.Label56.Name = "Label56"
        '
        'Label54
        '
        resources.ApplyResources(Me.Label54, "Label54")
        Me.Label54.ForeColor = System.Drawing.Color.White
        Me.Label54.Name = "Label54"
        '
        'Label43
        '
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Name = "Label43"
        '
        'Label41
        '
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.ForeColor = System.Drawing.Color.White
        Me.Label41.Name = "Label41"
        '
        'Label40
        '
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Name = "Label40"
        '
        'TabPage26
        '
        Me.TabPage26.BackColor = System.Drawing.Color.Transparent
        Me.TabPage26.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage26.Controls.Add(Me.GroupBox2)
        Me.TabPage26.Controls.Add(Me.GroupBox1)
        Me.TabPage26.Controls.Add(Me.Btn_InviaCfg)
        Me.TabPage26.Controls.Add(Me.Label46)
        Me.TabPage26.Controls.Add(Me.Label162)
        Me.TabPage26.Controls.Add(Me.Label94)
        Me.TabPage26.Controls.Add(Me.ButtonTornaMenuCfg)
        Me.TabPage26.Controls.Add(Me.Label44)
        Me.TabPage26.Controls.Add(Me.Label42)
        Me.TabPage26.Controls.Add(Me.btnSaveCfgFile)
        Me.TabPage26.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.TabPage26, "TabPage26")
        Me.TabPage26.Name = "TabPage26"
        Me.TabPage26.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label77)
        Me.GroupBox2.Controls.Add(Me.Label78)
        Me.GroupBox2.Controls.Add(Me.Label79)
        Me.GroupBox2.Controls.Add(Me.PictureBoxDipConf1)
        Me.GroupBox2.Controls.Add(Me.PictureBoxDipConf2)
        Me.GroupBox2.Controls.Add(Me.PictureBoxDipConf3)
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'Label77
        '
        resources.ApplyResources(Me.Label77, "Label77")
        Me.Label77.BackColor = System.Drawing.Color.Transparent
        Me.Label77.ForeColor = System.Drawing.Color.White
        Me.Label77.Name = "Label77"
        '
        'Label78
        '
        resources.ApplyResources(Me.Label78, "Label78")
        Me.Label78.BackColor = System.Drawing.Color.Transparent
        Me.Label78.ForeColor = System.Drawing.Color.White
        Me.Label78.Name = "Label78"
        '
        'Label79
        '
        resources.ApplyResources(Me.Label79, "Label79")
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.ForeColor = System.Drawing.Color.White
        Me.Label79.Name = "Label79"
        '
        'PictureBoxDipConf1
        '
        Me.PictureBoxDipConf1.BackgroundImage = My.Resources.Resources.deviatore_giu
        resources.ApplyResources(Me.PictureBoxDipConf1, "PictureBoxDipConf1")
        Me.PictureBoxDipConf1.Name = "PictureBoxDipConf1"
        Me.PictureBoxDipConf1.TabStop = False
        '
        'PictureBoxDipConf2
        '
        Me.PictureBoxDipConf2.BackgroundImage = My.Resources.Resources.deviatore_giu
        resources.ApplyResources(Me.PictureBoxDipConf2, "PictureBoxDipConf2")
        Me.PictureBoxDipConf2.Name = "PictureBoxDipConf2"
        Me.PictureBoxDipConf2.TabStop = False
        '
        'PictureBoxDipConf3
        '
        Me.PictureBoxDipConf3.BackgroundImage = My.Resources.Resources.deviatore_giu
        resources.ApplyResources(Me.PictureBoxDipConf3, "PictureBoxDipConf3")
        Me.PictureBoxDipConf3.Name = "PictureBoxDipConf3"
        Me.PictureBoxDipConf3.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LabelAddr)
        Me.GroupBox1.Controls.Add(Me.LabelBaud)
        Me.GroupBox1.Controls.Add(Me.LabelDIP1)
        Me.GroupBox1.Controls.Add(Me.LabelDIP8)
        Me.GroupBox1.Controls.Add(Me.LabelDIP2)
        Me.GroupBox1.Controls.Add(Me.LabelDIP7)
        Me.GroupBox1.Controls.Add(Me.LabelDIP3)
        Me.GroupBox1.Controls.Add(Me.LabelDIP6)
        Me.GroupBox1.Controls.Add(Me.LabelDIP4)
        Me.GroupBox1.Controls.Add(Me.LabelDIP5)
        Me.GroupBox1.Controls.Add(Me.PictureBoxDip1Completed)
        Me.GroupBox1.Controls.Add(Me.PictureBoxDip2Completed)
        Me.GroupBox1.Controls.Add(Me.PictureBoxDip3Completed)
        Me.GroupBox1.Controls.Add(Me.PictureBoxDip4Completed)
        Me.GroupBox1.Controls.Add(Me.PictureBoxDip5Completed)
        Me.GroupBox1.Controls.Add(Me.PictureBoxDip6Completed)
        Me.GroupBox1.Controls.Add(Me.PictureBoxDip7Completed)
        Me.GroupBox1.Controls.Add(Me.PictureBoxDip8Completed)
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'LabelAddr
        '
        resources.ApplyResources(Me.LabelAddr, "LabelAddr")
        Me.LabelAddr.BackColor = System.Drawing.Color.Transparent
        Me.LabelAddr.ForeColor = System.Drawing.Color.White
        Me.LabelAddr.Name = "LabelAddr"
        '
        'LabelBaud
        '
        resources.ApplyResources(Me.LabelBaud, "LabelBaud")
        Me.LabelBaud.BackColor = System.Drawing.Color.Transparent
        Me.LabelBaud.ForeColor = System.Drawing.Color.White
        Me.LabelBaud.Name = "LabelBaud"
        '
        'LabelDIP1
        '
        resources.ApplyResources(Me.LabelDIP1, "LabelDIP1")
        Me.LabelDIP1.BackColor = System.Drawing.Color.Transparent
        Me.LabelDIP1.ForeColor = System.Drawing.Color.White
        Me.LabelDIP1.Name = "LabelDIP1"
        '
        'LabelDIP8
        '
        resources.ApplyResources(Me.LabelDIP8, "LabelDIP8")
        Me.LabelDIP8.BackColor = System.Drawing.Color.Transparent
        Me.LabelDIP8.ForeColor = System.Drawing.Color.White
        Me.LabelDIP8.Name = "LabelDIP8"
        '
        'LabelDIP2
        '
        resources.ApplyResources(Me.LabelDIP2, "LabelDIP2")
        Me.LabelDIP2.BackColor = System.Drawing.Color.Transparent
        Me.LabelDIP2.ForeColor = System.Drawing.Color.White
        Me.LabelDIP2.Name = "LabelDIP2"
        '
        'LabelDIP7
        '
        resources.ApplyResources(Me.LabelDIP7, "LabelDIP7")
        Me.LabelDIP7.BackColor = System.Drawing.Color.Transparent
        Me.LabelDIP7.ForeColor = System.Drawing.Color.White
        Me.LabelDIP7.Name = "LabelDIP7"
        '
        'LabelDIP3
        '
        resources.ApplyResources(Me.LabelDIP3, "LabelDIP3")
        Me.LabelDIP3.BackColor = System.Drawing.Color.Transparent
        Me.LabelDIP3.ForeColor = System.Drawing.Color.White
        Me.LabelDIP3.Name = "LabelDIP3"
        '
        'LabelDIP6
        '
        resources.ApplyResources(Me.LabelDIP6, "LabelDIP6")
        Me.LabelDIP6.BackColor = System.Drawing.Color.Transparent
        Me.LabelDIP6.ForeColor = System.Drawing.Color.White
        Me.LabelDIP6.Name = "LabelDIP6"
        '
        'LabelDIP4
        '
        resources.ApplyResources(Me.LabelDIP4, "LabelDIP4")
        Me.LabelDIP4.BackColor = System.Drawing.Color.Transparent
        Me.LabelDIP4.ForeColor = System.Drawing.Color.White
        Me.LabelDIP4.Name = "LabelDIP4"
        '
        'LabelDIP5
        '
        resources.ApplyResources(Me.LabelDIP5, "LabelDIP5")
        Me.LabelDIP5.BackColor = System.Drawing.Color.Transparent
        Me.LabelDIP5.ForeColor = System.Drawing.Color.White
        Me.LabelDIP5.Name = "LabelDIP5"
        '
        'PictureBoxDip1Completed
        '
        Me.PictureBoxDip1Completed.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBoxDip1Completed, "PictureBoxDip1Completed")
        Me.PictureBoxDip1Completed.Name = "PictureBoxDip1Completed"
        Me.PictureBoxDip1Completed.TabStop = False
        '
        'PictureBoxDip2Completed
        '
        Me.PictureBoxDip2Completed.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBoxDip2Completed, "PictureBoxDip2Completed")
        Me.PictureBoxDip2Completed.Name = "PictureBoxDip2Completed"
        Me.PictureBoxDip2Completed.TabStop = False
        '
        'PictureBoxDip3Completed
        '
        Me.PictureBoxDip3Completed.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBoxDip3Completed, "PictureBoxDip3Completed")
        Me.PictureBoxDip3Completed.Name = "PictureBoxDip3Completed"
        Me.PictureBoxDip3Completed.TabStop = False
        '
        'PictureBoxDip4Completed
        '
        Me.PictureBoxDip4Completed.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBoxDip4Completed, "PictureBoxDip4Completed")
        Me.PictureBoxDip4Completed.Name = "PictureBoxDip4Completed"
        Me.PictureBoxDip4Completed.TabStop = False
        '
        'PictureBoxDip5Completed
        '
        Me.PictureBoxDip5Completed.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBoxDip5Completed, "PictureBoxDip5Completed")
        Me.PictureBoxDip5Completed.Name = "PictureBoxDip5Completed"
        Me.PictureBoxDip5Completed.TabStop = False
        '
        'PictureBoxDip6Completed
        '
        Me.PictureBoxDip6Completed.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBoxDip6Completed, "PictureBoxDip6Completed")
        Me.PictureBoxDip6Completed.Name = "PictureBoxDip6Completed"
        Me.PictureBoxDip6Completed.TabStop = False
        '
        'PictureBoxDip7Completed
        '
        Me.PictureBoxDip7Completed.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBoxDip7Completed, "PictureBoxDip7Completed")
        Me.PictureBoxDip7Completed.Name = "PictureBoxDip7Completed"
        Me.PictureBoxDip7Completed.TabStop = False
        '
        'PictureBoxDip8Completed
        '
        Me.PictureBoxDip8Completed.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBoxDip8Completed, "PictureBoxDip8Completed")
        Me.PictureBoxDip8Completed.Name = "PictureBoxDip8Completed"
        Me.PictureBoxDip8Completed.TabStop = False
        '
        'Btn_InviaCfg
        '
        Me.Btn_InviaCfg.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.Btn_InviaCfg, "Btn_InviaCfg")
        Me.Btn_InviaCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_InviaCfg.Image = My.Resources.Resources.invia_a_Z_trasp
        Me.Btn_InviaCfg.Name = "Btn_InviaCfg"
        Me.Btn_InviaCfg.UseVisualStyleBackColor = False
        '
        'Label46
        '
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.ForeColor = System.Drawing.Color.White
        Me.Label46.Name = "Label46"
        '
        'Label162
        '
        resources.ApplyResources(Me.Label162, "Label162")
        Me.Label162.ForeColor = System.Drawing.Color.White
        Me.Label162.Name = "Label162"
        '
        'Label94
        '
        resources.ApplyResources(Me.Label94, "Label94")
        Me.Label94.ForeColor = System.Drawing.Color.White
        Me.Label94.Name = "Label94"
        '
        'ButtonTornaMenuCfg
        '
        Me.ButtonTornaMenuCfg.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ButtonTornaMenuCfg.BackgroundImage = My.Resources.Resources.torna_menu
        resources.ApplyResources(Me.ButtonTornaMenuCfg, "ButtonTornaMenuCfg")
        Me.ButtonTornaMenuCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonTornaMenuCfg.Name = "ButtonTornaMenuCfg"
        Me.ButtonTornaMenuCfg.UseVisualStyleBackColor = False
        '
        'Label44
        '
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.ForeColor = System.Drawing.Color.White
        Me.Label44.Name = "Label44"
        '
        'Label42
        '
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.ForeColor = System.Drawing.Color.White
        Me.Label42.Name = "Label42"
        '
        'btnSaveCfgFile
        '
        Me.btnSaveCfgFile.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnSaveCfgFile, "btnSaveCfgFile")
        Me.btnSaveCfgFile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveCfgFile.Image = My.Resources.Resources.salva_su_file_trasp
        Me.btnSaveCfgFile.Name = "btnSaveCfgFile"
        Me.btnSaveCfgFile.UseVisualStyleBackColor = False
        '
        'TabPage27
        '
        Me.TabPage27.BackColor = System.Drawing.Color.Transparent
        Me.TabPage27.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage27.Controls.Add(Me.Label125)
        Me.TabPage27.Controls.Add(Me.Label36)
        Me.TabPage27.Controls.Add(Me.Label10)
        Me.TabPage27.Controls.Add(Me.Label6)
        Me.TabPage27.Controls.Add(Me.btnTestCfg)
        Me.TabPage27.Controls.Add(Me.btnModCfg)
        Me.TabPage27.Controls.Add(Me.btnNuovaCfg)
        Me.TabPage27.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.TabPage27, "TabPage27")
        Me.TabPage27.Name = "TabPage27"
        Me.TabPage27.UseVisualStyleBackColor = True
        '
        'Label125
        '
        resources.ApplyResources(Me.Label125, "Label125")
        Me.Label125.ForeColor = System.Drawing.Color.White
        Me.Label125.Name = "Label125"
        '
        'Label36
        '
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Name = "Label36"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Name = "Label10"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Name = "Label6"
        '
        'btnTestCfg
        '
        Me.btnTestCfg.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnTestCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTestCfg.Image = My.Resources.Resources.prova_conf_trasp
        resources.ApplyResources(Me.btnTestCfg, "btnTestCfg")
        Me.btnTestCfg.Name = "btnTestCfg"
        Me.btnTestCfg.UseVisualStyleBackColor = False
        '
        'btnModCfg
        '
        Me.btnModCfg.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnModCfg, "btnModCfg")
        Me.btnModCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnModCfg.Image = My.Resources.Resources.apri_conf_trasp_z
        Me.btnModCfg.Name = "btnModCfg"
        Me.btnModCfg.UseVisualStyleBackColor = False
        '
        'btnNuovaCfg
        '
        Me.btnNuovaCfg.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnNuovaCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNuovaCfg.Image = My.Resources.Resources.new_conf_trasp
        resources.ApplyResources(Me.btnNuovaCfg, "btnNuovaCfg")
        Me.btnNuovaCfg.Name = "btnNuovaCfg"
        Me.btnNuovaCfg.UseVisualStyleBackColor = False
        '
        'TabPage28
        '
        Me.TabPage28.BackColor = System.Drawing.Color.Transparent
        Me.TabPage28.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage28.Controls.Add(Me.Label100)
        Me.TabPage28.Controls.Add(Me.Label35)
        Me.TabPage28.Controls.Add(Me.Label34)
        Me.TabPage28.Controls.Add(Me.pBar2)
        Me.TabPage28.Controls.Add(Me.btnLoadStrum)
        Me.TabPage28.Controls.Add(Me.btnLoadFile)
        Me.TabPage28.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.TabPage28, "TabPage28")
        Me.TabPage28.Name = "TabPage28"
        Me.TabPage28.UseVisualStyleBackColor = True
        '
        'Label100
        '
        resources.ApplyResources(Me.Label100, "Label100")
        Me.Label100.ForeColor = System.Drawing.Color.White
        Me.Label100.Name = "Label100"
        '
        'Label35
        '
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Name = "Label35"
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Name = "Label34"
        '
        'pBar2
        '
        Me.pBar2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.pBar2, "pBar2")
        Me.pBar2.Name = "pBar2"
        Me.pBar2.Value = 35
        '
        'btnLoadStrum
        '
        Me.btnLoadStrum.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnLoadStrum.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLoadStrum.Image = My.Resources.Resources.apri_da_z_trasp
        resources.ApplyResources(Me.btnLoadStrum, "btnLoadStrum")
        Me.btnLoadStrum.Name = "btnLoadStrum"
        Me.btnLoadStrum.UseVisualStyleBackColor = False
        '
        'btnLoadFile
        '
        Me.btnLoadFile.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnLoadFile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLoadFile.Image = My.Resources.Resources.apri_da_file_trasp
        resources.ApplyResources(Me.btnLoadFile, "btnLoadFile")
        Me.btnLoadFile.Name = "btnLoadFile"
        Me.btnLoadFile.UseVisualStyleBackColor = False
        '
        'TabPage29
        '
        Me.TabPage29.BackColor = System.Drawing.Color.Transparent
        Me.TabPage29.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage29.Controls.Add(Me.Label168)
        Me.TabPage29.Controls.Add(Me.btnSendMultipleStrum)
        Me.TabPage29.Controls.Add(Me.Label101)
        Me.TabPage29.Controls.Add(Me.Label37)
        Me.TabPage29.Controls.Add(Me.Label5)
        Me.TabPage29.Controls.Add(Me.pBar3)
        Me.TabPage29.Controls.Add(Me.btnSendStrum)
        Me.TabPage29.Controls.Add(Me.btnChangeCfg)
        Me.TabPage29.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.TabPage29, "TabPage29")
        Me.TabPage29.Name = "TabPage29"
        Me.TabPage29.UseVisualStyleBackColor = True
        '
        'Label168
        '
        resources.ApplyResources(Me.Label168, "Label168")
        Me.Label168.ForeColor = System.Drawing.Color.White
        Me.Label168.Name = "Label168"
        '
        'btnSendMultipleStrum
        '
        Me.btnSendMultipleStrum.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnSendMultipleStrum, "btnSendMultipleStrum")
        Me.btnSendMultipleStrum.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSendMultipleStrum.Image = My.Resources.Resources.invia_a_z_multipli_trasp
        Me.btnSendMultipleStrum.Name = "btnSendMultipleStrum"
        Me.btnSendMultipleStrum.UseVisualStyleBackColor = False
        '
        'Label101
        '
        resources.ApplyResources(Me.Label101, "Label101")
        Me.Label101.ForeColor = System.Drawing.Color.White
        Me.Label101.Name = "Label101"
        '
        'Label37
        '
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Name = "Label37"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Name = "Label5"
        '
        'pBar3
        '
        Me.pBar3.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.pBar3, "pBar3")
        Me.pBar3.Name = "pBar3"
        Me.pBar3.Value = 35
        '
        'btnSendStrum
        '
        Me.btnSendStrum.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnSendStrum, "btnSendStrum")
        Me.btnSendStrum.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSendStrum.Image = My.Resources.Resources.invia_a_Z_trasp
        Me.btnSendStrum.Name = "btnSendStrum"
        Me.btnSendStrum.UseVisualStyleBackColor = False
        '
        'btnChangeCfg
        '
        Me.btnChangeCfg.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btnChangeCfg, "btnChangeCfg")
        Me.btnChangeCfg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnChangeCfg.Image = My.Resources.Resources.modifica_trasp
        Me.btnChangeCfg.Name = "btnChangeCfg"
        Me.btnChangeCfg.UseVisualStyleBackColor = False
        '
        'TabPage33
        '
        Me.TabPage33.BackColor = System.Drawing.Color.Transparent
        Me.TabPage33.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage33.Controls.Add(Me.GroupBoxUscita3)
        Me.TabPage33.Controls.Add(Me.GroupBoxUscita2)
        Me.TabPage33.Controls.Add(Me.GroupBoxUscita1)
        Me.TabPage33.Controls.Add(Me.Label113)
        Me.TabPage33.Controls.Add(Me.pBarReading)
        Me.TabPage33.Controls.Add(Me.Label81)
        Me.TabPage33.Controls.Add(Me.PictureBoxOutputsFail)
        Me.TabPage33.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.TabPage33, "TabPage33")
        Me.TabPage33.Name = "TabPage33"
        Me.TabPage33.UseVisualStyleBackColor = True
        '
        'GroupBoxUscita3
        '
        Me.GroupBoxUscita3.Controls.Add(Me.Label66)
        Me.GroupBoxUscita3.Controls.Add(Me.Label11)
        Me.GroupBoxUscita3.Controls.Add(Me.ButtonScriviOut3)
        Me.GroupBoxUscita3.Controls.Add(Me.TextBoxOutValue3)
        Me.GroupBoxUscita3.Controls.Add(Me.Label62)
        Me.GroupBoxUscita3.Controls.Add(Me.Label75)
        Me.GroupBoxUscita3.Controls.Add(Me.NumericUpDownOut3Val)
        Me.GroupBoxUscita3.Controls.Add(Me.TextBoxOut3Type)
        Me.GroupBoxUscita3.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBoxUscita3, "GroupBoxUscita3")
        Me.GroupBoxUscita3.Name = "GroupBoxUscita3"
        Me.GroupBoxUscita3.TabStop = False
        '
        'Label66
        '
        resources.ApplyResources(Me.Label66, "Label66")
        Me.Label66.ForeColor = System.Drawing.Color.White
        Me.Label66.Name = "Label66"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Name = "Label11"
        '
        'ButtonScriviOut3
        '
        Me.ButtonScriviOut3.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.ButtonScriviOut3, "ButtonScriviOut3")
        Me.ButtonScriviOut3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonScriviOut3.ForeColor = System.Drawing.Color.Red
        Me.ButtonScriviOut3.Name = "ButtonScriviOut3"
        Me.ButtonScriviOut3.UseVisualStyleBackColor = False
        '
        'TextBoxOutValue3
        '
        resources.ApplyResources(Me.TextBoxOutValue3, "TextBoxOutValue3")
        Me.TextBoxOutValue3.Name = "TextBoxOutValue3"
        Me.TextBoxOutValue3.ReadOnly = True
        '
        'Label62
        '
        resources.ApplyResources(Me.Label62, "Label62")
        Me.Label62.ForeColor = System.Drawing.Color.White
        Me.Label62.Name = "Label62"
        '
        'Label75
        '
        resources.ApplyResources(Me.Label75, "Label75")
        Me.Label75.ForeColor = System.Drawing.Color.White
        Me.Label75.Name = "Label75"
        '
        'NumericUpDownOut3Val
        '
        Me.NumericUpDownOut3Val.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDownOut3Val.DecimalPlaces = 2
        resources.ApplyResources(Me.NumericUpDownOut3Val, "NumericUpDownOut3Val")
        Me.NumericUpDownOut3Val.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownOut3Val.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDownOut3Val.Maximum = New Decimal(New Integer() {110, 0, 0, 0})
        Me.NumericUpDownOut3Val.Minimum = New Decimal(New Integer() {110, 0, 0, -2147483648})
        Me.NumericUpDownOut3Val.Name = "NumericUpDownOut3Val"
        '
        'TextBoxOut3Type
        '
        resources.ApplyResources(Me.TextBoxOut3Type, "TextBoxOut3Type")
        Me.TextBoxOut3Type.Name = "TextBoxOut3Type"
        Me.TextBoxOut3Type.ReadOnly = True
        '
        'GroupBoxUscita2
        '
        Me.GroupBoxUscita2.Controls.Add(Me.Label61)
        Me.GroupBoxUscita2.Controls.Add(Me.ButtonScriviOut2)
        Me.GroupBoxUscita2.Controls.Add(Me.Label2)
        Me.GroupBoxUscita2.Controls.Add(Me.TextBoxOutValue2)
        Me.GroupBoxUscita2.Controls.Add(Me.Label15)
        Me.GroupBoxUscita2.Controls.Add(Me.Label16)
        Me.GroupBoxUscita2.Controls.Add(Me.NumericUpDownOut2Val)
        Me.GroupBoxUscita2.Controls.Add(Me.TextBoxOut2Type)
        Me.GroupBoxUscita2.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBoxUscita2, "GroupBoxUscita2")
        Me.GroupBoxUscita2.Name = "GroupBoxUscita2"
        Me.GroupBoxUscita2.TabStop = False
        '
        'Label61
        '
        resources.ApplyResources(Me.Label61, "Label61")
        Me.Label61.ForeColor = System.Drawing.Color.White
        Me.Label61.Name = "Label61"
        '
        'ButtonScriviOut2
        '
        Me.ButtonScriviOut2.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.ButtonScriviOut2, "ButtonScriviOut2")
        Me.ButtonScriviOut2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonScriviOut2.ForeColor = System.Drawing.Color.Red
        Me.ButtonScriviOut2.Name = "ButtonScriviOut2"
        Me.ButtonScriviOut2.UseVisualStyleBackColor = False
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Name = "Label2"
        '
        'TextBoxOutValue2
        '
        resources.ApplyResources(Me.TextBoxOutValue2, "TextBoxOutValue2")
        Me.TextBoxOutValue2.Name = "TextBoxOutValue2"
        Me.TextBoxOutValue2.ReadOnly = True
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Name = "Label15"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Name = "Label16"
        '
        'NumericUpDownOut2Val
        '
        Me.NumericUpDownOut2Val.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDownOut2Val.DecimalPlaces = 2
        resources.ApplyResources(Me.NumericUpDownOut2Val, "NumericUpDownOut2Val")
        Me.NumericUpDownOut2Val.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownOut2Val.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDownOut2Val.Maximum = New Decimal(New Integer() {110, 0, 0, 0})
        Me.NumericUpDownOut2Val.Minimum = New Decimal(New Integer() {110, 0, 0, -2147483648})
        Me.NumericUpDownOut2Val.Name = "NumericUpDownOut2Val"
        '
        'TextBoxOut2Type
        '
        resources.ApplyResources(Me.TextBoxOut2Type, "TextBoxOut2Type")
        Me.TextBoxOut2Type.Name = "TextBoxOut2Type"
        Me.TextBoxOut2Type.ReadOnly = True
        '
        'GroupBoxUscita1
        '
        Me.GroupBoxUscita1.Controls.Add(Me.Label47)
        Me.GroupBoxUscita1.Controls.Add(Me.ButtonScriviOut1)
        Me.GroupBoxUscita1.Controls.Add(Me.TextBoxOutValue1)
        Me.GroupBoxUscita1.Controls.Add(Me.Label4)
        Me.GroupBoxUscita1.Controls.Add(Me.Label3)
        Me.GroupBoxUscita1.Controls.Add(Me.NumericUpDownOut1Val)
        Me.GroupBoxUscita1.Controls.Add(Me.TextBoxOut1Type)
        Me.GroupBoxUscita1.Controls.Add(Me.Label166)
        Me.GroupBoxUscita1.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBoxUscita1, "GroupBoxUscita1")
        Me.GroupBoxUscita1.Name = "GroupBoxUscita1"
        Me.GroupBoxUscita1.TabStop = False
        '
        'Label47
        '
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.ForeColor = System.Drawing.Color.White
        Me.Label47.Name = "Label47"
        '
        'ButtonScriviOut1
        '
        Me.ButtonScriviOut1.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.ButtonScriviOut1, "ButtonScriviOut1")
        Me.ButtonScriviOut1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonScriviOut1.ForeColor = System.Drawing.Color.Red
        Me.ButtonScriviOut1.Name = "ButtonScriviOut1"
        Me.ButtonScriviOut1.UseVisualStyleBackColor = False
        '
        'TextBoxOutValue1
        '
        resources.ApplyResources(Me.TextBoxOutValue1, "TextBoxOutValue1")
        Me.TextBoxOutValue1.Name = "TextBoxOutValue1"
        Me.TextBoxOutValue1.ReadOnly = True
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Name = "Label4"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Name = "Label3"
        '
        'NumericUpDownOut1Val
        '
        Me.NumericUpDownOut1Val.BackColor = System.Drawing.Color.LightSkyBlue
        Me.NumericUpDownOut1Val.DecimalPlaces = 2
        resources.ApplyResources(Me.NumericUpDownOut1Val, "NumericUpDownOut1Val")
        Me.NumericUpDownOut1Val.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownOut1Val.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDownOut1Val.Maximum = New Decimal(New Integer() {110, 0, 0, 0})
        Me.NumericUpDownOut1Val.Minimum = New Decimal(New Integer() {110, 0, 0, -2147483648})
        Me.NumericUpDownOut1Val.Name = "NumericUpDownOut1Val"
        '
        'TextBoxOut1Type
        '
        resources.ApplyResources(Me.TextBoxOut1Type, "TextBoxOut1Type")
        Me.TextBoxOut1Type.Name = "TextBoxOut1Type"
        Me.TextBoxOut1Type.ReadOnly = True
        '
        'Label166
        '
        resources.ApplyResources(Me.Label166, "Label166")
        Me.Label166.ForeColor = System.Drawing.Color.White
        Me.Label166.Name = "Label166"
        '
        'Label113
        '
        resources.ApplyResources(Me.Label113, "Label113")
        Me.Label113.ForeColor = System.Drawing.Color.White
        Me.Label113.Name = "Label113"
        '
        'pBarReading
        '
        Me.pBarReading.ForeColor = System.Drawing.SystemColors.HotTrack
        resources.ApplyResources(Me.pBarReading, "pBarReading")
        Me.pBarReading.Name = "pBarReading"
        Me.pBarReading.Value = 50
        '
        'Label81
        '
        resources.ApplyResources(Me.Label81, "Label81")
        Me.Label81.ForeColor = System.Drawing.Color.White
        Me.Label81.Name = "Label81"
        '
        'PictureBoxOutputsFail
        '
        Me.PictureBoxOutputsFail.BackgroundImage = My.Resources.Resources.led_spento
        resources.ApplyResources(Me.PictureBoxOutputsFail, "PictureBoxOutputsFail")
        Me.PictureBoxOutputsFail.Name = "PictureBoxOutputsFail"
        Me.PictureBoxOutputsFail.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage1.Controls.Add(Me.Label116)
        Me.TabPage1.Controls.Add(Me.DratefenGroupBox18)
        Me.TabPage1.Controls.Add(Me.cmbModbusCom)
        Me.TabPage1.Controls.Add(Me.Label109)
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label116
        '
        resources.ApplyResources(Me.Label116, "Label116")
        Me.Label116.ForeColor = System.Drawing.Color.White
        Me.Label116.Name = "Label116"
        '
        'DratefenGroupBox18
        '
        Me.DratefenGroupBox18.Controls.Add(Me.Label112)
        Me.DratefenGroupBox18.Controls.Add(Me.Label111)
        Me.DratefenGroupBox18.Controls.Add(Me.Label110)
        Me.DratefenGroupBox18.Controls.Add(Me.cmbModbusParity)
        Me.DratefenGroupBox18.Controls.Add(Me.cmbModbusBaud)
        Me.DratefenGroupBox18.Controls.Add(Me.numModbusAddr)
        Me.DratefenGroupBox18.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBox18, "DratefenGroupBox18")
        Me.DratefenGroupBox18.Name = "DratefenGroupBox18"
        Me.DratefenGroupBox18.TabStop = False
        '
        'Label112
        '
        resources.ApplyResources(Me.Label112, "Label112")
        Me.Label112.ForeColor = System.Drawing.Color.White
        Me.Label112.Name = "Label112"
        '
        'Label111
        '
        resources.ApplyResources(Me.Label111, "Label111")
        Me.Label111.ForeColor = System.Drawing.Color.White
        Me.Label111.Name = "Label111"
        '
        'Label110
        '
        resources.ApplyResources(Me.Label110, "Label110")
        Me.Label110.ForeColor = System.Drawing.Color.White
        Me.Label110.Name = "Label110"
        '
        'cmbModbusParity
        '
        Me.cmbModbusParity.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbModbusParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbModbusParity, "cmbModbusParity")
        Me.cmbModbusParity.ForeColor = System.Drawing.Color.Black
        Me.cmbModbusParity.FormattingEnabled = True
        Me.cmbModbusParity.Items.AddRange(New Object() {resources.GetString("cmbModbusParity.Items"), resources.GetString("cmbModbusParity.Items1"), resources.GetString("cmbModbusParity.Items2")})
        Me.cmbModbusParity.Name = "cmbModbusParity"
        '
        'cmbModbusBaud
        '
        Me.cmbModbusBaud.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbModbusBaud.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbModbusBaud, "cmbModbusBaud")
        Me.cmbModbusBaud.ForeColor = System.Drawing.Color.Black
        Me.cmbModbusBaud.FormattingEnabled = True
        Me.cmbModbusBaud.Items.AddRange(New Object() {resources.GetString("cmbModbusBaud.Items"), resources.GetString("cmbModbusBaud.Items1"), resources.GetString("cmbModbusBaud.Items2"), resources.GetString("cmbModbusBaud.Items3"), resources.GetString("cmbModbusBaud.Items4"), resources.GetString("cmbModbusBaud.Items5"), resources.GetString("cmbModbusBaud.Items6")})
        Me.cmbModbusBaud.Name = "cmbModbusBaud"
        '
        'numModbusAddr
        '
        Me.numModbusAddr.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numModbusAddr, "numModbusAddr")
        Me.numModbusAddr.ForeColor = System.Drawing.Color.Black
        Me.numModbusAddr.Maximum = New Decimal(New Integer() {252, 0, 0, 0})
        Me.numModbusAddr.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numModbusAddr.Name = "numModbusAddr"
        Me.numModbusAddr.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cmbModbusCom
        '
        Me.cmbModbusCom.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbModbusCom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbModbusCom, "cmbModbusCom")
        Me.cmbModbusCom.ForeColor = System.Drawing.Color.Black
        Me.cmbModbusCom.FormattingEnabled = True
        Me.cmbModbusCom.Name = "cmbModbusCom"
        '
        'Label109
        '
        resources.ApplyResources(Me.Label109, "Label109")
        Me.Label109.ForeColor = System.Drawing.Color.White
        Me.Label109.Name = "Label109"
        '
        'TabPage7
        '
        Me.TabPage7.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage7.Controls.Add(Me.GroupBox43)
        Me.TabPage7.Controls.Add(Me.DratefenGroupBoxProtocol)
        Me.TabPage7.Controls.Add(Me.Label133)
        resources.ApplyResources(Me.TabPage7, "TabPage7")
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'GroupBox43
        '
        Me.GroupBox43.Controls.Add(Me.Label148)
        Me.GroupBox43.Controls.Add(Me.cmbMBon)
        Me.GroupBox43.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox43, "GroupBox43")
        Me.GroupBox43.Name = "GroupBox43"
        Me.GroupBox43.TabStop = False
        '
        'Label148
        '
        resources.ApplyResources(Me.Label148, "Label148")
        Me.Label148.ForeColor = System.Drawing.Color.White
        Me.Label148.Name = "Label148"
        '
        'cmbMBon
        '
        Me.cmbMBon.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cmbMBon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cmbMBon, "cmbMBon")
        Me.cmbMBon.ForeColor = System.Drawing.Color.Black
        Me.cmbMBon.FormattingEnabled = True
        Me.cmbMBon.Items.AddRange(New Object() {resources.GetString("cmbMBon.Items"), resources.GetString("cmbMBon.Items1")})
        Me.cmbMBon.Name = "cmbMBon"
        '
        'DratefenGroupBoxProtocol
        '
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.ComboBoxModbusDelayResponse)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.Label119)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.Label89)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.ComboBoxNewParity)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.NumericUpDownModbusNewAddr)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.Label139)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.Label138)
        Me.DratefenGroupBoxProtocol.Controls.Add(Me.ComboBoxNewBaud)
        Me.DratefenGroupBoxProtocol.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.DratefenGroupBoxProtocol, "DratefenGroupBoxProtocol")
        Me.DratefenGroupBoxProtocol.Name = "DratefenGroupBoxProtocol"
        Me.DratefenGroupBoxProtocol.TabStop = False
        '
        'ComboBoxModbusDelayResponse
        '
        Me.ComboBoxModbusDelayResponse.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxModbusDelayResponse.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxModbusDelayResponse, "ComboBoxModbusDelayResponse")
        Me.ComboBoxModbusDelayResponse.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxModbusDelayResponse.FormattingEnabled = True
        Me.ComboBoxModbusDelayResponse.Items.AddRange(New Object() {resources.GetString("ComboBoxModbusDelayResponse.Items"), resources.GetString("ComboBoxModbusDelayResponse.Items1")})
        Me.ComboBoxModbusDelayResponse.Name = "ComboBoxModbusDelayResponse"
        '
        'Label119
        '
        resources.ApplyResources(Me.Label119, "Label119")
        Me.Label119.ForeColor = System.Drawing.Color.White
        Me.Label119.Name = "Label119"
        '
        'Label89
        '
        resources.ApplyResources(Me.Label89, "Label89")
        Me.Label89.ForeColor = System.Drawing.Color.White
        Me.Label89.Name = "Label89"
        '
        'ComboBoxNewParity
        '
        Me.ComboBoxNewParity.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxNewParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxNewParity, "ComboBoxNewParity")
        Me.ComboBoxNewParity.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxNewParity.FormattingEnabled = True
        Me.ComboBoxNewParity.Items.AddRange(New Object() {resources.GetString("ComboBoxNewParity.Items"), resources.GetString("ComboBoxNewParity.Items1"), resources.GetString("ComboBoxNewParity.Items2")})
        Me.ComboBoxNewParity.Name = "ComboBoxNewParity"
        '
        'NumericUpDownModbusNewAddr
        '
        Me.NumericUpDownModbusNewAddr.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.NumericUpDownModbusNewAddr, "NumericUpDownModbusNewAddr")
        Me.NumericUpDownModbusNewAddr.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDownModbusNewAddr.Maximum = New Decimal(New Integer() {252, 0, 0, 0})
        Me.NumericUpDownModbusNewAddr.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownModbusNewAddr.Name = "NumericUpDownModbusNewAddr"
        Me.NumericUpDownModbusNewAddr.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label139
        '
        resources.ApplyResources(Me.Label139, "Label139")
        Me.Label139.ForeColor = System.Drawing.Color.White
        Me.Label139.Name = "Label139"
        '
        'Label138
        '
        resources.ApplyResources(Me.Label138, "Label138")
        Me.Label138.ForeColor = System.Drawing.Color.White
        Me.Label138.Name = "Label138"
        '
        'ComboBoxNewBaud
        '
        Me.ComboBoxNewBaud.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ComboBoxNewBaud.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxNewBaud, "ComboBoxNewBaud")
        Me.ComboBoxNewBaud.ForeColor = System.Drawing.Color.Black
        Me.ComboBoxNewBaud.FormattingEnabled = True
        Me.ComboBoxNewBaud.Items.AddRange(New Object() {resources.GetString("ComboBoxNewBaud.Items"), resources.GetString("ComboBoxNewBaud.Items1"), resources.GetString("ComboBoxNewBaud.Items2"), resources.GetString("ComboBoxNewBaud.Items3"), resources.GetString("ComboBoxNewBaud.Items4"), resources.GetString("ComboBoxNewBaud.Items5"), resources.GetString("ComboBoxNewBaud.Items6"), resources.GetString("ComboBoxNewBaud.Items7"), resources.GetString("ComboBoxNewBaud.Items8")})
        Me.ComboBoxNewBaud.Name = "ComboBoxNewBaud"
        '
        'Label133
        '
        resources.ApplyResources(Me.Label133, "Label133")
        Me.Label133.ForeColor = System.Drawing.Color.White
        Me.Label133.Name = "Label133"
        '
        'TabPage5
        '
        Me.TabPage5.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        resources.ApplyResources(Me.TabPage5, "TabPage5")
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'TabPage8
        '
        Me.TabPage8.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        resources.ApplyResources(Me.TabPage8, "TabPage8")
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'TabPage9
        '
        Me.TabPage9.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        resources.ApplyResources(Me.TabPage9, "TabPage9")
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'TabPage10
        '
        Me.TabPage10.BackgroundImage = My.Resources.Resources.Sfondo_Easy_New2
        Me.TabPage10.Controls.Add(Me.GroupBox4)
        Me.TabPage10.Controls.Add(Me.GroupBox3)
        Me.TabPage10.Controls.Add(Me.btn_sendClone)
        Me.TabPage10.Controls.Add(Me.Label169)
        Me.TabPage10.Controls.Add(Me.Label170)
        Me.TabPage10.Controls.Add(Me.Label173)
        Me.TabPage10.Controls.Add(Me.Label175)
        Me.TabPage10.Controls.Add(Me.Label176)
        Me.TabPage10.Controls.Add(Me.Label177)
        Me.TabPage10.Controls.Add(Me.Label178)
        Me.TabPage10.Controls.Add(Me.pBarMult)
        Me.TabPage10.Controls.Add(Me.Label179)
        Me.TabPage10.Controls.Add(Me.Label180)
        Me.TabPage10.Controls.Add(Me.Label181)
        Me.TabPage10.Controls.Add(Me.numAddrSendMult)
        resources.ApplyResources(Me.TabPage10, "TabPage10")
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.PictureBoxDipConfigurazione3)
        Me.GroupBox4.Controls.Add(Me.PictureBoxDipConfigurazione1)
        Me.GroupBox4.Controls.Add(Me.Label73)
        Me.GroupBox4.Controls.Add(Me.PictureBoxDipConfigurazione2)
        Me.GroupBox4.Controls.Add(Me.Label74)
        Me.GroupBox4.Controls.Add(Me.Label76)
        Me.GroupBox4.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'PictureBoxDipConfigurazione3
        '
        resources.ApplyResources(Me.PictureBoxDipConfigurazione3, "PictureBoxDipConfigurazione3")
        Me.PictureBoxDipConfigurazione3.Name = "PictureBoxDipConfigurazione3"
        Me.PictureBoxDipConfigurazione3.TabStop = False
        '
        'PictureBoxDipConfigurazione1
        '
        resources.ApplyResources(Me.PictureBoxDipConfigurazione1, "PictureBoxDipConfigurazione1")
        Me.PictureBoxDipConfigurazione1.Name = "PictureBoxDipConfigurazione1"
        Me.PictureBoxDipConfigurazione1.TabStop = False
        '
        'Label73
        '
        resources.ApplyResources(Me.Label73, "Label73")
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.ForeColor = System.Drawing.Color.White
        Me.Label73.Name = "Label73"
        '
        'PictureBoxDipConfigurazione2
        '
        resources.ApplyResources(Me.PictureBoxDipConfigurazione2, "PictureBoxDipConfigurazione2")
        Me.PictureBoxDipConfigurazione2.Name = "PictureBoxDipConfigurazione2"
        Me.PictureBoxDipConfigurazione2.TabStop = False
        '
        'Label74
        '
        resources.ApplyResources(Me.Label74, "Label74")
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.ForeColor = System.Drawing.Color.White
        Me.Label74.Name = "Label74"
        '
        'Label76
        '
        resources.ApplyResources(Me.Label76, "Label76")
        Me.Label76.BackColor = System.Drawing.Color.Transparent
        Me.Label76.ForeColor = System.Drawing.Color.White
        Me.Label76.Name = "Label76"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.PictureBox22)
        Me.GroupBox3.Controls.Add(Me.PictureBox29)
        Me.GroupBox3.Controls.Add(Me.PictureBox28)
        Me.GroupBox3.Controls.Add(Me.PictureBox27)
        Me.GroupBox3.Controls.Add(Me.PictureBox26)
        Me.GroupBox3.Controls.Add(Me.PictureBox25)
        Me.GroupBox3.Controls.Add(Me.PictureBox24)
        Me.GroupBox3.Controls.Add(Me.Label149)
        Me.GroupBox3.Controls.Add(Me.PictureBox23)
        Me.GroupBox3.Controls.Add(Me.Label172)
        Me.GroupBox3.Controls.Add(Me.Label186)
        Me.GroupBox3.Controls.Add(Me.Label174)
        Me.GroupBox3.Controls.Add(Me.Label185)
        Me.GroupBox3.Controls.Add(Me.Label182)
        Me.GroupBox3.Controls.Add(Me.Label184)
        Me.GroupBox3.Controls.Add(Me.Label183)
        Me.GroupBox3.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'PictureBox22
        '
        Me.PictureBox22.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox22, "PictureBox22")
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.TabStop = False
        '
        'PictureBox29
        '
        Me.PictureBox29.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox29, "PictureBox29")
        Me.PictureBox29.Name = "PictureBox29"
        Me.PictureBox29.TabStop = False
        '
        'PictureBox28
        '
        Me.PictureBox28.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox28, "PictureBox28")
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.TabStop = False
        '
        'PictureBox27
        '
        Me.PictureBox27.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox27, "PictureBox27")
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.TabStop = False
        '
        'PictureBox26
        '
        Me.PictureBox26.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox26, "PictureBox26")
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.TabStop = False
        '
        'PictureBox25
        '
        Me.PictureBox25.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox25, "PictureBox25")
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.TabStop = False
        '
        'PictureBox24
        '
        Me.PictureBox24.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox24, "PictureBox24")
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.TabStop = False
        '
        'Label149
        '
        resources.ApplyResources(Me.Label149, "Label149")
        Me.Label149.BackColor = System.Drawing.Color.Transparent
        Me.Label149.ForeColor = System.Drawing.Color.White
        Me.Label149.Name = "Label149"
        '
        'PictureBox23
        '
        Me.PictureBox23.BackgroundImage = My.Resources.Resources.dip_generic_off
        resources.ApplyResources(Me.PictureBox23, "PictureBox23")
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.TabStop = False
        '
        'Label172
        '
        resources.ApplyResources(Me.Label172, "Label172")
        Me.Label172.BackColor = System.Drawing.Color.Transparent
        Me.Label172.ForeColor = System.Drawing.Color.White
        Me.Label172.Name = "Label172"
        '
        'Label186
        '
        resources.ApplyResources(Me.Label186, "Label186")
        Me.Label186.BackColor = System.Drawing.Color.Transparent
        Me.Label186.ForeColor = System.Drawing.Color.White
        Me.Label186.Name = "Label186"
        '
        'Label174
        '
        resources.ApplyResources(Me.Label174, "Label174")
        Me.Label174.BackColor = System.Drawing.Color.Transparent
        Me.Label174.ForeColor = System.Drawing.Color.White
        Me.Label174.Name = "Label174"
        '
        'Label185
        '
        resources.ApplyResources(Me.Label185, "Label185")
        Me.Label185.BackColor = System.Drawing.Color.Transparent
        Me.Label185.ForeColor = System.Drawing.Color.White
        Me.Label185.Name = "Label185"
        '
        'Label182
        '
        resources.ApplyResources(Me.Label182, "Label182")
        Me.Label182.BackColor = System.Drawing.Color.Transparent
        Me.Label182.ForeColor = System.Drawing.Color.White
        Me.Label182.Name = "Label182"
        '
        'Label184
        '
        resources.ApplyResources(Me.Label184, "Label184")
        Me.Label184.BackColor = System.Drawing.Color.Transparent
        Me.Label184.ForeColor = System.Drawing.Color.White
        Me.Label184.Name = "Label184"
        '
        'Label183
        '
        resources.ApplyResources(Me.Label183, "Label183")
        Me.Label183.BackColor = System.Drawing.Color.Transparent
        Me.Label183.ForeColor = System.Drawing.Color.White
        Me.Label183.Name = "Label183"
        '
        'btn_sendClone
        '
        Me.btn_sendClone.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.btn_sendClone, "btn_sendClone")
        Me.btn_sendClone.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_sendClone.Image = My.Resources.Resources.invia_a_Z_trasp
        Me.btn_sendClone.Name = "btn_sendClone"
        Me.btn_sendClone.UseVisualStyleBackColor = False
        '
        'Label169
        '
        resources.ApplyResources(Me.Label169, "Label169")
        Me.Label169.ForeColor = System.Drawing.Color.White
        Me.Label169.Name = "Label169"
        '
        'Label170
        '
        resources.ApplyResources(Me.Label170, "Label170")
        Me.Label170.ForeColor = System.Drawing.Color.White
        Me.Label170.Name = "Label170"
        '
        'Label173
        '
        resources.ApplyResources(Me.Label173, "Label173")
        Me.Label173.ForeColor = System.Drawing.Color.White
        Me.Label173.Name = "Label173"
        '
        'Label175
        '
        resources.ApplyResources(Me.Label175, "Label175")
        Me.Label175.ForeColor = System.Drawing.Color.White
        Me.Label175.Name = "Label175"
        '
        'Label176
        '
        resources.ApplyResources(Me.Label176, "Label176")
        Me.Label176.ForeColor = System.Drawing.Color.White
        Me.Label176.Name = "Label176"
        '
        'Label177
        '
        resources.ApplyResources(Me.Label177, "Label177")
        Me.Label177.ForeColor = System.Drawing.Color.White
        Me.Label177.Name = "Label177"
        '
        'Label178
        '
        resources.ApplyResources(Me.Label178, "Label178")
        Me.Label178.ForeColor = System.Drawing.Color.White
        Me.Label178.Name = "Label178"
        '
        'pBarMult
        '
        Me.pBarMult.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.pBarMult, "pBarMult")
        Me.pBarMult.Name = "pBarMult"
        Me.pBarMult.Value = 35
        '
        'Label179
        '
        resources.ApplyResources(Me.Label179, "Label179")
        Me.Label179.ForeColor = System.Drawing.Color.White
        Me.Label179.Name = "Label179"
        '
        'Label180
        '
        resources.ApplyResources(Me.Label180, "Label180")
        Me.Label180.ForeColor = System.Drawing.Color.White
        Me.Label180.Name = "Label180"
        '
        'Label181
        '
        resources.ApplyResources(Me.Label181, "Label181")
        Me.Label181.ForeColor = System.Drawing.Color.White
        Me.Label181.Name = "Label181"
        '
        'numAddrSendMult
        '
        Me.numAddrSendMult.BackColor = System.Drawing.Color.LightSkyBlue
        resources.ApplyResources(Me.numAddrSendMult, "numAddrSendMult")
        Me.numAddrSendMult.ForeColor = System.Drawing.Color.Black
        Me.numAddrSendMult.Maximum = New Decimal(New Integer() {252, 0, 0, 0})
        Me.numAddrSendMult.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numAddrSendMult.Name = "numAddrSendMult"
        Me.numAddrSendMult.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TabPage13
        '
        Me.TabPage13.BackColor = System.Drawing.Color.LightCyan
        Me.TabPage13.Controls.Add(Me.TextBox5)
        Me.TabPage13.Controls.Add(Me.Label17)
        Me.TabPage13.Controls.Add(Me.TextBox6)
        Me.TabPage13.Controls.Add(Me.Label18)
        Me.TabPage13.Controls.Add(Me.Label19)
        Me.TabPage13.Controls.Add(Me.Button3)
        Me.TabPage13.Controls.Add(Me.Button4)
        Me.TabPage13.Controls.Add(Me.Button5)
        Me.TabPage13.Controls.Add(Me.TextBox7)
        Me.TabPage13.Controls.Add(Me.Button6)
        Me.TabPage13.Controls.Add(Me.Button7)
        Me.TabPage13.Controls.Add(Me.NumericUpDown5)
        Me.TabPage13.Controls.Add(Me.Label20)
        Me.TabPage13.Controls.Add(Me.Label21)
        Me.TabPage13.Controls.Add(Me.ComboBox13)
        Me.TabPage13.Controls.Add(Me.Label22)
        Me.TabPage13.Controls.Add(Me.ComboBox14)
        Me.TabPage13.Controls.Add(Me.ComboBox15)
        Me.TabPage13.Controls.Add(Me.Label23)
        resources.ApplyResources(Me.TabPage13, "TabPage13")
        Me.TabPage13.Name = "TabPage13"
        '
        'TextBox5
        '
        resources.ApplyResources(Me.TextBox5, "TextBox5")
        Me.TextBox5.Name = "TextBox5"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        '
        'TextBox6
        '
        resources.ApplyResources(Me.TextBox6, "TextBox6")
        Me.TextBox6.Name = "TextBox6"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        '
        'Button3
        '
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.Name = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        resources.ApplyResources(Me.Button4, "Button4")
        Me.Button4.Name = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        resources.ApplyResources(Me.Button5, "Button5")
        Me.Button5.Name = "Button5"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'TextBox7
        '
        resources.ApplyResources(Me.TextBox7, "TextBox7")
        Me.TextBox7.Name = "TextBox7"
        '
        'Button6
        '
        resources.ApplyResources(Me.Button6, "Button6")
        Me.Button6.Name = "Button6"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        resources.ApplyResources(Me.Button7, "Button7")
        Me.Button7.Name = "Button7"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'NumericUpDown5
        '
        resources.ApplyResources(Me.NumericUpDown5, "NumericUpDown5")
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {252, 0, 0, 0})
        Me.NumericUpDown5.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.Name = "Label21"
        '
        'ComboBox13
        '
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.Items.AddRange(New Object() {resources.GetString("ComboBox13.Items"), resources.GetString("ComboBox13.Items1"), resources.GetString("ComboBox13.Items2")})
        resources.ApplyResources(Me.ComboBox13, "ComboBox13")
        Me.ComboBox13.Name = "ComboBox13"
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.Name = "Label22"
        '
        'ComboBox14
        '
        Me.ComboBox14.FormattingEnabled = True
        Me.ComboBox14.Items.AddRange(New Object() {resources.GetString("ComboBox14.Items"), resources.GetString("ComboBox14.Items1"), resources.GetString("ComboBox14.Items2"), resources.GetString("ComboBox14.Items3"), resources.GetString("ComboBox14.Items4"), resources.GetString("ComboBox14.Items5"), resources.GetString("ComboBox14.Items6"), resources.GetString("ComboBox14.Items7"), resources.GetString("ComboBox14.Items8")})
        resources.ApplyResources(Me.ComboBox14, "ComboBox14")
        Me.ComboBox14.Name = "ComboBox14"
        '
        'ComboBox15
        '
        Me.ComboBox15.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox15, "ComboBox15")
        Me.ComboBox15.Name = "ComboBox15"
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Name = "Label23"
        '
        'TabPage14
        '
        Me.TabPage14.Controls.Add(Me.Label24)
        Me.TabPage14.Controls.Add(Me.ComboBox16)
        Me.TabPage14.Controls.Add(Me.Label25)
        resources.ApplyResources(Me.TabPage14, "TabPage14")
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.UseVisualStyleBackColor = True
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
        '
        'ComboBox16
        '
        resources.ApplyResources(Me.ComboBox16, "ComboBox16")
        Me.ComboBox16.FormattingEnabled = True
        Me.ComboBox16.Items.AddRange(New Object() {resources.GetString("ComboBox16.Items"), resources.GetString("ComboBox16.Items1"), resources.GetString("ComboBox16.Items2"), resources.GetString("ComboBox16.Items3"), resources.GetString("ComboBox16.Items4"), resources.GetString("ComboBox16.Items5"), resources.GetString("ComboBox16.Items6"), resources.GetString("ComboBox16.Items7"), resources.GetString("ComboBox16.Items8"), resources.GetString("ComboBox16.Items9"), resources.GetString("ComboBox16.Items10"), resources.GetString("ComboBox16.Items11"), resources.GetString("ComboBox16.Items12"), resources.GetString("ComboBox16.Items13")})
        Me.ComboBox16.Name = "ComboBox16"
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.Name = "Label25"
        '
        'TabPage15
        '
        Me.TabPage15.Controls.Add(Me.GroupBox17)
        Me.TabPage15.Controls.Add(Me.GroupBox18)
        Me.TabPage15.Controls.Add(Me.Label28)
        resources.ApplyResources(Me.TabPage15, "TabPage15")
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.RichTextBox38)
        Me.GroupBox17.Controls.Add(Me.NumericUpDown6)
        Me.GroupBox17.Controls.Add(Me.Label26)
        Me.GroupBox17.Controls.Add(Me.NumericUpDown7)
        Me.GroupBox17.Controls.Add(Me.PictureBox5)
        resources.ApplyResources(Me.GroupBox17, "GroupBox17")
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.TabStop = False
        '
        'RichTextBox38
        '
        Me.RichTextBox38.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox38, "RichTextBox38")
        Me.RichTextBox38.Name = "RichTextBox38"
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.BackColor = System.Drawing.Color.Black
        Me.NumericUpDown6.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.NumericUpDown6, "NumericUpDown6")
        Me.NumericUpDown6.ForeColor = System.Drawing.Color.Red
        Me.NumericUpDown6.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        '
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        '
        'NumericUpDown7
        '
        resources.ApplyResources(Me.NumericUpDown7, "NumericUpDown7")
        Me.NumericUpDown7.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown7.Name = "NumericUpDown7"
        '
        'PictureBox5
        '
        resources.ApplyResources(Me.PictureBox5, "PictureBox5")
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.TabStop = False
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.RichTextBox39)
        Me.GroupBox18.Controls.Add(Me.NumericUpDown8)
        Me.GroupBox18.Controls.Add(Me.Label27)
        Me.GroupBox18.Controls.Add(Me.NumericUpDown9)
        Me.GroupBox18.Controls.Add(Me.PictureBox6)
        resources.ApplyResources(Me.GroupBox18, "GroupBox18")
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.TabStop = False
        '
        'RichTextBox39
        '
        Me.RichTextBox39.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox39, "RichTextBox39")
        Me.RichTextBox39.Name = "RichTextBox39"
        '
        'NumericUpDown8
        '
        Me.NumericUpDown8.BackColor = System.Drawing.Color.Black
        Me.NumericUpDown8.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.NumericUpDown8, "NumericUpDown8")
        Me.NumericUpDown8.ForeColor = System.Drawing.Color.Red
        Me.NumericUpDown8.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.NumericUpDown8.Minimum = New Decimal(New Integer() {19999999, 0, 0, -2147483648})
        Me.NumericUpDown8.Name = "NumericUpDown8"
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Name = "Label27"
        '
        'NumericUpDown9
        '
        resources.ApplyResources(Me.NumericUpDown9, "NumericUpDown9")
        Me.NumericUpDown9.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown9.Name = "NumericUpDown9"
        '
        'PictureBox6
        '
        resources.ApplyResources(Me.PictureBox6, "PictureBox6")
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.TabStop = False
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Name = "Label28"
        '
        'TabPage16
        '
        resources.ApplyResources(Me.TabPage16, "TabPage16")
        Me.TabPage16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage16.Controls.Add(Me.Label29)
        Me.TabPage16.Controls.Add(Me.GroupBox19)
        Me.TabPage16.Controls.Add(Me.Label30)
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.UseVisualStyleBackColor = True
        '
        'Label29
        '
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.Name = "Label29"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.TextBox8)
        Me.GroupBox19.Controls.Add(Me.PictureBox7)
        Me.GroupBox19.Controls.Add(Me.RichTextBox40)
        Me.GroupBox19.Controls.Add(Me.RichTextBox41)
        Me.GroupBox19.Controls.Add(Me.NumericUpDown10)
        resources.ApplyResources(Me.GroupBox19, "GroupBox19")
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.TabStop = False
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBox8, "TextBox8")
        Me.TextBox8.ForeColor = System.Drawing.Color.Red
        Me.TextBox8.Name = "TextBox8"
        '
        'PictureBox7
        '
        resources.ApplyResources(Me.PictureBox7, "PictureBox7")
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.TabStop = False
        '
        'RichTextBox40
        '
        Me.RichTextBox40.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox40, "RichTextBox40")
        Me.RichTextBox40.Name = "RichTextBox40"
        '
        'RichTextBox41
        '
        Me.RichTextBox41.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox41, "RichTextBox41")
        Me.RichTextBox41.Name = "RichTextBox41"
        '
        'NumericUpDown10
        '
        resources.ApplyResources(Me.NumericUpDown10, "NumericUpDown10")
        Me.NumericUpDown10.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown10.Name = "NumericUpDown10"
        '
        'Label30
        '
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.Name = "Label30"
        '
        'TabPage17
        '
        Me.TabPage17.Controls.Add(Me.RichTextBox42)
        Me.TabPage17.Controls.Add(Me.RichTextBox43)
        Me.TabPage17.Controls.Add(Me.RichTextBox44)
        Me.TabPage17.Controls.Add(Me.TrackBar1)
        Me.TabPage17.Controls.Add(Me.RichTextBox45)
        Me.TabPage17.Controls.Add(Me.ComboBox17)
        Me.TabPage17.Controls.Add(Me.Label31)
        resources.ApplyResources(Me.TabPage17, "TabPage17")
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.UseVisualStyleBackColor = True
        '
        'RichTextBox42
        '
        Me.RichTextBox42.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox42, "RichTextBox42")
        Me.RichTextBox42.Name = "RichTextBox42"
        '
        'RichTextBox43
        '
        Me.RichTextBox43.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox43, "RichTextBox43")
        Me.RichTextBox43.Name = "RichTextBox43"
        '
        'RichTextBox44
        '
        Me.RichTextBox44.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox44, "RichTextBox44")
        Me.RichTextBox44.Name = "RichTextBox44"
        '
        'TrackBar1
        '
        Me.TrackBar1.BackColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.TrackBar1, "TrackBar1")
        Me.TrackBar1.LargeChange = 1
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Value = 10
        '
        'RichTextBox45
        '
        Me.RichTextBox45.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox45, "RichTextBox45")
        Me.RichTextBox45.Name = "RichTextBox45"
        '
        'ComboBox17
        '
        resources.ApplyResources(Me.ComboBox17, "ComboBox17")
        Me.ComboBox17.FormattingEnabled = True
        Me.ComboBox17.Items.AddRange(New Object() {resources.GetString("ComboBox17.Items"), resources.GetString("ComboBox17.Items1")})
        Me.ComboBox17.Name = "ComboBox17"
        '
        'Label31
        '
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.Name = "Label31"
        '
        'TabPage18
        '
        Me.TabPage18.Controls.Add(Me.GroupBox20)
        Me.TabPage18.Controls.Add(Me.GroupBox21)
        Me.TabPage18.Controls.Add(Me.RichTextBox49)
        resources.ApplyResources(Me.TabPage18, "TabPage18")
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.UseVisualStyleBackColor = True
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.RichTextBox46)
        Me.GroupBox20.Controls.Add(Me.ComboBox18)
        resources.ApplyResources(Me.GroupBox20, "GroupBox20")
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.TabStop = False
        '
        'RichTextBox46
        '
        Me.RichTextBox46.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox46, "RichTextBox46")
        Me.RichTextBox46.Name = "RichTextBox46"
        '
        'ComboBox18
        '
        resources.ApplyResources(Me.ComboBox18, "ComboBox18")
        Me.ComboBox18.FormattingEnabled = True
        Me.ComboBox18.Items.AddRange(New Object() {resources.GetString("ComboBox18.Items"), resources.GetString("ComboBox18.Items1")})
        Me.ComboBox18.Name = "ComboBox18"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.ComboBox19)
        Me.GroupBox21.Controls.Add(Me.RichTextBox47)
        Me.GroupBox21.Controls.Add(Me.TextBox9)
        Me.GroupBox21.Controls.Add(Me.PictureBox8)
        Me.GroupBox21.Controls.Add(Me.RichTextBox48)
        resources.ApplyResources(Me.GroupBox21, "GroupBox21")
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.TabStop = False
        '
        'ComboBox19
        '
        resources.ApplyResources(Me.ComboBox19, "ComboBox19")
        Me.ComboBox19.FormattingEnabled = True
        Me.ComboBox19.Items.AddRange(New Object() {resources.GetString("ComboBox19.Items"), resources.GetString("ComboBox19.Items1")})
        Me.ComboBox19.Name = "ComboBox19"
        '
        'RichTextBox47
        '
        Me.RichTextBox47.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox47, "RichTextBox47")
        Me.RichTextBox47.Name = "RichTextBox47"
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.TextBox9.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBox9, "TextBox9")
        Me.TextBox9.ForeColor = System.Drawing.Color.Red
        Me.TextBox9.Name = "TextBox9"
        '
        'PictureBox8
        '
        resources.ApplyResources(Me.PictureBox8, "PictureBox8")
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.TabStop = False
        '
        'RichTextBox48
        '
        Me.RichTextBox48.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox48, "RichTextBox48")
        Me.RichTextBox48.Name = "RichTextBox48"
        '
        'RichTextBox49
        '
        Me.RichTextBox49.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox49, "RichTextBox49")
        Me.RichTextBox49.Name = "RichTextBox49"
        '
        'TabPage19
        '
        Me.TabPage19.Controls.Add(Me.GroupBox22)
        Me.TabPage19.Controls.Add(Me.RichTextBox51)
        resources.ApplyResources(Me.TabPage19, "TabPage19")
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.UseVisualStyleBackColor = True
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.ComboBox20)
        Me.GroupBox22.Controls.Add(Me.RichTextBox50)
        resources.ApplyResources(Me.GroupBox22, "GroupBox22")
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.TabStop = False
        '
        'ComboBox20
        '
        resources.ApplyResources(Me.ComboBox20, "ComboBox20")
        Me.ComboBox20.FormattingEnabled = True
        Me.ComboBox20.Items.AddRange(New Object() {resources.GetString("ComboBox20.Items"), resources.GetString("ComboBox20.Items1")})
        Me.ComboBox20.Name = "ComboBox20"
        '
        'RichTextBox50
        '
        Me.RichTextBox50.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox50, "RichTextBox50")
        Me.RichTextBox50.Name = "RichTextBox50"
        '
        'RichTextBox51
        '
        Me.RichTextBox51.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox51, "RichTextBox51")
        Me.RichTextBox51.Name = "RichTextBox51"
        '
        'TabPage20
        '
        Me.TabPage20.Controls.Add(Me.GroupBox23)
        Me.TabPage20.Controls.Add(Me.RichTextBox54)
        Me.TabPage20.Controls.Add(Me.GroupBox24)
        resources.ApplyResources(Me.TabPage20, "TabPage20")
        Me.TabPage20.Name = "TabPage20"
        Me.TabPage20.UseVisualStyleBackColor = True
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.RichTextBox52)
        Me.GroupBox23.Controls.Add(Me.ComboBox21)
        Me.GroupBox23.Controls.Add(Me.RichTextBox53)
        resources.ApplyResources(Me.GroupBox23, "GroupBox23")
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.TabStop = False
        '
        'RichTextBox52
        '
        Me.RichTextBox52.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox52, "RichTextBox52")
        Me.RichTextBox52.Name = "RichTextBox52"
        '
        'ComboBox21
        '
        resources.ApplyResources(Me.ComboBox21, "ComboBox21")
        Me.ComboBox21.FormattingEnabled = True
        Me.ComboBox21.Items.AddRange(New Object() {resources.GetString("ComboBox21.Items"), resources.GetString("ComboBox21.Items1")})
        Me.ComboBox21.Name = "ComboBox21"
        '
        'RichTextBox53
        '
        Me.RichTextBox53.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox53, "RichTextBox53")
        Me.RichTextBox53.Name = "RichTextBox53"
        '
        'RichTextBox54
        '
        Me.RichTextBox54.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox54, "RichTextBox54")
        Me.RichTextBox54.Name = "RichTextBox54"
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.RichTextBox55)
        Me.GroupBox24.Controls.Add(Me.RichTextBox56)
        Me.GroupBox24.Controls.Add(Me.RichTextBox57)
        Me.GroupBox24.Controls.Add(Me.TextBox10)
        Me.GroupBox24.Controls.Add(Me.TrackBar2)
        resources.ApplyResources(Me.GroupBox24, "GroupBox24")
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.TabStop = False
        '
        'RichTextBox55
        '
        Me.RichTextBox55.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox55, "RichTextBox55")
        Me.RichTextBox55.Name = "RichTextBox55"
        '
        'RichTextBox56
        '
        Me.RichTextBox56.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox56, "RichTextBox56")
        Me.RichTextBox56.Name = "RichTextBox56"
        '
        'RichTextBox57
        '
        Me.RichTextBox57.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox57, "RichTextBox57")
        Me.RichTextBox57.Name = "RichTextBox57"
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBox10, "TextBox10")
        Me.TextBox10.ForeColor = System.Drawing.Color.Red
        Me.TextBox10.Name = "TextBox10"
        '
        'TrackBar2
        '
        Me.TrackBar2.BackColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.TrackBar2, "TrackBar2")
        Me.TrackBar2.LargeChange = 1
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Value = 10
        '
        'TabPage21
        '
        Me.TabPage21.Controls.Add(Me.GroupBox25)
        Me.TabPage21.Controls.Add(Me.GroupBox26)
        Me.TabPage21.Controls.Add(Me.RichTextBox60)
        resources.ApplyResources(Me.TabPage21, "TabPage21")
        Me.TabPage21.Name = "TabPage21"
        Me.TabPage21.UseVisualStyleBackColor = True
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.ComboBox22)
        Me.GroupBox25.Controls.Add(Me.RichTextBox58)
        resources.ApplyResources(Me.GroupBox25, "GroupBox25")
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.TabStop = False
        '
        'ComboBox22
        '
        resources.ApplyResources(Me.ComboBox22, "ComboBox22")
        Me.ComboBox22.FormattingEnabled = True
        Me.ComboBox22.Items.AddRange(New Object() {resources.GetString("ComboBox22.Items"), resources.GetString("ComboBox22.Items1")})
        Me.ComboBox22.Name = "ComboBox22"
        '
        'RichTextBox58
        '
        Me.RichTextBox58.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox58, "RichTextBox58")
        Me.RichTextBox58.Name = "RichTextBox58"
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.ComboBox23)
        Me.GroupBox26.Controls.Add(Me.RichTextBox59)
        resources.ApplyResources(Me.GroupBox26, "GroupBox26")
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.TabStop = False
        '
        'ComboBox23
        '
        resources.ApplyResources(Me.ComboBox23, "ComboBox23")
        Me.ComboBox23.FormattingEnabled = True
        Me.ComboBox23.Items.AddRange(New Object() {resources.GetString("ComboBox23.Items"), resources.GetString("ComboBox23.Items1"), resources.GetString("ComboBox23.Items2")})
        Me.ComboBox23.Name = "ComboBox23"
        '
        'RichTextBox59
        '
        Me.RichTextBox59.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox59, "RichTextBox59")
        Me.RichTextBox59.Name = "RichTextBox59"
        '
        'RichTextBox60
        '
        Me.RichTextBox60.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox60, "RichTextBox60")
        Me.RichTextBox60.Name = "RichTextBox60"
        '
        'TabPage22
        '
        Me.TabPage22.Controls.Add(Me.RichTextBox61)
        Me.TabPage22.Controls.Add(Me.Label32)
        Me.TabPage22.Controls.Add(Me.TextBox11)
        Me.TabPage22.Controls.Add(Me.GroupBox27)
        Me.TabPage22.Controls.Add(Me.GroupBox28)
        Me.TabPage22.Controls.Add(Me.RichTextBox68)
        resources.ApplyResources(Me.TabPage22, "TabPage22")
        Me.TabPage22.Name = "TabPage22"
        Me.TabPage22.UseVisualStyleBackColor = True
        '
        'RichTextBox61
        '
        Me.RichTextBox61.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox61, "RichTextBox61")
        Me.RichTextBox61.Name = "RichTextBox61"
        '
        'Label32
        '
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.Name = "Label32"
        '
        'TextBox11
        '
        resources.ApplyResources(Me.TextBox11, "TextBox11")
        Me.TextBox11.Name = "TextBox11"
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.ComboBox24)
        Me.GroupBox27.Controls.Add(Me.RichTextBox62)
        Me.GroupBox27.Controls.Add(Me.RichTextBox63)
        Me.GroupBox27.Controls.Add(Me.TextBox12)
        Me.GroupBox27.Controls.Add(Me.RichTextBox64)
        Me.GroupBox27.Controls.Add(Me.NumericUpDown11)
        resources.ApplyResources(Me.GroupBox27, "GroupBox27")
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.TabStop = False
        '
        'ComboBox24
        '
        resources.ApplyResources(Me.ComboBox24, "ComboBox24")
        Me.ComboBox24.FormattingEnabled = True
        Me.ComboBox24.Items.AddRange(New Object() {resources.GetString("ComboBox24.Items"), resources.GetString("ComboBox24.Items1"), resources.GetString("ComboBox24.Items2"), resources.GetString("ComboBox24.Items3"), resources.GetString("ComboBox24.Items4"), resources.GetString("ComboBox24.Items5"), resources.GetString("ComboBox24.Items6"), resources.GetString("ComboBox24.Items7")})
        Me.ComboBox24.Name = "ComboBox24"
        '
        'RichTextBox62
        '
        Me.RichTextBox62.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox62, "RichTextBox62")
        Me.RichTextBox62.Name = "RichTextBox62"
        '
        'RichTextBox63
        '
        Me.RichTextBox63.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox63, "RichTextBox63")
        Me.RichTextBox63.Name = "RichTextBox63"
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.TextBox12.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBox12, "TextBox12")
        Me.TextBox12.ForeColor = System.Drawing.Color.Red
        Me.TextBox12.Name = "TextBox12"
        '
        'RichTextBox64
        '
        Me.RichTextBox64.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox64, "RichTextBox64")
        Me.RichTextBox64.Name = "RichTextBox64"
        '
        'NumericUpDown11
        '
        resources.ApplyResources(Me.NumericUpDown11, "NumericUpDown11")
        Me.NumericUpDown11.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown11.Name = "NumericUpDown11"
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.ComboBox25)
        Me.GroupBox28.Controls.Add(Me.RichTextBox65)
        Me.GroupBox28.Controls.Add(Me.RichTextBox66)
        Me.GroupBox28.Controls.Add(Me.TextBox13)
        Me.GroupBox28.Controls.Add(Me.RichTextBox67)
        Me.GroupBox28.Controls.Add(Me.NumericUpDown12)
        resources.ApplyResources(Me.GroupBox28, "GroupBox28")
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.TabStop = False
        '
        'ComboBox25
        '
        resources.ApplyResources(Me.ComboBox25, "ComboBox25")
        Me.ComboBox25.FormattingEnabled = True
        Me.ComboBox25.Items.AddRange(New Object() {resources.GetString("ComboBox25.Items"), resources.GetString("ComboBox25.Items1"), resources.GetString("ComboBox25.Items2"), resources.GetString("ComboBox25.Items3"), resources.GetString("ComboBox25.Items4"), resources.GetString("ComboBox25.Items5"), resources.GetString("ComboBox25.Items6"), resources.GetString("ComboBox25.Items7"), resources.GetString("ComboBox25.Items8")})
        Me.ComboBox25.Name = "ComboBox25"
        '
        'RichTextBox65
        '
        Me.RichTextBox65.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox65, "RichTextBox65")
        Me.RichTextBox65.Name = "RichTextBox65"
        '
        'RichTextBox66
        '
        Me.RichTextBox66.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox66, "RichTextBox66")
        Me.RichTextBox66.Name = "RichTextBox66"
        '
        'TextBox13
        '
        Me.TextBox13.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.TextBox13.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.TextBox13, "TextBox13")
        Me.TextBox13.ForeColor = System.Drawing.Color.Red
        Me.TextBox13.Name = "TextBox13"
        '
        'RichTextBox67
        '
        Me.RichTextBox67.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox67, "RichTextBox67")
        Me.RichTextBox67.Name = "RichTextBox67"
        '
        'NumericUpDown12
        '
        resources.ApplyResources(Me.NumericUpDown12, "NumericUpDown12")
        Me.NumericUpDown12.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumericUpDown12.Name = "NumericUpDown12"
        '
        'RichTextBox68
        '
        Me.RichTextBox68.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox68, "RichTextBox68")
        Me.RichTextBox68.Name = "RichTextBox68"
        '
        'TabPage23
        '
        Me.TabPage23.Controls.Add(Me.GroupBox29)
        Me.TabPage23.Controls.Add(Me.GroupBox30)
        Me.TabPage23.Controls.Add(Me.GroupBox31)
        Me.TabPage23.Controls.Add(Me.GroupBox32)
        Me.TabPage23.Controls.Add(Me.GroupBox33)
        Me.TabPage23.Controls.Add(Me.RichTextBox74)
        resources.ApplyResources(Me.TabPage23, "TabPage23")
        Me.TabPage23.Name = "TabPage23"
        Me.TabPage23.UseVisualStyleBackColor = True
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.ComboBox26)
        Me.GroupBox29.Controls.Add(Me.RichTextBox69)
        resources.ApplyResources(Me.GroupBox29, "GroupBox29")
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.TabStop = False
        '
        'ComboBox26
        '
        resources.ApplyResources(Me.ComboBox26, "ComboBox26")
        Me.ComboBox26.FormattingEnabled = True
        Me.ComboBox26.Items.AddRange(New Object() {resources.GetString("ComboBox26.Items"), resources.GetString("ComboBox26.Items1")})
        Me.ComboBox26.Name = "ComboBox26"
        '
        'RichTextBox69
        '
        Me.RichTextBox69.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox69, "RichTextBox69")
        Me.RichTextBox69.Name = "RichTextBox69"
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.NumericUpDown13)
        Me.GroupBox30.Controls.Add(Me.RichTextBox70)
        resources.ApplyResources(Me.GroupBox30, "GroupBox30")
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.TabStop = False
        '
        'NumericUpDown13
        '
        Me.NumericUpDown13.BackColor = System.Drawing.Color.Black
        Me.NumericUpDown13.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.NumericUpDown13, "NumericUpDown13")
        Me.NumericUpDown13.ForeColor = System.Drawing.Color.Red
        Me.NumericUpDown13.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.NumericUpDown13.Minimum = New Decimal(New Integer() {19999999, 0, 0, -2147483648})
        Me.NumericUpDown13.Name = "NumericUpDown13"
        '
        'RichTextBox70
        '
        Me.RichTextBox70.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox70, "RichTextBox70")
        Me.RichTextBox70.Name = "RichTextBox70"
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.NumericUpDown14)
        Me.GroupBox31.Controls.Add(Me.RichTextBox71)
        resources.ApplyResources(Me.GroupBox31, "GroupBox31")
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.TabStop = False
        '
        'NumericUpDown14
        '
        Me.NumericUpDown14.BackColor = System.Drawing.Color.Black
        Me.NumericUpDown14.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.NumericUpDown14, "NumericUpDown14")
        Me.NumericUpDown14.ForeColor = System.Drawing.Color.Red
        Me.NumericUpDown14.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.NumericUpDown14.Minimum = New Decimal(New Integer() {19999999, 0, 0, -2147483648})
        Me.NumericUpDown14.Name = "NumericUpDown14"
        '
        'RichTextBox71
        '
        Me.RichTextBox71.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox71, "RichTextBox71")
        Me.RichTextBox71.Name = "RichTextBox71"
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.ComboBox27)
        Me.GroupBox32.Controls.Add(Me.RichTextBox72)
        resources.ApplyResources(Me.GroupBox32, "GroupBox32")
        Me.GroupBox32.Name = "GroupBox32"
        Me.GroupBox32.TabStop = False
        '
        'ComboBox27
        '
        resources.ApplyResources(Me.ComboBox27, "ComboBox27")
        Me.ComboBox27.FormattingEnabled = True
        Me.ComboBox27.Items.AddRange(New Object() {resources.GetString("ComboBox27.Items"), resources.GetString("ComboBox27.Items1"), resources.GetString("ComboBox27.Items2"), resources.GetString("ComboBox27.Items3")})
        Me.ComboBox27.Name = "ComboBox27"
        '
        'RichTextBox72
        '
        Me.RichTextBox72.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox72, "RichTextBox72")
        Me.RichTextBox72.Name = "RichTextBox72"
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.ComboBox28)
        Me.GroupBox33.Controls.Add(Me.RichTextBox73)
        resources.ApplyResources(Me.GroupBox33, "GroupBox33")
        Me.GroupBox33.Name = "GroupBox33"
        Me.GroupBox33.TabStop = False
        '
        'ComboBox28
        '
        resources.ApplyResources(Me.ComboBox28, "ComboBox28")
        Me.ComboBox28.FormattingEnabled = True
        Me.ComboBox28.Items.AddRange(New Object() {resources.GetString("ComboBox28.Items"), resources.GetString("ComboBox28.Items1")})
        Me.ComboBox28.Name = "ComboBox28"
        '
        'RichTextBox73
        '
        Me.RichTextBox73.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox73, "RichTextBox73")
        Me.RichTextBox73.Name = "RichTextBox73"
        '
        'RichTextBox74
        '
        Me.RichTextBox74.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.RichTextBox74, "RichTextBox74")
        Me.RichTextBox74.Name = "RichTextBox74"
        '
        'Procedura_guidata
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.ButtonHome)
        Me.Controls.Add(Me.btnAvanti)
        Me.Controls.Add(Me.btnIndietro)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.RichTextBox25)
        Me.Controls.Add(Me.txtStato)
        Me.Controls.Add(Me.TabControl1)
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Procedura_guidata"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Safety_val2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage35.ResumeLayout(False)
        Me.TabPage35.PerformLayout()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage30.ResumeLayout(False)
        Me.TabPage30.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage31.ResumeLayout(False)
        Me.TabPage31.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBoxScala3.ResumeLayout(False)
        Me.GroupBoxScala3.PerformLayout()
        CType(Me.FineScalaOut3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InizioScalaOut3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxScala2.ResumeLayout(False)
        Me.GroupBoxScala2.PerformLayout()
        CType(Me.FineScalaOut2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InizioScalaOut2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DratefenGroupBox11.ResumeLayout(False)
        Me.DratefenGroupBox11.PerformLayout()
        Me.GroupBoxScala1.ResumeLayout(False)
        Me.GroupBoxScala1.PerformLayout()
        CType(Me.FineScalaOut1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InizioScalaOut1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.DratefenGroupBoxCondErrore.ResumeLayout(False)
        Me.DratefenGroupBoxCondErrore.PerformLayout()
        CType(Me.NumericUpDownTimeoutComunicazione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DratefenGroupBoxValSicurezza.ResumeLayout(False)
        Me.DratefenGroupBoxValSicurezza.PerformLayout()
        CType(Me.NumericUpDownSafety_val3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSafety_val2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownSafety_val1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage26.ResumeLayout(False)
        Me.TabPage26.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBoxDipConf1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDipConf2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDipConf3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBoxDip1Completed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDip2Completed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDip3Completed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDip4Completed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDip5Completed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDip6Completed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDip7Completed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDip8Completed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage27.ResumeLayout(False)
        Me.TabPage27.PerformLayout()
        Me.TabPage28.ResumeLayout(False)
        Me.TabPage28.PerformLayout()
        Me.TabPage29.ResumeLayout(False)
        Me.TabPage29.PerformLayout()
        Me.TabPage33.ResumeLayout(False)
        Me.TabPage33.PerformLayout()
        Me.GroupBoxUscita3.ResumeLayout(False)
        Me.GroupBoxUscita3.PerformLayout()
        CType(Me.NumericUpDownOut3Val, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxUscita2.ResumeLayout(False)
        Me.GroupBoxUscita2.PerformLayout()
        CType(Me.NumericUpDownOut2Val, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxUscita1.ResumeLayout(False)
        Me.GroupBoxUscita1.PerformLayout()
        CType(Me.NumericUpDownOut1Val, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxOutputsFail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.DratefenGroupBox18.ResumeLayout(False)
        Me.DratefenGroupBox18.PerformLayout()
        CType(Me.numModbusAddr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.GroupBox43.ResumeLayout(False)
        Me.GroupBox43.PerformLayout()
        Me.DratefenGroupBoxProtocol.ResumeLayout(False)
        Me.DratefenGroupBoxProtocol.PerformLayout()
        CType(Me.NumericUpDownModbusNewAddr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBoxDipConfigurazione3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDipConfigurazione1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDipConfigurazione2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numAddrSendMult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage13.PerformLayout()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage14.PerformLayout()
        Me.TabPage15.ResumeLayout(False)
        Me.TabPage15.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage16.ResumeLayout(False)
        Me.TabPage16.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage17.ResumeLayout(False)
        Me.TabPage17.PerformLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage18.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage19.ResumeLayout(False)
        Me.GroupBox22.ResumeLayout(False)
        Me.TabPage20.ResumeLayout(False)
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage21.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox26.ResumeLayout(False)
        Me.TabPage22.ResumeLayout(False)
        Me.TabPage22.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage23.ResumeLayout(False)
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox30.ResumeLayout(False)
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox31.ResumeLayout(False)
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox33.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
