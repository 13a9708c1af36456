Partial Class Form2
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.TabControl = New System.Windows.Forms.TabControl()
        Me.tpSpeed_ETA = New System.Windows.Forms.TabPage()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.nmSlip = New System.Windows.Forms.NumericUpDown()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.lblTTG_SPSE = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblSlipAct = New System.Windows.Forms.Label()
        Me.lblSpeedAct = New System.Windows.Forms.Label()
        Me.cbNextWP = New System.Windows.Forms.ComboBox()
        Me.lblActUTC = New System.Windows.Forms.Label()
        Me.cbWPs = New System.Windows.Forms.ComboBox()
        Me.lblDistToNextWP = New System.Windows.Forms.Label()
        Me.lblToWP = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.lblSuggSpeed = New System.Windows.Forms.Label()
        Me.picActETA_form = New System.Windows.Forms.PictureBox()
        Me.lbl_Act_ETA = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.lblLON = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.lblTimeToDest = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.lblSOG_Actual = New System.Windows.Forms.Label()
        Me.lblRemainDist = New System.Windows.Forms.Label()
        Me.lblROT_ETA = New System.Windows.Forms.Label()
        Me.lblHDG_Act = New System.Windows.Forms.Label()
        Me.lblLAT = New System.Windows.Forms.Label()
        Me.lblCOG_Act = New System.Windows.Forms.Label()
        Me.picStart = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblAdvanc = New System.Windows.Forms.Label()
        Me.lblRetard = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.tbTZArr = New System.Windows.Forms.TextBox()
        Me.tbPropellerPitch = New System.Windows.Forms.TextBox()
        Me.tbTZDep = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtpArr = New System.Windows.Forms.DateTimePicker()
        Me.lblArrUTC = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.lblDepUTC = New System.Windows.Forms.Label()
        Me.lnkNow = New System.Windows.Forms.LinkLabel()
        Me.gbReqSpeedAndRPM = New System.Windows.Forms.GroupBox()
        Me.lblReqRPM = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pictNotExp = New System.Windows.Forms.PictureBox()
        Me.lblSpeedExSE = New System.Windows.Forms.Label()
        Me.pictExpand = New System.Windows.Forms.PictureBox()
        Me.lblReqSpeed = New System.Windows.Forms.Label()
        Me.gbCalcETA = New System.Windows.Forms.GroupBox()
        Me.Speed_in_calc = New System.Windows.Forms.NumericUpDown()
        Me.lblSOG_ETA = New System.Windows.Forms.Label()
        Me.lblMinRPM = New System.Windows.Forms.Label()
        Me.lblMaxRPM = New System.Windows.Forms.Label()
        Me.lblRPM = New System.Windows.Forms.Label()
        Me.trackRPM = New System.Windows.Forms.TrackBar()
        Me.lblETA_UTC = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.lblETA = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblTTG = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.dtpDep = New System.Windows.Forms.DateTimePicker()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.tbDist = New System.Windows.Forms.TextBox()
        Me.tbRoot = New System.Windows.Forms.TabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.tbFromTo = New System.Windows.Forms.TextBox()
        Me.btnImportFromECDIS = New System.Windows.Forms.Button()
        Me.rtbECDIS_Plan = New System.Windows.Forms.RichTextBox()
        Me.dgrRoute = New System.Windows.Forms.DataGridView()
        Me.tbpGPS = New System.Windows.Forms.TabPage()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.picHideList = New System.Windows.Forms.PictureBox()
        Me.picShowList = New System.Windows.Forms.PictureBox()
        Me.chkCheckSum = New System.Windows.Forms.CheckBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.gbGPSData = New System.Windows.Forms.GroupBox()
        Me.lblDest = New System.Windows.Forms.Label()
        Me.lblVesselName = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.lblMMSI = New System.Windows.Forms.Label()
        Me.lblHDG = New System.Windows.Forms.Label()
        Me.lblROT = New System.Windows.Forms.Label()
        Me.lblCOG = New System.Windows.Forms.Label()
        Me.lblSOG = New System.Windows.Forms.Label()
        Me.lblLongitude = New System.Windows.Forms.Label()
        Me.lblLatitude = New System.Windows.Forms.Label()
        Me.lblHDGE = New System.Windows.Forms.Label()
        Me.lblROTE = New System.Windows.Forms.Label()
        Me.lblMMSIE = New System.Windows.Forms.Label()
        Me.lblPosAcc = New System.Windows.Forms.Label()
        Me.lblNavStatus = New System.Windows.Forms.Label()
        Me.lblCOGE = New System.Windows.Forms.Label()
        Me.lblLatitudeE = New System.Windows.Forms.Label()
        Me.lblSOGE = New System.Windows.Forms.Label()
        Me.lblLongitudeE = New System.Windows.Forms.Label()
        Me.lblOpenInfo = New System.Windows.Forms.Label()
        Me.gbPortSettings = New System.Windows.Forms.GroupBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.tbReadTimeOut = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.cbHandsShake = New System.Windows.Forms.ComboBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.cbStopBits = New System.Windows.Forms.ComboBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.cbParity = New System.Windows.Forms.ComboBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.cbBoudRate = New System.Windows.Forms.ComboBox()
        Me.tbDataBits = New System.Windows.Forms.TextBox()
        Me.cbPortNames = New System.Windows.Forms.ComboBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.cmdOpenClosePort = New System.Windows.Forms.Button()
        Me.lbl_UTC = New System.Windows.Forms.Label()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.lblDevice = New System.Windows.Forms.Label()
        Me.lblReciveData = New System.Windows.Forms.Label()
        Me.tbConsum = New System.Windows.Forms.TabPage()
        Me.tbSubConsum = New System.Windows.Forms.TabControl()
        Me.tbSubSett = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.trbSlipRef = New System.Windows.Forms.TrackBar()
        Me.lblSlipRef = New System.Windows.Forms.Label()
        Me.cbOther = New System.Windows.Forms.GroupBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.tbNetSpecEn_5 = New System.Windows.Forms.TextBox()
        Me.tbSfoc_5 = New System.Windows.Forms.TextBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.gbLNG = New System.Windows.Forms.GroupBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.tbNetSpecEn_4 = New System.Windows.Forms.TextBox()
        Me.tbSfoc_4 = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.gbMGO = New System.Windows.Forms.GroupBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.tbNetSpecEn_3 = New System.Windows.Forms.TextBox()
        Me.tbSfoc_3 = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.gbLFO = New System.Windows.Forms.GroupBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.tbNetSpecEn_1 = New System.Windows.Forms.TextBox()
        Me.tbSfoc_1 = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.gbULSFO = New System.Windows.Forms.GroupBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.tbNetSpecEn_2 = New System.Windows.Forms.TextBox()
        Me.tbSfoc_2 = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.gbEngine = New System.Windows.Forms.GroupBox()
        Me.nmMaxRPM = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.tbMCR = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.tbSubMetod1 = New System.Windows.Forms.TabPage()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.dgrConsump = New System.Windows.Forms.DataGridView()
        Me.FO = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.RPM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Power = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Act_power = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cons_mt_Hr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TimePeriod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Total_Cons = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgrTotalCons = New System.Windows.Forms.DataGridView()
        Me.FO_Total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalCons = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblTotalComs = New System.Windows.Forms.Label()
        Me.tbExpected_2 = New System.Windows.Forms.TabPage()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.dgrConsum_2 = New System.Windows.Forms.DataGridView()
        Me.colFO_2 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colSpeed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRPM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPower_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colActPower_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colConsHr_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPeriod_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colConsPeriod_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgrTotalCons_2 = New System.Windows.Forms.DataGridView()
        Me.FO_Total_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalCons_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.tpDistance = New System.Windows.Forms.TabPage()
        Me.lnkNextPoint = New System.Windows.Forms.LinkLabel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.gbDistNM = New System.Windows.Forms.GroupBox()
        Me.lblDistanceNM_Distance = New System.Windows.Forms.Label()
        Me.gbCourse = New System.Windows.Forms.GroupBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.gbEndPoint = New System.Windows.Forms.GroupBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.MaskedTextBox3 = New System.Windows.Forms.MaskedTextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.MaskedTextBox4 = New System.Windows.Forms.MaskedTextBox()
        Me.gbStartPoint = New System.Windows.Forms.GroupBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.MaskedTextBox2 = New System.Windows.Forms.MaskedTextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.MaskedTextBox1 = New System.Windows.Forms.MaskedTextBox()
        Me.tbAverage = New System.Windows.Forms.TabPage()
        Me.dgAverage = New System.Windows.Forms.DataGridView()
        Me.clmTimePeriod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmRPM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmPower = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clmP1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.CopyToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PasteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnInsert = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.btnDElete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tpDate = New System.Windows.Forms.TabPage()
        Me.gbDifferenceDates = New System.Windows.Forms.GroupBox()
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lblYMd_Result = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.lblTotalMin = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblTotalDays = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblTotalHrs = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblDmD_Result = New System.Windows.Forms.Label()
        Me.dtmDate2 = New System.Windows.Forms.DateTimePicker()
        Me.dtmDate1 = New System.Windows.Forms.DateTimePicker()
        Me.gbAddOrSubstractDHM = New System.Windows.Forms.GroupBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbDplTmonth = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbDplTsec = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.tbDplTDays = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.lblResultDT = New System.Windows.Forms.Label()
        Me.btnSign = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.tbDplTmin = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tbDplTHrs = New System.Windows.Forms.TextBox()
        Me.dtmDatePlusTime = New System.Windows.Forms.DateTimePicker()
        Me.tbTimer = New System.Windows.Forms.TabPage()
        Me.gbStopWatch = New System.Windows.Forms.GroupBox()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.btnStartStop_Impulse = New System.Windows.Forms.Button()
        Me.btnFinish = New System.Windows.Forms.Button()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.colNo = New System.Windows.Forms.ColumnHeader()
        Me.colFinish = New System.Windows.Forms.ColumnHeader()
        Me.colDelay = New System.Windows.Forms.ColumnHeader()
        Me.btnStartWatch = New System.Windows.Forms.Button()
        Me.gbTimer = New System.Windows.Forms.GroupBox()
        Me.picStopReset = New System.Windows.Forms.PictureBox()
        Me.picPause = New System.Windows.Forms.PictureBox()
        Me.picPlay = New System.Windows.Forms.PictureBox()
        Me.lblRemainTime = New System.Windows.Forms.Label()
        Me.chkRepeat = New System.Windows.Forms.CheckBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.UDHours = New System.Windows.Forms.NumericUpDown()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.UDMinutes = New System.Windows.Forms.NumericUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.UDSeconds = New System.Windows.Forms.NumericUpDown()
        Me.lblEnd = New System.Windows.Forms.Label()
        Me.lblStart = New System.Windows.Forms.Label()
        Me.gbCalcSlip = New System.Windows.Forms.GroupBox()
        Me.lblEngDist = New System.Windows.Forms.Label()
        Me.lblSlip_2 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.tbTotal_RPM = New System.Windows.Forms.TextBox()
        Me.tbNavDist = New System.Windows.Forms.TextBox()
        Me.gbPassSlip = New System.Windows.Forms.GroupBox()
        Me.dgShipsList = New System.Windows.Forms.DataGridView()
        Me.clMMSI = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clShipName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clCOG = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clSOG = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblCalcSlip = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.tbRPM = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.tbSpeed = New System.Windows.Forms.TextBox()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnMinimize = New System.Windows.Forms.Button()
        Me.dsAverage = New System.Data.DataSet()
        Me.tblAverage = New System.Data.DataTable()
        Me.clmTTime = New System.Data.DataColumn()
        Me.clm_RPM = New System.Data.DataColumn()
        Me.clm_Power = New System.Data.DataColumn()
        Me.clm_P1 = New System.Data.DataColumn()
        Me.clm_P2 = New System.Data.DataColumn()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.timerUtcNow = New System.Windows.Forms.Timer(Me.components)
        Me.DataSet1 = New System.Data.DataSet()
        Me.DataTable1 = New System.Data.DataTable()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.DataColumn2 = New System.Data.DataColumn()
        Me.DataColumn3 = New System.Data.DataColumn()
        Me.DataColumn4 = New System.Data.DataColumn()
        Me.DataColumn5 = New System.Data.DataColumn()
        Me.DataColumn6 = New System.Data.DataColumn()
        Me.DataColumn7 = New System.Data.DataColumn()
        Me.DataColumn8 = New System.Data.DataColumn()
        Me.DataColumn9 = New System.Data.DataColumn()
        Me.DataColumn10 = New System.Data.DataColumn()
        Me.DataColumn11 = New System.Data.DataColumn()
        Me.DataColumn12 = New System.Data.DataColumn()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.dsPowerCorr = New System.Data.DataSet()
        Me.DataTable2 = New System.Data.DataTable()
        Me.DataColumn15 = New System.Data.DataColumn()
        Me.DataColumn16 = New System.Data.DataColumn()
        Me.DataColumn18 = New System.Data.DataColumn()
        Me.DataColumn20 = New System.Data.DataColumn()
        Me.DataColumn22 = New System.Data.DataColumn()
        Me.DataColumn24 = New System.Data.DataColumn()
        Me.DataColumn26 = New System.Data.DataColumn()
        Me.DataColumn28 = New System.Data.DataColumn()
        Me.DataColumn13 = New System.Data.DataColumn()
        Me.DataColumn14 = New System.Data.DataColumn()
        Me.DataColumn17 = New System.Data.DataColumn()
        Me.DataColumn19 = New System.Data.DataColumn()
        Me.DataColumn21 = New System.Data.DataColumn()
        Me.TabControl.SuspendLayout()
        Me.tpSpeed_ETA.SuspendLayout()
        CType(Me.nmSlip, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.picActETA_form, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbReqSpeedAndRPM.SuspendLayout()
        CType(Me.pictNotExp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictExpand, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbCalcETA.SuspendLayout()
        CType(Me.Speed_in_calc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trackRPM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbRoot.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.dgrRoute, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpGPS.SuspendLayout()
        CType(Me.picHideList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picShowList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbGPSData.SuspendLayout()
        Me.gbPortSettings.SuspendLayout()
        Me.tbConsum.SuspendLayout()
        Me.tbSubConsum.SuspendLayout()
        Me.tbSubSett.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.trbSlipRef, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cbOther.SuspendLayout()
        Me.gbLNG.SuspendLayout()
        Me.gbMGO.SuspendLayout()
        Me.gbLFO.SuspendLayout()
        Me.gbULSFO.SuspendLayout()
        Me.gbEngine.SuspendLayout()
        CType(Me.nmMaxRPM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbSubMetod1.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.dgrConsump, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgrTotalCons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbExpected_2.SuspendLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        CType(Me.dgrConsum_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgrTotalCons_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpDistance.SuspendLayout()
        Me.gbDistNM.SuspendLayout()
        Me.gbCourse.SuspendLayout()
        Me.gbEndPoint.SuspendLayout()
        Me.gbStartPoint.SuspendLayout()
        Me.tbAverage.SuspendLayout()
        CType(Me.dgAverage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.tpDate.SuspendLayout()
        Me.gbDifferenceDates.SuspendLayout()
        Me.gbAddOrSubstractDHM.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbTimer.SuspendLayout()
        Me.gbStopWatch.SuspendLayout()
        Me.gbTimer.SuspendLayout()
        CType(Me.picStopReset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPause, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPlay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UDHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UDMinutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UDSeconds, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbCalcSlip.SuspendLayout()
        Me.gbPassSlip.SuspendLayout()
        CType(Me.dgShipsList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsAverage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblAverage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsPowerCorr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl
        '
        Me.TabControl.Controls.Add(Me.tpSpeed_ETA)
        Me.TabControl.Controls.Add(Me.tbRoot)
        Me.TabControl.Controls.Add(Me.tbpGPS)
        Me.TabControl.Controls.Add(Me.tbConsum)
        Me.TabControl.Controls.Add(Me.tpDistance)
        Me.TabControl.Controls.Add(Me.tbAverage)
        Me.TabControl.Controls.Add(Me.tpDate)
        Me.TabControl.Controls.Add(Me.tbTimer)
        Me.TabControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TabControl.Location = New System.Drawing.Point(0, 50)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.Padding = New System.Drawing.Point(3, 3)
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.Size = New System.Drawing.Size(717, 451)
        Me.TabControl.TabIndex = 100
        '
        'tpSpeed_ETA
        '
        Me.tpSpeed_ETA.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.tpSpeed_ETA.Controls.Add(Me.Label63)
        Me.tpSpeed_ETA.Controls.Add(Me.nmSlip)
        Me.tpSpeed_ETA.Controls.Add(Me.Label43)
        Me.tpSpeed_ETA.Controls.Add(Me.lblTTG_SPSE)
        Me.tpSpeed_ETA.Controls.Add(Me.GroupBox1)
        Me.tpSpeed_ETA.Controls.Add(Me.Label4)
        Me.tpSpeed_ETA.Controls.Add(Me.lblAdvanc)
        Me.tpSpeed_ETA.Controls.Add(Me.lblRetard)
        Me.tpSpeed_ETA.Controls.Add(Me.Label6)
        Me.tpSpeed_ETA.Controls.Add(Me.Label47)
        Me.tpSpeed_ETA.Controls.Add(Me.tbTZArr)
        Me.tpSpeed_ETA.Controls.Add(Me.tbPropellerPitch)
        Me.tpSpeed_ETA.Controls.Add(Me.tbTZDep)
        Me.tpSpeed_ETA.Controls.Add(Me.Label3)
        Me.tpSpeed_ETA.Controls.Add(Me.dtpArr)
        Me.tpSpeed_ETA.Controls.Add(Me.lblArrUTC)
        Me.tpSpeed_ETA.Controls.Add(Me.Label39)
        Me.tpSpeed_ETA.Controls.Add(Me.lblDepUTC)
        Me.tpSpeed_ETA.Controls.Add(Me.lnkNow)
        Me.tpSpeed_ETA.Controls.Add(Me.gbReqSpeedAndRPM)
        Me.tpSpeed_ETA.Controls.Add(Me.gbCalcETA)
        Me.tpSpeed_ETA.Controls.Add(Me.Label38)
        Me.tpSpeed_ETA.Controls.Add(Me.dtpDep)
        Me.tpSpeed_ETA.Controls.Add(Me.Label32)
        Me.tpSpeed_ETA.Controls.Add(Me.tbDist)
        Me.tpSpeed_ETA.Location = New System.Drawing.Point(4, 29)
        Me.tpSpeed_ETA.Name = "tpSpeed_ETA"
        Me.tpSpeed_ETA.Padding = New System.Windows.Forms.Padding(3)
        Me.tpSpeed_ETA.Size = New System.Drawing.Size(709, 418)
        Me.tpSpeed_ETA.TabIndex = 6
        Me.tpSpeed_ETA.Text = "Speed/ETA "
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label63.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label63.Location = New System.Drawing.Point(21, 12)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(59, 17)
        Me.Label63.TabIndex = 131
        Me.Label63.Text = "Label63"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nmSlip
        '
        Me.nmSlip.BackColor = System.Drawing.Color.White
        Me.nmSlip.DecimalPlaces = 1
        Me.nmSlip.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.nmSlip.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nmSlip.Location = New System.Drawing.Point(248, 282)
        Me.nmSlip.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nmSlip.Name = "nmSlip"
        Me.nmSlip.Size = New System.Drawing.Size(68, 28)
        Me.nmSlip.TabIndex = 132
        Me.nmSlip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nmSlip.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label43.Location = New System.Drawing.Point(8, 284)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(53, 24)
        Me.Label43.TabIndex = 128
        Me.Label43.Text = "TTG:"
        Me.ToolTip1.SetToolTip(Me.Label43, "TTG=Arr Time(UTC)-Dep Time(UTC)")
        '
        'lblTTG_SPSE
        '
        Me.lblTTG_SPSE.AutoSize = True
        Me.lblTTG_SPSE.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblTTG_SPSE.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblTTG_SPSE.ForeColor = System.Drawing.Color.Green
        Me.lblTTG_SPSE.Location = New System.Drawing.Point(67, 279)
        Me.lblTTG_SPSE.Name = "lblTTG_SPSE"
        Me.lblTTG_SPSE.Size = New System.Drawing.Size(0, 29)
        Me.lblTTG_SPSE.TabIndex = 126
        Me.lblTTG_SPSE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblTTG_SPSE, "Running Hours")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblSlipAct)
        Me.GroupBox1.Controls.Add(Me.lblSpeedAct)
        Me.GroupBox1.Controls.Add(Me.cbNextWP)
        Me.GroupBox1.Controls.Add(Me.lblActUTC)
        Me.GroupBox1.Controls.Add(Me.cbWPs)
        Me.GroupBox1.Controls.Add(Me.lblDistToNextWP)
        Me.GroupBox1.Controls.Add(Me.lblToWP)
        Me.GroupBox1.Controls.Add(Me.Label62)
        Me.GroupBox1.Controls.Add(Me.Label60)
        Me.GroupBox1.Controls.Add(Me.lblSuggSpeed)
        Me.GroupBox1.Controls.Add(Me.picActETA_form)
        Me.GroupBox1.Controls.Add(Me.lbl_Act_ETA)
        Me.GroupBox1.Controls.Add(Me.Label58)
        Me.GroupBox1.Controls.Add(Me.Label59)
        Me.GroupBox1.Controls.Add(Me.lblLON)
        Me.GroupBox1.Controls.Add(Me.Label45)
        Me.GroupBox1.Controls.Add(Me.lblTimeToDest)
        Me.GroupBox1.Controls.Add(Me.Label37)
        Me.GroupBox1.Controls.Add(Me.lblSOG_Actual)
        Me.GroupBox1.Controls.Add(Me.lblRemainDist)
        Me.GroupBox1.Controls.Add(Me.lblROT_ETA)
        Me.GroupBox1.Controls.Add(Me.lblHDG_Act)
        Me.GroupBox1.Controls.Add(Me.lblLAT)
        Me.GroupBox1.Controls.Add(Me.lblCOG_Act)
        Me.GroupBox1.Controls.Add(Me.picStart)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GroupBox1.Location = New System.Drawing.Point(327, 184)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(372, 228)
        Me.GroupBox1.TabIndex = 125
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Actual:"
        '
        'lblSlipAct
        '
        Me.lblSlipAct.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblSlipAct.Location = New System.Drawing.Point(281, 30)
        Me.lblSlipAct.Name = "lblSlipAct"
        Me.lblSlipAct.Size = New System.Drawing.Size(51, 20)
        Me.lblSlipAct.TabIndex = 152
        Me.lblSlipAct.Text = "00.0"
        Me.lblSlipAct.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSpeedAct
        '
        Me.lblSpeedAct.AutoSize = True
        Me.lblSpeedAct.Location = New System.Drawing.Point(154, 30)
        Me.lblSpeedAct.Name = "lblSpeedAct"
        Me.lblSpeedAct.Size = New System.Drawing.Size(18, 20)
        Me.lblSpeedAct.TabIndex = 151
        Me.lblSpeedAct.Text = "0"
        '
        'cbNextWP
        '
        Me.cbNextWP.BackColor = System.Drawing.SystemColors.Menu
        Me.cbNextWP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbNextWP.DropDownWidth = 60
        Me.cbNextWP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbNextWP.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.cbNextWP.FormattingEnabled = True
        Me.cbNextWP.IntegralHeight = False
        Me.cbNextWP.Location = New System.Drawing.Point(85, 83)
        Me.cbNextWP.MaxDropDownItems = 6
        Me.cbNextWP.Name = "cbNextWP"
        Me.cbNextWP.Size = New System.Drawing.Size(62, 24)
        Me.cbNextWP.TabIndex = 150
        '
        'lblActUTC
        '
        Me.lblActUTC.AutoSize = True
        Me.lblActUTC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblActUTC.Location = New System.Drawing.Point(161, 0)
        Me.lblActUTC.Name = "lblActUTC"
        Me.lblActUTC.Size = New System.Drawing.Size(0, 18)
        Me.lblActUTC.TabIndex = 149
        '
        'cbWPs
        '
        Me.cbWPs.BackColor = System.Drawing.SystemColors.Menu
        Me.cbWPs.DropDownWidth = 60
        Me.cbWPs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbWPs.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.cbWPs.ForeColor = System.Drawing.Color.Green
        Me.cbWPs.FormattingEnabled = True
        Me.cbWPs.IntegralHeight = False
        Me.cbWPs.ItemHeight = 16
        Me.cbWPs.Location = New System.Drawing.Point(85, 54)
        Me.cbWPs.MaxDropDownItems = 6
        Me.cbWPs.Name = "cbWPs"
        Me.cbWPs.Size = New System.Drawing.Size(62, 24)
        Me.cbWPs.TabIndex = 148
        '
        'lblDistToNextWP
        '
        Me.lblDistToNextWP.AutoSize = True
        Me.lblDistToNextWP.Location = New System.Drawing.Point(154, 85)
        Me.lblDistToNextWP.Name = "lblDistToNextWP"
        Me.lblDistToNextWP.Size = New System.Drawing.Size(18, 20)
        Me.lblDistToNextWP.TabIndex = 146
        Me.lblDistToNextWP.Text = "0"
        Me.lblDistToNextWP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblToWP
        '
        Me.lblToWP.AutoSize = True
        Me.lblToWP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblToWP.Location = New System.Drawing.Point(8, 85)
        Me.lblToWP.Name = "lblToWP"
        Me.lblToWP.Size = New System.Drawing.Size(75, 20)
        Me.lblToWP.TabIndex = 145
        Me.lblToWP.Text = "Next WP"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(338, 31)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(24, 20)
        Me.Label62.TabIndex = 144
        Me.Label62.Text = "%"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label60.Location = New System.Drawing.Point(242, 30)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(42, 20)
        Me.Label60.TabIndex = 141
        Me.Label60.Text = "Slip:"
        '
        'lblSuggSpeed
        '
        Me.lblSuggSpeed.AutoSize = True
        Me.lblSuggSpeed.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSuggSpeed.Location = New System.Drawing.Point(154, 167)
        Me.lblSuggSpeed.Name = "lblSuggSpeed"
        Me.lblSuggSpeed.Size = New System.Drawing.Size(27, 20)
        Me.lblSuggSpeed.TabIndex = 140
        Me.lblSuggSpeed.Text = "00"
        Me.lblSuggSpeed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picActETA_form
        '
        Me.picActETA_form.Image = CType(resources.GetObject("picActETA_form.Image"), System.Drawing.Image)
        Me.picActETA_form.Location = New System.Drawing.Point(349, 3)
        Me.picActETA_form.Name = "picActETA_form"
        Me.picActETA_form.Size = New System.Drawing.Size(16, 16)
        Me.picActETA_form.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picActETA_form.TabIndex = 124
        Me.picActETA_form.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picActETA_form, "Show small form")
        '
        'lbl_Act_ETA
        '
        Me.lbl_Act_ETA.AutoSize = True
        Me.lbl_Act_ETA.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lbl_Act_ETA.ForeColor = System.Drawing.Color.Green
        Me.lbl_Act_ETA.Location = New System.Drawing.Point(154, 140)
        Me.lbl_Act_ETA.Name = "lbl_Act_ETA"
        Me.lbl_Act_ETA.Size = New System.Drawing.Size(18, 20)
        Me.lbl_Act_ETA.TabIndex = 139
        Me.lbl_Act_ETA.Text = "0"
        Me.lbl_Act_ETA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label58.Location = New System.Drawing.Point(8, 167)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(108, 20)
        Me.Label58.TabIndex = 138
        Me.Label58.Text = "Sugg. Speed:"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label59.Location = New System.Drawing.Point(8, 140)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(97, 20)
        Me.Label59.TabIndex = 137
        Me.Label59.Text = "ETA (UTC):"
        '
        'lblLON
        '
        Me.lblLON.AutoSize = True
        Me.lblLON.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblLON.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblLON.Location = New System.Drawing.Point(246, 198)
        Me.lblLON.Name = "lblLON"
        Me.lblLON.Size = New System.Drawing.Size(21, 20)
        Me.lblLON.TabIndex = 127
        Me.lblLON.Text = "..."
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(8, 112)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(107, 20)
        Me.Label45.TabIndex = 136
        Me.Label45.Text = "Time to dest:"
        '
        'lblTimeToDest
        '
        Me.lblTimeToDest.AutoSize = True
        Me.lblTimeToDest.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblTimeToDest.Location = New System.Drawing.Point(154, 110)
        Me.lblTimeToDest.Name = "lblTimeToDest"
        Me.lblTimeToDest.Size = New System.Drawing.Size(18, 20)
        Me.lblTimeToDest.TabIndex = 135
        Me.lblTimeToDest.Text = "0"
        Me.lblTimeToDest.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(8, 56)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(64, 20)
        Me.Label37.TabIndex = 134
        Me.Label37.Text = "DTG to"
        '
        'lblSOG_Actual
        '
        Me.lblSOG_Actual.AutoSize = True
        Me.lblSOG_Actual.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSOG_Actual.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSOG_Actual.Location = New System.Drawing.Point(8, 30)
        Me.lblSOG_Actual.Name = "lblSOG_Actual"
        Me.lblSOG_Actual.Size = New System.Drawing.Size(75, 20)
        Me.lblSOG_Actual.TabIndex = 132
        Me.lblSOG_Actual.Text = "SOG (...)"
        '
        'lblRemainDist
        '
        Me.lblRemainDist.AutoSize = True
        Me.lblRemainDist.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblRemainDist.ForeColor = System.Drawing.Color.Blue
        Me.lblRemainDist.Location = New System.Drawing.Point(154, 56)
        Me.lblRemainDist.Name = "lblRemainDist"
        Me.lblRemainDist.Size = New System.Drawing.Size(18, 20)
        Me.lblRemainDist.TabIndex = 131
        Me.lblRemainDist.Text = "0"
        Me.lblRemainDist.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblROT_ETA
        '
        Me.lblROT_ETA.AutoSize = True
        Me.lblROT_ETA.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblROT_ETA.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblROT_ETA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblROT_ETA.Location = New System.Drawing.Point(9, 201)
        Me.lblROT_ETA.Name = "lblROT_ETA"
        Me.lblROT_ETA.Size = New System.Drawing.Size(20, 17)
        Me.lblROT_ETA.TabIndex = 130
        Me.lblROT_ETA.Text = "..."
        '
        'lblHDG_Act
        '
        Me.lblHDG_Act.AutoSize = True
        Me.lblHDG_Act.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblHDG_Act.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblHDG_Act.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHDG_Act.Location = New System.Drawing.Point(279, 88)
        Me.lblHDG_Act.Name = "lblHDG_Act"
        Me.lblHDG_Act.Size = New System.Drawing.Size(20, 17)
        Me.lblHDG_Act.TabIndex = 129
        Me.lblHDG_Act.Text = "..."
        Me.lblHDG_Act.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLAT
        '
        Me.lblLAT.AutoSize = True
        Me.lblLAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblLAT.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblLAT.Location = New System.Drawing.Point(246, 167)
        Me.lblLAT.Name = "lblLAT"
        Me.lblLAT.Size = New System.Drawing.Size(21, 20)
        Me.lblLAT.TabIndex = 126
        Me.lblLAT.Text = "..."
        '
        'lblCOG_Act
        '
        Me.lblCOG_Act.AutoSize = True
        Me.lblCOG_Act.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblCOG_Act.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblCOG_Act.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCOG_Act.Location = New System.Drawing.Point(279, 59)
        Me.lblCOG_Act.Name = "lblCOG_Act"
        Me.lblCOG_Act.Size = New System.Drawing.Size(20, 17)
        Me.lblCOG_Act.TabIndex = 128
        Me.lblCOG_Act.Text = "..."
        Me.lblCOG_Act.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picStart
        '
        Me.picStart.BackgroundImage = CType(resources.GetObject("picStart.BackgroundImage"), System.Drawing.Image)
        Me.picStart.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picStart.Enabled = False
        Me.picStart.Location = New System.Drawing.Point(126, 3)
        Me.picStart.Name = "picStart"
        Me.picStart.Size = New System.Drawing.Size(16, 16)
        Me.picStart.TabIndex = 107
        Me.picStart.TabStop = False
        Me.picStart.Visible = False
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(258, 262)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 17)
        Me.Label4.TabIndex = 100
        Me.Label4.Text = "Slip %"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label4, "Supposed Slip")
        '
        'lblAdvanc
        '
        Me.lblAdvanc.AutoSize = True
        Me.lblAdvanc.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblAdvanc.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.lblAdvanc.Location = New System.Drawing.Point(215, 200)
        Me.lblAdvanc.Name = "lblAdvanc"
        Me.lblAdvanc.Size = New System.Drawing.Size(63, 17)
        Me.lblAdvanc.TabIndex = 49
        Me.lblAdvanc.Text = "Advance"
        '
        'lblRetard
        '
        Me.lblRetard.AutoSize = True
        Me.lblRetard.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblRetard.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.lblRetard.Location = New System.Drawing.Point(215, 177)
        Me.lblRetard.Name = "lblRetard"
        Me.lblRetard.Size = New System.Drawing.Size(51, 17)
        Me.lblRetard.TabIndex = 48
        Me.lblRetard.Text = "Retard"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label6.Location = New System.Drawing.Point(207, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(21, 18)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "m"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label47.Location = New System.Drawing.Point(230, 89)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(29, 17)
        Me.Label47.TabIndex = 110
        Me.Label47.Text = "NM"
        '
        'tbTZArr
        '
        Me.tbTZArr.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tbTZArr.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "TimeZoneArr", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tbTZArr.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.tbTZArr.Location = New System.Drawing.Point(6, 221)
        Me.tbTZArr.Name = "tbTZArr"
        Me.tbTZArr.Size = New System.Drawing.Size(48, 28)
        Me.tbTZArr.TabIndex = 3
        Me.tbTZArr.Text = My.MySettings.Default.TimeZoneArr
        Me.tbTZArr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.tbTZArr, "Arr. Time Zone")
        '
        'tbPropellerPitch
        '
        Me.tbPropellerPitch.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tbPropellerPitch.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "PropellerPitch", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tbPropellerPitch.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.tbPropellerPitch.Location = New System.Drawing.Point(122, 43)
        Me.tbPropellerPitch.Name = "tbPropellerPitch"
        Me.tbPropellerPitch.Size = New System.Drawing.Size(75, 28)
        Me.tbPropellerPitch.TabIndex = 100
        Me.tbPropellerPitch.TabStop = False
        Me.tbPropellerPitch.Text = My.MySettings.Default.PropellerPitch
        Me.tbPropellerPitch.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.tbPropellerPitch, "Propeller pitch")
        '
        'tbTZDep
        '
        Me.tbTZDep.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tbTZDep.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "TimeZoneDep", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tbTZDep.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.tbTZDep.Location = New System.Drawing.Point(6, 146)
        Me.tbTZDep.Name = "tbTZDep"
        Me.tbTZDep.Size = New System.Drawing.Size(48, 28)
        Me.tbTZDep.TabIndex = 2
        Me.tbTZDep.Text = My.MySettings.Default.TimeZoneDep
        Me.tbTZDep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.tbTZDep, "Dep. Time Zone")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label3.Location = New System.Drawing.Point(21, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(102, 18)
        Me.Label3.TabIndex = 100
        Me.Label3.Text = "Propeller pitch"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dtpArr
        '
        Me.dtpArr.CustomFormat = """dd MMM  yyyy"" + ""   "" + ""HH:mm"""
        Me.dtpArr.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "DTMArr_SE", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.dtpArr.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.dtpArr.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpArr.Location = New System.Drawing.Point(60, 221)
        Me.dtpArr.Name = "dtpArr"
        Me.dtpArr.Size = New System.Drawing.Size(256, 28)
        Me.dtpArr.TabIndex = 4
        Me.dtpArr.Value = My.MySettings.Default.DTMArr_SE
        '
        'lblArrUTC
        '
        Me.lblArrUTC.AutoSize = True
        Me.lblArrUTC.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblArrUTC.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblArrUTC.Location = New System.Drawing.Point(14, 252)
        Me.lblArrUTC.Name = "lblArrUTC"
        InitializeSpeedEtaRouteGpsLayout()
        InitializeConsumptionDistanceLayout()
        InitializeAverageDateTimerSlipLayout()
        InitializeShipsListAndDataSetsLayout()
    End Sub

End Class
