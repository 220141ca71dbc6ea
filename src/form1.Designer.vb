Partial Class form1
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.iad = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.a_2 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.a_5 = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.a_8 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.a_6 = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.r_2 = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.cFrame_01 = New System.Windows.Forms.GroupBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.cSelPosKey = New System.Windows.Forms.ComboBox()
        Me.cWriteKey = New System.Windows.Forms.Button()
        Me.eValKey = New System.Windows.Forms.TextBox()
        Me.cLabel_13 = New System.Windows.Forms.Label()
        Me.cLabel_14 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.a_9 = New System.Windows.Forms.Label()
        Me.a_1 = New System.Windows.Forms.Label()
        Me.a_3 = New System.Windows.Forms.Label()
        Me.a_7 = New System.Windows.Forms.Label()
        Me.a_4 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.u_3 = New System.Windows.Forms.TextBox()
        Me.U_2 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.u_5 = New System.Windows.Forms.Label()
        Me.u_4 = New System.Windows.Forms.Label()
        Me.u_1 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.tr_2 = New System.Windows.Forms.TextBox()
        Me.tr_3 = New System.Windows.Forms.TextBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.tr_5 = New System.Windows.Forms.Label()
        Me.tr_1 = New System.Windows.Forms.Label()
        Me.tr_4 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txtsalval = New System.Windows.Forms.TextBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.n_s = New System.Windows.Forms.Label()
        Me.s_a = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.s_r = New System.Windows.Forms.TextBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.consul_saldo = New System.Windows.Forms.TextBox()
        Me.s2 = New System.Windows.Forms.TextBox()
        Me.s1 = New System.Windows.Forms.TextBox()
        Me.n_saldo = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.c_14 = New System.Windows.Forms.Label()
        Me.c_13 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.c_12 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.c_11 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.c_10 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.c_9 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.c_7 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.c_6 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.c_2 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.c_5 = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.c_1 = New System.Windows.Forms.Label()
        Me.c_8 = New System.Windows.Forms.TextBox()
        Me.c_3 = New System.Windows.Forms.Label()
        Me.c_4 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.cmdActivateRele = New System.Windows.Forms.Button()
        Me.cmdStop = New System.Windows.Forms.Button()
        Me.cmdTxDigitalInput = New System.Windows.Forms.Button()
        Me.chkCompletVersion = New System.Windows.Forms.CheckBox()
        Me.txtWriteBlock = New System.Windows.Forms.TextBox()
        Me.ultima_version_Autorizada = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.comen_asis = New System.Windows.Forms.Label()
        Me.f_hasta_Asis = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.est_Asis = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.P_Act = New System.Windows.Forms.Panel()
        Me.asis_cuidado = New System.Windows.Forms.PictureBox()
        Me.asis_no = New System.Windows.Forms.PictureBox()
        Me.asis_si = New System.Windows.Forms.PictureBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.asis_nose = New System.Windows.Forms.PictureBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.iadok = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.SoporteTecnicoOnlineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.la_ID_IAD = New System.Windows.Forms.Label()
        Me.AcercaDeCALRAZOGesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.chkBioMax2 = New System.Windows.Forms.CheckBox()
        Me.RegistroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AyudaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArchivoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.versiondcpr = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.cInfoCOM = New System.Windows.Forms.Label()
        Me.cmdActivate3 = New System.Windows.Forms.Button()
        Me.cmdActivate2 = New System.Windows.Forms.Button()
        Me.pKSP = New System.Windows.Forms.TabPage()
        Me.cInfoKSP = New System.Windows.Forms.Label()
        Me.sKSPLocPort = New System.Windows.Forms.TextBox()
        Me.txtKSPNodeId = New System.Windows.Forms.TextBox()
        Me.cmdOpenKSP = New System.Windows.Forms.Button()
        Me.txtKSPAppId = New System.Windows.Forms.TextBox()
        Me.cmdCloseKSP = New System.Windows.Forms.Button()
        Me.txtKSPAddr = New System.Windows.Forms.TextBox()
        Me.cLabel_07 = New System.Windows.Forms.Label()
        Me.cLabel_06 = New System.Windows.Forms.Label()
        Me.cLabel_04 = New System.Windows.Forms.Label()
        Me.cLabel_05 = New System.Windows.Forms.Label()
        Me.pSVR = New System.Windows.Forms.TabPage()
        Me.cInfoSVR = New System.Windows.Forms.Label()
        Me.txtSVRNodeId = New System.Windows.Forms.TextBox()
        Me.txtSVRAppId = New System.Windows.Forms.TextBox()
        Me.cLabel_10 = New System.Windows.Forms.Label()
        Me.cLabel_09 = New System.Windows.Forms.Label()
        Me.sSVRLocPort = New System.Windows.Forms.TextBox()
        Me.cLabel_08 = New System.Windows.Forms.Label()
        Me.cmdCloseSVR = New System.Windows.Forms.Button()
        Me.cmdOpenSVR = New System.Windows.Forms.Button()
        Me.cmdOpenUDP = New System.Windows.Forms.Button()
        Me.txtUDPAddr = New System.Windows.Forms.TextBox()
        Me.cmdCloseUDP = New System.Windows.Forms.Button()
        Me.clabel_02 = New System.Windows.Forms.Label()
        Me.cInfoTCP = New System.Windows.Forms.Label()
        Me.cLabel_03 = New System.Windows.Forms.Label()
        Me.cInfoUDP = New System.Windows.Forms.Label()
        Me.chkHalt01 = New System.Windows.Forms.CheckBox()
        Me.pGeneral = New System.Windows.Forms.TabPage()
        Me.cFrame_00 = New System.Windows.Forms.GroupBox()
        Me.cConfig = New System.Windows.Forms.Button()
        Me.cShutDown = New System.Windows.Forms.Button()
        Me.cLedGreen = New System.Windows.Forms.Button()
        Me.cLedRed = New System.Windows.Forms.Button()
        Me.cBeeper = New System.Windows.Forms.Button()
        Me.cTestLink = New System.Windows.Forms.Button()
        Me.cStartUp = New System.Windows.Forms.Button()
        Me.cGetFWVersion = New System.Windows.Forms.Button()
        Me.cWakeUp = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cSelKeyNum01 = New System.Windows.Forms.ComboBox()
        Me.cSelKeyType01 = New System.Windows.Forms.ComboBox()
        Me.cSelSector01 = New System.Windows.Forms.ComboBox()
        Me.chkLogin01 = New System.Windows.Forms.CheckBox()
        Me.cLabel_15 = New System.Windows.Forms.Label()
        Me.cLabel_16 = New System.Windows.Forms.Label()
        Me.cLabel_17 = New System.Windows.Forms.Label()
        Me.pBlock = New System.Windows.Forms.TabPage()
        Me.chkSelect01 = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.cSelRBlock01 = New System.Windows.Forms.ComboBox()
        Me.chkReadBlock01 = New System.Windows.Forms.CheckBox()
        Me.cLabel_18 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.cSelWBlock = New System.Windows.Forms.ComboBox()
        Me.chkWriteReadBlock = New System.Windows.Forms.CheckBox()
        Me.chkWriteBlock = New System.Windows.Forms.CheckBox()
        Me.cLabel_19 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cSelBOBlock = New System.Windows.Forms.ComboBox()
        Me.cSelBDBlock = New System.Windows.Forms.ComboBox()
        Me.chkBackupRead = New System.Windows.Forms.CheckBox()
        Me.chkBackup = New System.Windows.Forms.CheckBox()
        Me.cLabel_22 = New System.Windows.Forms.Label()
        Me.cLabel_21 = New System.Windows.Forms.Label()
        Me.cLabel_23 = New System.Windows.Forms.Label()
        Me.tabAutoRun = New System.Windows.Forms.TabControl()
        Me.pSector = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cSelKeyNum02 = New System.Windows.Forms.ComboBox()
        Me.cSelKeyType02 = New System.Windows.Forms.ComboBox()
        Me.cSelSector02 = New System.Windows.Forms.ComboBox()
        Me.chkLogin02 = New System.Windows.Forms.CheckBox()
        Me.clabel_24 = New System.Windows.Forms.Label()
        Me.clabel_25 = New System.Windows.Forms.Label()
        Me.clabel_26 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.chkReadSector = New System.Windows.Forms.CheckBox()
        Me.Frame9 = New System.Windows.Forms.GroupBox()
        Me.txtWriteSector2 = New System.Windows.Forms.TextBox()
        Me.clabel_29 = New System.Windows.Forms.Label()
        Me.txtWriteSector1 = New System.Windows.Forms.TextBox()
        Me.clabel_28 = New System.Windows.Forms.Label()
        Me.txtWriteSector0 = New System.Windows.Forms.TextBox()
        Me.chkWriteSector = New System.Windows.Forms.CheckBox()
        Me.cLabel_27 = New System.Windows.Forms.Label()
        Me.chkHalt02 = New System.Windows.Forms.CheckBox()
        Me.chkSelect02 = New System.Windows.Forms.CheckBox()
        Me.pValue = New System.Windows.Forms.TabPage()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.cSelKeyNum03 = New System.Windows.Forms.ComboBox()
        Me.cSelKeyType03 = New System.Windows.Forms.ComboBox()
        Me.cSelSector03 = New System.Windows.Forms.ComboBox()
        Me.chkLogin03 = New System.Windows.Forms.CheckBox()
        Me.clabel_30 = New System.Windows.Forms.Label()
        Me.clabel_31 = New System.Windows.Forms.Label()
        Me.clabel_32 = New System.Windows.Forms.Label()
        Me.chkHalt03 = New System.Windows.Forms.CheckBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.cSelRBlock03 = New System.Windows.Forms.ComboBox()
        Me.chkReadBlock03 = New System.Windows.Forms.CheckBox()
        Me.clabel_33 = New System.Windows.Forms.Label()
        Me.Frame12 = New System.Windows.Forms.GroupBox()
        Me.cSelROBlock = New System.Windows.Forms.ComboBox()
        Me.cSelRDBlock = New System.Windows.Forms.ComboBox()
        Me.clabel_38 = New System.Windows.Forms.Label()
        Me.clabel_37 = New System.Windows.Forms.Label()
        Me.clabel_39 = New System.Windows.Forms.Label()
        Me.chkRestore = New System.Windows.Forms.CheckBox()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.cSelIncDec = New System.Windows.Forms.ComboBox()
        Me.clabel_35 = New System.Windows.Forms.Label()
        Me.cSelIOBlock = New System.Windows.Forms.ComboBox()
        Me.cSelIDBlock = New System.Windows.Forms.ComboBox()
        Me.clabel_34 = New System.Windows.Forms.Label()
        Me.clabel_36 = New System.Windows.Forms.Label()
        Me.chkIncDec = New System.Windows.Forms.CheckBox()
        Me.txtIncrValue = New System.Windows.Forms.TextBox()
        Me.chkSelect03 = New System.Windows.Forms.CheckBox()
        Me.pAutoRun = New System.Windows.Forms.TabPage()
        Me.cTabControl2 = New System.Windows.Forms.TabControl()
        Me.pBiomax = New System.Windows.Forms.TabPage()
        Me.cFrame_02 = New System.Windows.Forms.GroupBox()
        Me.cmdConfig = New System.Windows.Forms.Button()
        Me.cmdTestLink = New System.Windows.Forms.Button()
        Me.cmdHotReset = New System.Windows.Forms.Button()
        Me.cmdGetFrwVersion = New System.Windows.Forms.Button()
        Me.cmdActivate0 = New System.Windows.Forms.Button()
        Me.cmdActivate1 = New System.Windows.Forms.Button()
        Me.clear = New System.Windows.Forms.Button()
        Me.pUDP = New System.Windows.Forms.TabPage()
        Me.txtTCPAddr = New System.Windows.Forms.TextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.chkDirectMode = New System.Windows.Forms.CheckBox()
        Me.cSelBioPort = New System.Windows.Forms.ComboBox()
        Me.cSelMode = New System.Windows.Forms.ComboBox()
        Me.cLabel_11 = New System.Windows.Forms.Label()
        Me.cLabel_12 = New System.Windows.Forms.Label()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.pCOM = New System.Windows.Forms.TabPage()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.cmdScanCOM = New System.Windows.Forms.Button()
        Me.cSelCOM = New System.Windows.Forms.ComboBox()
        Me.cSelBaudRate = New System.Windows.Forms.ComboBox()
        Me.clabel_01 = New System.Windows.Forms.Label()
        Me.clabel_00 = New System.Windows.Forms.Label()
        Me.cmdOpenCOM = New System.Windows.Forms.Button()
        Me.cmdCloseCOM = New System.Windows.Forms.Button()
        Me.pTCP = New System.Windows.Forms.TabPage()
        Me.cmdCloseTCP = New System.Windows.Forms.Button()
        Me.cmdOpenTCP = New System.Windows.Forms.Button()
        Me.cTabControl1 = New System.Windows.Forms.TabControl()
        Me.cInfoDLL = New System.Windows.Forms.Label()
        Me.Picture4 = New System.Windows.Forms.PictureBox()
        Me.Picture3 = New System.Windows.Forms.Panel()
        Me.cKimaldi = New System.Windows.Forms.Label()
        Me.cBravero = New System.Windows.Forms.Label()
        Me.listInfo = New System.Windows.Forms.ListBox()
        Me.cVersion = New System.Windows.Forms.Label()
        Me.cLabel_20 = New System.Windows.Forms.Label()
        Me.cmdStart = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.cIdioma07 = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cIdioma06 = New System.Windows.Forms.PictureBox()
        Me.cIdioma05 = New System.Windows.Forms.PictureBox()
        Me.cIdioma04 = New System.Windows.Forms.PictureBox()
        Me.cIdioma03 = New System.Windows.Forms.PictureBox()
        Me.cIdioma02 = New System.Windows.Forms.PictureBox()
        Me.cIdioma01 = New System.Windows.Forms.PictureBox()
        Me.frmBiomax = New System.Windows.Forms.GroupBox()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.GroupBox11.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.cFrame_01.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.P_Act.SuspendLayout()
        CType(Me.asis_cuidado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.asis_no, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.asis_si, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.asis_nose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pKSP.SuspendLayout()
        Me.pSVR.SuspendLayout()
        Me.pGeneral.SuspendLayout()
        Me.cFrame_00.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.pBlock.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.tabAutoRun.SuspendLayout()
        Me.pSector.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Frame9.SuspendLayout()
        Me.pValue.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.Frame12.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.pAutoRun.SuspendLayout()
        Me.cTabControl2.SuspendLayout()
        Me.pBiomax.SuspendLayout()
        Me.cFrame_02.SuspendLayout()
        Me.pUDP.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.pCOM.SuspendLayout()
        Me.pTCP.SuspendLayout()
        Me.cTabControl1.SuspendLayout()
        CType(Me.Picture4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture3.SuspendLayout()
        CType(Me.cIdioma07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cIdioma06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cIdioma05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cIdioma04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cIdioma03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cIdioma02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cIdioma01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frmBiomax.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'iad
        '
        Me.iad.BackColor = System.Drawing.Color.Transparent
        Me.iad.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iad.ForeColor = System.Drawing.Color.White
        Me.iad.Location = New System.Drawing.Point(47, 603)
        Me.iad.Name = "iad"
        Me.iad.Size = New System.Drawing.Size(168, 31)
        Me.iad.TabIndex = 350
        Me.iad.Text = "I.A.D.: Comprobando el Sistema ..."
        Me.iad.Visible = False
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label61)
        Me.GroupBox11.Controls.Add(Me.Label3)
        Me.GroupBox11.Controls.Add(Me.Label4)
        Me.GroupBox11.Controls.Add(Me.Label13)
        Me.GroupBox11.Controls.Add(Me.Label12)
        Me.GroupBox11.Controls.Add(Me.a_2)
        Me.GroupBox11.Controls.Add(Me.Label11)
        Me.GroupBox11.Controls.Add(Me.a_5)
        Me.GroupBox11.Controls.Add(Me.Button3)
        Me.GroupBox11.Controls.Add(Me.Label1)
        Me.GroupBox11.Controls.Add(Me.Label2)
        Me.GroupBox11.Controls.Add(Me.Label9)
        Me.GroupBox11.Controls.Add(Me.a_8)
        Me.GroupBox11.Controls.Add(Me.Label7)
        Me.GroupBox11.Controls.Add(Me.a_6)
        Me.GroupBox11.Location = New System.Drawing.Point(9, 12)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(411, 162)
        Me.GroupBox11.TabIndex = 322
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Tarjeta Maestra"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.ForeColor = System.Drawing.Color.DimGray
        Me.Label61.Location = New System.Drawing.Point(246, 56)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(79, 13)
        Me.Label61.TabIndex = 269
        Me.Label61.Text = "Digitos internos"
        Me.Label61.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(246, 79)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(93, 13)
        Me.Label3.TabIndex = 266
        Me.Label3.Text = "Checksum Control"
        Me.Label3.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(129, 13)
        Me.Label4.TabIndex = 253
        Me.Label4.Text = "Nuevo Codigo Instalacion"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.DimGray
        Me.Label13.Location = New System.Drawing.Point(256, 76)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(52, 13)
        Me.Label13.TabIndex = 265
        Me.Label13.Text = "12 digitos"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(236, 52)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(131, 13)
        Me.Label12.TabIndex = 264
        Me.Label12.Text = " 4 digitos del 0000 al 9999"
        '
        'a_2
        '
        Me.a_2.Location = New System.Drawing.Point(167, 26)
        Me.a_2.MaxLength = 4
        Me.a_2.Name = "a_2"
        Me.a_2.Size = New System.Drawing.Size(38, 20)
        Me.a_2.TabIndex = 245
        Me.a_2.Text = "0000"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(236, 29)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(131, 13)
        Me.Label11.TabIndex = 263
        Me.Label11.Text = " 4 digitos del 0000 al 9999"
        '
        'a_5
        '
        Me.a_5.Location = New System.Drawing.Point(167, 49)
        Me.a_5.MaxLength = 4
        Me.a_5.Name = "a_5"
        Me.a_5.Size = New System.Drawing.Size(38, 20)
        Me.a_5.TabIndex = 246
        Me.a_5.Text = "0000"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(140, 126)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(141, 23)
        Me.Button3.TabIndex = 262
        Me.Button3.Text = "Establecer"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(246, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 13)
        Me.Label1.TabIndex = 249
        Me.Label1.Text = "Tipo"
        Me.Label1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 13)
        Me.Label2.TabIndex = 251
        Me.Label2.Text = "Cod. Instalacion"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.Location = New System.Drawing.Point(15, 99)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 13)
        Me.Label9.TabIndex = 260
        Me.Label9.Text = "Bloque"
        '
        'a_8
        '
        Me.a_8.ForeColor = System.Drawing.Color.DimGray
        Me.a_8.Location = New System.Drawing.Point(167, 95)
        Me.a_8.MaxLength = 2
        Me.a_8.Name = "a_8"
        Me.a_8.Size = New System.Drawing.Size(22, 20)
        Me.a_8.TabIndex = 259
        Me.a_8.Text = "01"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(15, 74)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(129, 13)
        Me.Label7.TabIndex = 257
        Me.Label7.Text = "Nueva Clave datos mifare"
        '
        'a_6
        '
        Me.a_6.ForeColor = System.Drawing.Color.DimGray
        Me.a_6.Location = New System.Drawing.Point(167, 73)
        Me.a_6.Name = "a_6"
        Me.a_6.Size = New System.Drawing.Size(81, 20)
        Me.a_6.TabIndex = 256
        Me.a_6.Text = "FFFFFFFFFFFF"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(39, 384)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(357, 65)
        Me.Label42.TabIndex = 286
        Me.Label42.Text = "1º Introducir el codigo de la instalacion." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2º Hacer clic en " & Global.Microsoft.VisualBasic.ChrW(39) & "Listo" & Global.Microsoft.VisualBasic.ChrW(39) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3º Hacer clic en 'Star" & _
            "t'" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Luego ir pasando" & _
            " las tarjetas por el lector hasta que la luz se ponga verde."
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(153, 230)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(120, 55)
        Me.Button6.TabIndex = 285
        Me.Button6.Text = "Listo"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'r_2
        '
        Me.r_2.Font = New System.Drawing.Font("Tahoma", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_2.Location = New System.Drawing.Point(153, 107)
        Me.r_2.MaxLength = 4
        Me.r_2.Name = "r_2"
        Me.r_2.Size = New System.Drawing.Size(120, 65)
        Me.r_2.TabIndex = 276
        Me.r_2.Text = "0000"
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(6, 416)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(423, 53)
        Me.Label72.TabIndex = 320
        Me.Label72.Text = "Despues de hacer clic en 'Establecer' " & Global.Microsoft.VisualBasic.ChrW(243) & " 'Inicializar ...' hacer clic en 'Start' p" & _
            "ara iniciar el proceso." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Antes de realizar otra operacion d" & _
            "istinta hacer clic en 'Stop'."
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.Label72)
        Me.TabPage1.Controls.Add(Me.GroupBox11)
        Me.TabPage1.Controls.Add(Me.Button8)
        Me.TabPage1.Controls.Add(Me.Label62)
        Me.TabPage1.Controls.Add(Me.cFrame_01)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.a_9)
        Me.TabPage1.Controls.Add(Me.a_1)
        Me.TabPage1.Controls.Add(Me.a_3)
        Me.TabPage1.Controls.Add(Me.a_7)
        Me.TabPage1.Controls.Add(Me.a_4)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(435, 472)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Tarjeta Maestra"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(89, 352)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(247, 31)
        Me.Button8.TabIndex = 287
        Me.Button8.Text = " Inicializar y Codificar Tarjetas Virgenes"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.ForeColor = System.Drawing.Color.DimGray
        Me.Label62.Location = New System.Drawing.Point(255, 162)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(79, 13)
        Me.Label62.TabIndex = 270
        Me.Label62.Text = "Digitos internos"
        Me.Label62.Visible = False
        '
        'cFrame_01
        '
        Me.cFrame_01.BackColor = System.Drawing.SystemColors.Control
        Me.cFrame_01.Controls.Add(Me.Label44)
        Me.cFrame_01.Controls.Add(Me.cSelPosKey)
        Me.cFrame_01.Controls.Add(Me.cWriteKey)
        Me.cFrame_01.Controls.Add(Me.eValKey)
        Me.cFrame_01.Controls.Add(Me.cLabel_13)
        Me.cFrame_01.Controls.Add(Me.cLabel_14)
        Me.cFrame_01.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cFrame_01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cFrame_01.Location = New System.Drawing.Point(9, 194)
        Me.cFrame_01.Name = "cFrame_01"
        Me.cFrame_01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cFrame_01.Size = New System.Drawing.Size(412, 94)
        Me.cFrame_01.TabIndex = 3
        Me.cFrame_01.TabStop = False
        Me.cFrame_01.Text = "Escritura de keys"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.ForeColor = System.Drawing.Color.DimGray
        Me.Label44.Location = New System.Drawing.Point(30, 67)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(94, 13)
        Me.Label44.TabIndex = 58
        Me.Label44.Text = "Posicion 0 siempre"
        '
        'cSelPosKey
        '
        Me.cSelPosKey.BackColor = System.Drawing.SystemColors.Window
        Me.cSelPosKey.Cursor = System.Windows.Forms.Cursors.Default
        Me.cSelPosKey.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cSelPosKey.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cSelPosKey.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.cSelPosKey.Location = New System.Drawing.Point(33, 43)
        Me.cSelPosKey.Name = "cSelPosKey"
        Me.cSelPosKey.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cSelPosKey.Size = New System.Drawing.Size(64, 21)
        Me.cSelPosKey.TabIndex = 57
        '
        'cWriteKey
        '
        Me.cWriteKey.BackColor = System.Drawing.SystemColors.Control
        Me.cWriteKey.Cursor = System.Windows.Forms.Cursors.Default
        Me.cWriteKey.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cWriteKey.Location = New System.Drawing.Point(253, 40)
        Me.cWriteKey.Name = "cWriteKey"
        Me.cWriteKey.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cWriteKey.Size = New System.Drawing.Size(97, 25)
        Me.cWriteKey.TabIndex = 11
        Me.cWriteKey.Text = "WriteKeyE2P"
        Me.cWriteKey.UseVisualStyleBackColor = False
        '
        'eValKey
        '
        Me.eValKey.AcceptsReturn = True
        Me.eValKey.BackColor = System.Drawing.SystemColors.Window
        Me.eValKey.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eValKey.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eValKey.ForeColor = System.Drawing.SystemColors.WindowText
        Me.eValKey.Location = New System.Drawing.Point(136, 43)
        Me.eValKey.MaxLength = 12
        Me.eValKey.Name = "eValKey"
        Me.eValKey.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eValKey.Size = New System.Drawing.Size(97, 21)
        Me.eValKey.TabIndex = 10
        Me.eValKey.Text = "FFFFFFFFFFFF"
        Me.eValKey.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cLabel_13
        '
        Me.cLabel_13.BackColor = System.Drawing.SystemColors.Control
        Me.cLabel_13.Cursor = System.Windows.Forms.Cursors.Default
        Me.cLabel_13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cLabel_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cLabel_13.Location = New System.Drawing.Point(33, 23)
        Me.cLabel_13.Name = "cLabel_13"
        Me.cLabel_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cLabel_13.Size = New System.Drawing.Size(64, 17)
        Me.cLabel_13.TabIndex = 56
        Me.cLabel_13.Text = "Posición"
        Me.cLabel_13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cLabel_14
        '
        Me.cLabel_14.BackColor = System.Drawing.SystemColors.Control
        Me.cLabel_14.Cursor = System.Windows.Forms.Cursors.Default
        Me.cLabel_14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cLabel_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cLabel_14.Location = New System.Drawing.Point(136, 23)
        Me.cLabel_14.Name = "cLabel_14"
        Me.cLabel_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cLabel_14.Size = New System.Drawing.Size(97, 17)
        Me.cLabel_14.TabIndex = 55
        Me.cLabel_14.Text = "Key"
        Me.cLabel_14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(255, 203)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 13)
        Me.Label6.TabIndex = 268
        Me.Label6.Text = "CRC Control"
        Me.Label6.Visible = False
        '
        'a_9
        '
        Me.a_9.AutoSize = True
        Me.a_9.ForeColor = System.Drawing.Color.DimGray
        Me.a_9.Location = New System.Drawing.Point(407, 202)
        Me.a_9.Name = "a_9"
        Me.a_9.Size = New System.Drawing.Size(19, 13)
        Me.a_9.TabIndex = 261
        Me.a_9.Text = "00"
        Me.a_9.Visible = False
        '
        'a_1
        '
        Me.a_1.AutoSize = True
        Me.a_1.ForeColor = System.Drawing.Color.DimGray
        Me.a_1.Location = New System.Drawing.Point(407, 23)
        Me.a_1.Name = "a_1"
        Me.a_1.Size = New System.Drawing.Size(19, 13)
        Me.a_1.TabIndex = 252
        Me.a_1.Text = "69"
        Me.a_1.Visible = False
        '
        'a_3
        '
        Me.a_3.AutoSize = True
        Me.a_3.ForeColor = System.Drawing.Color.DimGray
        Me.a_3.Location = New System.Drawing.Point(407, 68)
        Me.a_3.Name = "a_3"
        Me.a_3.Size = New System.Drawing.Size(25, 13)
        Me.a_3.TabIndex = 254
        Me.a_3.Text = "020"
        Me.a_3.Visible = False
        '
        'a_7
        '
        Me.a_7.AutoSize = True
        Me.a_7.ForeColor = System.Drawing.Color.DimGray
        Me.a_7.Location = New System.Drawing.Point(407, 162)
        Me.a_7.Name = "a_7"
        Me.a_7.Size = New System.Drawing.Size(19, 13)
        Me.a_7.TabIndex = 258
        Me.a_7.Text = "00"
        Me.a_7.Visible = False
        '
        'a_4
        '
        Me.a_4.AutoSize = True
        Me.a_4.ForeColor = System.Drawing.Color.DimGray
        Me.a_4.Location = New System.Drawing.Point(407, 92)
        Me.a_4.Name = "a_4"
        Me.a_4.Size = New System.Drawing.Size(14, 13)
        Me.a_4.TabIndex = 255
        Me.a_4.Text = "C"
        Me.a_4.Visible = False
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage4.Controls.Add(Me.Label42)
        Me.TabPage4.Controls.Add(Me.Button6)
        Me.TabPage4.Controls.Add(Me.r_2)
        Me.TabPage4.Controls.Add(Me.Label40)
        Me.TabPage4.Controls.Add(Me.Label41)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(435, 472)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Alta Rápida de Tarjetas"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(150, 181)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(131, 13)
        Me.Label40.TabIndex = 278
        Me.Label40.Text = " 4 digitos del 0000 al 9999"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(174, 77)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(83, 13)
        Me.Label41.TabIndex = 277
        Me.Label41.Text = "Cod. Instalacion"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(35, 430)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(387, 26)
        Me.Label71.TabIndex = 321
        Me.Label71.Text = "Despues de hacer clic en 'Establecer' hacer clic en 'Start' para iniciar el proce" & _
            "so." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Antes de realizar otra operacion distinta hacer clic en 'Stop'."
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabControl2.Controls.Add(Me.TabPage6)
        Me.TabControl2.Location = New System.Drawing.Point(3, 8)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(429, 461)
        Me.TabControl2.TabIndex = 286
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage5.Controls.Add(Me.Label70)
        Me.TabPage5.Controls.Add(Me.GroupBox9)
        Me.TabPage5.Controls.Add(Me.u_5)
        Me.TabPage5.Controls.Add(Me.u_4)
        Me.TabPage5.Controls.Add(Me.u_1)
        Me.TabPage5.Controls.Add(Me.Label38)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(421, 435)
        Me.TabPage5.TabIndex = 0
        Me.TabPage5.Text = "Crear Tarjeta Normal"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(23, 388)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(387, 26)
        Me.Label70.TabIndex = 320
        Me.Label70.Text = "Despues de hacer clic en 'Establecer' hacer clic en 'Start' para iniciar el proce" & _
            "so." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Antes de realizar otra operacion distinta hacer clic en 'Stop'."
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label64)
        Me.GroupBox9.Controls.Add(Me.Button5)
        Me.GroupBox9.Controls.Add(Me.Label5)
        Me.GroupBox9.Controls.Add(Me.Label39)
        Me.GroupBox9.Controls.Add(Me.Label35)
        Me.GroupBox9.Controls.Add(Me.Label36)
        Me.GroupBox9.Controls.Add(Me.u_3)
        Me.GroupBox9.Controls.Add(Me.U_2)
        Me.GroupBox9.Controls.Add(Me.Label37)
        Me.GroupBox9.Location = New System.Drawing.Point(14, 9)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(383, 118)
        Me.GroupBox9.TabIndex = 287
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Crear Tarjeta Usuario"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.ForeColor = System.Drawing.Color.DimGray
        Me.Label64.Location = New System.Drawing.Point(243, 90)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(79, 13)
        Me.Label64.TabIndex = 286
        Me.Label64.Text = "Digitos internos"
        Me.Label64.Visible = False
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(100, 80)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(174, 23)
        Me.Button5.TabIndex = 284
        Me.Button5.Text = "Establecer"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(250, 73)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(93, 13)
        Me.Label5.TabIndex = 277
        Me.Label5.Text = "Checksum Control"
        Me.Label5.Visible = False
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(9, 22)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(83, 13)
        Me.Label39.TabIndex = 270
        Me.Label39.Text = "Cod. Instalacion"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(9, 45)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(58, 13)
        Me.Label35.TabIndex = 272
        Me.Label35.Text = "Nº Usuario"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(203, 47)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(119, 13)
        Me.Label36.TabIndex = 276
        Me.Label36.Text = " 3 digitos del 000 al 999"
        '
        'u_3
        '
        Me.u_3.Location = New System.Drawing.Point(134, 44)
        Me.u_3.MaxLength = 3
        Me.u_3.Name = "u_3"
        Me.u_3.Size = New System.Drawing.Size(38, 20)
        Me.u_3.TabIndex = 268
        Me.u_3.Text = "000"
        '
        'U_2
        '
        Me.U_2.Location = New System.Drawing.Point(134, 19)
        Me.U_2.MaxLength = 4
        Me.U_2.Name = "U_2"
        Me.U_2.Size = New System.Drawing.Size(38, 20)
        Me.U_2.TabIndex = 267
        Me.U_2.Text = "0000"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(203, 22)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(131, 13)
        Me.Label37.TabIndex = 275
        Me.Label37.Text = " 4 digitos del 0000 al 9999"
        '
        'u_5
        '
        Me.u_5.AutoSize = True
        Me.u_5.ForeColor = System.Drawing.Color.DimGray
        Me.u_5.Location = New System.Drawing.Point(383, 130)
        Me.u_5.Name = "u_5"
        Me.u_5.Size = New System.Drawing.Size(139, 13)
        Me.u_5.TabIndex = 285
        Me.u_5.Text = "FFFFFFFFFFFFFFFFFFFFFF"
        Me.u_5.Visible = False
        '
        'u_4
        '
        Me.u_4.AutoSize = True
        Me.u_4.ForeColor = System.Drawing.Color.DimGray
        Me.u_4.Location = New System.Drawing.Point(383, 102)
        Me.u_4.Name = "u_4"
        Me.u_4.Size = New System.Drawing.Size(14, 13)
        Me.u_4.TabIndex = 274
        Me.u_4.Text = "C"
        Me.u_4.Visible = False
        '
        'u_1
        '
        Me.u_1.AutoSize = True
        Me.u_1.ForeColor = System.Drawing.Color.DimGray
        Me.u_1.Location = New System.Drawing.Point(378, 23)
        Me.u_1.Name = "u_1"
        Me.u_1.Size = New System.Drawing.Size(19, 13)
        Me.u_1.TabIndex = 271
        Me.u_1.Text = "10"
        Me.u_1.Visible = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.ForeColor = System.Drawing.Color.DimGray
        Me.Label38.Location = New System.Drawing.Point(256, 23)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(28, 13)
        Me.Label38.TabIndex = 269
        Me.Label38.Text = "Tipo"
        Me.Label38.Visible = False
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage6.Controls.Add(Me.Label69)
        Me.TabPage6.Controls.Add(Me.GroupBox8)
        Me.TabPage6.Controls.Add(Me.GroupBox7)
        Me.TabPage6.Controls.Add(Me.GroupBox14)
        Me.TabPage6.Controls.Add(Me.GroupBox13)
        Me.TabPage6.Controls.Add(Me.s2)
        Me.TabPage6.Controls.Add(Me.s1)
        Me.TabPage6.Controls.Add(Me.n_saldo)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(421, 435)
        Me.TabPage6.TabIndex = 1
        Me.TabPage6.Text = "Saldo de Tarjeta Prepago"
        '
        'Label69
        '
        Me.Label69.Location = New System.Drawing.Point(28, 370)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(387, 48)
        Me.Label69.TabIndex = 326
        Me.Label69.Text = "Despues de hacer clic en 'Establecer', 'Consulltar' " & Global.Microsoft.VisualBasic.ChrW(243) & " 'Recargar' hacer clic en 'Start' pa" & _
            "ra iniciar el proceso y pasar la tarjeta(s)." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Antes de realizar otra operacio" & _
            "n distinta hacer clic en 'Stop'."
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label65)
        Me.GroupBox8.Controls.Add(Me.Label49)
        Me.GroupBox8.Controls.Add(Me.Label51)
        Me.GroupBox8.Controls.Add(Me.tr_2)
        Me.GroupBox8.Controls.Add(Me.tr_3)
        Me.GroupBox8.Controls.Add(Me.Button7)
        Me.GroupBox8.Controls.Add(Me.Label50)
        Me.GroupBox8.Controls.Add(Me.Label48)
        Me.GroupBox8.Controls.Add(Me.Label47)
        Me.GroupBox8.Controls.Add(Me.Label46)
        Me.GroupBox8.Controls.Add(Me.tr_5)
        Me.GroupBox8.Controls.Add(Me.tr_1)
        Me.GroupBox8.Controls.Add(Me.tr_4)
        Me.GroupBox8.Location = New System.Drawing.Point(9, 8)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(401, 114)
        Me.GroupBox8.TabIndex = 325
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Crear Tarjeta de Saldo"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.ForeColor = System.Drawing.Color.DimGray
        Me.Label65.Location = New System.Drawing.Point(5, 100)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(79, 13)
        Me.Label65.TabIndex = 298
        Me.Label65.Text = "Digitos internos"
        Me.Label65.Visible = False
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.ForeColor = System.Drawing.Color.DimGray
        Me.Label49.Location = New System.Drawing.Point(338, 11)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(28, 13)
        Me.Label49.TabIndex = 288
        Me.Label49.Text = "Tipo"
        Me.Label49.Visible = False
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(204, 26)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(131, 13)
        Me.Label51.TabIndex = 293
        Me.Label51.Text = " 4 digitos del 0000 al 9999"
        '
        'tr_2
        '
        Me.tr_2.Location = New System.Drawing.Point(135, 23)
        Me.tr_2.MaxLength = 4
        Me.tr_2.Name = "tr_2"
        Me.tr_2.Size = New System.Drawing.Size(38, 20)
        Me.tr_2.TabIndex = 286
        Me.tr_2.Text = "0000"
        '
        'tr_3
        '
        Me.tr_3.ForeColor = System.Drawing.Color.Black
        Me.tr_3.Location = New System.Drawing.Point(135, 48)
        Me.tr_3.MaxLength = 3
        Me.tr_3.Name = "tr_3"
        Me.tr_3.Size = New System.Drawing.Size(38, 20)
        Me.tr_3.TabIndex = 287
        Me.tr_3.Text = "000"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(135, 77)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Public WithEvents s_r As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Public WithEvents consul_saldo As System.Windows.Forms.TextBox
    Public WithEvents s2 As System.Windows.Forms.TextBox
    Public WithEvents s1 As System.Windows.Forms.TextBox
    Public WithEvents n_saldo As System.Windows.Forms.TextBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents c_14 As System.Windows.Forms.Label
    Friend WithEvents c_13 As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents c_12 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents c_11 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents c_10 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents c_9 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents c_7 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents c_6 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents c_2 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents c_5 As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents c_1 As System.Windows.Forms.Label
    Friend WithEvents c_8 As System.Windows.Forms.TextBox
    Friend WithEvents c_3 As System.Windows.Forms.Label
    Friend WithEvents c_4 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Public WithEvents cmdActivateRele As System.Windows.Forms.Button
    Public WithEvents cmdStop As System.Windows.Forms.Button
    Public WithEvents cmdTxDigitalInput As System.Windows.Forms.Button
    Public WithEvents chkCompletVersion As System.Windows.Forms.CheckBox
    Public WithEvents txtWriteBlock As System.Windows.Forms.TextBox
    Friend WithEvents ultima_version_Autorizada As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents comen_asis As System.Windows.Forms.Label
    Friend WithEvents f_hasta_Asis As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents est_Asis As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents P_Act As System.Windows.Forms.Panel
    Friend WithEvents asis_cuidado As System.Windows.Forms.PictureBox
    Friend WithEvents asis_no As System.Windows.Forms.PictureBox
    Friend WithEvents asis_si As System.Windows.Forms.PictureBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents asis_nose As System.Windows.Forms.PictureBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Public WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents iadok As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents SoporteTecnicoOnlineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents la_ID_IAD As System.Windows.Forms.Label
    Friend WithEvents AcercaDeCALRAZOGesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Public WithEvents chkBioMax2 As System.Windows.Forms.CheckBox
    Friend WithEvents RegistroToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AyudaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArchivoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents versiondcpr As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents cInfoCOM As System.Windows.Forms.Label
    Public WithEvents cmdActivate3 As System.Windows.Forms.Button
    Public WithEvents cmdActivate2 As System.Windows.Forms.Button
    Friend WithEvents pKSP As System.Windows.Forms.TabPage
    Friend WithEvents cInfoKSP As System.Windows.Forms.Label
    Public WithEvents sKSPLocPort As System.Windows.Forms.TextBox
    Public WithEvents txtKSPNodeId As System.Windows.Forms.TextBox
    Public WithEvents cmdOpenKSP As System.Windows.Forms.Button
    Public WithEvents txtKSPAppId As System.Windows.Forms.TextBox
    Public WithEvents cmdCloseKSP As System.Windows.Forms.Button
    Public WithEvents txtKSPAddr As System.Windows.Forms.TextBox
    Public WithEvents cLabel_07 As System.Windows.Forms.Label
    Public WithEvents cLabel_06 As System.Windows.Forms.Label
    Public WithEvents cLabel_04 As System.Windows.Forms.Label
    Friend WithEvents cLabel_05 As System.Windows.Forms.Label
    Friend WithEvents pSVR As System.Windows.Forms.TabPage
    Friend WithEvents cInfoSVR As System.Windows.Forms.Label
    Public WithEvents txtSVRNodeId As System.Windows.Forms.TextBox
    Public WithEvents txtSVRAppId As System.Windows.Forms.TextBox
    Public WithEvents cLabel_10 As System.Windows.Forms.Label
    Public WithEvents cLabel_09 As System.Windows.Forms.Label
    Public WithEvents sSVRLocPort As System.Windows.Forms.TextBox
    Friend WithEvents cLabel_08 As System.Windows.Forms.Label
    Public WithEvents cmdCloseSVR As System.Windows.Forms.Button
    Public WithEvents cmdOpenSVR As System.Windows.Forms.Button
    Public WithEvents cmdOpenUDP As System.Windows.Forms.Button
    Public WithEvents txtUDPAddr As System.Windows.Forms.TextBox
    Public WithEvents cmdCloseUDP As System.Windows.Forms.Button
    Friend WithEvents clabel_02 As System.Windows.Forms.Label
    Friend WithEvents cInfoTCP As System.Windows.Forms.Label
    Friend WithEvents cLabel_03 As System.Windows.Forms.Label
    Friend WithEvents cInfoUDP As System.Windows.Forms.Label
    Public WithEvents chkHalt01 As System.Windows.Forms.CheckBox
    Friend WithEvents pGeneral As System.Windows.Forms.TabPage
    Public WithEvents cFrame_00 As System.Windows.Forms.GroupBox
    Public WithEvents cConfig As System.Windows.Forms.Button
    Public WithEvents cShutDown As System.Windows.Forms.Button
    Public WithEvents cLedGreen As System.Windows.Forms.Button
    Public WithEvents cLedRed As System.Windows.Forms.Button
    Public WithEvents cBeeper As System.Windows.Forms.Button
    Public WithEvents cTestLink As System.Windows.Forms.Button
    Public WithEvents cStartUp As System.Windows.Forms.Button
    Public WithEvents cGetFWVersion As System.Windows.Forms.Button
    Public WithEvents cWakeUp As System.Windows.Forms.Button
    Public WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Public WithEvents cSelKeyNum01 As System.Windows.Forms.ComboBox
    Public WithEvents cSelKeyType01 As System.Windows.Forms.ComboBox
    Public WithEvents cSelSector01 As System.Windows.Forms.ComboBox
    Public WithEvents chkLogin01 As System.Windows.Forms.CheckBox
    Public WithEvents cLabel_15 As System.Windows.Forms.Label
    Public WithEvents cLabel_16 As System.Windows.Forms.Label
    Public WithEvents cLabel_17 As System.Windows.Forms.Label
    Friend WithEvents pBlock As System.Windows.Forms.TabPage
    Public WithEvents chkSelect01 As System.Windows.Forms.CheckBox
    Public WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Public WithEvents cSelRBlock01 As System.Windows.Forms.ComboBox
    Public WithEvents chkReadBlock01 As System.Windows.Forms.CheckBox
    Public WithEvents cLabel_18 As System.Windows.Forms.Label
    Public WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Public WithEvents cSelWBlock As System.Windows.Forms.ComboBox
    Public WithEvents chkWriteReadBlock As System.Windows.Forms.CheckBox
    Public WithEvents chkWriteBlock As System.Windows.Forms.CheckBox
    Public WithEvents cLabel_19 As System.Windows.Forms.Label
    Public WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Public WithEvents cSelBOBlock As System.Windows.Forms.ComboBox
    Public WithEvents cSelBDBlock As System.Windows.Forms.ComboBox
    Public WithEvents chkBackupRead As System.Windows.Forms.CheckBox
    Public WithEvents chkBackup As System.Windows.Forms.CheckBox
    Public WithEvents cLabel_22 As System.Windows.Forms.Label
    Public WithEvents cLabel_21 As System.Windows.Forms.Label
    Public WithEvents cLabel_23 As System.Windows.Forms.Label
    Friend WithEvents tabAutoRun As System.Windows.Forms.TabControl
    Friend WithEvents pSector As System.Windows.Forms.TabPage
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents cSelKeyNum02 As System.Windows.Forms.ComboBox
    Public WithEvents cSelKeyType02 As System.Windows.Forms.ComboBox
    Public WithEvents cSelSector02 As System.Windows.Forms.ComboBox
    Public WithEvents chkLogin02 As System.Windows.Forms.CheckBox
    Public WithEvents clabel_24 As System.Windows.Forms.Label
    Public WithEvents clabel_25 As System.Windows.Forms.Label
    Public WithEvents clabel_26 As System.Windows.Forms.Label
    Public WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Public WithEvents chkReadSector As System.Windows.Forms.CheckBox
    Public WithEvents Frame9 As System.Windows.Forms.GroupBox
    Public WithEvents txtWriteSector2 As System.Windows.Forms.TextBox
    Public WithEvents clabel_29 As System.Windows.Forms.Label
    Public WithEvents txtWriteSector1 As System.Windows.Forms.TextBox
    Public WithEvents clabel_28 As System.Windows.Forms.Label
    Public WithEvents txtWriteSector0 As System.Windows.Forms.TextBox
    Public WithEvents chkWriteSector As System.Windows.Forms.CheckBox
    Public WithEvents cLabel_27 As System.Windows.Forms.Label
    Public WithEvents chkHalt02 As System.Windows.Forms.CheckBox
    Public WithEvents chkSelect02 As System.Windows.Forms.CheckBox
    Friend WithEvents pValue As System.Windows.Forms.TabPage
    Public WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Public WithEvents cSelKeyNum03 As System.Windows.Forms.ComboBox
    Public WithEvents cSelKeyType03 As System.Windows.Forms.ComboBox
    Public WithEvents cSelSector03 As System.Windows.Forms.ComboBox
    Public WithEvents chkLogin03 As System.Windows.Forms.CheckBox
    Public WithEvents clabel_30 As System.Windows.Forms.Label
    Public WithEvents clabel_31 As System.Windows.Forms.Label
    Public WithEvents clabel_32 As System.Windows.Forms.Label
    Public WithEvents chkHalt03 As System.Windows.Forms.CheckBox
    Public WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Public WithEvents cSelRBlock03 As System.Windows.Forms.ComboBox
    Public WithEvents chkReadBlock03 As System.Windows.Forms.CheckBox
    Public WithEvents clabel_33 As System.Windows.Forms.Label
    Public WithEvents Frame12 As System.Windows.Forms.GroupBox
    Public WithEvents cSelROBlock As System.Windows.Forms.ComboBox
    Public WithEvents cSelRDBlock As System.Windows.Forms.ComboBox
    Public WithEvents clabel_38 As System.Windows.Forms.Label
    Public WithEvents clabel_37 As System.Windows.Forms.Label
    Public WithEvents clabel_39 As System.Windows.Forms.Label
    Public WithEvents chkRestore As System.Windows.Forms.CheckBox
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents cSelIncDec As System.Windows.Forms.ComboBox
    Public WithEvents clabel_35 As System.Windows.Forms.Label
    Public WithEvents cSelIOBlock As System.Windows.Forms.ComboBox
    Public WithEvents cSelIDBlock As System.Windows.Forms.ComboBox
    Public WithEvents clabel_34 As System.Windows.Forms.Label
    Public WithEvents clabel_36 As System.Windows.Forms.Label
    Public WithEvents chkIncDec As System.Windows.Forms.CheckBox
    Public WithEvents txtIncrValue As System.Windows.Forms.TextBox
    Public WithEvents chkSelect03 As System.Windows.Forms.CheckBox
    Friend WithEvents pAutoRun As System.Windows.Forms.TabPage
    Friend WithEvents cTabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents pBiomax As System.Windows.Forms.TabPage
    Public WithEvents cFrame_02 As System.Windows.Forms.GroupBox
    Public WithEvents cmdConfig As System.Windows.Forms.Button
    Public WithEvents cmdTestLink As System.Windows.Forms.Button
    Public WithEvents cmdHotReset As System.Windows.Forms.Button
    Public WithEvents cmdGetFrwVersion As System.Windows.Forms.Button
    Public WithEvents cmdActivate0 As System.Windows.Forms.Button
    Public WithEvents cmdActivate1 As System.Windows.Forms.Button
    Public WithEvents clear As System.Windows.Forms.Button
    Friend WithEvents pUDP As System.Windows.Forms.TabPage
    Public WithEvents txtTCPAddr As System.Windows.Forms.TextBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents chkDirectMode As System.Windows.Forms.CheckBox
    Public WithEvents cSelBioPort As System.Windows.Forms.ComboBox
    Public WithEvents cSelMode As System.Windows.Forms.ComboBox
    Public WithEvents cLabel_11 As System.Windows.Forms.Label
    Public WithEvents cLabel_12 As System.Windows.Forms.Label
    Public WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents pCOM As System.Windows.Forms.TabPage
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents cmdScanCOM As System.Windows.Forms.Button
    Public WithEvents cSelCOM As System.Windows.Forms.ComboBox
    Public WithEvents cSelBaudRate As System.Windows.Forms.ComboBox
    Friend WithEvents clabel_01 As System.Windows.Forms.Label
    Friend WithEvents clabel_00 As System.Windows.Forms.Label
    Public WithEvents cmdOpenCOM As System.Windows.Forms.Button
    Public WithEvents cmdCloseCOM As System.Windows.Forms.Button
    Friend WithEvents pTCP As System.Windows.Forms.TabPage
    Public WithEvents cmdCloseTCP As System.Windows.Forms.Button
    Public WithEvents cmdOpenTCP As System.Windows.Forms.Button
    Friend WithEvents cTabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents cInfoDLL As System.Windows.Forms.Label
    Public WithEvents Picture4 As System.Windows.Forms.PictureBox
    Public WithEvents Picture3 As System.Windows.Forms.Panel
    Public WithEvents cKimaldi As System.Windows.Forms.Label
    Public WithEvents listInfo As System.Windows.Forms.ListBox
    Public WithEvents cVersion As System.Windows.Forms.Label
    Public WithEvents cLabel_20 As System.Windows.Forms.Label
    Public WithEvents cmdStart As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents cIdioma07 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cIdioma06 As System.Windows.Forms.PictureBox
    Friend WithEvents cIdioma05 As System.Windows.Forms.PictureBox
    Friend WithEvents cIdioma04 As System.Windows.Forms.PictureBox
    Friend WithEvents cIdioma03 As System.Windows.Forms.PictureBox
    Friend WithEvents cIdioma02 As System.Windows.Forms.PictureBox
    Friend WithEvents cIdioma01 As System.Windows.Forms.PictureBox
    Public WithEvents frmBiomax As System.Windows.Forms.GroupBox
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents U_2 As System.Windows.Forms.TextBox
    Friend WithEvents a_1 As System.Windows.Forms.Label
    Friend WithEvents a_2 As System.Windows.Forms.TextBox
    Friend WithEvents a_3 As System.Windows.Forms.Label
    Friend WithEvents a_4 As System.Windows.Forms.Label
    Friend WithEvents a_5 As System.Windows.Forms.TextBox
    Friend WithEvents a_7 As System.Windows.Forms.Label
    Friend WithEvents a_8 As System.Windows.Forms.TextBox
    Friend WithEvents a_9 As System.Windows.Forms.Label
    Friend WithEvents cFrame_01 As System.Windows.Forms.GroupBox
    Friend WithEvents cLabel_13 As System.Windows.Forms.Label
    Friend WithEvents cLabel_14 As System.Windows.Forms.Label
    Friend WithEvents cSelPosKey As System.Windows.Forms.ComboBox
    Friend WithEvents iad As System.Windows.Forms.Label
    Friend WithEvents n_s As System.Windows.Forms.Label
    Friend WithEvents r_2 As System.Windows.Forms.TextBox
    Friend WithEvents s_a As System.Windows.Forms.Label
    Friend WithEvents tr_1 As System.Windows.Forms.Label
    Friend WithEvents tr_2 As System.Windows.Forms.TextBox
    Friend WithEvents tr_3 As System.Windows.Forms.TextBox
    Friend WithEvents tr_4 As System.Windows.Forms.Label
    Friend WithEvents tr_5 As System.Windows.Forms.Label
    Friend WithEvents u_1 As System.Windows.Forms.Label
    Friend WithEvents u_3 As System.Windows.Forms.TextBox
    Friend WithEvents u_4 As System.Windows.Forms.Label
    Friend WithEvents u_5 As System.Windows.Forms.Label
    Public WithEvents cBravero As System.Windows.Forms.Label

    Friend WithEvents a_6 As System.Windows.Forms.TextBox
    Public WithEvents eValKey As System.Windows.Forms.TextBox
    Friend WithEvents txtsalval As System.Windows.Forms.TextBox
    Public WithEvents cWriteKey As System.Windows.Forms.Button
End Class
