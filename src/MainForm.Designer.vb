Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents tabMaster As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents mnuFile As ToolStripMenuItem
    Friend WithEvents mnuNew As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents mnuOpen As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents mnuSave As ToolStripMenuItem
    Friend WithEvents mnuSaveAs As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents mnuEmail As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents mnuRecentFile As ToolStripMenuItem
    Friend WithEvents mnuRecentFile1 As ToolStripMenuItem
    Friend WithEvents mnuRecentFile2 As ToolStripMenuItem
    Friend WithEvents mnuRecentFile3 As ToolStripMenuItem
    Friend WithEvents mnuRecentFile4 As ToolStripMenuItem
    Friend WithEvents mnuRecentFile5 As ToolStripMenuItem
    Friend WithEvents mnuRecentFile6 As ToolStripMenuItem
    Friend WithEvents mnuRecentFile7 As ToolStripMenuItem
    Friend WithEvents mnuRecentFile8 As ToolStripMenuItem
    Friend WithEvents mnuRecentFile9 As ToolStripMenuItem
    Friend WithEvents mnuRecentPlaces As ToolStripMenuItem
    Friend WithEvents mnuRecentPlace1 As ToolStripMenuItem
    Friend WithEvents mnuRecentPlace2 As ToolStripMenuItem
    Friend WithEvents mnuRecentPlace3 As ToolStripMenuItem
    Friend WithEvents mnuRecentPlace4 As ToolStripMenuItem
    Friend WithEvents mnuRecentPlace5 As ToolStripMenuItem
    Friend WithEvents mnuRecentPlace6 As ToolStripMenuItem
    Friend WithEvents mnuRecentPlace7 As ToolStripMenuItem
    Friend WithEvents mnuRecentPlace8 As ToolStripMenuItem
    Friend WithEvents mnuRecentPlace9 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents mnuExit As ToolStripMenuItem
    Friend WithEvents mnuEdit As ToolStripMenuItem
    Friend WithEvents mnuCut As ToolStripMenuItem

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.tabMaster = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AutomaticUpdater1 = New wyDay.Controls.AutomaticUpdater()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtQoute = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtPackager = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCustomer = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtProjName = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtFileID = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtProjMgr = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtInquiry = New System.Windows.Forms.TextBox()
        Me.pbCalendar = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbProjStatus = New System.Windows.Forms.ComboBox()
        Me.txtProjStatus = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbAppType = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmbQuantity = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblModelCreated = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblModelModified = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtProjNotes = New System.Windows.Forms.TextBox()
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtCustomerName = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtCustomerCompany = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txtCustomerPhoneNum = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.txtCustomerStreetAddy = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.txtCustomerEmail = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.txtCustomerMisc = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ucLoadUnits1 = New UnitConversion.UnitConvert()
        Me.ucLoadUnits2 = New UnitConversion.UnitConvert()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ucFlowUnits1 = New UnitConversion.UnitConvert()
        Me.ucFlowUnits2 = New UnitConversion.UnitConvert()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ucPressureUnits1 = New UnitConversion.UnitConvert()
        Me.ucPressureUnits2 = New UnitConversion.UnitConvert()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.ucTemperatureUnits1 = New UnitConversion.UnitConvert()
        Me.ucTemperatureUnits2 = New UnitConversion.UnitConvert()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.ucTorqueUnits1 = New UnitConversion.UnitConvert()
        Me.ucTorqueUnits2 = New UnitConversion.UnitConvert()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ucForceUnits1 = New UnitConversion.UnitConvert()
        Me.ucForceUnits2 = New UnitConversion.UnitConvert()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.ucLengthUnits1 = New UnitConversion.UnitConvert()
        Me.ucLengthUnits2 = New UnitConversion.UnitConvert()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cmbSetAllInput = New System.Windows.Forms.ComboBox()
        Me.cmbSetAllOutput = New System.Windows.Forms.ComboBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.ucPressBase = New UnitConversion.UnitConvert()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ucTempBase = New UnitConversion.UnitConvert()
        Me.cmdStdBaseConds = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ucElevation = New UnitConversion.UnitConvert()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ucAtmPress = New UnitConversion.UnitConvert()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ucAmbientTemp = New UnitConversion.UnitConvert()
        Me.lblContactArrow = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmbGasMethod = New System.Windows.Forms.ComboBox()
        Me.lblGasMethodDescr = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.cmbNumStages = New System.Windows.Forms.ComboBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.cmbRelHumidity = New System.Windows.Forms.ComboBox()
        Me.lblHideRelHum = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.cmbStdApplied = New System.Windows.Forms.ComboBox()
        Me.chkIsLubed = New System.Windows.Forms.CheckBox()
        Me.chkEstimateGasK = New System.Windows.Forms.CheckBox()
        Me.gbOpRanges = New System.Windows.Forms.GroupBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.ucPsMin = New UnitConversion.UnitConvert()
        Me.ucPsMax = New UnitConversion.UnitConvert()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.ucPdMin = New UnitConversion.UnitConvert()
        Me.ucPdMax = New UnitConversion.UnitConvert()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.ucSpeedMin = New UnitConversion.UnitConvert()
        Me.ucSpeedMax = New UnitConversion.UnitConvert()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.ucTorqueMin = New UnitConversion.UnitConvert()
        Me.ucTorqueMax = New UnitConversion.UnitConvert()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.ucTs1Min = New UnitConversion.UnitConvert()
        Me.ucTs1Max = New UnitConversion.UnitConvert()
        Me.lblTs2 = New System.Windows.Forms.Label()
        Me.ucTs2Min = New UnitConversion.UnitConvert()
        Me.ucTs2Max = New UnitConversion.UnitConvert()
        Me.lblTs3 = New System.Windows.Forms.Label()
        Me.ucTs3Min = New UnitConversion.UnitConvert()
        Me.ucTs3Max = New UnitConversion.UnitConvert()
        Me.lblTs4 = New System.Windows.Forms.Label()
        Me.ucTs4Min = New UnitConversion.UnitConvert()
        Me.ucTs4Max = New UnitConversion.UnitConvert()
        Me.Ts5Label = New System.Windows.Forms.Label()
        Me.ucTs5Min = New UnitConversion.UnitConvert()
        Me.ucTs5Max = New UnitConversion.UnitConvert()
        Me.lblTs6 = New System.Windows.Forms.Label()
        Me.ucTs6Min = New UnitConversion.UnitConvert()
        Me.ucTs6Max = New UnitConversion.UnitConvert()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.chkIsCoolerStg2 = New System.Windows.Forms.CheckBox()
        Me.chkIsCoolerStg3 = New System.Windows.Forms.CheckBox()
        Me.chkIsCoolerStg4 = New System.Windows.Forms.CheckBox()
        Me.chkIsCoolerStg5 = New System.Windows.Forms.CheckBox()
        Me.chkIsCoolerStg6 = New System.Windows.Forms.CheckBox()
        Me.cmdOptRngPresets = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.optUseEstDrops = New System.Windows.Forms.RadioButton()
        Me.optUseManualDrops = New System.Windows.Forms.RadioButton()
        Me.cmdPdPresets = New System.Windows.Forms.Button()
        Me.lblPressDropUnits = New System.Windows.Forms.Label()
        Me.gridPressureDrops = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtGasSearch = New System.Windows.Forms.TextBox()
        Me.gridGasComp = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmdPredefinedGasSets = New System.Windows.Forms.Button()
        Me.cmdClearGasSet = New System.Windows.Forms.Button()
        Me.cmdNormalizeGasAmounts = New System.Windows.Forms.Button()
        Me.cmdSaveGasSet = New System.Windows.Forms.Button()
        Me.cmdLoadGasSet = New System.Windows.Forms.Button()
        Me.cmdCopyInletGas = New System.Windows.Forms.Button()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.gridGasCompInfo = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.cmdGeneralGases = New System.Windows.Forms.Button()
        Me.cmdShowAGA8Limits = New System.Windows.Forms.Button()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.gridUserEnterGasProp = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.gridDesignPoints = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.ucEstLoad = New UnitConversion.UnitConvert()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.cmbParalellUnits = New System.Windows.Forms.ComboBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.lblSuggestedStages = New System.Windows.Forms.Label()
        Me.cmdAutoSize = New System.Windows.Forms.Button()
        Me.cmdAutoSizeHelp = New System.Windows.Forms.Button()
        Me.lblBadDesignPoints = New System.Windows.Forms.Label()
        Me.lblAutoSizeUnits = New System.Windows.Forms.Label()
        Me.gridAutoSizeResults = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.lblModelIssues = New System.Windows.Forms.Label()
        Me.txtModelIssues = New System.Windows.Forms.TextBox()
        Me.lblBalanceInfo = New System.Windows.Forms.Label()
        Me.pnlUnitConfig = New System.Windows.Forms.Panel()
        Me.txtDriver = New System.Windows.Forms.TextBox()
        Me.txtFrame = New System.Windows.Forms.TextBox()
        Me.txtVVCP1 = New System.Windows.Forms.TextBox()
        Me.txtCylinder1 = New System.Windows.Forms.TextBox()
        Me.txtCylinder0 = New System.Windows.Forms.TextBox()
        Me.lblThrow1 = New System.Windows.Forms.Label()
        Me.lblThrow2 = New System.Windows.Forms.Label()
        Me.txtCylinder2 = New System.Windows.Forms.TextBox()
        Me.txtCylinder3 = New System.Windows.Forms.TextBox()
        Me.txtVVCP2 = New System.Windows.Forms.TextBox()
        Me.txtVVCP3 = New System.Windows.Forms.TextBox()
        Me.txtCylinder5 = New System.Windows.Forms.TextBox()
        Me.txtCylinder4 = New System.Windows.Forms.TextBox()
        Me.lblThrow3 = New System.Windows.Forms.Label()
        Me.lblThrow4 = New System.Windows.Forms.Label()
        Me.txtCylinder6 = New System.Windows.Forms.TextBox()
        Me.txtCylinder7 = New System.Windows.Forms.TextBox()
        Me.txtVVCP4 = New System.Windows.Forms.TextBox()
        Me.txtVVCP5 = New System.Windows.Forms.TextBox()
        Me.txtCylinder9 = New System.Windows.Forms.TextBox()
        Me.txtCylinder8 = New System.Windows.Forms.TextBox()
        Me.lblThrow5 = New System.Windows.Forms.Label()
        Me.lblThrow6 = New System.Windows.Forms.Label()
        Me.txtCylinder10 = New System.Windows.Forms.TextBox()
        Me.txtCylinder11 = New System.Windows.Forms.TextBox()
        Me.txtVVCP6 = New System.Windows.Forms.TextBox()
        Me.pnlBlowThru = New System.Windows.Forms.Panel()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.lblBlowStg = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.ucDriverAuxLoad = New UnitConversion.UnitConvert()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.ucDriverDerate = New UnitConversion.UnitConvert()
        Me.cmdCustomFrame = New System.Windows.Forms.Button()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.ucPerfPs = New UnitConversion.UnitConvert()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.ucPerfPd = New UnitConversion.UnitConvert()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.ucPerfSpeed = New UnitConversion.UnitConvert()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.ucPerfTorqueSetpoint = New UnitConversion.UnitConvert()
        Me.lblPerfTs1 = New System.Windows.Forms.Label()
        Me.ucPerfTs1 = New UnitConversion.UnitConvert()
        Me.lblPerfTs2 = New System.Windows.Forms.Label()
        Me.ucPerfTs2 = New UnitConversion.UnitConvert()
        Me.lblPerfTs3 = New System.Windows.Forms.Label()
        Me.ucPerfTs3 = New UnitConversion.UnitConvert()
        Me.lblPerfTs4 = New System.Windows.Forms.Label()
        Me.ucPerfTs4 = New UnitConversion.UnitConvert()
        Me.lblPerfTs5 = New System.Windows.Forms.Label()
        Me.ucPerfTs5 = New UnitConversion.UnitConvert()
        Me.lblPerfTs6 = New System.Windows.Forms.Label()
        Me.ucPerfTs6 = New UnitConversion.UnitConvert()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.VvcpThrowLabel1 = New System.Windows.Forms.Label()
        Me.lblVVCPStg1 = New System.Windows.Forms.Label()
        Me.cmbUnloadingHW0 = New System.Windows.Forms.ComboBox()
        Me.ucPerfVVCP1 = New UnitConversion.UnitConvert()
        Me.VvcpThrowLabel2 = New System.Windows.Forms.Label()
        Me.lblVVCPStg2 = New System.Windows.Forms.Label()
        Me.cmbUnloadingHW1 = New System.Windows.Forms.ComboBox()
        Me.ucPerfVVCP2 = New UnitConversion.UnitConvert()
        Me.VvcpThrowLabel3 = New System.Windows.Forms.Label()
        Me.lblVVCPStg3 = New System.Windows.Forms.Label()
        Me.cmbUnloadingHW2 = New System.Windows.Forms.ComboBox()
        Me.ucPerfVVCP3 = New UnitConversion.UnitConvert()
        Me.VvcpThrowLabel4 = New System.Windows.Forms.Label()
        Me.lblVVCPStg4 = New System.Windows.Forms.Label()
        Me.cmbUnloadingHW3 = New System.Windows.Forms.ComboBox()
        Me.ucPerfVVCP4 = New UnitConversion.UnitConvert()
        Me.VvcpThrowLabel5 = New System.Windows.Forms.Label()
        Me.lblVVCPStg5 = New System.Windows.Forms.Label()
        Me.cmbUnloadingHW4 = New System.Windows.Forms.ComboBox()
        Me.ucPerfVVCP5 = New UnitConversion.UnitConvert()
        Me.VvcpThrowLabel6 = New System.Windows.Forms.Label()
        Me.lblVVCPStg6 = New System.Windows.Forms.Label()
        Me.cmbUnloadingHW5 = New System.Windows.Forms.ComboBox()
        Me.ucPerfVVCP6 = New UnitConversion.UnitConvert()
        Me.cmdVVCPOptions = New System.Windows.Forms.Button()
        Me.cmdSetToDP = New System.Windows.Forms.Button()
        Me.cmdQuickPerfRpt = New System.Windows.Forms.Button()
        Me.cmdCurves = New System.Windows.Forms.Button()
        Me.chkDontClipCurves = New System.Windows.Forms.CheckBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.cmbCasesSet = New System.Windows.Forms.ComboBox()
        Me.chkLockCase = New System.Windows.Forms.CheckBox()
        Me.cmdCaseOptions = New System.Windows.Forms.Button()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.txtCaseDescription = New System.Windows.Forms.TextBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.chkShowThrowsAsPercent = New System.Windows.Forms.CheckBox()
        Me.gridThrowsPerf = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column55 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblErrorsFound = New System.Windows.Forms.Label()
        Me.txtErrorsFound = New System.Windows.Forms.TextBox()
        Me.txtPerfIssues = New System.Windows.Forms.TextBox()
        Me.lblMinRPMWarn = New System.Windows.Forms.Label()
        Me.lblLegacyPerfWarning = New System.Windows.Forms.Label()
        Me.lblBadUnitDesign = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.ucPerfLoad = New UnitConversion.UnitConvert()
        Me.lblPerfLoad = New System.Windows.Forms.Label()
        Me.lblPerfLoadUnits = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.ucPerfFlow = New UnitConversion.UnitConvert()
        Me.lblPerfFlow = New System.Windows.Forms.Label()
        Me.lblPerfFlowUnits = New System.Windows.Forms.Label()
        Me.lblTorque = New System.Windows.Forms.Label()
        Me.ucPerfTorque = New UnitConversion.UnitConvert()
        Me.lblPerfTorque = New System.Windows.Forms.Label()
        Me.lblPerfTorqueUnits = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.ucPerfMaxLoad = New UnitConversion.UnitConvert()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.ucPerfAvgPistonVel = New UnitConversion.UnitConvert()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.lblPerfUnitActualFlow = New System.Windows.Forms.Label()
        Me.lblPerfUnitActualFlowUnits = New System.Windows.Forms.Label()
        Me.lblStgPerfUnits = New System.Windows.Forms.Label()
        Me.gridStgPerf = New System.Windows.Forms.DataGridView()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblCylPerfUnits = New System.Windows.Forms.Label()
        Me.gridCylPerf = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlPlots = New System.Windows.Forms.Panel()
        Me.tabCurves = New System.Windows.Forms.TabControl()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.TabPage13 = New System.Windows.Forms.TabPage()
        Me.lblYAxisTitle = New System.Windows.Forms.Label()
        Me.lblYAxisUnits = New System.Windows.Forms.Label()
        Me.pbCurves = New System.Windows.Forms.PictureBox()
        Me.lblYAxis0 = New System.Windows.Forms.Label()
        Me.lblXAxis0 = New System.Windows.Forms.Label()
        Me.lblYAxis1 = New System.Windows.Forms.Label()
        Me.lblXAxis1 = New System.Windows.Forms.Label()
        Me.lblYAxis2 = New System.Windows.Forms.Label()
        Me.lblXAxis2 = New System.Windows.Forms.Label()
        Me.lblYAxis3 = New System.Windows.Forms.Label()
        Me.lblXAxis3 = New System.Windows.Forms.Label()
        Me.lblYAxis4 = New System.Windows.Forms.Label()
        Me.lblXAxis4 = New System.Windows.Forms.Label()
        Me.lblYAxis5 = New System.Windows.Forms.Label()
        Me.lblXAxis5 = New System.Windows.Forms.Label()
        Me.lblXAxisTitle = New System.Windows.Forms.Label()
        Me.lblXAxisUnits = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.cmdRefreshCases = New System.Windows.Forms.Button()
        Me.gridCases = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn55 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn56 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn57 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn58 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn59 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn60 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn61 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn62 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn63 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn64 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn65 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn66 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn67 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn68 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn69 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn70 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn71 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn72 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn73 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn74 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn75 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn76 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.lblCurrPerfPoint = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lstAvailableReports = New System.Windows.Forms.CheckedListBox()
        Me.cmdGenerateSelectedRpts = New System.Windows.Forms.Button()
        Me.cmdGenerateCurrOptPerfRpt = New System.Windows.Forms.Button()
        Me.cmdGenerateDesignPontsPerfRpt = New System.Windows.Forms.Button()
        Me.cmdSavePDF = New System.Windows.Forms.Button()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.cmdCopyUnitDiagram = New System.Windows.Forms.Button()
        Me.lblReportsWait = New System.Windows.Forms.Label()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuEmail = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSendArrowPerfFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSendMineNixFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSendPDFReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuRecentFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecentFile1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecentFile2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecentFile3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecentFile4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecentFile5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecentFile6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecentFile7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecentFile8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecentFile9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecentPlaces = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecentPlace1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecentPlace2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecentPlace3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecentPlace4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecentPlace5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecentPlace6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecentPlace7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecentPlace8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRecentPlace9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuArrowTemplates = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuArrowTemplate1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuArrowTemplate2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuArrowTemplate3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCut = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuCopyStageTbl = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCopyThrowTbl = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCopyCylTable = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPlots = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLoadTorque = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLoadDist = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLoadPerUnitOfFlow = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIsentropicEff = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFlowRates = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.TdMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PdMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCompressionRatios = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuRodLoads = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPinReversals = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuLSSafety = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUnitRunnability = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStartUpPerf = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExportKernelFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSetDefaults = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCaptureWindow = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuOverridePressTemps = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuManualBalance = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuChangeLang = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuClrCalculators = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuAppLimits = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuUserRights = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuResizeWindow = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWindowSize0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWindowSize1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWindowSize2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWindowSize3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWindowSize4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLiterature = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFrame1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFrame2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFrame3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFrame4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPackages = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuVideoTraining = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVideoPsPdPlot = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVideoAutosize = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVideoCases = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPatchNotes = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSoftwareLicense = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuArrowWebsite = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBranoTor = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSelectCyl = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuConfigureCylinder = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBlankThrow = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSetCylStgNum = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSetCylStgNum1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSetCylStgNum2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSetCylStgNum3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSetCylStgNum4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSetCylStgNum5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSetCylStgNum6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCopyTo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCopyToAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSwapWith = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCancelDrop = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSelectFrame = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuClearFrame = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSelectDriver = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuClearDriver = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDriverMenuCancel = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBlowThruStage1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBlowThruStage2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBlowThruStage3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBlowThruStage4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBlowThruStage5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBlowThruStage6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DontSyncVvcpMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SyncVvcpByStageMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SyncVvcpAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVVCPMeetDesireLoad = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVVCPMeetDesireFlow = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSpeedMeetDesireFlow = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRemoveCase = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRemoveAllCases = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAddDPAsCase = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStdBaseCond0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStdBaseCond1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStdBaseCond2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStdBaseCond3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStdBaseCond4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStdBaseCond5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStdBaseCond6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStdBaseCond7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStdBaseCond8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStdBaseCond9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStdBaseCond10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStdBaseCond11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStdBaseCond12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PredefinedAirMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPreDefPipeline = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPreDefGasGather = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPreDefNitrogen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOptRngPreset0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOptRngPreset1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOptRngPreset2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOptRngPreset3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPDropsPreset1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPDropsPreset2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPDropsPreset3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPDropsPreset4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPDropsPreset5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuASSortClosestFlow = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuASSortFrameRatedLoad = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuASSortLowFlows = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuASSortHighFlow = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuASSortRemoveItems = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuASSortRemoveBlanks = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAddConfigUsrList = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuASSortCancel = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCylPerfShow1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCylPerfShow2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCylPerfShow3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCylPerfShow4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCylPerfShow5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCylPerfShow6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCylPerfShow7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCylPerfShow8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCylPerfShow9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCylPerfShow10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCylPerfShow11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCylPerfShow12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCylPerfShow13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCylPerfShow14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCylPerfShow15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCylPerfShow16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCylPerfShow17 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCylinderOptions = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.mnuConfigOpts = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.mnuFrameOptions = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.mnuDriverOptions = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.mnuBlowThru = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.VvcpOptionsMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.mnuCaseOptions = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.mnuStdBaseConds = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.mnuPreDefinedGasSets = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.mnuOptRngPresets = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.mnuPDropsPresets = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.mnuASTable = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.mnuCylPerfToggle = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me._components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.tabMaster.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.pbCalendar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.gbOpRanges.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.gridPressureDrops, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.gridGasComp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        CType(Me.gridGasCompInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.gridUserEnterGasProp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        CType(Me.gridDesignPoints, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        CType(Me.gridAutoSizeResults, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.pnlUnitConfig.SuspendLayout()
        Me.pnlBlowThru.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.gridThrowsPerf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridStgPerf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridCylPerf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPlots.SuspendLayout()
        Me.tabCurves.SuspendLayout()
        CType(Me.pbCurves, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel13.SuspendLayout()
        CType(Me.gridCases, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel14.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.mnuCylinderOptions.SuspendLayout()
        Me.mnuConfigOpts.SuspendLayout()
        Me.mnuFrameOptions.SuspendLayout()
        Me.mnuDriverOptions.SuspendLayout()
        Me.mnuBlowThru.SuspendLayout()
        Me.VvcpOptionsMenu.SuspendLayout()
        Me.mnuCaseOptions.SuspendLayout()
        Me.mnuStdBaseConds.SuspendLayout()
        Me.mnuPreDefinedGasSets.SuspendLayout()
        Me.mnuOptRngPresets.SuspendLayout()
        Me.mnuPDropsPresets.SuspendLayout()
        Me.mnuASTable.SuspendLayout()
        Me.mnuCylPerfToggle.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabMaster
        '
        Me.tabMaster.Controls.Add(Me.TabPage1)
        Me.tabMaster.Controls.Add(Me.TabPage2)
        Me.tabMaster.Controls.Add(Me.TabPage3)
        Me.tabMaster.Controls.Add(Me.TabPage4)
        Me.tabMaster.Controls.Add(Me.TabPage5)
        Me.tabMaster.Controls.Add(Me.TabPage6)
        Me.tabMaster.Name = "tabMaster"
        Me.tabMaster.TabIndex = 0
        Me.tabMaster.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabMaster.Location = New System.Drawing.Point(0, 24)
        Me.tabMaster.SelectedIndex = 0
        Me.tabMaster.Size = New System.Drawing.Size(1100, 736)
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Controls.Add(Me.Panel12)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.Panel3)
        Me.TabPage1.Controls.Add(Me.lblContactArrow)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(1092, 710)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Text = "Project"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel2)
        Me.TabPage2.Controls.Add(Me.gbOpRanges)
        Me.TabPage2.Controls.Add(Me.Panel5)
        Me.TabPage2.Controls.Add(Me.Panel7)
        Me.TabPage2.Controls.Add(Me.Panel8)
        Me.TabPage2.Controls.Add(Me.Panel6)
        Me.TabPage2.Controls.Add(Me.Panel4)
        Me.TabPage2.Controls.Add(Me.Panel9)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(1092, 710)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Text = "Process"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Panel11)
        Me.TabPage3.Controls.Add(Me.GroupBox7)
        Me.TabPage3.Controls.Add(Me.pnlUnitConfig)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1092, 710)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.AutoScroll = True
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Text = "Unit Configuration"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.pnlPlots)
        Me.TabPage4.Controls.Add(Me.Panel22)
        Me.TabPage4.Controls.Add(Me.Panel10)
        Me.TabPage4.Controls.Add(Me.Label58)
        Me.TabPage4.Controls.Add(Me.ucPerfLoad)
        Me.TabPage4.Controls.Add(Me.lblPerfLoad)
        Me.TabPage4.Controls.Add(Me.lblPerfLoadUnits)
        Me.TabPage4.Controls.Add(Me.Label63)
        Me.TabPage4.Controls.Add(Me.ucPerfFlow)
        Me.TabPage4.Controls.Add(Me.lblPerfFlow)
        Me.TabPage4.Controls.Add(Me.lblPerfFlowUnits)
        Me.TabPage4.Controls.Add(Me.lblTorque)
        Me.TabPage4.Controls.Add(Me.ucPerfTorque)
        Me.TabPage4.Controls.Add(Me.lblPerfTorque)
        Me.TabPage4.Controls.Add(Me.lblPerfTorqueUnits)
        Me.TabPage4.Controls.Add(Me.Label61)
        Me.TabPage4.Controls.Add(Me.ucPerfMaxLoad)
        Me.TabPage4.Controls.Add(Me.Label64)
        Me.TabPage4.Controls.Add(Me.ucPerfAvgPistonVel)
        Me.TabPage4.Controls.Add(Me.Label62)
        Me.TabPage4.Controls.Add(Me.lblPerfUnitActualFlow)
        Me.TabPage4.Controls.Add(Me.lblPerfUnitActualFlowUnits)
        Me.TabPage4.Controls.Add(Me.lblStgPerfUnits)
        Me.TabPage4.Controls.Add(Me.gridStgPerf)
        Me.TabPage4.Controls.Add(Me.lblCylPerfUnits)
        Me.TabPage4.Controls.Add(Me.gridCylPerf)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(1092, 710)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.AutoScroll = True
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Text = "Performance"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Panel13)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(1092, 710)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.AutoScroll = True
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Text = "Cases"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Panel14)
        Me.TabPage6.Controls.Add(Me.WebBrowser1)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(1092, 710)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.AutoScroll = True
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Text = "Reports"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuEdit, Me.mnuPlots, Me.mnuOptions, Me.mnuLiterature, Me.HelpMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1100, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.Top
        '
        'AutomaticUpdater1
        '
        Me.AutomaticUpdater1.Location = New System.Drawing.Point(1060, 2)
        Me.AutomaticUpdater1.Name = "AutomaticUpdater1"
        Me.AutomaticUpdater1.Size = New System.Drawing.Size(16, 16)
        Me.AutomaticUpdater1.TabIndex = 2
        Me.AutomaticUpdater1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtQoute)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtPackager)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txtCustomer)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.txtProjName)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.txtFileID)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.txtProjMgr)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.txtInquiry)
        Me.Panel1.Controls.Add(Me.pbCalendar)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.cmbProjStatus)
        Me.Panel1.Controls.Add(Me.txtProjStatus)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.cmbAppType)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.cmbQuantity)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.lblModelCreated)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.lblModelModified)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.txtProjNotes)
        Me.Panel1.Controls.Add(Me.MonthCalendar1)
        Me.Panel1.Location = New System.Drawing.Point(8, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(520, 440)
        Me.Panel1.TabIndex = 0
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(5, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Quote #:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtQoute
        '
        Me.txtQoute.Location = New System.Drawing.Point(120, 10)
        Me.txtQoute.Name = "txtQoute"
        Me.txtQoute.Size = New System.Drawing.Size(380, 20)
        Me.txtQoute.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(5, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Packager:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPackager
        '
        Me.txtPackager.Location = New System.Drawing.Point(120, 37)
        Me.txtPackager.Name = "txtPackager"
        Me.txtPackager.Size = New System.Drawing.Size(380, 20)
        Me.txtPackager.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(5, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Customer:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCustomer
        '
        Me.txtCustomer.Location = New System.Drawing.Point(120, 64)
        Me.txtCustomer.Name = "txtCustomer"
        Me.txtCustomer.Size = New System.Drawing.Size(380, 20)
        Me.txtCustomer.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(5, 91)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 20)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Project name:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtProjName
        '
        Me.txtProjName.Location = New System.Drawing.Point(120, 91)
        Me.txtProjName.Name = "txtProjName"
        Me.txtProjName.Size = New System.Drawing.Size(380, 20)
        Me.txtProjName.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(5, 118)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 20)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "File ID:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFileID
        '
        Me.txtFileID.Location = New System.Drawing.Point(120, 118)
        Me.txtFileID.Name = "txtFileID"
        Me.txtFileID.Size = New System.Drawing.Size(380, 20)
        Me.txtFileID.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(5, 145)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(110, 20)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "Project manager:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtProjMgr
        '
        Me.txtProjMgr.Location = New System.Drawing.Point(120, 145)
        Me.txtProjMgr.Name = "txtProjMgr"
        Me.txtProjMgr.Size = New System.Drawing.Size(380, 20)
        Me.txtProjMgr.TabIndex = 11
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(5, 172)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(110, 20)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "Inquiry #:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtInquiry
        '
        Me.txtInquiry.Location = New System.Drawing.Point(120, 172)
        Me.txtInquiry.Name = "txtInquiry"
        Me.txtInquiry.Size = New System.Drawing.Size(380, 20)
        Me.txtInquiry.TabIndex = 13
        Me.txtInquiry.Size = New System.Drawing.Size(355, 20)
        '
        'pbCalendar
        '
        Me.pbCalendar.Location = New System.Drawing.Point(480, 174)
        Me.pbCalendar.Name = "pbCalendar"
        Me.pbCalendar.Size = New System.Drawing.Size(18, 16)
        Me.pbCalendar.TabIndex = 14
        Me.pbCalendar.BackColor = System.Drawing.Color.LightSteelBlue
        Me.pbCalendar.TabStop = False
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(5, 199)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 20)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Status:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbProjStatus
        '
        Me.cmbProjStatus.Location = New System.Drawing.Point(120, 199)
        Me.cmbProjStatus.Name = "cmbProjStatus"
        Me.cmbProjStatus.Size = New System.Drawing.Size(150, 21)
        Me.cmbProjStatus.TabIndex = 16
        Me.cmbProjStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbProjStatus.Items.AddRange(New Object() {"Budgetary", "Firm Quote", "Ordered", "Lost", "Cancelled"})
        '
        'txtProjStatus
        '
        Me.txtProjStatus.Location = New System.Drawing.Point(280, 199)
        Me.txtProjStatus.Name = "txtProjStatus"
        Me.txtProjStatus.Size = New System.Drawing.Size(220, 20)
        Me.txtProjStatus.TabIndex = 17
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(5, 226)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(110, 20)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Application type:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbAppType
        '
        Me.cmbAppType.Location = New System.Drawing.Point(120, 226)
        Me.cmbAppType.Name = "cmbAppType"
        Me.cmbAppType.Size = New System.Drawing.Size(250, 21)
        Me.cmbAppType.TabIndex = 19
        Me.cmbAppType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAppType.Items.AddRange(New Object() {"Gas Gathering", "Gas Lift", "Gas Storage", "Pipeline Transmission", "Fuel Gas Boosting", "Vapor Recovery", "Gas Processing", "Other"})
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(5, 253)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(110, 20)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Quantity:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbQuantity
        '
        Me.cmbQuantity.Location = New System.Drawing.Point(120, 253)
        Me.cmbQuantity.Name = "cmbQuantity"
        Me.cmbQuantity.Size = New System.Drawing.Size(80, 21)
        Me.cmbQuantity.TabIndex = 21
        Me.cmbQuantity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbQuantity.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(5, 280)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(110, 20)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "Created:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblModelCreated
        '
        Me.lblModelCreated.Location = New System.Drawing.Point(120, 280)
        Me.lblModelCreated.Name = "lblModelCreated"
        Me.lblModelCreated.Size = New System.Drawing.Size(380, 20)
        Me.lblModelCreated.TabIndex = 23
        Me.lblModelCreated.Text = ""
        Me.lblModelCreated.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(5, 304)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(110, 20)
        Me.Label15.TabIndex = 24
        Me.Label15.Text = "Modified:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblModelModified
        '
        Me.lblModelModified.Location = New System.Drawing.Point(120, 304)
        Me.lblModelModified.Name = "lblModelModified"
        Me.lblModelModified.Size = New System.Drawing.Size(380, 20)
        Me.lblModelModified.TabIndex = 25
        Me.lblModelModified.Text = ""
        Me.lblModelModified.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(5, 331)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 20)
        Me.Label6.TabIndex = 26
        Me.Label6.Text = "Notes:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtProjNotes
        '
        Me.txtProjNotes.Location = New System.Drawing.Point(120, 331)
        Me.txtProjNotes.Name = "txtProjNotes"
        Me.txtProjNotes.Size = New System.Drawing.Size(380, 95)
        Me.txtProjNotes.TabIndex = 27
        Me.txtProjNotes.Multiline = True
        Me.txtProjNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.Location = New System.Drawing.Point(270, 40)
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.TabIndex = 28
        Me.MonthCalendar1.Visible = False
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Label68)
        Me.Panel12.Controls.Add(Me.Label32)
        Me.Panel12.Controls.Add(Me.txtCustomerName)
        Me.Panel12.Controls.Add(Me.Label33)
        Me.Panel12.Controls.Add(Me.txtCustomerCompany)
        Me.Panel12.Controls.Add(Me.Label49)
        Me.Panel12.Controls.Add(Me.txtCustomerPhoneNum)
        Me.Panel12.Controls.Add(Me.Label50)
        Me.Panel12.Controls.Add(Me.txtCustomerStreetAddy)
        Me.Panel12.Controls.Add(Me.Label65)
        Me.Panel12.Controls.Add(Me.txtCustomerEmail)
        Me.Panel12.Controls.Add(Me.Label69)
        Me.Panel12.Controls.Add(Me.txtCustomerMisc)
        Me.Panel12.Location = New System.Drawing.Point(540, 8)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(540, 200)
        Me.Panel12.TabIndex = 1
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Label68
        '
        Me.Label68.Location = New System.Drawing.Point(5, 5)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(300, 20)
        Me.Label68.TabIndex = 0
        Me.Label68.Text = "Customer contact"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label68.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(5, 30)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(100, 20)
        Me.Label32.TabIndex = 1
        Me.Label32.Text = "Name:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCustomerName
        '
        Me.txtCustomerName.Location = New System.Drawing.Point(110, 30)
        Me.txtCustomerName.Name = "txtCustomerName"
        Me.txtCustomerName.Size = New System.Drawing.Size(410, 20)
        Me.txtCustomerName.TabIndex = 2
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(5, 56)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(100, 20)
        Me.Label33.TabIndex = 3
        Me.Label33.Text = "Company:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCustomerCompany
        '
        Me.txtCustomerCompany.Location = New System.Drawing.Point(110, 56)
        Me.txtCustomerCompany.Name = "txtCustomerCompany"
        Me.txtCustomerCompany.Size = New System.Drawing.Size(410, 20)
        Me.txtCustomerCompany.TabIndex = 4
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(5, 82)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(100, 20)
        Me.Label49.TabIndex = 5
        Me.Label49.Text = "Phone:"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCustomerPhoneNum
        '
        Me.txtCustomerPhoneNum.Location = New System.Drawing.Point(110, 82)
        Me.txtCustomerPhoneNum.Name = "txtCustomerPhoneNum"
        Me.txtCustomerPhoneNum.Size = New System.Drawing.Size(410, 20)
        Me.txtCustomerPhoneNum.TabIndex = 6
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(5, 108)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(100, 20)
        Me.Label50.TabIndex = 7
        Me.Label50.Text = "Address:"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCustomerStreetAddy
        '
        Me.txtCustomerStreetAddy.Location = New System.Drawing.Point(110, 108)
        Me.txtCustomerStreetAddy.Name = "txtCustomerStreetAddy"
        Me.txtCustomerStreetAddy.Size = New System.Drawing.Size(410, 20)
        Me.txtCustomerStreetAddy.TabIndex = 8
        '
        'Label65
        '
        Me.Label65.Location = New System.Drawing.Point(5, 134)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(100, 20)
        Me.Label65.TabIndex = 9
        Me.Label65.Text = "E-mail:"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCustomerEmail
        '
        Me.txtCustomerEmail.Location = New System.Drawing.Point(110, 134)
        Me.txtCustomerEmail.Name = "txtCustomerEmail"
        Me.txtCustomerEmail.Size = New System.Drawing.Size(410, 20)
        Me.txtCustomerEmail.TabIndex = 10
        '
        'Label69
        '
        Me.Label69.Location = New System.Drawing.Point(5, 160)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(100, 20)
        Me.Label69.TabIndex = 11
        Me.Label69.Text = "Other:"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCustomerMisc
        '
        Me.txtCustomerMisc.Location = New System.Drawing.Point(110, 160)
        Me.txtCustomerMisc.Name = "txtCustomerMisc"
        Me.txtCustomerMisc.Size = New System.Drawing.Size(410, 20)
        Me.txtCustomerMisc.TabIndex = 12
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.ucLoadUnits1)
        Me.GroupBox1.Controls.Add(Me.ucLoadUnits2)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.ucFlowUnits1)
        Me.GroupBox1.Controls.Add(Me.ucFlowUnits2)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.ucPressureUnits1)
        Me.GroupBox1.Controls.Add(Me.ucPressureUnits2)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.ucTemperatureUnits1)
        Me.GroupBox1.Controls.Add(Me.ucTemperatureUnits2)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.ucTorqueUnits1)
        Me.GroupBox1.Controls.Add(Me.ucTorqueUnits2)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.ucForceUnits1)
        Me.GroupBox1.Controls.Add(Me.ucForceUnits2)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.ucLengthUnits1)
        Me.GroupBox1.Controls.Add(Me.ucLengthUnits2)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.cmbSetAllInput)
        Me.GroupBox1.Controls.Add(Me.cmbSetAllOutput)
        Me.GroupBox1.Location = New System.Drawing.Point(540, 215)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(540, 260)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.Text = "Units"
        Me.GroupBox1.TabStop = False
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(110, 16)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(130, 20)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Input"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(250, 16)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(130, 20)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "Output / report"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(5, 38)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(100, 20)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "Load:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucLoadUnits1
        '
        Me.ucLoadUnits1.Location = New System.Drawing.Point(110, 38)
        Me.ucLoadUnits1.Name = "ucLoadUnits1"
        Me.ucLoadUnits1.Size = New System.Drawing.Size(130, 21)
        Me.ucLoadUnits1.TabIndex = 3
        Me.ucLoadUnits1.AtmPressure = 14.696!
        Me.ucLoadUnits1.DisplayUnit = "HP"
        Me.ucLoadUnits1.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePower
        Me.ucLoadUnits1.FormatNumber = "######0.00"
        Me.ucLoadUnits1.LockText = False
        Me.ucLoadUnits1.Max = 99999.0!
        Me.ucLoadUnits1.Min = -99999.0!
        Me.ucLoadUnits1.ReturnUnit = "HP"
        Me.ucLoadUnits1.ReturnValue = 0.0!
        Me.ucLoadUnits1.ShowOnlyUnits = True
        Me.ucLoadUnits1.SuppressMsgs = True
        Me.ucLoadUnits1.TextBoxWidth = CType(65, Long)
        '
        'ucLoadUnits2
        '
        Me.ucLoadUnits2.Location = New System.Drawing.Point(250, 38)
        Me.ucLoadUnits2.Name = "ucLoadUnits2"
        Me.ucLoadUnits2.Size = New System.Drawing.Size(130, 21)
        Me.ucLoadUnits2.TabIndex = 4
        Me.ucLoadUnits2.AtmPressure = 14.696!
        Me.ucLoadUnits2.DisplayUnit = "HP"
        Me.ucLoadUnits2.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePower
        Me.ucLoadUnits2.FormatNumber = "######0.00"
        Me.ucLoadUnits2.LockText = False
        Me.ucLoadUnits2.Max = 99999.0!
        Me.ucLoadUnits2.Min = -99999.0!
        Me.ucLoadUnits2.ReturnUnit = "HP"
        Me.ucLoadUnits2.ReturnValue = 0.0!
        Me.ucLoadUnits2.ShowOnlyUnits = True
        Me.ucLoadUnits2.SuppressMsgs = True
        Me.ucLoadUnits2.TextBoxWidth = CType(65, Long)
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(5, 63)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(100, 20)
        Me.Label23.TabIndex = 5
        Me.Label23.Text = "Flow:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucFlowUnits1
        '
        Me.ucFlowUnits1.Location = New System.Drawing.Point(110, 63)
        Me.ucFlowUnits1.Name = "ucFlowUnits1"
        Me.ucFlowUnits1.Size = New System.Drawing.Size(130, 21)
        Me.ucFlowUnits1.TabIndex = 6
        Me.ucFlowUnits1.AtmPressure = 14.696!
        Me.ucFlowUnits1.DisplayUnit = "MMscfd"
        Me.ucFlowUnits1.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeFlowRate
        Me.ucFlowUnits1.FormatNumber = "######0.00"
        Me.ucFlowUnits1.LockText = False
        Me.ucFlowUnits1.Max = 99999.0!
        Me.ucFlowUnits1.Min = -99999.0!
        Me.ucFlowUnits1.ReturnUnit = "MMscfd"
        Me.ucFlowUnits1.ReturnValue = 0.0!
        Me.ucFlowUnits1.ShowOnlyUnits = True
        Me.ucFlowUnits1.SuppressMsgs = True
        Me.ucFlowUnits1.TextBoxWidth = CType(65, Long)
        '
        'ucFlowUnits2
        '
        Me.ucFlowUnits2.Location = New System.Drawing.Point(250, 63)
        Me.ucFlowUnits2.Name = "ucFlowUnits2"
        Me.ucFlowUnits2.Size = New System.Drawing.Size(130, 21)
        Me.ucFlowUnits2.TabIndex = 7
        Me.ucFlowUnits2.AtmPressure = 14.696!
        Me.ucFlowUnits2.DisplayUnit = "MMscfd"
        Me.ucFlowUnits2.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeFlowRate
        Me.ucFlowUnits2.FormatNumber = "######0.00"
        Me.ucFlowUnits2.LockText = False
        Me.ucFlowUnits2.Max = 99999.0!
        Me.ucFlowUnits2.Min = -99999.0!
        Me.ucFlowUnits2.ReturnUnit = "MMscfd"
        Me.ucFlowUnits2.ReturnValue = 0.0!
        Me.ucFlowUnits2.ShowOnlyUnits = True
        Me.ucFlowUnits2.SuppressMsgs = True
        Me.ucFlowUnits2.TextBoxWidth = CType(65, Long)
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(5, 88)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(100, 20)
        Me.Label24.TabIndex = 8
        Me.Label24.Text = "Pressure:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucPressureUnits1
        '
        Me.ucPressureUnits1.Location = New System.Drawing.Point(110, 88)
        Me.ucPressureUnits1.Name = "ucPressureUnits1"
        Me.ucPressureUnits1.Size = New System.Drawing.Size(130, 21)
        Me.ucPressureUnits1.TabIndex = 9
        Me.ucPressureUnits1.AtmPressure = 14.696!
        Me.ucPressureUnits1.DisplayUnit = "psiG"
        Me.ucPressureUnits1.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
        Me.ucPressureUnits1.FormatNumber = "######0.00"
        Me.ucPressureUnits1.LockText = False
        Me.ucPressureUnits1.Max = 99999.0!
        Me.ucPressureUnits1.Min = -99999.0!
        Me.ucPressureUnits1.ReturnUnit = "psiG"
        Me.ucPressureUnits1.ReturnValue = 0.0!
        Me.ucPressureUnits1.ShowOnlyUnits = True
        Me.ucPressureUnits1.SuppressMsgs = True
        Me.ucPressureUnits1.TextBoxWidth = CType(65, Long)
        '
        'ucPressureUnits2
        '
        Me.ucPressureUnits2.Location = New System.Drawing.Point(250, 88)
        Me.ucPressureUnits2.Name = "ucPressureUnits2"
        Me.ucPressureUnits2.Size = New System.Drawing.Size(130, 21)
        Me.ucPressureUnits2.TabIndex = 10
        Me.ucPressureUnits2.AtmPressure = 14.696!
        Me.ucPressureUnits2.DisplayUnit = "psiG"
        Me.ucPressureUnits2.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
        Me.ucPressureUnits2.FormatNumber = "######0.00"
        Me.ucPressureUnits2.LockText = False
        Me.ucPressureUnits2.Max = 99999.0!
        Me.ucPressureUnits2.Min = -99999.0!
        Me.ucPressureUnits2.ReturnUnit = "psiG"
        Me.ucPressureUnits2.ReturnValue = 0.0!
        Me.ucPressureUnits2.ShowOnlyUnits = True
        Me.ucPressureUnits2.SuppressMsgs = True
        Me.ucPressureUnits2.TextBoxWidth = CType(65, Long)
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(5, 113)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(100, 20)
        Me.Label25.TabIndex = 11
        Me.Label25.Text = "Temperature:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucTemperatureUnits1
        '
        Me.ucTemperatureUnits1.Location = New System.Drawing.Point(110, 113)
        Me.ucTemperatureUnits1.Name = "ucTemperatureUnits1"
        Me.ucTemperatureUnits1.Size = New System.Drawing.Size(130, 21)
        Me.ucTemperatureUnits1.TabIndex = 12
        Me.ucTemperatureUnits1.AtmPressure = 14.696!
        Me.ucTemperatureUnits1.DisplayUnit = "deg F"
        Me.ucTemperatureUnits1.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucTemperatureUnits1.FormatNumber = "######0.00"
        Me.ucTemperatureUnits1.LockText = False
        Me.ucTemperatureUnits1.Max = 99999.0!
        Me.ucTemperatureUnits1.Min = -99999.0!
        Me.ucTemperatureUnits1.ReturnUnit = "deg F"
        Me.ucTemperatureUnits1.ReturnValue = 0.0!
        Me.ucTemperatureUnits1.ShowOnlyUnits = True
        Me.ucTemperatureUnits1.SuppressMsgs = True
        Me.ucTemperatureUnits1.TextBoxWidth = CType(65, Long)
        '
        'ucTemperatureUnits2
        '
        Me.ucTemperatureUnits2.Location = New System.Drawing.Point(250, 113)
        Me.ucTemperatureUnits2.Name = "ucTemperatureUnits2"
        Me.ucTemperatureUnits2.Size = New System.Drawing.Size(130, 21)
        Me.ucTemperatureUnits2.TabIndex = 13
        Me.ucTemperatureUnits2.AtmPressure = 14.696!
        Me.ucTemperatureUnits2.DisplayUnit = "deg F"
        Me.ucTemperatureUnits2.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucTemperatureUnits2.FormatNumber = "######0.00"
        Me.ucTemperatureUnits2.LockText = False
        Me.ucTemperatureUnits2.Max = 99999.0!
        Me.ucTemperatureUnits2.Min = -99999.0!
        Me.ucTemperatureUnits2.ReturnUnit = "deg F"
        Me.ucTemperatureUnits2.ReturnValue = 0.0!
        Me.ucTemperatureUnits2.ShowOnlyUnits = True
        Me.ucTemperatureUnits2.SuppressMsgs = True
        Me.ucTemperatureUnits2.TextBoxWidth = CType(65, Long)
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(5, 138)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(100, 20)
        Me.Label26.TabIndex = 14
        Me.Label26.Text = "Torque:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucTorqueUnits1
        '
        Me.ucTorqueUnits1.Location = New System.Drawing.Point(110, 138)
        Me.ucTorqueUnits1.Name = "ucTorqueUnits1"
        Me.ucTorqueUnits1.Size = New System.Drawing.Size(130, 21)
        Me.ucTorqueUnits1.TabIndex = 15
        Me.ucTorqueUnits1.AtmPressure = 14.696!
        Me.ucTorqueUnits1.DisplayUnit = "lbf-ft"
        Me.ucTorqueUnits1.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTorque
        Me.ucTorqueUnits1.FormatNumber = "######0.00"
        Me.ucTorqueUnits1.LockText = False
        Me.ucTorqueUnits1.Max = 99999.0!
        Me.ucTorqueUnits1.Min = -99999.0!
        Me.ucTorqueUnits1.ReturnUnit = "lbf-ft"
        Me.ucTorqueUnits1.ReturnValue = 0.0!
        Me.ucTorqueUnits1.ShowOnlyUnits = True
        Me.ucTorqueUnits1.SuppressMsgs = True
        Me.ucTorqueUnits1.TextBoxWidth = CType(65, Long)
        '
        'ucTorqueUnits2
        '
        Me.ucTorqueUnits2.Location = New System.Drawing.Point(250, 138)
        Me.ucTorqueUnits2.Name = "ucTorqueUnits2"
        Me.ucTorqueUnits2.Size = New System.Drawing.Size(130, 21)
        Me.ucTorqueUnits2.TabIndex = 16
        Me.ucTorqueUnits2.AtmPressure = 14.696!
        Me.ucTorqueUnits2.DisplayUnit = "lbf-ft"
        Me.ucTorqueUnits2.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTorque
        Me.ucTorqueUnits2.FormatNumber = "######0.00"
        Me.ucTorqueUnits2.LockText = False
        Me.ucTorqueUnits2.Max = 99999.0!
        Me.ucTorqueUnits2.Min = -99999.0!
        Me.ucTorqueUnits2.ReturnUnit = "lbf-ft"
        Me.ucTorqueUnits2.ReturnValue = 0.0!
        Me.ucTorqueUnits2.ShowOnlyUnits = True
        Me.ucTorqueUnits2.SuppressMsgs = True
        Me.ucTorqueUnits2.TextBoxWidth = CType(65, Long)
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(5, 163)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(100, 20)
        Me.Label27.TabIndex = 17
        Me.Label27.Text = "Force:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucForceUnits1
        '
        Me.ucForceUnits1.Location = New System.Drawing.Point(110, 163)
        Me.ucForceUnits1.Name = "ucForceUnits1"
        Me.ucForceUnits1.Size = New System.Drawing.Size(130, 21)
        Me.ucForceUnits1.TabIndex = 18
        Me.ucForceUnits1.AtmPressure = 14.696!
        Me.ucForceUnits1.DisplayUnit = "lbf"
        Me.ucForceUnits1.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeForce
        Me.ucForceUnits1.FormatNumber = "######0.00"
        Me.ucForceUnits1.LockText = False
        Me.ucForceUnits1.Max = 99999.0!
        Me.ucForceUnits1.Min = -99999.0!
        Me.ucForceUnits1.ReturnUnit = "lbf"
        Me.ucForceUnits1.ReturnValue = 0.0!
        Me.ucForceUnits1.ShowOnlyUnits = True
        Me.ucForceUnits1.SuppressMsgs = True
        Me.ucForceUnits1.TextBoxWidth = CType(65, Long)
        '
        'ucForceUnits2
        '
        Me.ucForceUnits2.Location = New System.Drawing.Point(250, 163)
        Me.ucForceUnits2.Name = "ucForceUnits2"
        Me.ucForceUnits2.Size = New System.Drawing.Size(130, 21)
        Me.ucForceUnits2.TabIndex = 19
        Me.ucForceUnits2.AtmPressure = 14.696!
        Me.ucForceUnits2.DisplayUnit = "lbf"
        Me.ucForceUnits2.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeForce
        Me.ucForceUnits2.FormatNumber = "######0.00"
        Me.ucForceUnits2.LockText = False
        Me.ucForceUnits2.Max = 99999.0!
        Me.ucForceUnits2.Min = -99999.0!
        Me.ucForceUnits2.ReturnUnit = "lbf"
        Me.ucForceUnits2.ReturnValue = 0.0!
        Me.ucForceUnits2.ShowOnlyUnits = True
        Me.ucForceUnits2.SuppressMsgs = True
        Me.ucForceUnits2.TextBoxWidth = CType(65, Long)
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(5, 188)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(100, 20)
        Me.Label28.TabIndex = 20
        Me.Label28.Text = "Length:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucLengthUnits1
        '
        Me.ucLengthUnits1.Location = New System.Drawing.Point(110, 188)
        Me.ucLengthUnits1.Name = "ucLengthUnits1"
        Me.ucLengthUnits1.Size = New System.Drawing.Size(130, 21)
        Me.ucLengthUnits1.TabIndex = 21
        Me.ucLengthUnits1.AtmPressure = 14.696!
        Me.ucLengthUnits1.DisplayUnit = "in"
        Me.ucLengthUnits1.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeDistance
        Me.ucLengthUnits1.FormatNumber = "######0.00"
        Me.ucLengthUnits1.LockText = False
        Me.ucLengthUnits1.Max = 99999.0!
        Me.ucLengthUnits1.Min = -99999.0!
        Me.ucLengthUnits1.ReturnUnit = "in"
        Me.ucLengthUnits1.ReturnValue = 0.0!
        Me.ucLengthUnits1.ShowOnlyUnits = True
        Me.ucLengthUnits1.SuppressMsgs = True
        Me.ucLengthUnits1.TextBoxWidth = CType(65, Long)
        '
        'ucLengthUnits2
        '
        Me.ucLengthUnits2.Location = New System.Drawing.Point(250, 188)
        Me.ucLengthUnits2.Name = "ucLengthUnits2"
        Me.ucLengthUnits2.Size = New System.Drawing.Size(130, 21)
        Me.ucLengthUnits2.TabIndex = 22
        Me.ucLengthUnits2.AtmPressure = 14.696!
        Me.ucLengthUnits2.DisplayUnit = "in"
        Me.ucLengthUnits2.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeDistance
        Me.ucLengthUnits2.FormatNumber = "######0.00"
        Me.ucLengthUnits2.LockText = False
        Me.ucLengthUnits2.Max = 99999.0!
        Me.ucLengthUnits2.Min = -99999.0!
        Me.ucLengthUnits2.ReturnUnit = "in"
        Me.ucLengthUnits2.ReturnValue = 0.0!
        Me.ucLengthUnits2.ShowOnlyUnits = True
        Me.ucLengthUnits2.SuppressMsgs = True
        Me.ucLengthUnits2.TextBoxWidth = CType(65, Long)
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(5, 217)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(100, 20)
        Me.Label20.TabIndex = 23
        Me.Label20.Text = "Set all:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbSetAllInput
        '
        Me.cmbSetAllInput.Location = New System.Drawing.Point(110, 217)
        Me.cmbSetAllInput.Name = "cmbSetAllInput"
        Me.cmbSetAllInput.Size = New System.Drawing.Size(130, 21)
        Me.cmbSetAllInput.TabIndex = 24
        Me.cmbSetAllInput.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSetAllInput.Items.AddRange(New Object() {"Imperial", "Metric", "Custom"})
        '
        'cmbSetAllOutput
        '
        Me.cmbSetAllOutput.Location = New System.Drawing.Point(250, 217)
        Me.cmbSetAllOutput.Name = "cmbSetAllOutput"
        Me.cmbSetAllOutput.Size = New System.Drawing.Size(130, 21)
        Me.cmbSetAllOutput.TabIndex = 25
        Me.cmbSetAllOutput.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSetAllOutput.Items.AddRange(New Object() {"Imperial", "Metric", "Custom"})
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.GroupBox2)
        Me.Panel3.Controls.Add(Me.GroupBox3)
        Me.Panel3.Location = New System.Drawing.Point(8, 455)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(520, 230)
        Me.Panel3.TabIndex = 3
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.ucPressBase)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.ucTempBase)
        Me.GroupBox2.Controls.Add(Me.cmdStdBaseConds)
        Me.GroupBox2.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(505, 85)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.Text = "Standard (base) conditions"
        Me.GroupBox2.TabStop = False
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(5, 22)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(130, 20)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "Base pressure:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucPressBase
        '
        Me.ucPressBase.Location = New System.Drawing.Point(140, 22)
        Me.ucPressBase.Name = "ucPressBase"
        Me.ucPressBase.Size = New System.Drawing.Size(130, 21)
        Me.ucPressBase.TabIndex = 1
        Me.ucPressBase.AtmPressure = 14.696!
        Me.ucPressBase.DisplayUnit = "psiA"
        Me.ucPressBase.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeAbsPressure
        Me.ucPressBase.FormatNumber = "#0.000"
        Me.ucPressBase.LockText = False
        Me.ucPressBase.Max = 100.0!
        Me.ucPressBase.Min = 0.0!
        Me.ucPressBase.ReturnUnit = "psiA"
        Me.ucPressBase.ReturnValue = 14.696!
        Me.ucPressBase.ShowOnlyUnits = False
        Me.ucPressBase.SuppressMsgs = True
        Me.ucPressBase.TextBoxWidth = CType(65, Long)
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(5, 50)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(130, 20)
        Me.Label30.TabIndex = 2
        Me.Label30.Text = "Base temperature:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucTempBase
        '
        Me.ucTempBase.Location = New System.Drawing.Point(140, 50)
        Me.ucTempBase.Name = "ucTempBase"
        Me.ucTempBase.Size = New System.Drawing.Size(130, 21)
        Me.ucTempBase.TabIndex = 3
        Me.ucTempBase.AtmPressure = 14.696!
        Me.ucTempBase.DisplayUnit = "deg F"
        Me.ucTempBase.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucTempBase.FormatNumber = "##0.0"
        Me.ucTempBase.LockText = False
        Me.ucTempBase.Max = 300.0!
        Me.ucTempBase.Min = -100.0!
        Me.ucTempBase.ReturnUnit = "deg F"
        Me.ucTempBase.ReturnValue = 60.0!
        Me.ucTempBase.ShowOnlyUnits = False
        Me.ucTempBase.SuppressMsgs = True
        Me.ucTempBase.TextBoxWidth = CType(65, Long)
        '
        'cmdStdBaseConds
        '
        Me.cmdStdBaseConds.Location = New System.Drawing.Point(290, 22)
        Me.cmdStdBaseConds.Name = "cmdStdBaseConds"
        Me.cmdStdBaseConds.Size = New System.Drawing.Size(110, 23)
        Me.cmdStdBaseConds.TabIndex = 4
        Me.cmdStdBaseConds.Text = "Standards..."
        Me.cmdStdBaseConds.UseVisualStyleBackColor = True
        Me.cmdStdBaseConds.ContextMenuStrip = Me.mnuStdBaseConds
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.ucElevation)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.ucAtmPress)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.ucAmbientTemp)
        Me.GroupBox3.Location = New System.Drawing.Point(5, 95)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(505, 120)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.Text = "Site conditions"
        Me.GroupBox3.TabStop = False
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(5, 22)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(130, 20)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Elevation:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucElevation
        '
        Me.ucElevation.Location = New System.Drawing.Point(140, 22)
        Me.ucElevation.Name = "ucElevation"
        Me.ucElevation.Size = New System.Drawing.Size(130, 21)
        Me.ucElevation.TabIndex = 1
        Me.ucElevation.AtmPressure = 14.696!
        Me.ucElevation.DisplayUnit = "ft"
        Me.ucElevation.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeDistance
        Me.ucElevation.FormatNumber = "#####0"
        Me.ucElevation.LockText = False
        Me.ucElevation.Max = 30000.0!
        Me.ucElevation.Min = -2000.0!
        Me.ucElevation.ReturnUnit = "ft"
        Me.ucElevation.ReturnValue = 0.0!
        Me.ucElevation.ShowOnlyUnits = False
        Me.ucElevation.SuppressMsgs = True
        Me.ucElevation.TextBoxWidth = CType(65, Long)
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(5, 50)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(130, 20)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = "Atmospheric pressure:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucAtmPress
        '
        Me.ucAtmPress.Location = New System.Drawing.Point(140, 50)
        Me.ucAtmPress.Name = "ucAtmPress"
        Me.ucAtmPress.Size = New System.Drawing.Size(130, 21)
        Me.ucAtmPress.TabIndex = 3
        Me.ucAtmPress.AtmPressure = 14.696!
        Me.ucAtmPress.DisplayUnit = "psiA"
        Me.ucAtmPress.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeAbsPressure
        Me.ucAtmPress.FormatNumber = "#0.000"
        Me.ucAtmPress.LockText = False
        Me.ucAtmPress.Max = 100.0!
        Me.ucAtmPress.Min = 0.0!
        Me.ucAtmPress.ReturnUnit = "psiA"
        Me.ucAtmPress.ReturnValue = 14.696!
        Me.ucAtmPress.ShowOnlyUnits = False
        Me.ucAtmPress.SuppressMsgs = True
        Me.ucAtmPress.TextBoxWidth = CType(65, Long)
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(5, 78)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(130, 20)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "Ambient temperature:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucAmbientTemp
        '
        Me.ucAmbientTemp.Location = New System.Drawing.Point(140, 78)
        Me.ucAmbientTemp.Name = "ucAmbientTemp"
        Me.ucAmbientTemp.Size = New System.Drawing.Size(130, 21)
        Me.ucAmbientTemp.TabIndex = 5
        Me.ucAmbientTemp.AtmPressure = 14.696!
        Me.ucAmbientTemp.DisplayUnit = "deg F"
        Me.ucAmbientTemp.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucAmbientTemp.FormatNumber = "##0.0"
        Me.ucAmbientTemp.LockText = False
        Me.ucAmbientTemp.Max = 200.0!
        Me.ucAmbientTemp.Min = -100.0!
        Me.ucAmbientTemp.ReturnUnit = "deg F"
        Me.ucAmbientTemp.ReturnValue = 100.0!
        Me.ucAmbientTemp.ShowOnlyUnits = False
        Me.ucAmbientTemp.SuppressMsgs = True
        Me.ucAmbientTemp.TextBoxWidth = CType(65, Long)
        '
        'lblContactArrow
        '
        Me.lblContactArrow.Location = New System.Drawing.Point(540, 485)
        Me.lblContactArrow.Name = "lblContactArrow"
        Me.lblContactArrow.Size = New System.Drawing.Size(540, 20)
        Me.lblContactArrow.TabIndex = 4
        Me.lblContactArrow.Text = "Contact the vendor for this application."
        Me.lblContactArrow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblContactArrow.ForeColor = System.Drawing.Color.DarkRed
        Me.lblContactArrow.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.cmbGasMethod)
        Me.Panel2.Controls.Add(Me.lblGasMethodDescr)
        Me.Panel2.Controls.Add(Me.Label37)
        Me.Panel2.Controls.Add(Me.cmbNumStages)
        Me.Panel2.Controls.Add(Me.Label39)
        Me.Panel2.Controls.Add(Me.cmbRelHumidity)
        Me.Panel2.Controls.Add(Me.lblHideRelHum)
        Me.Panel2.Controls.Add(Me.Label34)
        Me.Panel2.Controls.Add(Me.cmbStdApplied)
        Me.Panel2.Controls.Add(Me.chkIsLubed)
        Me.Panel2.Controls.Add(Me.chkEstimateGasK)
        Me.Panel2.Location = New System.Drawing.Point(8, 8)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(360, 190)
        Me.Panel2.TabIndex = 0
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(5, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(110, 20)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Gas method:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbGasMethod
        '
        Me.cmbGasMethod.Location = New System.Drawing.Point(120, 8)
        Me.cmbGasMethod.Name = "cmbGasMethod"
        Me.cmbGasMethod.Size = New System.Drawing.Size(225, 21)
        Me.cmbGasMethod.TabIndex = 1
        Me.cmbGasMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGasMethod.Items.AddRange(New Object() {"User-entered SG/K", "AGA-8 (composition)", "NIST (composition)"})
        '
        'lblGasMethodDescr
        '
        Me.lblGasMethodDescr.Location = New System.Drawing.Point(5, 34)
        Me.lblGasMethodDescr.Name = "lblGasMethodDescr"
        Me.lblGasMethodDescr.Size = New System.Drawing.Size(345, 30)
        Me.lblGasMethodDescr.TabIndex = 2
        Me.lblGasMethodDescr.Text = ""
        Me.lblGasMethodDescr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(5, 68)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(110, 20)
        Me.Label37.TabIndex = 3
        Me.Label37.Text = "Number of stages:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbNumStages
        '
        Me.cmbNumStages.Location = New System.Drawing.Point(120, 68)
        Me.cmbNumStages.Name = "cmbNumStages"
        Me.cmbNumStages.Size = New System.Drawing.Size(100, 21)
        Me.cmbNumStages.TabIndex = 4
        Me.cmbNumStages.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNumStages.Items.AddRange(New Object() {"Auto", "1", "2", "3", "4", "5", "6"})
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(5, 95)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(110, 20)
        Me.Label39.TabIndex = 5
        Me.Label39.Text = "Relative humidity:"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbRelHumidity
        '
        Me.cmbRelHumidity.Location = New System.Drawing.Point(120, 95)
        Me.cmbRelHumidity.Name = "cmbRelHumidity"
        Me.cmbRelHumidity.Size = New System.Drawing.Size(100, 21)
        Me.cmbRelHumidity.TabIndex = 6
        Me.cmbRelHumidity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRelHumidity.Items.AddRange(New Object() {"100 %", "75 %", "50 %", "25 %", "0 %"})
        '
        'lblHideRelHum
        '
        Me.lblHideRelHum.Location = New System.Drawing.Point(120, 95)
        Me.lblHideRelHum.Name = "lblHideRelHum"
        Me.lblHideRelHum.Size = New System.Drawing.Size(100, 21)
        Me.lblHideRelHum.TabIndex = 7
        Me.lblHideRelHum.Text = ""
        Me.lblHideRelHum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblHideRelHum.BackColor = System.Drawing.SystemColors.Control
        Me.lblHideRelHum.Visible = False
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(5, 122)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(110, 20)
        Me.Label34.TabIndex = 8
        Me.Label34.Text = "Sour gas standard:"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbStdApplied
        '
        Me.cmbStdApplied.Location = New System.Drawing.Point(120, 122)
        Me.cmbStdApplied.Name = "cmbStdApplied"
        Me.cmbStdApplied.Size = New System.Drawing.Size(225, 21)
        Me.cmbStdApplied.TabIndex = 9
        Me.cmbStdApplied.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStdApplied.Items.AddRange(New Object() {"None", "NACE MR0175"})
        '
        'chkIsLubed
        '
        Me.chkIsLubed.Location = New System.Drawing.Point(5, 150)
        Me.chkIsLubed.Name = "chkIsLubed"
        Me.chkIsLubed.Size = New System.Drawing.Size(160, 20)
        Me.chkIsLubed.TabIndex = 10
        Me.chkIsLubed.Text = "Lubricated cylinders"
        Me.chkIsLubed.UseVisualStyleBackColor = True
        Me.chkIsLubed.Checked = True
        Me.chkIsLubed.CheckState = System.Windows.Forms.CheckState.Checked
        '
        'chkEstimateGasK
        '
        Me.chkEstimateGasK.Location = New System.Drawing.Point(175, 150)
        Me.chkEstimateGasK.Name = "chkEstimateGasK"
        Me.chkEstimateGasK.Size = New System.Drawing.Size(160, 20)
        Me.chkEstimateGasK.TabIndex = 11
        Me.chkEstimateGasK.Text = "Estimate gas K"
        Me.chkEstimateGasK.UseVisualStyleBackColor = True
        '
        'gbOpRanges
        '
        Me.gbOpRanges.Controls.Add(Me.Label40)
        Me.gbOpRanges.Controls.Add(Me.Label41)
        Me.gbOpRanges.Controls.Add(Me.Label42)
        Me.gbOpRanges.Controls.Add(Me.ucPsMin)
        Me.gbOpRanges.Controls.Add(Me.ucPsMax)
        Me.gbOpRanges.Controls.Add(Me.Label43)
        Me.gbOpRanges.Controls.Add(Me.ucPdMin)
        Me.gbOpRanges.Controls.Add(Me.ucPdMax)
        Me.gbOpRanges.Controls.Add(Me.Label44)
        Me.gbOpRanges.Controls.Add(Me.ucSpeedMin)
        Me.gbOpRanges.Controls.Add(Me.ucSpeedMax)
        Me.gbOpRanges.Controls.Add(Me.Label45)
        Me.gbOpRanges.Controls.Add(Me.ucTorqueMin)
        Me.gbOpRanges.Controls.Add(Me.ucTorqueMax)
        Me.gbOpRanges.Controls.Add(Me.Label46)
        Me.gbOpRanges.Controls.Add(Me.ucTs1Min)
        Me.gbOpRanges.Controls.Add(Me.ucTs1Max)
        Me.gbOpRanges.Controls.Add(Me.lblTs2)
        Me.gbOpRanges.Controls.Add(Me.ucTs2Min)
        Me.gbOpRanges.Controls.Add(Me.ucTs2Max)
        Me.gbOpRanges.Controls.Add(Me.lblTs3)
        Me.gbOpRanges.Controls.Add(Me.ucTs3Min)
        Me.gbOpRanges.Controls.Add(Me.ucTs3Max)
        Me.gbOpRanges.Controls.Add(Me.lblTs4)
        Me.gbOpRanges.Controls.Add(Me.ucTs4Min)
        Me.gbOpRanges.Controls.Add(Me.ucTs4Max)
        Me.gbOpRanges.Controls.Add(Me.Ts5Label)
        Me.gbOpRanges.Controls.Add(Me.ucTs5Min)
        Me.gbOpRanges.Controls.Add(Me.ucTs5Max)
        Me.gbOpRanges.Controls.Add(Me.lblTs6)
        Me.gbOpRanges.Controls.Add(Me.ucTs6Min)
        Me.gbOpRanges.Controls.Add(Me.ucTs6Max)
        Me.gbOpRanges.Controls.Add(Me.Label38)
        Me.gbOpRanges.Controls.Add(Me.chkIsCoolerStg2)
        Me.gbOpRanges.Controls.Add(Me.chkIsCoolerStg3)
        Me.gbOpRanges.Controls.Add(Me.chkIsCoolerStg4)
        Me.gbOpRanges.Controls.Add(Me.chkIsCoolerStg5)
        Me.gbOpRanges.Controls.Add(Me.chkIsCoolerStg6)
        Me.gbOpRanges.Controls.Add(Me.cmdOptRngPresets)
        Me.gbOpRanges.Location = New System.Drawing.Point(8, 205)
        Me.gbOpRanges.Name = "gbOpRanges"
        Me.gbOpRanges.Size = New System.Drawing.Size(360, 335)
        Me.gbOpRanges.TabIndex = 1
        Me.gbOpRanges.Text = "Operating ranges"
        Me.gbOpRanges.TabStop = False
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(110, 14)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(120, 20)
        Me.Label40.TabIndex = 0
        Me.Label40.Text = "Min"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(240, 14)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(110, 20)
        Me.Label41.TabIndex = 1
        Me.Label41.Text = "Max"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(5, 36)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(100, 20)
        Me.Label42.TabIndex = 2
        Me.Label42.Text = "Suction pressure:"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucPsMin
        '
        Me.ucPsMin.Location = New System.Drawing.Point(110, 36)
        Me.ucPsMin.Name = "ucPsMin"
        Me.ucPsMin.Size = New System.Drawing.Size(120, 21)
        Me.ucPsMin.TabIndex = 3
        Me.ucPsMin.AtmPressure = 14.696!
        Me.ucPsMin.DisplayUnit = "psiG"
        Me.ucPsMin.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
        Me.ucPsMin.FormatNumber = "######0.0"
        Me.ucPsMin.LockText = False
        Me.ucPsMin.Max = 20000.0!
        Me.ucPsMin.Min = -14.696!
        Me.ucPsMin.ReturnUnit = "psiG"
        Me.ucPsMin.ReturnValue = 0.0!
        Me.ucPsMin.ShowOnlyUnits = False
        Me.ucPsMin.SuppressMsgs = True
        Me.ucPsMin.TextBoxWidth = CType(60, Long)
        '
        'ucPsMax
        '
        Me.ucPsMax.Location = New System.Drawing.Point(235, 36)
        Me.ucPsMax.Name = "ucPsMax"
        Me.ucPsMax.Size = New System.Drawing.Size(120, 21)
        Me.ucPsMax.TabIndex = 4
        Me.ucPsMax.AtmPressure = 14.696!
        Me.ucPsMax.DisplayUnit = "psiG"
        Me.ucPsMax.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
        Me.ucPsMax.FormatNumber = "######0.0"
        Me.ucPsMax.LockText = False
        Me.ucPsMax.Max = 20000.0!
        Me.ucPsMax.Min = -14.696!
        Me.ucPsMax.ReturnUnit = "psiG"
        Me.ucPsMax.ReturnValue = 100.0!
        Me.ucPsMax.ShowOnlyUnits = False
        Me.ucPsMax.SuppressMsgs = True
        Me.ucPsMax.TextBoxWidth = CType(60, Long)
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(5, 61)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(100, 20)
        Me.Label43.TabIndex = 5
        Me.Label43.Text = "Discharge pressure:"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucPdMin
        '
        Me.ucPdMin.Location = New System.Drawing.Point(110, 61)
        Me.ucPdMin.Name = "ucPdMin"
        Me.ucPdMin.Size = New System.Drawing.Size(120, 21)
        Me.ucPdMin.TabIndex = 6
        Me.ucPdMin.AtmPressure = 14.696!
        Me.ucPdMin.DisplayUnit = "psiG"
        Me.ucPdMin.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
        Me.ucPdMin.FormatNumber = "######0.0"
        Me.ucPdMin.LockText = False
        Me.ucPdMin.Max = 20000.0!
        Me.ucPdMin.Min = -14.696!
        Me.ucPdMin.ReturnUnit = "psiG"
        Me.ucPdMin.ReturnValue = 200.0!
        Me.ucPdMin.ShowOnlyUnits = False
        Me.ucPdMin.SuppressMsgs = True
        Me.ucPdMin.TextBoxWidth = CType(60, Long)
        '
        'ucPdMax
        '
        Me.ucPdMax.Location = New System.Drawing.Point(235, 61)
        Me.ucPdMax.Name = "ucPdMax"
        Me.ucPdMax.Size = New System.Drawing.Size(120, 21)
        Me.ucPdMax.TabIndex = 7
        Me.ucPdMax.AtmPressure = 14.696!
        Me.ucPdMax.DisplayUnit = "psiG"
        Me.ucPdMax.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
        Me.ucPdMax.FormatNumber = "######0.0"
        Me.ucPdMax.LockText = False
        Me.ucPdMax.Max = 20000.0!
        Me.ucPdMax.Min = -14.696!
        Me.ucPdMax.ReturnUnit = "psiG"
        Me.ucPdMax.ReturnValue = 1200.0!
        Me.ucPdMax.ShowOnlyUnits = False
        Me.ucPdMax.SuppressMsgs = True
        Me.ucPdMax.TextBoxWidth = CType(60, Long)
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(5, 86)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(100, 20)
        Me.Label44.TabIndex = 8
        Me.Label44.Text = "Speed:"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucSpeedMin
        '
        Me.ucSpeedMin.Location = New System.Drawing.Point(110, 86)
        Me.ucSpeedMin.Name = "ucSpeedMin"
        Me.ucSpeedMin.Size = New System.Drawing.Size(120, 21)
        Me.ucSpeedMin.TabIndex = 9
        Me.ucSpeedMin.AtmPressure = 14.696!
        Me.ucSpeedMin.DisplayUnit = "rpm"
        Me.ucSpeedMin.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeSpeed
        Me.ucSpeedMin.FormatNumber = "#####0"
        Me.ucSpeedMin.LockText = False
        Me.ucSpeedMin.Max = 5000.0!
        Me.ucSpeedMin.Min = 0.0!
        Me.ucSpeedMin.ReturnUnit = "rpm"
        Me.ucSpeedMin.ReturnValue = 600.0!
        Me.ucSpeedMin.ShowOnlyUnits = False
        Me.ucSpeedMin.SuppressMsgs = True
        Me.ucSpeedMin.TextBoxWidth = CType(60, Long)
        '
        'ucSpeedMax
        '
        Me.ucSpeedMax.Location = New System.Drawing.Point(235, 86)
        Me.ucSpeedMax.Name = "ucSpeedMax"
        Me.ucSpeedMax.Size = New System.Drawing.Size(120, 21)
        Me.ucSpeedMax.TabIndex = 10
        Me.ucSpeedMax.AtmPressure = 14.696!
        Me.ucSpeedMax.DisplayUnit = "rpm"
        Me.ucSpeedMax.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeSpeed
        Me.ucSpeedMax.FormatNumber = "#####0"
        Me.ucSpeedMax.LockText = False
        Me.ucSpeedMax.Max = 5000.0!
        Me.ucSpeedMax.Min = 0.0!
        Me.ucSpeedMax.ReturnUnit = "rpm"
        Me.ucSpeedMax.ReturnValue = 1200.0!
        Me.ucSpeedMax.ShowOnlyUnits = False
        Me.ucSpeedMax.SuppressMsgs = True
        Me.ucSpeedMax.TextBoxWidth = CType(60, Long)
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(5, 111)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(100, 20)
        Me.Label45.TabIndex = 11
        Me.Label45.Text = "Torque (% rated):"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucTorqueMin
        '
        Me.ucTorqueMin.Location = New System.Drawing.Point(110, 111)
        Me.ucTorqueMin.Name = "ucTorqueMin"
        Me.ucTorqueMin.Size = New System.Drawing.Size(120, 21)
        Me.ucTorqueMin.TabIndex = 12
        Me.ucTorqueMin.AtmPressure = 14.696!
        Me.ucTorqueMin.DisplayUnit = "%"
        Me.ucTorqueMin.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePercent
        Me.ucTorqueMin.FormatNumber = "######0.0"
        Me.ucTorqueMin.LockText = False
        Me.ucTorqueMin.Max = 200.0!
        Me.ucTorqueMin.Min = 0.0!
        Me.ucTorqueMin.ReturnUnit = "%"
        Me.ucTorqueMin.ReturnValue = 0.0!
        Me.ucTorqueMin.ShowOnlyUnits = False
        Me.ucTorqueMin.SuppressMsgs = True
        Me.ucTorqueMin.TextBoxWidth = CType(60, Long)
        '
        'ucTorqueMax
        '
        Me.ucTorqueMax.Location = New System.Drawing.Point(235, 111)
        Me.ucTorqueMax.Name = "ucTorqueMax"
        Me.ucTorqueMax.Size = New System.Drawing.Size(120, 21)
        Me.ucTorqueMax.TabIndex = 13
        Me.ucTorqueMax.AtmPressure = 14.696!
        Me.ucTorqueMax.DisplayUnit = "%"
        Me.ucTorqueMax.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePercent
        Me.ucTorqueMax.FormatNumber = "######0.0"
        Me.ucTorqueMax.LockText = False
        Me.ucTorqueMax.Max = 200.0!
        Me.ucTorqueMax.Min = 0.0!
        Me.ucTorqueMax.ReturnUnit = "%"
        Me.ucTorqueMax.ReturnValue = 100.0!
        Me.ucTorqueMax.ShowOnlyUnits = False
        Me.ucTorqueMax.SuppressMsgs = True
        Me.ucTorqueMax.TextBoxWidth = CType(60, Long)
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(5, 136)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(100, 20)
        Me.Label46.TabIndex = 14
        Me.Label46.Text = "Ts stage 1:"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucTs1Min
        '
        Me.ucTs1Min.Location = New System.Drawing.Point(110, 136)
        Me.ucTs1Min.Name = "ucTs1Min"
        Me.ucTs1Min.Size = New System.Drawing.Size(120, 21)
        Me.ucTs1Min.TabIndex = 15
        Me.ucTs1Min.AtmPressure = 14.696!
        Me.ucTs1Min.DisplayUnit = "deg F"
        Me.ucTs1Min.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucTs1Min.FormatNumber = "##0.0"
        Me.ucTs1Min.LockText = False
        Me.ucTs1Min.Max = 500.0!
        Me.ucTs1Min.Min = -100.0!
        Me.ucTs1Min.ReturnUnit = "deg F"
        Me.ucTs1Min.ReturnValue = 60.0!
        Me.ucTs1Min.ShowOnlyUnits = False
        Me.ucTs1Min.SuppressMsgs = True
        Me.ucTs1Min.TextBoxWidth = CType(60, Long)
        '
        'ucTs1Max
        '
        Me.ucTs1Max.Location = New System.Drawing.Point(235, 136)
        Me.ucTs1Max.Name = "ucTs1Max"
        Me.ucTs1Max.Size = New System.Drawing.Size(120, 21)
        Me.ucTs1Max.TabIndex = 16
        Me.ucTs1Max.AtmPressure = 14.696!
        Me.ucTs1Max.DisplayUnit = "deg F"
        Me.ucTs1Max.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucTs1Max.FormatNumber = "##0.0"
        Me.ucTs1Max.LockText = False
        Me.ucTs1Max.Max = 500.0!
        Me.ucTs1Max.Min = -100.0!
        Me.ucTs1Max.ReturnUnit = "deg F"
        Me.ucTs1Max.ReturnValue = 100.0!
        Me.ucTs1Max.ShowOnlyUnits = False
        Me.ucTs1Max.SuppressMsgs = True
        Me.ucTs1Max.TextBoxWidth = CType(60, Long)
        '
        'lblTs2
        '
        Me.lblTs2.Location = New System.Drawing.Point(5, 161)
        Me.lblTs2.Name = "lblTs2"
        Me.lblTs2.Size = New System.Drawing.Size(100, 20)
        Me.lblTs2.TabIndex = 17
        Me.lblTs2.Text = "Ts stage 2:"
        Me.lblTs2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucTs2Min
        '
        Me.ucTs2Min.Location = New System.Drawing.Point(110, 161)
        Me.ucTs2Min.Name = "ucTs2Min"
        Me.ucTs2Min.Size = New System.Drawing.Size(120, 21)
        Me.ucTs2Min.TabIndex = 18
        Me.ucTs2Min.AtmPressure = 14.696!
        Me.ucTs2Min.DisplayUnit = "deg F"
        Me.ucTs2Min.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucTs2Min.FormatNumber = "##0.0"
        Me.ucTs2Min.LockText = False
        Me.ucTs2Min.Max = 500.0!
        Me.ucTs2Min.Min = -100.0!
        Me.ucTs2Min.ReturnUnit = "deg F"
        Me.ucTs2Min.ReturnValue = 100.0!
        Me.ucTs2Min.ShowOnlyUnits = False
        Me.ucTs2Min.SuppressMsgs = True
        Me.ucTs2Min.TextBoxWidth = CType(60, Long)
        '
        'ucTs2Max
        '
        Me.ucTs2Max.Location = New System.Drawing.Point(235, 161)
        Me.ucTs2Max.Name = "ucTs2Max"
        Me.ucTs2Max.Size = New System.Drawing.Size(120, 21)
        Me.ucTs2Max.TabIndex = 19
        Me.ucTs2Max.AtmPressure = 14.696!
        Me.ucTs2Max.DisplayUnit = "deg F"
        Me.ucTs2Max.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucTs2Max.FormatNumber = "##0.0"
        Me.ucTs2Max.LockText = False
        Me.ucTs2Max.Max = 500.0!
        Me.ucTs2Max.Min = -100.0!
        Me.ucTs2Max.ReturnUnit = "deg F"
        Me.ucTs2Max.ReturnValue = 120.0!
        Me.ucTs2Max.ShowOnlyUnits = False
        Me.ucTs2Max.SuppressMsgs = True
        Me.ucTs2Max.TextBoxWidth = CType(60, Long)
        '
        'lblTs3
        '
        Me.lblTs3.Location = New System.Drawing.Point(5, 186)
        Me.lblTs3.Name = "lblTs3"
        Me.lblTs3.Size = New System.Drawing.Size(100, 20)
        Me.lblTs3.TabIndex = 20
        Me.lblTs3.Text = "Ts stage 3:"
        Me.lblTs3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucTs3Min
        '
        Me.ucTs3Min.Location = New System.Drawing.Point(110, 186)
        Me.ucTs3Min.Name = "ucTs3Min"
        Me.ucTs3Min.Size = New System.Drawing.Size(120, 21)
        Me.ucTs3Min.TabIndex = 21
        Me.ucTs3Min.AtmPressure = 14.696!
        Me.ucTs3Min.DisplayUnit = "deg F"
        Me.ucTs3Min.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucTs3Min.FormatNumber = "##0.0"
        Me.ucTs3Min.LockText = False
        Me.ucTs3Min.Max = 500.0!
        Me.ucTs3Min.Min = -100.0!
        Me.ucTs3Min.ReturnUnit = "deg F"
        Me.ucTs3Min.ReturnValue = 100.0!
        Me.ucTs3Min.ShowOnlyUnits = False
        Me.ucTs3Min.SuppressMsgs = True
        Me.ucTs3Min.TextBoxWidth = CType(60, Long)
        '
        'ucTs3Max
        '
        Me.ucTs3Max.Location = New System.Drawing.Point(235, 186)
        Me.ucTs3Max.Name = "ucTs3Max"
        Me.ucTs3Max.Size = New System.Drawing.Size(120, 21)
        Me.ucTs3Max.TabIndex = 22
        Me.ucTs3Max.AtmPressure = 14.696!
        Me.ucTs3Max.DisplayUnit = "deg F"
        Me.ucTs3Max.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucTs3Max.FormatNumber = "##0.0"
        Me.ucTs3Max.LockText = False
        Me.ucTs3Max.Max = 500.0!
        Me.ucTs3Max.Min = -100.0!
        Me.ucTs3Max.ReturnUnit = "deg F"
        Me.ucTs3Max.ReturnValue = 120.0!
        Me.ucTs3Max.ShowOnlyUnits = False
        Me.ucTs3Max.SuppressMsgs = True
        Me.ucTs3Max.TextBoxWidth = CType(60, Long)
        '
        'lblTs4
        '
        Me.lblTs4.Location = New System.Drawing.Point(5, 211)
        Me.lblTs4.Name = "lblTs4"
        Me.lblTs4.Size = New System.Drawing.Size(100, 20)
        Me.lblTs4.TabIndex = 23
        Me.lblTs4.Text = "Ts stage 4:"
        Me.lblTs4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucTs4Min
        '
        Me.ucTs4Min.Location = New System.Drawing.Point(110, 211)
        Me.ucTs4Min.Name = "ucTs4Min"
        Me.ucTs4Min.Size = New System.Drawing.Size(120, 21)
        Me.ucTs4Min.TabIndex = 24
        Me.ucTs4Min.AtmPressure = 14.696!
        Me.ucTs4Min.DisplayUnit = "deg F"
        Me.ucTs4Min.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucTs4Min.FormatNumber = "##0.0"
        Me.ucTs4Min.LockText = False
        Me.ucTs4Min.Max = 500.0!
        Me.ucTs4Min.Min = -100.0!
        Me.ucTs4Min.ReturnUnit = "deg F"
        Me.ucTs4Min.ReturnValue = 100.0!
        Me.ucTs4Min.ShowOnlyUnits = False
        Me.ucTs4Min.SuppressMsgs = True
        Me.ucTs4Min.TextBoxWidth = CType(60, Long)
        '
        'ucTs4Max
        '
        Me.ucTs4Max.Location = New System.Drawing.Point(235, 211)
        Me.ucTs4Max.Name = "ucTs4Max"
        Me.ucTs4Max.Size = New System.Drawing.Size(120, 21)
        Me.ucTs4Max.TabIndex = 25
        Me.ucTs4Max.AtmPressure = 14.696!
        Me.ucTs4Max.DisplayUnit = "deg F"
        Me.ucTs4Max.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucTs4Max.FormatNumber = "##0.0"
        Me.ucTs4Max.LockText = False
        Me.ucTs4Max.Max = 500.0!
        Me.ucTs4Max.Min = -100.0!
        Me.ucTs4Max.ReturnUnit = "deg F"
        Me.ucTs4Max.ReturnValue = 120.0!
        Me.ucTs4Max.ShowOnlyUnits = False
        Me.ucTs4Max.SuppressMsgs = True
        Me.ucTs4Max.TextBoxWidth = CType(60, Long)
        '
        'Ts5Label
        '
        Me.Ts5Label.Location = New System.Drawing.Point(5, 236)
        Me.Ts5Label.Name = "Ts5Label"
        Me.Ts5Label.Size = New System.Drawing.Size(100, 20)
        Me.Ts5Label.TabIndex = 26
        Me.Ts5Label.Text = "Ts stage 5:"
        Me.Ts5Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucTs5Min
        '
        Me.ucTs5Min.Location = New System.Drawing.Point(110, 236)
        Me.ucTs5Min.Name = "ucTs5Min"
        Me.ucTs5Min.Size = New System.Drawing.Size(120, 21)
        Me.ucTs5Min.TabIndex = 27
        Me.ucTs5Min.AtmPressure = 14.696!
        Me.ucTs5Min.DisplayUnit = "deg F"
        Me.ucTs5Min.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucTs5Min.FormatNumber = "##0.0"
        Me.ucTs5Min.LockText = False
        Me.ucTs5Min.Max = 500.0!
        Me.ucTs5Min.Min = -100.0!
        Me.ucTs5Min.ReturnUnit = "deg F"
        Me.ucTs5Min.ReturnValue = 100.0!
        Me.ucTs5Min.ShowOnlyUnits = False
        Me.ucTs5Min.SuppressMsgs = True
        Me.ucTs5Min.TextBoxWidth = CType(60, Long)
        '
        'ucTs5Max
        '
        Me.ucTs5Max.Location = New System.Drawing.Point(235, 236)
        Me.ucTs5Max.Name = "ucTs5Max"
        Me.ucTs5Max.Size = New System.Drawing.Size(120, 21)
        Me.ucTs5Max.TabIndex = 28
        Me.ucTs5Max.AtmPressure = 14.696!
        Me.ucTs5Max.DisplayUnit = "deg F"
        Me.ucTs5Max.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucTs5Max.FormatNumber = "##0.0"
        Me.ucTs5Max.LockText = False
        Me.ucTs5Max.Max = 500.0!
        Me.ucTs5Max.Min = -100.0!
        Me.ucTs5Max.ReturnUnit = "deg F"
        Me.ucTs5Max.ReturnValue = 120.0!
        Me.ucTs5Max.ShowOnlyUnits = False
        Me.ucTs5Max.SuppressMsgs = True
        Me.ucTs5Max.TextBoxWidth = CType(60, Long)
        '
        'lblTs6
        '
        Me.lblTs6.Location = New System.Drawing.Point(5, 261)
        Me.lblTs6.Name = "lblTs6"
        Me.lblTs6.Size = New System.Drawing.Size(100, 20)
        Me.lblTs6.TabIndex = 29
        Me.lblTs6.Text = "Ts stage 6:"
        Me.lblTs6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucTs6Min
        '
        Me.ucTs6Min.Location = New System.Drawing.Point(110, 261)
        Me.ucTs6Min.Name = "ucTs6Min"
        Me.ucTs6Min.Size = New System.Drawing.Size(120, 21)
        Me.ucTs6Min.TabIndex = 30
        Me.ucTs6Min.AtmPressure = 14.696!
        Me.ucTs6Min.DisplayUnit = "deg F"
        Me.ucTs6Min.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucTs6Min.FormatNumber = "##0.0"
        Me.ucTs6Min.LockText = False
        Me.ucTs6Min.Max = 500.0!
        Me.ucTs6Min.Min = -100.0!
        Me.ucTs6Min.ReturnUnit = "deg F"
        Me.ucTs6Min.ReturnValue = 100.0!
        Me.ucTs6Min.ShowOnlyUnits = False
        Me.ucTs6Min.SuppressMsgs = True
        Me.ucTs6Min.TextBoxWidth = CType(60, Long)
        '
        'ucTs6Max
        '
        Me.ucTs6Max.Location = New System.Drawing.Point(235, 261)
        Me.ucTs6Max.Name = "ucTs6Max"
        Me.ucTs6Max.Size = New System.Drawing.Size(120, 21)
        Me.ucTs6Max.TabIndex = 31
        Me.ucTs6Max.AtmPressure = 14.696!
        Me.ucTs6Max.DisplayUnit = "deg F"
        Me.ucTs6Max.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucTs6Max.FormatNumber = "##0.0"
        Me.ucTs6Max.LockText = False
        Me.ucTs6Max.Max = 500.0!
        Me.ucTs6Max.Min = -100.0!
        Me.ucTs6Max.ReturnUnit = "deg F"
        Me.ucTs6Max.ReturnValue = 120.0!
        Me.ucTs6Max.ShowOnlyUnits = False
        Me.ucTs6Max.SuppressMsgs = True
        Me.ucTs6Max.TextBoxWidth = CType(60, Long)
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(5, 288)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(200, 20)
        Me.Label38.TabIndex = 32
        Me.Label38.Text = "Interstage cooler before stage:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkIsCoolerStg2
        '
        Me.chkIsCoolerStg2.Location = New System.Drawing.Point(10, 308)
        Me.chkIsCoolerStg2.Name = "chkIsCoolerStg2"
        Me.chkIsCoolerStg2.Size = New System.Drawing.Size(45, 20)
        Me.chkIsCoolerStg2.TabIndex = 33
        Me.chkIsCoolerStg2.Text = "2"
        Me.chkIsCoolerStg2.UseVisualStyleBackColor = True
        Me.chkIsCoolerStg2.Checked = True
        Me.chkIsCoolerStg2.CheckState = System.Windows.Forms.CheckState.Checked
        '
        'chkIsCoolerStg3
        '
        Me.chkIsCoolerStg3.Location = New System.Drawing.Point(58, 308)
        Me.chkIsCoolerStg3.Name = "chkIsCoolerStg3"
        Me.chkIsCoolerStg3.Size = New System.Drawing.Size(45, 20)
        Me.chkIsCoolerStg3.TabIndex = 34
        Me.chkIsCoolerStg3.Text = "3"
        Me.chkIsCoolerStg3.UseVisualStyleBackColor = True
        Me.chkIsCoolerStg3.Checked = True
        Me.chkIsCoolerStg3.CheckState = System.Windows.Forms.CheckState.Checked
        '
        'chkIsCoolerStg4
        '
        Me.chkIsCoolerStg4.Location = New System.Drawing.Point(106, 308)
        Me.chkIsCoolerStg4.Name = "chkIsCoolerStg4"
        Me.chkIsCoolerStg4.Size = New System.Drawing.Size(45, 20)
        Me.chkIsCoolerStg4.TabIndex = 35
        Me.chkIsCoolerStg4.Text = "4"
        Me.chkIsCoolerStg4.UseVisualStyleBackColor = True
        Me.chkIsCoolerStg4.Checked = True
        Me.chkIsCoolerStg4.CheckState = System.Windows.Forms.CheckState.Checked
        '
        'chkIsCoolerStg5
        '
        Me.chkIsCoolerStg5.Location = New System.Drawing.Point(154, 308)
        Me.chkIsCoolerStg5.Name = "chkIsCoolerStg5"
        Me.chkIsCoolerStg5.Size = New System.Drawing.Size(45, 20)
        Me.chkIsCoolerStg5.TabIndex = 36
        Me.chkIsCoolerStg5.Text = "5"
        Me.chkIsCoolerStg5.UseVisualStyleBackColor = True
        Me.chkIsCoolerStg5.Checked = True
        Me.chkIsCoolerStg5.CheckState = System.Windows.Forms.CheckState.Checked
        '
        'chkIsCoolerStg6
        '
        Me.chkIsCoolerStg6.Location = New System.Drawing.Point(202, 308)
        Me.chkIsCoolerStg6.Name = "chkIsCoolerStg6"
        Me.chkIsCoolerStg6.Size = New System.Drawing.Size(45, 20)
        Me.chkIsCoolerStg6.TabIndex = 37
        Me.chkIsCoolerStg6.Text = "6"
        Me.chkIsCoolerStg6.UseVisualStyleBackColor = True
        Me.chkIsCoolerStg6.Checked = True
        Me.chkIsCoolerStg6.CheckState = System.Windows.Forms.CheckState.Checked
        '
        'cmdOptRngPresets
        '
        Me.cmdOptRngPresets.Location = New System.Drawing.Point(255, 306)
        Me.cmdOptRngPresets.Name = "cmdOptRngPresets"
        Me.cmdOptRngPresets.Size = New System.Drawing.Size(95, 23)
        Me.cmdOptRngPresets.TabIndex = 38
        Me.cmdOptRngPresets.Text = "Presets..."
        Me.cmdOptRngPresets.UseVisualStyleBackColor = True
        Me.cmdOptRngPresets.ContextMenuStrip = Me.mnuOptRngPresets
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.optUseEstDrops)
        Me.Panel5.Controls.Add(Me.optUseManualDrops)
        Me.Panel5.Controls.Add(Me.cmdPdPresets)
        Me.Panel5.Controls.Add(Me.lblPressDropUnits)
        Me.Panel5.Controls.Add(Me.gridPressureDrops)
        Me.Panel5.Location = New System.Drawing.Point(8, 548)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(360, 155)
        Me.Panel5.TabIndex = 2
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'optUseEstDrops
        '
        Me.optUseEstDrops.Location = New System.Drawing.Point(5, 5)
        Me.optUseEstDrops.Name = "optUseEstDrops"
        Me.optUseEstDrops.Size = New System.Drawing.Size(160, 20)
        Me.optUseEstDrops.TabIndex = 0
        Me.optUseEstDrops.Text = "Estimated pressure drops"
        Me.optUseEstDrops.Checked = True
        Me.optUseEstDrops.TabStop = True
        '
        'optUseManualDrops
        '
        Me.optUseManualDrops.Location = New System.Drawing.Point(170, 5)
        Me.optUseManualDrops.Name = "optUseManualDrops"
        Me.optUseManualDrops.Size = New System.Drawing.Size(100, 20)
        Me.optUseManualDrops.TabIndex = 1
        Me.optUseManualDrops.Text = "Manual drops"
        '
        'cmdPdPresets
        '
        Me.cmdPdPresets.Location = New System.Drawing.Point(275, 3)
        Me.cmdPdPresets.Name = "cmdPdPresets"
        Me.cmdPdPresets.Size = New System.Drawing.Size(75, 23)
        Me.cmdPdPresets.TabIndex = 2
        Me.cmdPdPresets.Text = "Presets..."
        Me.cmdPdPresets.UseVisualStyleBackColor = True
        Me.cmdPdPresets.ContextMenuStrip = Me.mnuPDropsPresets
        '
        'lblPressDropUnits
        '
        Me.lblPressDropUnits.Location = New System.Drawing.Point(5, 27)
        Me.lblPressDropUnits.Name = "lblPressDropUnits"
        Me.lblPressDropUnits.Size = New System.Drawing.Size(345, 16)
        Me.lblPressDropUnits.TabIndex = 3
        Me.lblPressDropUnits.Text = ""
        Me.lblPressDropUnits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gridPressureDrops
        '
        Me.gridPressureDrops.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5})
        Me.gridPressureDrops.Location = New System.Drawing.Point(5, 44)
        Me.gridPressureDrops.Name = "gridPressureDrops"
        Me.gridPressureDrops.Size = New System.Drawing.Size(345, 105)
        Me.gridPressureDrops.TabIndex = 4
        Me.gridPressureDrops.AllowUserToAddRows = False
        Me.gridPressureDrops.AllowUserToDeleteRows = False
        Me.gridPressureDrops.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridPressureDrops.RowHeadersVisible = False
        Me.gridPressureDrops.RowTemplate.Height = 20
        Me.gridPressureDrops.Rows.Add(New Object() {"Stage 1"})
        Me.gridPressureDrops.Rows.Add(New Object() {"Stage 2"})
        Me.gridPressureDrops.Rows.Add(New Object() {"Stage 3"})
        Me.gridPressureDrops.Rows.Add(New Object() {"Stage 4"})
        Me.gridPressureDrops.Rows.Add(New Object() {"Stage 5"})
        Me.gridPressureDrops.Rows.Add(New Object() {"Stage 6"})
        '
        'Column1
        '
        Me.Column1.HeaderText = "Stage"
        Me.Column1.Name = "Column1"
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column1.Width = 65
        Me.Column1.ReadOnly = True
        Me.Column1.DefaultCellStyle.BackColor = System.Drawing.Color.Gainsboro
        '
        'Column2
        '
        Me.Column2.HeaderText = "Fixed in"
        Me.Column2.Name = "Column2"
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Width = 68
        '
        'Column3
        '
        Me.Column3.HeaderText = "% in"
        Me.Column3.Name = "Column3"
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column3.Width = 68
        '
        'Column4
        '
        Me.Column4.HeaderText = "Fixed out"
        Me.Column4.Name = "Column4"
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column4.Width = 68
        '
        'Column5
        '
        Me.Column5.HeaderText = "% out"
        Me.Column5.Name = "Column5"
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column5.Width = 68
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label53)
        Me.Panel7.Controls.Add(Me.Label35)
        Me.Panel7.Controls.Add(Me.txtGasSearch)
        Me.Panel7.Controls.Add(Me.gridGasComp)
        Me.Panel7.Controls.Add(Me.cmdPredefinedGasSets)
        Me.Panel7.Controls.Add(Me.cmdClearGasSet)
        Me.Panel7.Controls.Add(Me.cmdNormalizeGasAmounts)
        Me.Panel7.Controls.Add(Me.cmdSaveGasSet)
        Me.Panel7.Controls.Add(Me.cmdLoadGasSet)
        Me.Panel7.Controls.Add(Me.cmdCopyInletGas)
        Me.Panel7.Location = New System.Drawing.Point(376, 8)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(360, 545)
        Me.Panel7.TabIndex = 3
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(5, 4)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(200, 20)
        Me.Label53.TabIndex = 0
        Me.Label53.Text = "Gas composition (mole %)"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label53.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(205, 4)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(40, 20)
        Me.Label35.TabIndex = 1
        Me.Label35.Text = "Find:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGasSearch
        '
        Me.txtGasSearch.Location = New System.Drawing.Point(248, 4)
        Me.txtGasSearch.Name = "txtGasSearch"
        Me.txtGasSearch.Size = New System.Drawing.Size(100, 20)
        Me.txtGasSearch.TabIndex = 2
        '
        'gridGasComp
        '
        Me.gridGasComp.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.Column32})
        Me.gridGasComp.Location = New System.Drawing.Point(5, 28)
        Me.gridGasComp.Name = "gridGasComp"
        Me.gridGasComp.Size = New System.Drawing.Size(345, 452)
        Me.gridGasComp.TabIndex = 3
        Me.gridGasComp.AllowUserToAddRows = False
        Me.gridGasComp.AllowUserToDeleteRows = False
        Me.gridGasComp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridGasComp.RowHeadersVisible = False
        Me.gridGasComp.RowTemplate.Height = 20
        Me.gridGasComp.Rows.Add(New Object() {"Methane", "CH4"})
        Me.gridGasComp.Rows.Add(New Object() {"Nitrogen", "N2"})
        Me.gridGasComp.Rows.Add(New Object() {"Carbon Dioxide", "CO2"})
        Me.gridGasComp.Rows.Add(New Object() {"Ethane", "C2H6"})
        Me.gridGasComp.Rows.Add(New Object() {"Propane", "C3H8"})
        Me.gridGasComp.Rows.Add(New Object() {"Water", "H2O"})
        Me.gridGasComp.Rows.Add(New Object() {"Hydrogen Sulfide", "H2S"})
        Me.gridGasComp.Rows.Add(New Object() {"Hydrogen", "H2"})
        Me.gridGasComp.Rows.Add(New Object() {"Carbon Monoxide", "CO"})
        Me.gridGasComp.Rows.Add(New Object() {"Oxygen", "O2"})
        Me.gridGasComp.Rows.Add(New Object() {"i-Butane", "C4H10"})
        Me.gridGasComp.Rows.Add(New Object() {"n-Butane", "C4H10"})
        Me.gridGasComp.Rows.Add(New Object() {"i-Pentane", "C5H12"})
        Me.gridGasComp.Rows.Add(New Object() {"n-Pentane", "C5H12"})
        Me.gridGasComp.Rows.Add(New Object() {"n-Hexane", "C6H14"})
        Me.gridGasComp.Rows.Add(New Object() {"n-Heptane", "C7H16"})
        Me.gridGasComp.Rows.Add(New Object() {"n-Octane", "C8H18"})
        Me.gridGasComp.Rows.Add(New Object() {"n-Nonane", "C9H20"})
        Me.gridGasComp.Rows.Add(New Object() {"n-Decane", "C10H22"})
        Me.gridGasComp.Rows.Add(New Object() {"Helium", "He"})
        Me.gridGasComp.Rows.Add(New Object() {"Argon", "Ar"})
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Component"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 120
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle.BackColor = System.Drawing.Color.Gainsboro
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Formula"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Width = 60
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = ""
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Width = 40
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Inlet"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Width = 80
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Stage 2"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Width = 70
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Stage 3"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn11.Width = 70
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Stage 4"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn12.Width = 70
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Stage 5"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn13.Width = 70
        '
        'Column32
        '
        Me.Column32.HeaderText = "Stage 6"
        Me.Column32.Name = "Column32"
        Me.Column32.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column32.Width = 70
        '
        'cmdPredefinedGasSets
        '
        Me.cmdPredefinedGasSets.Location = New System.Drawing.Point(5, 486)
        Me.cmdPredefinedGasSets.Name = "cmdPredefinedGasSets"
        Me.cmdPredefinedGasSets.Size = New System.Drawing.Size(112, 23)
        Me.cmdPredefinedGasSets.TabIndex = 4
        Me.cmdPredefinedGasSets.Text = "Predefined..."
        Me.cmdPredefinedGasSets.UseVisualStyleBackColor = True
        Me.cmdPredefinedGasSets.ContextMenuStrip = Me.mnuPreDefinedGasSets
        '
        'cmdClearGasSet
        '
        Me.cmdClearGasSet.Location = New System.Drawing.Point(122, 486)
        Me.cmdClearGasSet.Name = "cmdClearGasSet"
        Me.cmdClearGasSet.Size = New System.Drawing.Size(112, 23)
        Me.cmdClearGasSet.TabIndex = 5
        Me.cmdClearGasSet.Text = "Clear"
        Me.cmdClearGasSet.UseVisualStyleBackColor = True
        '
        'cmdNormalizeGasAmounts
        '
        Me.cmdNormalizeGasAmounts.Location = New System.Drawing.Point(239, 486)
        Me.cmdNormalizeGasAmounts.Name = "cmdNormalizeGasAmounts"
        Me.cmdNormalizeGasAmounts.Size = New System.Drawing.Size(112, 23)
        Me.cmdNormalizeGasAmounts.TabIndex = 6
        Me.cmdNormalizeGasAmounts.Text = "Normalize"
        Me.cmdNormalizeGasAmounts.UseVisualStyleBackColor = True
        '
        'cmdSaveGasSet
        '
        Me.cmdSaveGasSet.Location = New System.Drawing.Point(5, 513)
        Me.cmdSaveGasSet.Name = "cmdSaveGasSet"
        Me.cmdSaveGasSet.Size = New System.Drawing.Size(112, 23)
        Me.cmdSaveGasSet.TabIndex = 7
        Me.cmdSaveGasSet.Text = "Save..."
        Me.cmdSaveGasSet.UseVisualStyleBackColor = True
        '
        'cmdLoadGasSet
        '
        Me.cmdLoadGasSet.Location = New System.Drawing.Point(122, 513)
        Me.cmdLoadGasSet.Name = "cmdLoadGasSet"
        Me.cmdLoadGasSet.Size = New System.Drawing.Size(112, 23)
        Me.cmdLoadGasSet.TabIndex = 8
        Me.cmdLoadGasSet.Text = "Load..."
        Me.cmdLoadGasSet.UseVisualStyleBackColor = True
        '
        'cmdCopyInletGas
        '
        Me.cmdCopyInletGas.Location = New System.Drawing.Point(239, 513)
        Me.cmdCopyInletGas.Name = "cmdCopyInletGas"
        Me.cmdCopyInletGas.Size = New System.Drawing.Size(112, 23)
        Me.cmdCopyInletGas.TabIndex = 9
        Me.cmdCopyInletGas.Text = "Copy inlet"
        Me.cmdCopyInletGas.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.gridGasCompInfo)
        Me.Panel8.Location = New System.Drawing.Point(376, 558)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(360, 145)
        Me.Panel8.TabIndex = 4
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'gridGasCompInfo
        '
        Me.gridGasCompInfo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn42})
        Me.gridGasCompInfo.Location = New System.Drawing.Point(3, 3)
        Me.gridGasCompInfo.Name = "gridGasCompInfo"
        Me.gridGasCompInfo.Size = New System.Drawing.Size(352, 137)
        Me.gridGasCompInfo.TabIndex = 0
        Me.gridGasCompInfo.AllowUserToAddRows = False
        Me.gridGasCompInfo.AllowUserToDeleteRows = False
        Me.gridGasCompInfo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridGasCompInfo.RowHeadersVisible = False
        Me.gridGasCompInfo.RowTemplate.Height = 20
        Me.gridGasCompInfo.Rows.Add(New Object() {"Specific gravity"})
        Me.gridGasCompInfo.Rows.Add(New Object() {"Mole weight"})
        Me.gridGasCompInfo.Rows.Add(New Object() {"K (Cp/Cv)"})
        Me.gridGasCompInfo.Rows.Add(New Object() {"Z"})
        Me.gridGasCompInfo.Rows.Add(New Object() {"Sidestream in volume"})
        Me.gridGasCompInfo.Rows.Add(New Object() {"Sidestream in temp."})
        Me.gridGasCompInfo.Rows.Add(New Object() {"Sidestream out volume"})
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "Gas info"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn18.Width = 130
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle.BackColor = System.Drawing.Color.Gainsboro
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "Stage 1"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn21.Width = 65
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "Stage 2"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn22.Width = 65
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "Stage 3"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn23.Width = 65
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "Stage 4"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn24.Width = 65
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "Stage 5"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn25.Width = 65
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.HeaderText = "Stage 6"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn42.Width = 65
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.cmdGeneralGases)
        Me.Panel6.Controls.Add(Me.cmdShowAGA8Limits)
        Me.Panel6.Controls.Add(Me.Label52)
        Me.Panel6.Location = New System.Drawing.Point(744, 8)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(340, 62)
        Me.Panel6.TabIndex = 5
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'cmdGeneralGases
        '
        Me.cmdGeneralGases.Location = New System.Drawing.Point(5, 5)
        Me.cmdGeneralGases.Name = "cmdGeneralGases"
        Me.cmdGeneralGases.Size = New System.Drawing.Size(105, 23)
        Me.cmdGeneralGases.TabIndex = 0
        Me.cmdGeneralGases.Text = "Gas list..."
        Me.cmdGeneralGases.UseVisualStyleBackColor = True
        '
        'cmdShowAGA8Limits
        '
        Me.cmdShowAGA8Limits.Location = New System.Drawing.Point(115, 5)
        Me.cmdShowAGA8Limits.Name = "cmdShowAGA8Limits"
        Me.cmdShowAGA8Limits.Size = New System.Drawing.Size(105, 23)
        Me.cmdShowAGA8Limits.TabIndex = 1
        Me.cmdShowAGA8Limits.Text = "AGA-8 limits..."
        Me.cmdShowAGA8Limits.UseVisualStyleBackColor = True
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(5, 33)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(330, 24)
        Me.Label52.TabIndex = 2
        Me.Label52.Text = "Gas property grid: user-entered SG, K, Pc and Tc per stage."
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.gridUserEnterGasProp)
        Me.Panel4.Location = New System.Drawing.Point(744, 75)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(340, 180)
        Me.Panel4.TabIndex = 6
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'gridUserEnterGasProp
        '
        Me.gridUserEnterGasProp.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.Column12, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.Column6, Me.Column31})
        Me.gridUserEnterGasProp.Location = New System.Drawing.Point(3, 3)
        Me.gridUserEnterGasProp.Name = "gridUserEnterGasProp"
        Me.gridUserEnterGasProp.Size = New System.Drawing.Size(332, 172)
        Me.gridUserEnterGasProp.TabIndex = 0
        Me.gridUserEnterGasProp.AllowUserToAddRows = False
        Me.gridUserEnterGasProp.AllowUserToDeleteRows = False
        Me.gridUserEnterGasProp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridUserEnterGasProp.RowHeadersVisible = False
        Me.gridUserEnterGasProp.RowTemplate.Height = 20
        Me.gridUserEnterGasProp.Rows.Add(New Object() {"Specific gravity", ""})
        Me.gridUserEnterGasProp.Rows.Add(New Object() {"K (Cp/Cv)", ""})
        Me.gridUserEnterGasProp.Rows.Add(New Object() {"Sidestream in volume", ""})
        Me.gridUserEnterGasProp.Rows.Add(New Object() {"Sidestream in temp.", ""})
        Me.gridUserEnterGasProp.Rows.Add(New Object() {"Sidestream out volume", ""})
        Me.gridUserEnterGasProp.Rows.Add(New Object() {"Critical pressure", "psiA"})
        Me.gridUserEnterGasProp.Rows.Add(New Object() {"Critical temperature", "deg R"})
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Gas property"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Width = 115
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle.BackColor = System.Drawing.Color.Gainsboro
        '
        'Column12
        '
        Me.Column12.HeaderText = "Units"
        Me.Column12.Name = "Column12"
        Me.Column12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column12.Width = 45
        Me.Column12.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Stage 1"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 60
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Stage 2"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 60
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Stage 3"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 60
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Stage 4"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 60
        '
        'Column6
        '
        Me.Column6.HeaderText = "Stage 5"
        Me.Column6.Name = "Column6"
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column6.Width = 60
        '
        'Column31
        '
        Me.Column31.HeaderText = "Stage 6"
        Me.Column31.Name = "Column31"
        Me.Column31.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column31.Width = 60
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Label54)
        Me.Panel9.Controls.Add(Me.gridDesignPoints)
        Me.Panel9.Location = New System.Drawing.Point(744, 262)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(340, 310)
        Me.Panel9.TabIndex = 7
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(5, 4)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(200, 20)
        Me.Label54.TabIndex = 0
        Me.Label54.Text = "Design points"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label54.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        '
        'gridDesignPoints
        '
        Me.gridDesignPoints.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn14, Me.Column8, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16})
        Me.gridDesignPoints.Location = New System.Drawing.Point(3, 26)
        Me.gridDesignPoints.Name = "gridDesignPoints"
        Me.gridDesignPoints.Size = New System.Drawing.Size(332, 280)
        Me.gridDesignPoints.TabIndex = 1
        Me.gridDesignPoints.AllowUserToAddRows = False
        Me.gridDesignPoints.AllowUserToDeleteRows = False
        Me.gridDesignPoints.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridDesignPoints.RowHeadersVisible = False
        Me.gridDesignPoints.RowTemplate.Height = 20
        Me.gridDesignPoints.Rows.Add(New Object() {"Auto-size result 1"})
        Me.gridDesignPoints.Rows.Add(New Object() {"Auto-size result 2"})
        Me.gridDesignPoints.Rows.Add(New Object() {"Auto-size result 3"})
        Me.gridDesignPoints.Rows.Add(New Object() {"Flow"})
        Me.gridDesignPoints.Rows.Add(New Object() {"Suction pressure"})
        Me.gridDesignPoints.Rows.Add(New Object() {"Discharge pressure"})
        Me.gridDesignPoints.Rows.Add(New Object() {"Speed (rpm)"})
        Me.gridDesignPoints.Rows.Add(New Object() {"Ts stage 1"})
        Me.gridDesignPoints.Rows.Add(New Object() {"Ts stage 2"})
        Me.gridDesignPoints.Rows.Add(New Object() {"Ts stage 3"})
        Me.gridDesignPoints.Rows.Add(New Object() {"Ts stage 4"})
        Me.gridDesignPoints.Rows.Add(New Object() {"Ts stage 5"})
        Me.gridDesignPoints.Rows.Add(New Object() {"Ts stage 6"})
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = ""
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn14.Width = 125
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle.BackColor = System.Drawing.Color.Gainsboro
        '
        'Column8
        '
        Me.Column8.HeaderText = "Point 1"
        Me.Column8.Name = "Column8"
        Me.Column8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column8.Width = 67
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Point 2"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn15.Width = 67
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Point 3"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn16.Width = 67
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.Label55)
        Me.Panel11.Controls.Add(Me.ucEstLoad)
        Me.Panel11.Controls.Add(Me.Label56)
        Me.Panel11.Controls.Add(Me.cmbParalellUnits)
        Me.Panel11.Controls.Add(Me.Label57)
        Me.Panel11.Controls.Add(Me.lblSuggestedStages)
        Me.Panel11.Controls.Add(Me.cmdAutoSize)
        Me.Panel11.Controls.Add(Me.cmdAutoSizeHelp)
        Me.Panel11.Controls.Add(Me.lblBadDesignPoints)
        Me.Panel11.Controls.Add(Me.lblAutoSizeUnits)
        Me.Panel11.Controls.Add(Me.gridAutoSizeResults)
        Me.Panel11.Location = New System.Drawing.Point(8, 8)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(430, 395)
        Me.Panel11.TabIndex = 0
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(5, 8)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(120, 20)
        Me.Label55.TabIndex = 0
        Me.Label55.Text = "Est. required load:"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucEstLoad
        '
        Me.ucEstLoad.Location = New System.Drawing.Point(130, 8)
        Me.ucEstLoad.Name = "ucEstLoad"
        Me.ucEstLoad.Size = New System.Drawing.Size(130, 21)
        Me.ucEstLoad.TabIndex = 1
        Me.ucEstLoad.AtmPressure = 14.696!
        Me.ucEstLoad.DisplayUnit = "HP"
        Me.ucEstLoad.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePower
        Me.ucEstLoad.FormatNumber = "######0"
        Me.ucEstLoad.LockText = False
        Me.ucEstLoad.Max = 100000.0!
        Me.ucEstLoad.Min = 0.0!
        Me.ucEstLoad.ReturnUnit = "HP"
        Me.ucEstLoad.ReturnValue = 0.0!
        Me.ucEstLoad.ShowOnlyUnits = False
        Me.ucEstLoad.SuppressMsgs = True
        Me.ucEstLoad.TextBoxWidth = CType(65, Long)
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(5, 35)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(120, 20)
        Me.Label56.TabIndex = 2
        Me.Label56.Text = "Parallel units:"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbParalellUnits
        '
        Me.cmbParalellUnits.Location = New System.Drawing.Point(130, 35)
        Me.cmbParalellUnits.Name = "cmbParalellUnits"
        Me.cmbParalellUnits.Size = New System.Drawing.Size(60, 21)
        Me.cmbParalellUnits.TabIndex = 3
        Me.cmbParalellUnits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbParalellUnits.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(200, 35)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(110, 20)
        Me.Label57.TabIndex = 4
        Me.Label57.Text = "Suggested stages:"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSuggestedStages
        '
        Me.lblSuggestedStages.Location = New System.Drawing.Point(315, 35)
        Me.lblSuggestedStages.Name = "lblSuggestedStages"
        Me.lblSuggestedStages.Size = New System.Drawing.Size(40, 20)
        Me.lblSuggestedStages.TabIndex = 5
        Me.lblSuggestedStages.Text = "1"
        Me.lblSuggestedStages.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdAutoSize
        '
        Me.cmdAutoSize.Location = New System.Drawing.Point(5, 62)
        Me.cmdAutoSize.Name = "cmdAutoSize"
        Me.cmdAutoSize.Size = New System.Drawing.Size(110, 23)
        Me.cmdAutoSize.TabIndex = 6
        Me.cmdAutoSize.Text = "Auto-Size"
        Me.cmdAutoSize.UseVisualStyleBackColor = True
        '
        'cmdAutoSizeHelp
        '
        Me.cmdAutoSizeHelp.Location = New System.Drawing.Point(120, 62)
        Me.cmdAutoSizeHelp.Name = "cmdAutoSizeHelp"
        Me.cmdAutoSizeHelp.Size = New System.Drawing.Size(25, 23)
        Me.cmdAutoSizeHelp.TabIndex = 7
        Me.cmdAutoSizeHelp.Text = "?"
        Me.cmdAutoSizeHelp.UseVisualStyleBackColor = True
        '
        'lblBadDesignPoints
        '
        Me.lblBadDesignPoints.Location = New System.Drawing.Point(150, 62)
        Me.lblBadDesignPoints.Name = "lblBadDesignPoints"
        Me.lblBadDesignPoints.Size = New System.Drawing.Size(270, 23)
        Me.lblBadDesignPoints.TabIndex = 8
        Me.lblBadDesignPoints.Text = "Check the design points on the Process tab."
        Me.lblBadDesignPoints.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblBadDesignPoints.ForeColor = System.Drawing.Color.DarkRed
        Me.lblBadDesignPoints.Visible = False
        '
        'lblAutoSizeUnits
        '
        Me.lblAutoSizeUnits.Location = New System.Drawing.Point(5, 90)
        Me.lblAutoSizeUnits.Name = "lblAutoSizeUnits"
        Me.lblAutoSizeUnits.Size = New System.Drawing.Size(415, 16)
        Me.lblAutoSizeUnits.TabIndex = 9
        Me.lblAutoSizeUnits.Text = ""
        Me.lblAutoSizeUnits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gridAutoSizeResults
        '
        Me.gridAutoSizeResults.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn32, Me.DataGridViewTextBoxColumn33, Me.DataGridViewTextBoxColumn34, Me.DataGridViewTextBoxColumn35, Me.DataGridViewTextBoxColumn38})
        Me.gridAutoSizeResults.Location = New System.Drawing.Point(5, 108)
        Me.gridAutoSizeResults.Name = "gridAutoSizeResults"
        Me.gridAutoSizeResults.Size = New System.Drawing.Size(418, 280)
        Me.gridAutoSizeResults.TabIndex = 10
        Me.gridAutoSizeResults.AllowUserToAddRows = False
        Me.gridAutoSizeResults.AllowUserToDeleteRows = False
        Me.gridAutoSizeResults.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridAutoSizeResults.RowHeadersVisible = False
        Me.gridAutoSizeResults.RowTemplate.Height = 20
        Me.gridAutoSizeResults.ReadOnly = True
        Me.gridAutoSizeResults.ContextMenuStrip = Me.mnuASTable
        Me.gridAutoSizeResults.Rows.Add(New Object() {"1"})
        Me.gridAutoSizeResults.Rows.Add(New Object() {"2"})
        Me.gridAutoSizeResults.Rows.Add(New Object() {"3"})
        Me.gridAutoSizeResults.Rows.Add(New Object() {"4"})
        Me.gridAutoSizeResults.Rows.Add(New Object() {"5"})
        Me.gridAutoSizeResults.Rows.Add(New Object() {"6"})
        Me.gridAutoSizeResults.Rows.Add(New Object() {"7"})
        Me.gridAutoSizeResults.Rows.Add(New Object() {"8"})
        Me.gridAutoSizeResults.Rows.Add(New Object() {"9"})
        Me.gridAutoSizeResults.Rows.Add(New Object() {"10"})
        Me.gridAutoSizeResults.Rows.Add(New Object() {"11"})
        Me.gridAutoSizeResults.Rows.Add(New Object() {"12"})
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "#"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn19.Width = 30
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle.BackColor = System.Drawing.Color.Gainsboro
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "Frame"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn20.Width = 75
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.HeaderText = "Cylinders"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn32.Width = 90
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.HeaderText = "Driver"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn33.Width = 75
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.HeaderText = "Speed"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn34.Width = 50
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.HeaderText = "Flow"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn35.Width = 50
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.HeaderText = "Load"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn38.Width = 50
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.lblModelIssues)
        Me.GroupBox7.Controls.Add(Me.txtModelIssues)
        Me.GroupBox7.Controls.Add(Me.lblBalanceInfo)
        Me.GroupBox7.Location = New System.Drawing.Point(8, 410)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(430, 150)
        Me.GroupBox7.TabIndex = 1
        Me.GroupBox7.Text = "Model status"
        Me.GroupBox7.TabStop = False
        '
        'lblModelIssues
        '
        Me.lblModelIssues.Location = New System.Drawing.Point(8, 18)
        Me.lblModelIssues.Name = "lblModelIssues"
        Me.lblModelIssues.Size = New System.Drawing.Size(412, 18)
        Me.lblModelIssues.TabIndex = 0
        Me.lblModelIssues.Text = "Model issues:"
        Me.lblModelIssues.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtModelIssues
        '
        Me.txtModelIssues.Location = New System.Drawing.Point(8, 37)
        Me.txtModelIssues.Name = "txtModelIssues"
        Me.txtModelIssues.Size = New System.Drawing.Size(412, 75)
        Me.txtModelIssues.TabIndex = 1
        Me.txtModelIssues.Multiline = True
        Me.txtModelIssues.ReadOnly = True
        Me.txtModelIssues.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'lblBalanceInfo
        '
        Me.lblBalanceInfo.Location = New System.Drawing.Point(8, 116)
        Me.lblBalanceInfo.Name = "lblBalanceInfo"
        Me.lblBalanceInfo.Size = New System.Drawing.Size(412, 28)
        Me.lblBalanceInfo.TabIndex = 2
        Me.lblBalanceInfo.Text = "Stage data entered manually (Options > Manually Enter Stage Data)."
        Me.lblBalanceInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblBalanceInfo.Visible = False
        '
        'pnlUnitConfig
        '
        Me.pnlUnitConfig.Controls.Add(Me.txtDriver)
        Me.pnlUnitConfig.Controls.Add(Me.txtFrame)
        Me.pnlUnitConfig.Controls.Add(Me.txtVVCP1)
        Me.pnlUnitConfig.Controls.Add(Me.txtCylinder1)
        Me.pnlUnitConfig.Controls.Add(Me.txtCylinder0)
        Me.pnlUnitConfig.Controls.Add(Me.lblThrow1)
        Me.pnlUnitConfig.Controls.Add(Me.lblThrow2)
        Me.pnlUnitConfig.Controls.Add(Me.txtCylinder2)
        Me.pnlUnitConfig.Controls.Add(Me.txtCylinder3)
        Me.pnlUnitConfig.Controls.Add(Me.txtVVCP2)
        Me.pnlUnitConfig.Controls.Add(Me.txtVVCP3)
        Me.pnlUnitConfig.Controls.Add(Me.txtCylinder5)
        Me.pnlUnitConfig.Controls.Add(Me.txtCylinder4)
        Me.pnlUnitConfig.Controls.Add(Me.lblThrow3)
        Me.pnlUnitConfig.Controls.Add(Me.lblThrow4)
        Me.pnlUnitConfig.Controls.Add(Me.txtCylinder6)
        Me.pnlUnitConfig.Controls.Add(Me.txtCylinder7)
        Me.pnlUnitConfig.Controls.Add(Me.txtVVCP4)
        Me.pnlUnitConfig.Controls.Add(Me.txtVVCP5)
        Me.pnlUnitConfig.Controls.Add(Me.txtCylinder9)
        Me.pnlUnitConfig.Controls.Add(Me.txtCylinder8)
        Me.pnlUnitConfig.Controls.Add(Me.lblThrow5)
        Me.pnlUnitConfig.Controls.Add(Me.lblThrow6)
        Me.pnlUnitConfig.Controls.Add(Me.txtCylinder10)
        Me.pnlUnitConfig.Controls.Add(Me.txtCylinder11)
        Me.pnlUnitConfig.Controls.Add(Me.txtVVCP6)
        Me.pnlUnitConfig.Controls.Add(Me.pnlBlowThru)
        Me.pnlUnitConfig.Controls.Add(Me.Label107)
        Me.pnlUnitConfig.Controls.Add(Me.ucDriverAuxLoad)
        Me.pnlUnitConfig.Controls.Add(Me.Label105)
        Me.pnlUnitConfig.Controls.Add(Me.ucDriverDerate)
        Me.pnlUnitConfig.Controls.Add(Me.cmdCustomFrame)
        Me.pnlUnitConfig.Controls.Add(Me.Label36)
        Me.pnlUnitConfig.Location = New System.Drawing.Point(446, 8)
        Me.pnlUnitConfig.Name = "pnlUnitConfig"
        Me.pnlUnitConfig.Size = New System.Drawing.Size(636, 430)
        Me.pnlUnitConfig.TabIndex = 2
        Me.pnlUnitConfig.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlUnitConfig.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(219, Byte), Integer))
        '
        'txtDriver
        '
        Me.txtDriver.Location = New System.Drawing.Point(228, 8)
        Me.txtDriver.Name = "txtDriver"
        Me.txtDriver.Size = New System.Drawing.Size(180, 56)
        Me.txtDriver.TabIndex = 0
        Me.txtDriver.Multiline = True
        Me.txtDriver.ReadOnly = True
        Me.txtDriver.ContextMenuStrip = Me.mnuDriverOptions
        '
        'txtFrame
        '
        Me.txtFrame.Location = New System.Drawing.Point(250, 76)
        Me.txtFrame.Name = "txtFrame"
        Me.txtFrame.Size = New System.Drawing.Size(132, 224)
        Me.txtFrame.TabIndex = 1
        Me.txtFrame.Multiline = True
        Me.txtFrame.ReadOnly = True
        Me.txtFrame.ContextMenuStrip = Me.mnuFrameOptions
        '
        'txtVVCP1
        '
        Me.txtVVCP1.Location = New System.Drawing.Point(4, 76)
        Me.txtVVCP1.Name = "txtVVCP1"
        Me.txtVVCP1.Size = New System.Drawing.Size(48, 56)
        Me.txtVVCP1.TabIndex = 2
        Me.txtVVCP1.Multiline = True
        Me.txtVVCP1.ReadOnly = True
        '
        'txtCylinder1
        '
        Me.txtCylinder1.Location = New System.Drawing.Point(54, 76)
        Me.txtCylinder1.Name = "txtCylinder1"
        Me.txtCylinder1.Size = New System.Drawing.Size(88, 56)
        Me.txtCylinder1.TabIndex = 3
        Me.txtCylinder1.Multiline = True
        Me.txtCylinder1.ReadOnly = True
        Me.txtCylinder1.ContextMenuStrip = Me.mnuCylinderOptions
        '
        'txtCylinder0
        '
        Me.txtCylinder0.Location = New System.Drawing.Point(144, 76)
        Me.txtCylinder0.Name = "txtCylinder0"
        Me.txtCylinder0.Size = New System.Drawing.Size(88, 56)
        Me.txtCylinder0.TabIndex = 4
        Me.txtCylinder0.Multiline = True
        Me.txtCylinder0.ReadOnly = True
        Me.txtCylinder0.ContextMenuStrip = Me.mnuCylinderOptions
        '
        'lblThrow1
        '
        Me.lblThrow1.Location = New System.Drawing.Point(234, 94)
        Me.lblThrow1.Name = "lblThrow1"
        Me.lblThrow1.Size = New System.Drawing.Size(14, 20)
        Me.lblThrow1.TabIndex = 5
        Me.lblThrow1.Text = "1"
        Me.lblThrow1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblThrow2
        '
        Me.lblThrow2.Location = New System.Drawing.Point(384, 94)
        Me.lblThrow2.Name = "lblThrow2"
        Me.lblThrow2.Size = New System.Drawing.Size(14, 20)
        Me.lblThrow2.TabIndex = 6
        Me.lblThrow2.Text = "2"
        Me.lblThrow2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCylinder2
        '
        Me.txtCylinder2.Location = New System.Drawing.Point(400, 76)
        Me.txtCylinder2.Name = "txtCylinder2"
        Me.txtCylinder2.Size = New System.Drawing.Size(88, 56)
        Me.txtCylinder2.TabIndex = 7
        Me.txtCylinder2.Multiline = True
        Me.txtCylinder2.ReadOnly = True
        Me.txtCylinder2.ContextMenuStrip = Me.mnuCylinderOptions
        '
        'txtCylinder3
        '
        Me.txtCylinder3.Location = New System.Drawing.Point(490, 76)
        Me.txtCylinder3.Name = "txtCylinder3"
        Me.txtCylinder3.Size = New System.Drawing.Size(88, 56)
        Me.txtCylinder3.TabIndex = 8
        Me.txtCylinder3.Multiline = True
        Me.txtCylinder3.ReadOnly = True
        Me.txtCylinder3.ContextMenuStrip = Me.mnuCylinderOptions
        '
        'txtVVCP2
        '
        Me.txtVVCP2.Location = New System.Drawing.Point(580, 76)
        Me.txtVVCP2.Name = "txtVVCP2"
        Me.txtVVCP2.Size = New System.Drawing.Size(48, 56)
        Me.txtVVCP2.TabIndex = 9
        Me.txtVVCP2.Multiline = True
        Me.txtVVCP2.ReadOnly = True
        '
        'txtVVCP3
        '
        Me.txtVVCP3.Location = New System.Drawing.Point(4, 132)
        Me.txtVVCP3.Name = "txtVVCP3"
        Me.txtVVCP3.Size = New System.Drawing.Size(48, 56)
        Me.txtVVCP3.TabIndex = 10
        Me.txtVVCP3.Multiline = True
        Me.txtVVCP3.ReadOnly = True
        '
        'txtCylinder5
        '
        Me.txtCylinder5.Location = New System.Drawing.Point(54, 132)
        Me.txtCylinder5.Name = "txtCylinder5"
        Me.txtCylinder5.Size = New System.Drawing.Size(88, 56)
        Me.txtCylinder5.TabIndex = 11
        Me.txtCylinder5.Multiline = True
        Me.txtCylinder5.ReadOnly = True
        Me.txtCylinder5.ContextMenuStrip = Me.mnuCylinderOptions
        '
        'txtCylinder4
        '
        Me.txtCylinder4.Location = New System.Drawing.Point(144, 132)
        Me.txtCylinder4.Name = "txtCylinder4"
        Me.txtCylinder4.Size = New System.Drawing.Size(88, 56)
        Me.txtCylinder4.TabIndex = 12
        Me.txtCylinder4.Multiline = True
        Me.txtCylinder4.ReadOnly = True
        Me.txtCylinder4.ContextMenuStrip = Me.mnuCylinderOptions
        '
        'lblThrow3
        '
        Me.lblThrow3.Location = New System.Drawing.Point(234, 150)
        Me.lblThrow3.Name = "lblThrow3"
        Me.lblThrow3.Size = New System.Drawing.Size(14, 20)
        Me.lblThrow3.TabIndex = 13
        Me.lblThrow3.Text = "3"
        Me.lblThrow3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblThrow4
        '
        Me.lblThrow4.Location = New System.Drawing.Point(384, 150)
        Me.lblThrow4.Name = "lblThrow4"
        Me.lblThrow4.Size = New System.Drawing.Size(14, 20)
        Me.lblThrow4.TabIndex = 14
        Me.lblThrow4.Text = "4"
        Me.lblThrow4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCylinder6
        '
        Me.txtCylinder6.Location = New System.Drawing.Point(400, 132)
        Me.txtCylinder6.Name = "txtCylinder6"
        Me.txtCylinder6.Size = New System.Drawing.Size(88, 56)
        Me.txtCylinder6.TabIndex = 15
        Me.txtCylinder6.Multiline = True
        Me.txtCylinder6.ReadOnly = True
        Me.txtCylinder6.ContextMenuStrip = Me.mnuCylinderOptions
        '
        'txtCylinder7
        '
        Me.txtCylinder7.Location = New System.Drawing.Point(490, 132)
        Me.txtCylinder7.Name = "txtCylinder7"
        Me.txtCylinder7.Size = New System.Drawing.Size(88, 56)
        Me.txtCylinder7.TabIndex = 16
        Me.txtCylinder7.Multiline = True
        Me.txtCylinder7.ReadOnly = True
        Me.txtCylinder7.ContextMenuStrip = Me.mnuCylinderOptions
        '
        'txtVVCP4
        '
        Me.txtVVCP4.Location = New System.Drawing.Point(580, 132)
        Me.txtVVCP4.Name = "txtVVCP4"
        Me.txtVVCP4.Size = New System.Drawing.Size(48, 56)
        Me.txtVVCP4.TabIndex = 17
        Me.txtVVCP4.Multiline = True
        Me.txtVVCP4.ReadOnly = True
        '
        'txtVVCP5
        '
        Me.txtVVCP5.Location = New System.Drawing.Point(4, 188)
        Me.txtVVCP5.Name = "txtVVCP5"
        Me.txtVVCP5.Size = New System.Drawing.Size(48, 56)
        Me.txtVVCP5.TabIndex = 18
        Me.txtVVCP5.Multiline = True
        Me.txtVVCP5.ReadOnly = True
        '
        'txtCylinder9
        '
        Me.txtCylinder9.Location = New System.Drawing.Point(54, 188)
        Me.txtCylinder9.Name = "txtCylinder9"
        Me.txtCylinder9.Size = New System.Drawing.Size(88, 56)
        Me.txtCylinder9.TabIndex = 19
        Me.txtCylinder9.Multiline = True
        Me.txtCylinder9.ReadOnly = True
        Me.txtCylinder9.ContextMenuStrip = Me.mnuCylinderOptions
        '
        'txtCylinder8
        '
        Me.txtCylinder8.Location = New System.Drawing.Point(144, 188)
        Me.txtCylinder8.Name = "txtCylinder8"
        Me.txtCylinder8.Size = New System.Drawing.Size(88, 56)
        Me.txtCylinder8.TabIndex = 20
        Me.txtCylinder8.Multiline = True
        Me.txtCylinder8.ReadOnly = True
        Me.txtCylinder8.ContextMenuStrip = Me.mnuCylinderOptions
        '
        'lblThrow5
        '
        Me.lblThrow5.Location = New System.Drawing.Point(234, 206)
        Me.lblThrow5.Name = "lblThrow5"
        Me.lblThrow5.Size = New System.Drawing.Size(14, 20)
        Me.lblThrow5.TabIndex = 21
        Me.lblThrow5.Text = "5"
        Me.lblThrow5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblThrow6
        '
        Me.lblThrow6.Location = New System.Drawing.Point(384, 206)
        Me.lblThrow6.Name = "lblThrow6"
        Me.lblThrow6.Size = New System.Drawing.Size(14, 20)
        Me.lblThrow6.TabIndex = 22
        Me.lblThrow6.Text = "6"
        Me.lblThrow6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCylinder10
        '
        Me.txtCylinder10.Location = New System.Drawing.Point(400, 188)
        Me.txtCylinder10.Name = "txtCylinder10"
        Me.txtCylinder10.Size = New System.Drawing.Size(88, 56)
        Me.txtCylinder10.TabIndex = 23
        Me.txtCylinder10.Multiline = True
        Me.txtCylinder10.ReadOnly = True
        Me.txtCylinder10.ContextMenuStrip = Me.mnuCylinderOptions
        '
        'txtCylinder11
        '
        Me.txtCylinder11.Location = New System.Drawing.Point(490, 188)
        Me.txtCylinder11.Name = "txtCylinder11"
        Me.txtCylinder11.Size = New System.Drawing.Size(88, 56)
        Me.txtCylinder11.TabIndex = 24
        Me.txtCylinder11.Multiline = True
        Me.txtCylinder11.ReadOnly = True
        Me.txtCylinder11.ContextMenuStrip = Me.mnuCylinderOptions
        '
        'txtVVCP6
        '
        Me.txtVVCP6.Location = New System.Drawing.Point(580, 188)
        Me.txtVVCP6.Name = "txtVVCP6"
        Me.txtVVCP6.Size = New System.Drawing.Size(48, 56)
        Me.txtVVCP6.TabIndex = 25
        Me.txtVVCP6.Multiline = True
        Me.txtVVCP6.ReadOnly = True
        '
        'pnlBlowThru
        '
        Me.pnlBlowThru.Controls.Add(Me.Label104)
        Me.pnlBlowThru.Controls.Add(Me.lblBlowStg)
        Me.pnlBlowThru.Location = New System.Drawing.Point(4, 310)
        Me.pnlBlowThru.Name = "pnlBlowThru"
        Me.pnlBlowThru.Size = New System.Drawing.Size(230, 28)
        Me.pnlBlowThru.TabIndex = 26
        Me.pnlBlowThru.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlBlowThru.ContextMenuStrip = Me.mnuBlowThru
        '
        'Label104
        '
        Me.Label104.Location = New System.Drawing.Point(2, 3)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(120, 20)
        Me.Label104.TabIndex = 0
        Me.Label104.Text = "Blow-through stage:"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBlowStg
        '
        Me.lblBlowStg.Location = New System.Drawing.Point(125, 3)
        Me.lblBlowStg.Name = "lblBlowStg"
        Me.lblBlowStg.Size = New System.Drawing.Size(95, 20)
        Me.lblBlowStg.TabIndex = 1
        Me.lblBlowStg.Text = "None"
        Me.lblBlowStg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblBlowStg.ContextMenuStrip = Me.mnuBlowThru
        '
        'Label107
        '
        Me.Label107.Location = New System.Drawing.Point(4, 345)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(120, 20)
        Me.Label107.TabIndex = 27
        Me.Label107.Text = "Driver aux. load:"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucDriverAuxLoad
        '
        Me.ucDriverAuxLoad.Location = New System.Drawing.Point(128, 345)
        Me.ucDriverAuxLoad.Name = "ucDriverAuxLoad"
        Me.ucDriverAuxLoad.Size = New System.Drawing.Size(130, 21)
        Me.ucDriverAuxLoad.TabIndex = 28
        Me.ucDriverAuxLoad.AtmPressure = 14.696!
        Me.ucDriverAuxLoad.DisplayUnit = "HP"
        Me.ucDriverAuxLoad.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePower
        Me.ucDriverAuxLoad.FormatNumber = "#####0.0"
        Me.ucDriverAuxLoad.LockText = False
        Me.ucDriverAuxLoad.Max = 100000.0!
        Me.ucDriverAuxLoad.Min = 0.0!
        Me.ucDriverAuxLoad.ReturnUnit = "HP"
        Me.ucDriverAuxLoad.ReturnValue = 0.0!
        Me.ucDriverAuxLoad.ShowOnlyUnits = False
        Me.ucDriverAuxLoad.SuppressMsgs = True
        Me.ucDriverAuxLoad.TextBoxWidth = CType(65, Long)
        '
        'Label105
        '
        Me.Label105.Location = New System.Drawing.Point(4, 372)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(120, 20)
        Me.Label105.TabIndex = 29
        Me.Label105.Text = "Driver derate:"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucDriverDerate
        '
        Me.ucDriverDerate.Location = New System.Drawing.Point(128, 372)
        Me.ucDriverDerate.Name = "ucDriverDerate"
        Me.ucDriverDerate.Size = New System.Drawing.Size(130, 21)
        Me.ucDriverDerate.TabIndex = 30
        Me.ucDriverDerate.AtmPressure = 14.696!
        Me.ucDriverDerate.DisplayUnit = "%"
        Me.ucDriverDerate.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePercent
        Me.ucDriverDerate.FormatNumber = "##0.0"
        Me.ucDriverDerate.LockText = False
        Me.ucDriverDerate.Max = 100.0!
        Me.ucDriverDerate.Min = 0.0!
        Me.ucDriverDerate.ReturnUnit = "%"
        Me.ucDriverDerate.ReturnValue = 0.0!
        Me.ucDriverDerate.ShowOnlyUnits = False
        Me.ucDriverDerate.SuppressMsgs = True
        Me.ucDriverDerate.TextBoxWidth = CType(65, Long)
        '
        'cmdCustomFrame
        '
        Me.cmdCustomFrame.Location = New System.Drawing.Point(490, 345)
        Me.cmdCustomFrame.Name = "cmdCustomFrame"
        Me.cmdCustomFrame.Size = New System.Drawing.Size(130, 23)
        Me.cmdCustomFrame.TabIndex = 31
        Me.cmdCustomFrame.Text = "Custom frame..."
        Me.cmdCustomFrame.UseVisualStyleBackColor = True
        Me.cmdCustomFrame.Visible = False
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(270, 400)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(355, 20)
        Me.Label36.TabIndex = 32
        Me.Label36.Text = "Right-click a box for its options; double-click to select."
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.Label80)
        Me.Panel22.Controls.Add(Me.ucPerfPs)
        Me.Panel22.Controls.Add(Me.Label81)
        Me.Panel22.Controls.Add(Me.ucPerfPd)
        Me.Panel22.Controls.Add(Me.Label82)
        Me.Panel22.Controls.Add(Me.ucPerfSpeed)
        Me.Panel22.Controls.Add(Me.Label89)
        Me.Panel22.Controls.Add(Me.ucPerfTorqueSetpoint)
        Me.Panel22.Controls.Add(Me.lblPerfTs1)
        Me.Panel22.Controls.Add(Me.ucPerfTs1)
        Me.Panel22.Controls.Add(Me.lblPerfTs2)
        Me.Panel22.Controls.Add(Me.ucPerfTs2)
        Me.Panel22.Controls.Add(Me.lblPerfTs3)
        Me.Panel22.Controls.Add(Me.ucPerfTs3)
        Me.Panel22.Controls.Add(Me.lblPerfTs4)
        Me.Panel22.Controls.Add(Me.ucPerfTs4)
        Me.Panel22.Controls.Add(Me.lblPerfTs5)
        Me.Panel22.Controls.Add(Me.ucPerfTs5)
        Me.Panel22.Controls.Add(Me.lblPerfTs6)
        Me.Panel22.Controls.Add(Me.ucPerfTs6)
        Me.Panel22.Controls.Add(Me.Label90)
        Me.Panel22.Controls.Add(Me.Label91)
        Me.Panel22.Controls.Add(Me.Label93)
        Me.Panel22.Controls.Add(Me.Label94)
        Me.Panel22.Controls.Add(Me.VvcpThrowLabel1)
        Me.Panel22.Controls.Add(Me.lblVVCPStg1)
        Me.Panel22.Controls.Add(Me.cmbUnloadingHW0)
        Me.Panel22.Controls.Add(Me.ucPerfVVCP1)
        Me.Panel22.Controls.Add(Me.VvcpThrowLabel2)
        Me.Panel22.Controls.Add(Me.lblVVCPStg2)
        Me.Panel22.Controls.Add(Me.cmbUnloadingHW1)
        Me.Panel22.Controls.Add(Me.ucPerfVVCP2)
        Me.Panel22.Controls.Add(Me.VvcpThrowLabel3)
        Me.Panel22.Controls.Add(Me.lblVVCPStg3)
        Me.Panel22.Controls.Add(Me.cmbUnloadingHW2)
        Me.Panel22.Controls.Add(Me.ucPerfVVCP3)
        Me.Panel22.Controls.Add(Me.VvcpThrowLabel4)
        Me.Panel22.Controls.Add(Me.lblVVCPStg4)
        Me.Panel22.Controls.Add(Me.cmbUnloadingHW3)
        Me.Panel22.Controls.Add(Me.ucPerfVVCP4)
        Me.Panel22.Controls.Add(Me.VvcpThrowLabel5)
        Me.Panel22.Controls.Add(Me.lblVVCPStg5)
        Me.Panel22.Controls.Add(Me.cmbUnloadingHW4)
        Me.Panel22.Controls.Add(Me.ucPerfVVCP5)
        Me.Panel22.Controls.Add(Me.VvcpThrowLabel6)
        Me.Panel22.Controls.Add(Me.lblVVCPStg6)
        Me.Panel22.Controls.Add(Me.cmbUnloadingHW5)
        Me.Panel22.Controls.Add(Me.ucPerfVVCP6)
        Me.Panel22.Controls.Add(Me.cmdVVCPOptions)
        Me.Panel22.Controls.Add(Me.cmdSetToDP)
        Me.Panel22.Controls.Add(Me.cmdQuickPerfRpt)
        Me.Panel22.Controls.Add(Me.cmdCurves)
        Me.Panel22.Controls.Add(Me.chkDontClipCurves)
        Me.Panel22.Controls.Add(Me.Label101)
        Me.Panel22.Controls.Add(Me.cmbCasesSet)
        Me.Panel22.Controls.Add(Me.chkLockCase)
        Me.Panel22.Controls.Add(Me.cmdCaseOptions)
        Me.Panel22.Controls.Add(Me.Label102)
        Me.Panel22.Controls.Add(Me.txtCaseDescription)
        Me.Panel22.Location = New System.Drawing.Point(8, 8)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(520, 372)
        Me.Panel22.TabIndex = 0
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Label80
        '
        Me.Label80.Location = New System.Drawing.Point(3, 8)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(105, 20)
        Me.Label80.TabIndex = 0
        Me.Label80.Text = "Suction pressure:"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucPerfPs
        '
        Me.ucPerfPs.Location = New System.Drawing.Point(110, 8)
        Me.ucPerfPs.Name = "ucPerfPs"
        Me.ucPerfPs.Size = New System.Drawing.Size(120, 21)
        Me.ucPerfPs.TabIndex = 1
        Me.ucPerfPs.AtmPressure = 14.696!
        Me.ucPerfPs.DisplayUnit = "psiG"
        Me.ucPerfPs.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
        Me.ucPerfPs.FormatNumber = "#####0.0"
        Me.ucPerfPs.LockText = False
        Me.ucPerfPs.Max = 99999.0!
        Me.ucPerfPs.Min = -99999.0!
        Me.ucPerfPs.ReturnUnit = "psiG"
        Me.ucPerfPs.ReturnValue = 0.0!
        Me.ucPerfPs.ShowOnlyUnits = False
        Me.ucPerfPs.SuppressMsgs = True
        Me.ucPerfPs.TextBoxWidth = CType(60, Long)
        '
        'Label81
        '
        Me.Label81.Location = New System.Drawing.Point(3, 33)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(105, 20)
        Me.Label81.TabIndex = 2
        Me.Label81.Text = "Discharge pressure:"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucPerfPd
        '
        Me.ucPerfPd.Location = New System.Drawing.Point(110, 33)
        Me.ucPerfPd.Name = "ucPerfPd"
        Me.ucPerfPd.Size = New System.Drawing.Size(120, 21)
        Me.ucPerfPd.TabIndex = 3
        Me.ucPerfPd.AtmPressure = 14.696!
        Me.ucPerfPd.DisplayUnit = "psiG"
        Me.ucPerfPd.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePressure
        Me.ucPerfPd.FormatNumber = "#####0.0"
        Me.ucPerfPd.LockText = False
        Me.ucPerfPd.Max = 99999.0!
        Me.ucPerfPd.Min = -99999.0!
        Me.ucPerfPd.ReturnUnit = "psiG"
        Me.ucPerfPd.ReturnValue = 0.0!
        Me.ucPerfPd.ShowOnlyUnits = False
        Me.ucPerfPd.SuppressMsgs = True
        Me.ucPerfPd.TextBoxWidth = CType(60, Long)
        '
        'Label82
        '
        Me.Label82.Location = New System.Drawing.Point(3, 58)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(105, 20)
        Me.Label82.TabIndex = 4
        Me.Label82.Text = "Speed:"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucPerfSpeed
        '
        Me.ucPerfSpeed.Location = New System.Drawing.Point(110, 58)
        Me.ucPerfSpeed.Name = "ucPerfSpeed"
        Me.ucPerfSpeed.Size = New System.Drawing.Size(120, 21)
        Me.ucPerfSpeed.TabIndex = 5
        Me.ucPerfSpeed.AtmPressure = 14.696!
        Me.ucPerfSpeed.DisplayUnit = "rpm"
        Me.ucPerfSpeed.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeSpeed
        Me.ucPerfSpeed.FormatNumber = "#####0"
        Me.ucPerfSpeed.LockText = False
        Me.ucPerfSpeed.Max = 99999.0!
        Me.ucPerfSpeed.Min = -99999.0!
        Me.ucPerfSpeed.ReturnUnit = "rpm"
        Me.ucPerfSpeed.ReturnValue = 0.0!
        Me.ucPerfSpeed.ShowOnlyUnits = False
        Me.ucPerfSpeed.SuppressMsgs = True
        Me.ucPerfSpeed.TextBoxWidth = CType(60, Long)
        '
        'Label89
        '
        Me.Label89.Location = New System.Drawing.Point(3, 83)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(105, 20)
        Me.Label89.TabIndex = 6
        Me.Label89.Text = "Torque setpoint:"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucPerfTorqueSetpoint
        '
        Me.ucPerfTorqueSetpoint.Location = New System.Drawing.Point(110, 83)
        Me.ucPerfTorqueSetpoint.Name = "ucPerfTorqueSetpoint"
        Me.ucPerfTorqueSetpoint.Size = New System.Drawing.Size(120, 21)
        Me.ucPerfTorqueSetpoint.TabIndex = 7
        Me.ucPerfTorqueSetpoint.AtmPressure = 14.696!
        Me.ucPerfTorqueSetpoint.DisplayUnit = "%"
        Me.ucPerfTorqueSetpoint.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePercent
        Me.ucPerfTorqueSetpoint.FormatNumber = "##0.0"
        Me.ucPerfTorqueSetpoint.LockText = False
        Me.ucPerfTorqueSetpoint.Max = 99999.0!
        Me.ucPerfTorqueSetpoint.Min = -99999.0!
        Me.ucPerfTorqueSetpoint.ReturnUnit = "%"
        Me.ucPerfTorqueSetpoint.ReturnValue = 0.0!
        Me.ucPerfTorqueSetpoint.ShowOnlyUnits = False
        Me.ucPerfTorqueSetpoint.SuppressMsgs = True
        Me.ucPerfTorqueSetpoint.TextBoxWidth = CType(60, Long)
        '
        'lblPerfTs1
        '
        Me.lblPerfTs1.Location = New System.Drawing.Point(3, 108)
        Me.lblPerfTs1.Name = "lblPerfTs1"
        Me.lblPerfTs1.Size = New System.Drawing.Size(105, 20)
        Me.lblPerfTs1.TabIndex = 8
        Me.lblPerfTs1.Text = "Ts stage 1:"
        Me.lblPerfTs1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucPerfTs1
        '
        Me.ucPerfTs1.Location = New System.Drawing.Point(110, 108)
        Me.ucPerfTs1.Name = "ucPerfTs1"
        Me.ucPerfTs1.Size = New System.Drawing.Size(120, 21)
        Me.ucPerfTs1.TabIndex = 9
        Me.ucPerfTs1.AtmPressure = 14.696!
        Me.ucPerfTs1.DisplayUnit = "deg F"
        Me.ucPerfTs1.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucPerfTs1.FormatNumber = "##0.0"
        Me.ucPerfTs1.LockText = False
        Me.ucPerfTs1.Max = 500.0!
        Me.ucPerfTs1.Min = -100.0!
        Me.ucPerfTs1.ReturnUnit = "deg F"
        Me.ucPerfTs1.ReturnValue = 0.0!
        Me.ucPerfTs1.ShowOnlyUnits = False
        Me.ucPerfTs1.SuppressMsgs = True
        Me.ucPerfTs1.TextBoxWidth = CType(60, Long)
        '
        'lblPerfTs2
        '
        Me.lblPerfTs2.Location = New System.Drawing.Point(3, 133)
        Me.lblPerfTs2.Name = "lblPerfTs2"
        Me.lblPerfTs2.Size = New System.Drawing.Size(105, 20)
        Me.lblPerfTs2.TabIndex = 10
        Me.lblPerfTs2.Text = "Ts stage 2:"
        Me.lblPerfTs2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucPerfTs2
        '
        Me.ucPerfTs2.Location = New System.Drawing.Point(110, 133)
        Me.ucPerfTs2.Name = "ucPerfTs2"
        Me.ucPerfTs2.Size = New System.Drawing.Size(120, 21)
        Me.ucPerfTs2.TabIndex = 11
        Me.ucPerfTs2.AtmPressure = 14.696!
        Me.ucPerfTs2.DisplayUnit = "deg F"
        Me.ucPerfTs2.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucPerfTs2.FormatNumber = "##0.0"
        Me.ucPerfTs2.LockText = False
        Me.ucPerfTs2.Max = 500.0!
        Me.ucPerfTs2.Min = -100.0!
        Me.ucPerfTs2.ReturnUnit = "deg F"
        Me.ucPerfTs2.ReturnValue = 0.0!
        Me.ucPerfTs2.ShowOnlyUnits = False
        Me.ucPerfTs2.SuppressMsgs = True
        Me.ucPerfTs2.TextBoxWidth = CType(60, Long)
        '
        'lblPerfTs3
        '
        Me.lblPerfTs3.Location = New System.Drawing.Point(3, 158)
        Me.lblPerfTs3.Name = "lblPerfTs3"
        Me.lblPerfTs3.Size = New System.Drawing.Size(105, 20)
        Me.lblPerfTs3.TabIndex = 12
        Me.lblPerfTs3.Text = "Ts stage 3:"
        Me.lblPerfTs3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucPerfTs3
        '
        Me.ucPerfTs3.Location = New System.Drawing.Point(110, 158)
        Me.ucPerfTs3.Name = "ucPerfTs3"
        Me.ucPerfTs3.Size = New System.Drawing.Size(120, 21)
        Me.ucPerfTs3.TabIndex = 13
        Me.ucPerfTs3.AtmPressure = 14.696!
        Me.ucPerfTs3.DisplayUnit = "deg F"
        Me.ucPerfTs3.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucPerfTs3.FormatNumber = "##0.0"
        Me.ucPerfTs3.LockText = False
        Me.ucPerfTs3.Max = 500.0!
        Me.ucPerfTs3.Min = -100.0!
        Me.ucPerfTs3.ReturnUnit = "deg F"
        Me.ucPerfTs3.ReturnValue = 0.0!
        Me.ucPerfTs3.ShowOnlyUnits = False
        Me.ucPerfTs3.SuppressMsgs = True
        Me.ucPerfTs3.TextBoxWidth = CType(60, Long)
        '
        'lblPerfTs4
        '
        Me.lblPerfTs4.Location = New System.Drawing.Point(3, 183)
        Me.lblPerfTs4.Name = "lblPerfTs4"
        Me.lblPerfTs4.Size = New System.Drawing.Size(105, 20)
        Me.lblPerfTs4.TabIndex = 14
        Me.lblPerfTs4.Text = "Ts stage 4:"
        Me.lblPerfTs4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucPerfTs4
        '
        Me.ucPerfTs4.Location = New System.Drawing.Point(110, 183)
        Me.ucPerfTs4.Name = "ucPerfTs4"
        Me.ucPerfTs4.Size = New System.Drawing.Size(120, 21)
        Me.ucPerfTs4.TabIndex = 15
        Me.ucPerfTs4.AtmPressure = 14.696!
        Me.ucPerfTs4.DisplayUnit = "deg F"
        Me.ucPerfTs4.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucPerfTs4.FormatNumber = "##0.0"
        Me.ucPerfTs4.LockText = False
        Me.ucPerfTs4.Max = 500.0!
        Me.ucPerfTs4.Min = -100.0!
        Me.ucPerfTs4.ReturnUnit = "deg F"
        Me.ucPerfTs4.ReturnValue = 0.0!
        Me.ucPerfTs4.ShowOnlyUnits = False
        Me.ucPerfTs4.SuppressMsgs = True
        Me.ucPerfTs4.TextBoxWidth = CType(60, Long)
        '
        'lblPerfTs5
        '
        Me.lblPerfTs5.Location = New System.Drawing.Point(3, 208)
        Me.lblPerfTs5.Name = "lblPerfTs5"
        Me.lblPerfTs5.Size = New System.Drawing.Size(105, 20)
        Me.lblPerfTs5.TabIndex = 16
        Me.lblPerfTs5.Text = "Ts stage 5:"
        Me.lblPerfTs5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucPerfTs5
        '
        Me.ucPerfTs5.Location = New System.Drawing.Point(110, 208)
        Me.ucPerfTs5.Name = "ucPerfTs5"
        Me.ucPerfTs5.Size = New System.Drawing.Size(120, 21)
        Me.ucPerfTs5.TabIndex = 17
        Me.ucPerfTs5.AtmPressure = 14.696!
        Me.ucPerfTs5.DisplayUnit = "deg F"
        Me.ucPerfTs5.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucPerfTs5.FormatNumber = "##0.0"
        Me.ucPerfTs5.LockText = False
        Me.ucPerfTs5.Max = 500.0!
        Me.ucPerfTs5.Min = -100.0!
        Me.ucPerfTs5.ReturnUnit = "deg F"
        Me.ucPerfTs5.ReturnValue = 0.0!
        Me.ucPerfTs5.ShowOnlyUnits = False
        Me.ucPerfTs5.SuppressMsgs = True
        Me.ucPerfTs5.TextBoxWidth = CType(60, Long)
        '
        'lblPerfTs6
        '
        Me.lblPerfTs6.Location = New System.Drawing.Point(3, 233)
        Me.lblPerfTs6.Name = "lblPerfTs6"
        Me.lblPerfTs6.Size = New System.Drawing.Size(105, 20)
        Me.lblPerfTs6.TabIndex = 18
        Me.lblPerfTs6.Text = "Ts stage 6:"
        Me.lblPerfTs6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucPerfTs6
        '
        Me.ucPerfTs6.Location = New System.Drawing.Point(110, 233)
        Me.ucPerfTs6.Name = "ucPerfTs6"
        Me.ucPerfTs6.Size = New System.Drawing.Size(120, 21)
        Me.ucPerfTs6.TabIndex = 19
        Me.ucPerfTs6.AtmPressure = 14.696!
        Me.ucPerfTs6.DisplayUnit = "deg F"
        Me.ucPerfTs6.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeTemperature
        Me.ucPerfTs6.FormatNumber = "##0.0"
        Me.ucPerfTs6.LockText = False
        Me.ucPerfTs6.Max = 500.0!
        Me.ucPerfTs6.Min = -100.0!
        Me.ucPerfTs6.ReturnUnit = "deg F"
        Me.ucPerfTs6.ReturnValue = 0.0!
        Me.ucPerfTs6.ShowOnlyUnits = False
        Me.ucPerfTs6.SuppressMsgs = True
        Me.ucPerfTs6.TextBoxWidth = CType(60, Long)
        '
        'Label90
        '
        Me.Label90.Location = New System.Drawing.Point(240, 8)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(40, 20)
        Me.Label90.TabIndex = 20
        Me.Label90.Text = "Throw"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label91
        '
        Me.Label91.Location = New System.Drawing.Point(282, 8)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(40, 20)
        Me.Label91.TabIndex = 21
        Me.Label91.Text = "Stage"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label93
        '
        Me.Label93.Location = New System.Drawing.Point(325, 8)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(95, 20)
        Me.Label93.TabIndex = 22
        Me.Label93.Text = "Unloading"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label94
        '
        Me.Label94.Location = New System.Drawing.Point(422, 8)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(90, 20)
        Me.Label94.TabIndex = 23
        Me.Label94.Text = "VVCP"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VvcpThrowLabel1
        '
        Me.VvcpThrowLabel1.Location = New System.Drawing.Point(240, 30)
        Me.VvcpThrowLabel1.Name = "lblVVCPThrw1"
        Me.VvcpThrowLabel1.Size = New System.Drawing.Size(38, 20)
        Me.VvcpThrowLabel1.TabIndex = 24
        Me.VvcpThrowLabel1.Text = "1"
        Me.VvcpThrowLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVVCPStg1
        '
        Me.lblVVCPStg1.Location = New System.Drawing.Point(282, 30)
        Me.lblVVCPStg1.Name = "lblVVCPStg1"
        Me.lblVVCPStg1.Size = New System.Drawing.Size(40, 20)
        Me.lblVVCPStg1.TabIndex = 25
        Me.lblVVCPStg1.Text = "1"
        Me.lblVVCPStg1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbUnloadingHW0
        '
        Me.cmbUnloadingHW0.Location = New System.Drawing.Point(325, 30)
        Me.cmbUnloadingHW0.Name = "cmbUnloadingHW0"
        Me.cmbUnloadingHW0.Size = New System.Drawing.Size(95, 21)
        Me.cmbUnloadingHW0.TabIndex = 26
        Me.cmbUnloadingHW0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUnloadingHW0.Items.AddRange(New Object() {"1", "SACE", "SAHE", "Deact. Cyl"})
        '
        'ucPerfVVCP1
        '
        Me.ucPerfVVCP1.Location = New System.Drawing.Point(422, 30)
        Me.ucPerfVVCP1.Name = "ucPerfVVCP1"
        Me.ucPerfVVCP1.Size = New System.Drawing.Size(95, 21)
        Me.ucPerfVVCP1.TabIndex = 27
        Me.ucPerfVVCP1.AtmPressure = 14.696!
        Me.ucPerfVVCP1.DisplayUnit = "in"
        Me.ucPerfVVCP1.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeDistance
        Me.ucPerfVVCP1.FormatNumber = "##0.000"
        Me.ucPerfVVCP1.LockText = False
        Me.ucPerfVVCP1.Max = 10.0!
        Me.ucPerfVVCP1.Min = 0.0!
        Me.ucPerfVVCP1.ReturnUnit = "in"
        Me.ucPerfVVCP1.ReturnValue = 0.0!
        Me.ucPerfVVCP1.ShowOnlyUnits = False
        Me.ucPerfVVCP1.SuppressMsgs = True
        Me.ucPerfVVCP1.TextBoxWidth = CType(45, Long)
        Me.ucPerfVVCP1.TurnsPerInch = 8.0!
        '
        'VvcpThrowLabel2
        '
        Me.VvcpThrowLabel2.Location = New System.Drawing.Point(240, 55)
        Me.VvcpThrowLabel2.Name = "lblVVCPThrw2"
        Me.VvcpThrowLabel2.Size = New System.Drawing.Size(38, 20)
        Me.VvcpThrowLabel2.TabIndex = 28
        Me.VvcpThrowLabel2.Text = "2"
        Me.VvcpThrowLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVVCPStg2
        '
        Me.lblVVCPStg2.Location = New System.Drawing.Point(282, 55)
        Me.lblVVCPStg2.Name = "lblVVCPStg2"
        Me.lblVVCPStg2.Size = New System.Drawing.Size(40, 20)
        Me.lblVVCPStg2.TabIndex = 29
        Me.lblVVCPStg2.Text = "1"
        Me.lblVVCPStg2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbUnloadingHW1
        '
        Me.cmbUnloadingHW1.Location = New System.Drawing.Point(325, 55)
        Me.cmbUnloadingHW1.Name = "cmbUnloadingHW1"
        Me.cmbUnloadingHW1.Size = New System.Drawing.Size(95, 21)
        Me.cmbUnloadingHW1.TabIndex = 30
        Me.cmbUnloadingHW1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUnloadingHW1.Items.AddRange(New Object() {"1", "SACE", "SAHE", "Deact. Cyl"})
        '
        'ucPerfVVCP2
        '
        Me.ucPerfVVCP2.Location = New System.Drawing.Point(422, 55)
        Me.ucPerfVVCP2.Name = "ucPerfVVCP2"
        Me.ucPerfVVCP2.Size = New System.Drawing.Size(95, 21)
        Me.ucPerfVVCP2.TabIndex = 31
        Me.ucPerfVVCP2.AtmPressure = 14.696!
        Me.ucPerfVVCP2.DisplayUnit = "in"
        Me.ucPerfVVCP2.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeDistance
        Me.ucPerfVVCP2.FormatNumber = "##0.000"
        Me.ucPerfVVCP2.LockText = False
        Me.ucPerfVVCP2.Max = 10.0!
        Me.ucPerfVVCP2.Min = 0.0!
        Me.ucPerfVVCP2.ReturnUnit = "in"
        Me.ucPerfVVCP2.ReturnValue = 0.0!
        Me.ucPerfVVCP2.ShowOnlyUnits = False
        Me.ucPerfVVCP2.SuppressMsgs = True
        Me.ucPerfVVCP2.TextBoxWidth = CType(45, Long)
        Me.ucPerfVVCP2.TurnsPerInch = 8.0!
        '
        'VvcpThrowLabel3
        '
        Me.VvcpThrowLabel3.Location = New System.Drawing.Point(240, 80)
        Me.VvcpThrowLabel3.Name = "lblVVCPThrw3"
        Me.VvcpThrowLabel3.Size = New System.Drawing.Size(38, 20)
        Me.VvcpThrowLabel3.TabIndex = 32
        Me.VvcpThrowLabel3.Text = "3"
        Me.VvcpThrowLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVVCPStg3
        '
        Me.lblVVCPStg3.Location = New System.Drawing.Point(282, 80)
        Me.lblVVCPStg3.Name = "lblVVCPStg3"
        Me.lblVVCPStg3.Size = New System.Drawing.Size(40, 20)
        Me.lblVVCPStg3.TabIndex = 33
        Me.lblVVCPStg3.Text = "1"
        Me.lblVVCPStg3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbUnloadingHW2
        '
        Me.cmbUnloadingHW2.Location = New System.Drawing.Point(325, 80)
        Me.cmbUnloadingHW2.Name = "cmbUnloadingHW2"
        Me.cmbUnloadingHW2.Size = New System.Drawing.Size(95, 21)
        Me.cmbUnloadingHW2.TabIndex = 34
        Me.cmbUnloadingHW2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUnloadingHW2.Items.AddRange(New Object() {"1", "SACE", "SAHE", "Deact. Cyl"})
        '
        'ucPerfVVCP3
        '
        Me.ucPerfVVCP3.Location = New System.Drawing.Point(422, 80)
        Me.ucPerfVVCP3.Name = "ucPerfVVCP3"
        Me.ucPerfVVCP3.Size = New System.Drawing.Size(95, 21)
        Me.ucPerfVVCP3.TabIndex = 35
        Me.ucPerfVVCP3.AtmPressure = 14.696!
        Me.ucPerfVVCP3.DisplayUnit = "in"
        Me.ucPerfVVCP3.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeDistance
        Me.ucPerfVVCP3.FormatNumber = "##0.000"
        Me.ucPerfVVCP3.LockText = False
        Me.ucPerfVVCP3.Max = 10.0!
        Me.ucPerfVVCP3.Min = 0.0!
        Me.ucPerfVVCP3.ReturnUnit = "in"
        Me.ucPerfVVCP3.ReturnValue = 0.0!
        Me.ucPerfVVCP3.ShowOnlyUnits = False
        Me.ucPerfVVCP3.SuppressMsgs = True
        Me.ucPerfVVCP3.TextBoxWidth = CType(45, Long)
        Me.ucPerfVVCP3.TurnsPerInch = 8.0!
        '
        'VvcpThrowLabel4
        '
        Me.VvcpThrowLabel4.Location = New System.Drawing.Point(240, 105)
        Me.VvcpThrowLabel4.Name = "lblVVCPThrw4"
        Me.VvcpThrowLabel4.Size = New System.Drawing.Size(38, 20)
        Me.VvcpThrowLabel4.TabIndex = 36
        Me.VvcpThrowLabel4.Text = "4"
        Me.VvcpThrowLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVVCPStg4
        '
        Me.lblVVCPStg4.Location = New System.Drawing.Point(282, 105)
        Me.lblVVCPStg4.Name = "lblVVCPStg4"
        Me.lblVVCPStg4.Size = New System.Drawing.Size(40, 20)
        Me.lblVVCPStg4.TabIndex = 37
        Me.lblVVCPStg4.Text = "1"
        Me.lblVVCPStg4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbUnloadingHW3
        '
        Me.cmbUnloadingHW3.Location = New System.Drawing.Point(325, 105)
        Me.cmbUnloadingHW3.Name = "cmbUnloadingHW3"
        Me.cmbUnloadingHW3.Size = New System.Drawing.Size(95, 21)
        Me.cmbUnloadingHW3.TabIndex = 38
        Me.cmbUnloadingHW3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUnloadingHW3.Items.AddRange(New Object() {"1", "SACE", "SAHE", "Deact. Cyl"})
        '
        'ucPerfVVCP4
        '
        Me.ucPerfVVCP4.Location = New System.Drawing.Point(422, 105)
        Me.ucPerfVVCP4.Name = "ucPerfVVCP4"
        Me.ucPerfVVCP4.Size = New System.Drawing.Size(95, 21)
        Me.ucPerfVVCP4.TabIndex = 39
        Me.ucPerfVVCP4.AtmPressure = 14.696!
        Me.ucPerfVVCP4.DisplayUnit = "in"
        Me.ucPerfVVCP4.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeDistance
        Me.ucPerfVVCP4.FormatNumber = "##0.000"
        Me.ucPerfVVCP4.LockText = False
        Me.ucPerfVVCP4.Max = 10.0!
        Me.ucPerfVVCP4.Min = 0.0!
        Me.ucPerfVVCP4.ReturnUnit = "in"
        Me.ucPerfVVCP4.ReturnValue = 0.0!
        Me.ucPerfVVCP4.ShowOnlyUnits = False
        Me.ucPerfVVCP4.SuppressMsgs = True
        Me.ucPerfVVCP4.TextBoxWidth = CType(45, Long)
        Me.ucPerfVVCP4.TurnsPerInch = 8.0!
        '
        'VvcpThrowLabel5
        '
        Me.VvcpThrowLabel5.Location = New System.Drawing.Point(240, 130)
        Me.VvcpThrowLabel5.Name = "lblVVCPThrw5"
        Me.VvcpThrowLabel5.Size = New System.Drawing.Size(38, 20)
        Me.VvcpThrowLabel5.TabIndex = 40
        Me.VvcpThrowLabel5.Text = "5"
        Me.VvcpThrowLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVVCPStg5
        '
        Me.lblVVCPStg5.Location = New System.Drawing.Point(282, 130)
        Me.lblVVCPStg5.Name = "lblVVCPStg5"
        Me.lblVVCPStg5.Size = New System.Drawing.Size(40, 20)
        Me.lblVVCPStg5.TabIndex = 41
        Me.lblVVCPStg5.Text = "1"
        Me.lblVVCPStg5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbUnloadingHW4
        '
        Me.cmbUnloadingHW4.Location = New System.Drawing.Point(325, 130)
        Me.cmbUnloadingHW4.Name = "cmbUnloadingHW4"
        Me.cmbUnloadingHW4.Size = New System.Drawing.Size(95, 21)
        Me.cmbUnloadingHW4.TabIndex = 42
        Me.cmbUnloadingHW4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUnloadingHW4.Items.AddRange(New Object() {"1", "SACE", "SAHE", "Deact. Cyl"})
        '
        'ucPerfVVCP5
        '
        Me.ucPerfVVCP5.Location = New System.Drawing.Point(422, 130)
        Me.ucPerfVVCP5.Name = "ucPerfVVCP5"
        Me.ucPerfVVCP5.Size = New System.Drawing.Size(95, 21)
        Me.ucPerfVVCP5.TabIndex = 43
        Me.ucPerfVVCP5.AtmPressure = 14.696!
        Me.ucPerfVVCP5.DisplayUnit = "in"
        Me.ucPerfVVCP5.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeDistance
        Me.ucPerfVVCP5.FormatNumber = "##0.000"
        Me.ucPerfVVCP5.LockText = False
        Me.ucPerfVVCP5.Max = 10.0!
        Me.ucPerfVVCP5.Min = 0.0!
        Me.ucPerfVVCP5.ReturnUnit = "in"
        Me.ucPerfVVCP5.ReturnValue = 0.0!
        Me.ucPerfVVCP5.ShowOnlyUnits = False
        Me.ucPerfVVCP5.SuppressMsgs = True
        Me.ucPerfVVCP5.TextBoxWidth = CType(45, Long)
        Me.ucPerfVVCP5.TurnsPerInch = 8.0!
        '
        'VvcpThrowLabel6
        '
        Me.VvcpThrowLabel6.Location = New System.Drawing.Point(240, 155)
        Me.VvcpThrowLabel6.Name = "lblVVCPThrw6"
        Me.VvcpThrowLabel6.Size = New System.Drawing.Size(38, 20)
        Me.VvcpThrowLabel6.TabIndex = 44
        Me.VvcpThrowLabel6.Text = "6"
        Me.VvcpThrowLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVVCPStg6
        '
        Me.lblVVCPStg6.Location = New System.Drawing.Point(282, 155)
        Me.lblVVCPStg6.Name = "lblVVCPStg6"
        Me.lblVVCPStg6.Size = New System.Drawing.Size(40, 20)
        Me.lblVVCPStg6.TabIndex = 45
        Me.lblVVCPStg6.Text = "1"
        Me.lblVVCPStg6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbUnloadingHW5
        '
        Me.cmbUnloadingHW5.Location = New System.Drawing.Point(325, 155)
        Me.cmbUnloadingHW5.Name = "cmbUnloadingHW5"
        Me.cmbUnloadingHW5.Size = New System.Drawing.Size(95, 21)
        Me.cmbUnloadingHW5.TabIndex = 46
        Me.cmbUnloadingHW5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUnloadingHW5.Items.AddRange(New Object() {"1", "SACE", "SAHE", "Deact. Cyl"})
        '
        'ucPerfVVCP6
        '
        Me.ucPerfVVCP6.Location = New System.Drawing.Point(422, 155)
        Me.ucPerfVVCP6.Name = "ucPerfVVCP6"
        Me.ucPerfVVCP6.Size = New System.Drawing.Size(95, 21)
        Me.ucPerfVVCP6.TabIndex = 47
        Me.ucPerfVVCP6.AtmPressure = 14.696!
        Me.ucPerfVVCP6.DisplayUnit = "in"
        Me.ucPerfVVCP6.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeDistance
        Me.ucPerfVVCP6.FormatNumber = "##0.000"
        Me.ucPerfVVCP6.LockText = False
        Me.ucPerfVVCP6.Max = 10.0!
        Me.ucPerfVVCP6.Min = 0.0!
        Me.ucPerfVVCP6.ReturnUnit = "in"
        Me.ucPerfVVCP6.ReturnValue = 0.0!
        Me.ucPerfVVCP6.ShowOnlyUnits = False
        Me.ucPerfVVCP6.SuppressMsgs = True
        Me.ucPerfVVCP6.TextBoxWidth = CType(45, Long)
        Me.ucPerfVVCP6.TurnsPerInch = 8.0!
        '
        'cmdVVCPOptions
        '
        Me.cmdVVCPOptions.Location = New System.Drawing.Point(325, 182)
        Me.cmdVVCPOptions.Name = "cmdVVCPOptions"
        Me.cmdVVCPOptions.Size = New System.Drawing.Size(120, 23)
        Me.cmdVVCPOptions.TabIndex = 48
        Me.cmdVVCPOptions.Text = "VVCP options..."
        Me.cmdVVCPOptions.UseVisualStyleBackColor = True
        Me.cmdVVCPOptions.ContextMenuStrip = Me.VvcpOptionsMenu
        '
        'cmdSetToDP
        '
        Me.cmdSetToDP.Location = New System.Drawing.Point(240, 215)
        Me.cmdSetToDP.Name = "cmdSetToDP"
        Me.cmdSetToDP.Size = New System.Drawing.Size(135, 23)
        Me.cmdSetToDP.TabIndex = 49
        Me.cmdSetToDP.Text = "Set to design point"
        Me.cmdSetToDP.UseVisualStyleBackColor = True
        '
        'cmdQuickPerfRpt
        '
        Me.cmdQuickPerfRpt.Location = New System.Drawing.Point(380, 215)
        Me.cmdQuickPerfRpt.Name = "cmdQuickPerfRpt"
        Me.cmdQuickPerfRpt.Size = New System.Drawing.Size(130, 23)
        Me.cmdQuickPerfRpt.TabIndex = 50
        Me.cmdQuickPerfRpt.Text = "Quick report"
        Me.cmdQuickPerfRpt.UseVisualStyleBackColor = True
        '
        'cmdCurves
        '
        Me.cmdCurves.Location = New System.Drawing.Point(240, 245)
        Me.cmdCurves.Name = "cmdCurves"
        Me.cmdCurves.Size = New System.Drawing.Size(135, 23)
        Me.cmdCurves.TabIndex = 51
        Me.cmdCurves.Text = "Show Curves"
        Me.cmdCurves.UseVisualStyleBackColor = True
        '
        'chkDontClipCurves
        '
        Me.chkDontClipCurves.Location = New System.Drawing.Point(380, 247)
        Me.chkDontClipCurves.Name = "chkDontClipCurves"
        Me.chkDontClipCurves.Size = New System.Drawing.Size(130, 20)
        Me.chkDontClipCurves.TabIndex = 52
        Me.chkDontClipCurves.Text = "Don't clip curves"
        Me.chkDontClipCurves.UseVisualStyleBackColor = True
        '
        'Label101
        '
        Me.Label101.Location = New System.Drawing.Point(3, 290)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(105, 20)
        Me.Label101.TabIndex = 53
        Me.Label101.Text = "Case set:"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbCasesSet
        '
        Me.cmbCasesSet.Location = New System.Drawing.Point(110, 290)
        Me.cmbCasesSet.Name = "cmbCasesSet"
        Me.cmbCasesSet.Size = New System.Drawing.Size(150, 21)
        Me.cmbCasesSet.TabIndex = 54
        Me.cmbCasesSet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCasesSet.Items.AddRange(New Object() {"Current point", "Case set 1", "Case set 2", "Case set 3", "Case set 4", "Case set 5", "Case set 6", "Case set 7", "Case set 8", "Case set 9", "Case set 10"})
        '
        'chkLockCase
        '
        Me.chkLockCase.Location = New System.Drawing.Point(270, 290)
        Me.chkLockCase.Name = "chkLockCase"
        Me.chkLockCase.Size = New System.Drawing.Size(90, 20)
        Me.chkLockCase.TabIndex = 55
        Me.chkLockCase.Text = "Lock case"
        Me.chkLockCase.UseVisualStyleBackColor = True
        '
        'cmdCaseOptions
        '
        Me.cmdCaseOptions.Location = New System.Drawing.Point(380, 288)
        Me.cmdCaseOptions.Name = "cmdCaseOptions"
        Me.cmdCaseOptions.Size = New System.Drawing.Size(130, 23)
        Me.cmdCaseOptions.TabIndex = 56
        Me.cmdCaseOptions.Text = "Case options..."
        Me.cmdCaseOptions.UseVisualStyleBackColor = True
        Me.cmdCaseOptions.ContextMenuStrip = Me.mnuCaseOptions
        '
        'Label102
        '
        Me.Label102.Location = New System.Drawing.Point(3, 318)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(105, 20)
        Me.Label102.TabIndex = 57
        Me.Label102.Text = "Case description:"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCaseDescription
        '
        Me.txtCaseDescription.Location = New System.Drawing.Point(110, 318)
        Me.txtCaseDescription.Name = "txtCaseDescription"
        Me.txtCaseDescription.Size = New System.Drawing.Size(400, 42)
        Me.txtCaseDescription.TabIndex = 58
        Me.txtCaseDescription.Multiline = True
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Label79)
        Me.Panel10.Controls.Add(Me.chkShowThrowsAsPercent)
        Me.Panel10.Controls.Add(Me.gridThrowsPerf)
        Me.Panel10.Controls.Add(Me.lblErrorsFound)
        Me.Panel10.Controls.Add(Me.txtErrorsFound)
        Me.Panel10.Controls.Add(Me.txtPerfIssues)
        Me.Panel10.Controls.Add(Me.lblMinRPMWarn)
        Me.Panel10.Controls.Add(Me.lblLegacyPerfWarning)
        Me.Panel10.Controls.Add(Me.lblBadUnitDesign)
        Me.Panel10.Location = New System.Drawing.Point(8, 388)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(520, 297)
        Me.Panel10.TabIndex = 1
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Label79
        '
        Me.Label79.Location = New System.Drawing.Point(3, 3)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(200, 20)
        Me.Label79.TabIndex = 0
        Me.Label79.Text = "Throws"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label79.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        '
        'chkShowThrowsAsPercent
        '
        Me.chkShowThrowsAsPercent.Location = New System.Drawing.Point(300, 1)
        Me.chkShowThrowsAsPercent.Name = "chkShowThrowsAsPercent"
        Me.chkShowThrowsAsPercent.Size = New System.Drawing.Size(200, 20)
        Me.chkShowThrowsAsPercent.TabIndex = 1
        Me.chkShowThrowsAsPercent.Text = "Show as % of rating"
        Me.chkShowThrowsAsPercent.UseVisualStyleBackColor = True
        '
        'gridThrowsPerf
        '
        Me.gridThrowsPerf.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn26, Me.Column55, Me.DataGridViewTextBoxColumn27, Me.DataGridViewTextBoxColumn28, Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn30, Me.DataGridViewTextBoxColumn31})
        Me.gridThrowsPerf.Location = New System.Drawing.Point(3, 24)
        Me.gridThrowsPerf.Name = "gridThrowsPerf"
        Me.gridThrowsPerf.Size = New System.Drawing.Size(512, 130)
        Me.gridThrowsPerf.TabIndex = 2
        Me.gridThrowsPerf.AllowUserToAddRows = False
        Me.gridThrowsPerf.AllowUserToDeleteRows = False
        Me.gridThrowsPerf.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridThrowsPerf.RowHeadersVisible = False
        Me.gridThrowsPerf.RowTemplate.Height = 20
        Me.gridThrowsPerf.ReadOnly = True
        Me.gridThrowsPerf.Rows.Add(New Object() {"Cylinders"})
        Me.gridThrowsPerf.Rows.Add(New Object() {"Stage"})
        Me.gridThrowsPerf.Rows.Add(New Object() {"Rod load compression"})
        Me.gridThrowsPerf.Rows.Add(New Object() {"Rod load tension"})
        Me.gridThrowsPerf.Rows.Add(New Object() {"Pin reversal"})
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = ""
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn26.Width = 130
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle.BackColor = System.Drawing.Color.Gainsboro
        '
        'Column55
        '
        Me.Column55.HeaderText = "Throw 1"
        Me.Column55.Name = "Column55"
        Me.Column55.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column55.Width = 63
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "Throw 2"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn27.Width = 63
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "Throw 3"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn28.Width = 63
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.HeaderText = "Throw 4"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn29.Width = 63
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.HeaderText = "Throw 5"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn30.Width = 63
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.HeaderText = "Throw 6"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn31.Width = 63
        '
        'lblErrorsFound
        '
        Me.lblErrorsFound.Location = New System.Drawing.Point(3, 160)
        Me.lblErrorsFound.Name = "lblErrorsFound"
        Me.lblErrorsFound.Size = New System.Drawing.Size(120, 20)
        Me.lblErrorsFound.TabIndex = 3
        Me.lblErrorsFound.Text = "Errors found:"
        Me.lblErrorsFound.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtErrorsFound
        '
        Me.txtErrorsFound.Location = New System.Drawing.Point(3, 178)
        Me.txtErrorsFound.Name = "txtErrorsFound"
        Me.txtErrorsFound.Size = New System.Drawing.Size(512, 55)
        Me.txtErrorsFound.TabIndex = 4
        Me.txtErrorsFound.Multiline = True
        Me.txtErrorsFound.ReadOnly = True
        Me.txtErrorsFound.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'txtPerfIssues
        '
        Me.txtPerfIssues.Location = New System.Drawing.Point(3, 236)
        Me.txtPerfIssues.Name = "txtPerfIssues"
        Me.txtPerfIssues.Size = New System.Drawing.Size(512, 20)
        Me.txtPerfIssues.TabIndex = 5
        Me.txtPerfIssues.ReadOnly = True
        '
        'lblMinRPMWarn
        '
        Me.lblMinRPMWarn.Location = New System.Drawing.Point(3, 256)
        Me.lblMinRPMWarn.Name = "lblMinRPMWarn"
        Me.lblMinRPMWarn.Size = New System.Drawing.Size(250, 18)
        Me.lblMinRPMWarn.TabIndex = 6
        Me.lblMinRPMWarn.Text = "Speed is below the frame minimum rpm."
        Me.lblMinRPMWarn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblMinRPMWarn.ForeColor = System.Drawing.Color.DarkRed
        Me.lblMinRPMWarn.Visible = False
        '
        'lblLegacyPerfWarning
        '
        Me.lblLegacyPerfWarning.Location = New System.Drawing.Point(260, 256)
        Me.lblLegacyPerfWarning.Name = "lblLegacyPerfWarning"
        Me.lblLegacyPerfWarning.Size = New System.Drawing.Size(250, 18)
        Me.lblLegacyPerfWarning.TabIndex = 7
        Me.lblLegacyPerfWarning.Text = "Legacy performance data."
        Me.lblLegacyPerfWarning.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblLegacyPerfWarning.ForeColor = System.Drawing.Color.DarkRed
        Me.lblLegacyPerfWarning.Visible = False
        '
        'lblBadUnitDesign
        '
        Me.lblBadUnitDesign.Location = New System.Drawing.Point(3, 274)
        Me.lblBadUnitDesign.Name = "lblBadUnitDesign"
        Me.lblBadUnitDesign.Size = New System.Drawing.Size(400, 18)
        Me.lblBadUnitDesign.TabIndex = 8
        Me.lblBadUnitDesign.Text = "The unit design is not valid at this point."
        Me.lblBadUnitDesign.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblBadUnitDesign.ForeColor = System.Drawing.Color.DarkRed
        Me.lblBadUnitDesign.Visible = False
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(536, 8)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(110, 20)
        Me.Label58.TabIndex = 2
        Me.Label58.Text = "Load:"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucPerfLoad
        '
        Me.ucPerfLoad.Location = New System.Drawing.Point(651, 8)
        Me.ucPerfLoad.Name = "ucPerfLoad"
        Me.ucPerfLoad.Size = New System.Drawing.Size(130, 21)
        Me.ucPerfLoad.TabIndex = 3
        Me.ucPerfLoad.AtmPressure = 14.696!
        Me.ucPerfLoad.DisplayUnit = "HP"
        Me.ucPerfLoad.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePower
        Me.ucPerfLoad.FormatNumber = "######0.00"
        Me.ucPerfLoad.LockText = True
        Me.ucPerfLoad.Max = 1000000000.0!
        Me.ucPerfLoad.Min = -1000000000.0!
        Me.ucPerfLoad.ReturnUnit = "HP"
        Me.ucPerfLoad.ReturnValue = 0.0!
        Me.ucPerfLoad.ShowOnlyUnits = False
        Me.ucPerfLoad.SuppressMsgs = True
        Me.ucPerfLoad.TextBoxWidth = CType(65, Long)
        '
        'lblPerfLoad
        '
        Me.lblPerfLoad.Location = New System.Drawing.Point(786, 8)
        Me.lblPerfLoad.Name = "lblPerfLoad"
        Me.lblPerfLoad.Size = New System.Drawing.Size(150, 20)
        Me.lblPerfLoad.TabIndex = 4
        Me.lblPerfLoad.Text = ""
        Me.lblPerfLoad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPerfLoadUnits
        '
        Me.lblPerfLoadUnits.Location = New System.Drawing.Point(936, 8)
        Me.lblPerfLoadUnits.Name = "lblPerfLoadUnits"
        Me.lblPerfLoadUnits.Size = New System.Drawing.Size(140, 20)
        Me.lblPerfLoadUnits.TabIndex = 5
        Me.lblPerfLoadUnits.Text = ""
        Me.lblPerfLoadUnits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(536, 33)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(110, 20)
        Me.Label63.TabIndex = 6
        Me.Label63.Text = "Flow:"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucPerfFlow
        '
        Me.ucPerfFlow.Location = New System.Drawing.Point(651, 33)
        Me.ucPerfFlow.Name = "ucPerfFlow"
        Me.ucPerfFlow.Size = New System.Drawing.Size(130, 21)
        Me.ucPerfFlow.TabIndex = 7
        Me.ucPerfFlow.AtmPressure = 14.696!
        Me.ucPerfFlow.DisplayUnit = "MMscfd"
        Me.ucPerfFlow.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeFlowRate
        Me.ucPerfFlow.FormatNumber = "######0.00"
        Me.ucPerfFlow.LockText = True
        Me.ucPerfFlow.Max = 1000000000.0!
        Me.ucPerfFlow.Min = -1000000000.0!
        Me.ucPerfFlow.ReturnUnit = "MMscfd"
        Me.ucPerfFlow.ReturnValue = 0.0!
        Me.ucPerfFlow.ShowOnlyUnits = False
        Me.ucPerfFlow.SuppressMsgs = True
        Me.ucPerfFlow.TextBoxWidth = CType(65, Long)
        '
        'lblPerfFlow
        '
        Me.lblPerfFlow.Location = New System.Drawing.Point(786, 33)
        Me.lblPerfFlow.Name = "lblPerfFlow"
        Me.lblPerfFlow.Size = New System.Drawing.Size(150, 20)
        Me.lblPerfFlow.TabIndex = 8
        Me.lblPerfFlow.Text = ""
        Me.lblPerfFlow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPerfFlowUnits
        '
        Me.lblPerfFlowUnits.Location = New System.Drawing.Point(936, 33)
        Me.lblPerfFlowUnits.Name = "lblPerfFlowUnits"
        Me.lblPerfFlowUnits.Size = New System.Drawing.Size(140, 20)
        Me.lblPerfFlowUnits.TabIndex = 9
        Me.lblPerfFlowUnits.Text = ""
        Me.lblPerfFlowUnits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTorque
        '
        Me.lblTorque.Location = New System.Drawing.Point(536, 58)
        Me.lblTorque.Name = "lblTorque"
        Me.lblTorque.Size = New System.Drawing.Size(110, 20)
        Me.lblTorque.TabIndex = 10
        Me.lblTorque.Text = "Torque:"
        Me.lblTorque.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucPerfTorque
        '
        Me.ucPerfTorque.Location = New System.Drawing.Point(651, 58)
        Me.ucPerfTorque.Name = "ucPerfTorque"
        Me.ucPerfTorque.Size = New System.Drawing.Size(130, 21)
        Me.ucPerfTorque.TabIndex = 11
        Me.ucPerfTorque.AtmPressure = 14.696!
        Me.ucPerfTorque.DisplayUnit = "%"
        Me.ucPerfTorque.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePercent
        Me.ucPerfTorque.FormatNumber = "######0.00"
        Me.ucPerfTorque.LockText = True
        Me.ucPerfTorque.Max = 1000000000.0!
        Me.ucPerfTorque.Min = -1000000000.0!
        Me.ucPerfTorque.ReturnUnit = "%"
        Me.ucPerfTorque.ReturnValue = 0.0!
        Me.ucPerfTorque.ShowOnlyUnits = False
        Me.ucPerfTorque.SuppressMsgs = True
        Me.ucPerfTorque.TextBoxWidth = CType(65, Long)
        '
        'lblPerfTorque
        '
        Me.lblPerfTorque.Location = New System.Drawing.Point(786, 58)
        Me.lblPerfTorque.Name = "lblPerfTorque"
        Me.lblPerfTorque.Size = New System.Drawing.Size(150, 20)
        Me.lblPerfTorque.TabIndex = 12
        Me.lblPerfTorque.Text = ""
        Me.lblPerfTorque.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPerfTorqueUnits
        '
        Me.lblPerfTorqueUnits.Location = New System.Drawing.Point(936, 58)
        Me.lblPerfTorqueUnits.Name = "lblPerfTorqueUnits"
        Me.lblPerfTorqueUnits.Size = New System.Drawing.Size(140, 20)
        Me.lblPerfTorqueUnits.TabIndex = 13
        Me.lblPerfTorqueUnits.Text = ""
        Me.lblPerfTorqueUnits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(536, 83)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(110, 20)
        Me.Label61.TabIndex = 14
        Me.Label61.Text = "Max. load:"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucPerfMaxLoad
        '
        Me.ucPerfMaxLoad.Location = New System.Drawing.Point(651, 83)
        Me.ucPerfMaxLoad.Name = "ucPerfMaxLoad"
        Me.ucPerfMaxLoad.Size = New System.Drawing.Size(130, 21)
        Me.ucPerfMaxLoad.TabIndex = 15
        Me.ucPerfMaxLoad.AtmPressure = 14.696!
        Me.ucPerfMaxLoad.DisplayUnit = "HP"
        Me.ucPerfMaxLoad.DisplayUnitType = UnitConversion.UnitTypeEnum.TypePower
        Me.ucPerfMaxLoad.FormatNumber = "######0.0"
        Me.ucPerfMaxLoad.LockText = True
        Me.ucPerfMaxLoad.Max = 1000000000.0!
        Me.ucPerfMaxLoad.Min = -1000000000.0!
        Me.ucPerfMaxLoad.ReturnUnit = "HP"
        Me.ucPerfMaxLoad.ReturnValue = 0.0!
        Me.ucPerfMaxLoad.ShowOnlyUnits = False
        Me.ucPerfMaxLoad.SuppressMsgs = True
        Me.ucPerfMaxLoad.TextBoxWidth = CType(65, Long)
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(536, 108)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(110, 20)
        Me.Label64.TabIndex = 16
        Me.Label64.Text = "Avg. piston speed:"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ucPerfAvgPistonVel
        '
        Me.ucPerfAvgPistonVel.Location = New System.Drawing.Point(651, 108)
        Me.ucPerfAvgPistonVel.Name = "ucPerfAvgPistonVel"
        Me.ucPerfAvgPistonVel.Size = New System.Drawing.Size(130, 21)
        Me.ucPerfAvgPistonVel.TabIndex = 17
        Me.ucPerfAvgPistonVel.AtmPressure = 14.696!
        Me.ucPerfAvgPistonVel.DisplayUnit = "ft/min"
        Me.ucPerfAvgPistonVel.DisplayUnitType = UnitConversion.UnitTypeEnum.TypeVelocity
        Me.ucPerfAvgPistonVel.FormatNumber = "####0.0"
        Me.ucPerfAvgPistonVel.LockText = True
        Me.ucPerfAvgPistonVel.Max = 1000000000.0!
        Me.ucPerfAvgPistonVel.Min = -1000000000.0!
        Me.ucPerfAvgPistonVel.ReturnUnit = "ft/min"
        Me.ucPerfAvgPistonVel.ReturnValue = 0.0!
        Me.ucPerfAvgPistonVel.ShowOnlyUnits = False
        Me.ucPerfAvgPistonVel.SuppressMsgs = True
        Me.ucPerfAvgPistonVel.TextBoxWidth = CType(65, Long)
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(536, 133)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(110, 20)
        Me.Label62.TabIndex = 18
        Me.Label62.Text = "Unit actual flow:"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPerfUnitActualFlow
        '
        Me.lblPerfUnitActualFlow.Location = New System.Drawing.Point(651, 133)
        Me.lblPerfUnitActualFlow.Name = "lblPerfUnitActualFlow"
        Me.lblPerfUnitActualFlow.Size = New System.Drawing.Size(130, 20)
        Me.lblPerfUnitActualFlow.TabIndex = 19
        Me.lblPerfUnitActualFlow.Text = ""
        Me.lblPerfUnitActualFlow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPerfUnitActualFlowUnits
        '
        Me.lblPerfUnitActualFlowUnits.Location = New System.Drawing.Point(786, 133)
        Me.lblPerfUnitActualFlowUnits.Name = "lblPerfUnitActualFlowUnits"
        Me.lblPerfUnitActualFlowUnits.Size = New System.Drawing.Size(150, 20)
        Me.lblPerfUnitActualFlowUnits.TabIndex = 20
        Me.lblPerfUnitActualFlowUnits.Text = ""
        Me.lblPerfUnitActualFlowUnits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStgPerfUnits
        '
        Me.lblStgPerfUnits.Location = New System.Drawing.Point(536, 158)
        Me.lblStgPerfUnits.Name = "lblStgPerfUnits"
        Me.lblStgPerfUnits.Size = New System.Drawing.Size(540, 18)
        Me.lblStgPerfUnits.TabIndex = 21
        Me.lblStgPerfUnits.Text = "Stages"
        Me.lblStgPerfUnits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gridStgPerf
        '
        Me.gridStgPerf.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column7, Me.Column13, Me.Column14, Me.Column15, Me.Column16, Me.Column17, Me.DataGridViewTextBoxColumn44})
        Me.gridStgPerf.Location = New System.Drawing.Point(536, 176)
        Me.gridStgPerf.Name = "gridStgPerf"
        Me.gridStgPerf.Size = New System.Drawing.Size(540, 245)
        Me.gridStgPerf.TabIndex = 22
        Me.gridStgPerf.AllowUserToAddRows = False
        Me.gridStgPerf.AllowUserToDeleteRows = False
        Me.gridStgPerf.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridStgPerf.RowHeadersVisible = False
        Me.gridStgPerf.RowTemplate.Height = 20
        Me.gridStgPerf.ReadOnly = True
        Me.gridStgPerf.Rows.Add(New Object() {"Ps @ Gage:"})
        Me.gridStgPerf.Rows.Add(New Object() {"Pd @ Gage:"})
        Me.gridStgPerf.Rows.Add(New Object() {"Td @ Gage:"})
        Me.gridStgPerf.Rows.Add(New Object() {"Zs:"})
        Me.gridStgPerf.Rows.Add(New Object() {"Zd:"})
        Me.gridStgPerf.Rows.Add(New Object() {"Gas-K:"})
        Me.gridStgPerf.Rows.Add(New Object() {"Pressure Ratio:"})
        Me.gridStgPerf.Rows.Add(New Object() {"Ps @ Flange:"})
        Me.gridStgPerf.Rows.Add(New Object() {"Pd @ Flange:"})
        Me.gridStgPerf.Rows.Add(New Object() {"Load per Stage:"})
        Me.gridStgPerf.Rows.Add(New Object() {"Flow per Stage:"})
        '
        'Column7
        '
        Me.Column7.HeaderText = ""
        Me.Column7.Name = "Column7"
        Me.Column7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column7.Width = 125
        Me.Column7.ReadOnly = True
        Me.Column7.DefaultCellStyle.BackColor = System.Drawing.Color.Gainsboro
        '
        'Column13
        '
        Me.Column13.HeaderText = "Stage #1"
        Me.Column13.Name = "Column13"
        Me.Column13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column13.Width = 70
        '
        'Column14
        '
        Me.Column14.HeaderText = "Stage #2"
        Me.Column14.Name = "Column14"
        Me.Column14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column14.Width = 70
        '
        'Column15
        '
        Me.Column15.HeaderText = "Stage #3"
        Me.Column15.Name = "Column15"
        Me.Column15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column15.Width = 70
        '
        'Column16
        '
        Me.Column16.HeaderText = "Stage #4"
        Me.Column16.Name = "Column16"
        Me.Column16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column16.Width = 70
        '
        'Column17
        '
        Me.Column17.HeaderText = "Stage #5"
        Me.Column17.Name = "Column17"
        Me.Column17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column17.Width = 70
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.HeaderText = "Stage #6"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn44.Width = 70
        '
        'lblCylPerfUnits
        '
        Me.lblCylPerfUnits.Location = New System.Drawing.Point(536, 426)
        Me.lblCylPerfUnits.Name = "lblCylPerfUnits"
        Me.lblCylPerfUnits.Size = New System.Drawing.Size(540, 18)
        Me.lblCylPerfUnits.TabIndex = 23
        Me.lblCylPerfUnits.Text = "Cylinders (right-click to choose columns)"
        Me.lblCylPerfUnits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gridCylPerf
        '
        Me.gridCylPerf.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn36, Me.DataGridViewTextBoxColumn37, Me.DataGridViewTextBoxColumn39, Me.DataGridViewTextBoxColumn40, Me.DataGridViewTextBoxColumn41, Me.Column18, Me.Column19, Me.Column20, Me.Column21, Me.Column22, Me.Column23, Me.Column24, Me.Column25, Me.Column26, Me.Column27, Me.Column28, Me.Column29, Me.Column30})
        Me.gridCylPerf.Location = New System.Drawing.Point(536, 444)
        Me.gridCylPerf.Name = "gridCylPerf"
        Me.gridCylPerf.Size = New System.Drawing.Size(540, 252)
        Me.gridCylPerf.TabIndex = 24
        Me.gridCylPerf.AllowUserToAddRows = False
        Me.gridCylPerf.AllowUserToDeleteRows = False
        Me.gridCylPerf.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridCylPerf.RowHeadersVisible = False
        Me.gridCylPerf.RowTemplate.Height = 20
        Me.gridCylPerf.ReadOnly = True
        Me.gridCylPerf.ContextMenuStrip = Me.mnuCylPerfToggle
        Me.gridCylPerf.Rows.Add(New Object() {"H1"})
        Me.gridCylPerf.Rows.Add(New Object() {"C1"})
        Me.gridCylPerf.Rows.Add(New Object() {"H2"})
        Me.gridCylPerf.Rows.Add(New Object() {"C2"})
        Me.gridCylPerf.Rows.Add(New Object() {"H3"})
        Me.gridCylPerf.Rows.Add(New Object() {"C3"})
        Me.gridCylPerf.Rows.Add(New Object() {"H4"})
        Me.gridCylPerf.Rows.Add(New Object() {"C4"})
        Me.gridCylPerf.Rows.Add(New Object() {"H5"})
        Me.gridCylPerf.Rows.Add(New Object() {"C5"})
        Me.gridCylPerf.Rows.Add(New Object() {"H6"})
        Me.gridCylPerf.Rows.Add(New Object() {"C6"})
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.HeaderText = "Cyl. end"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn36.Width = 60
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        Me.DataGridViewTextBoxColumn36.DefaultCellStyle.BackColor = System.Drawing.Color.Gainsboro
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.HeaderText = "Stage"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn37.Width = 70
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.HeaderText = "Bore"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn39.Width = 70
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.HeaderText = "Ps"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn40.Width = 70
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.HeaderText = "Pd"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn41.Width = 70
        '
        'Column18
        '
        Me.Column18.HeaderText = "Ts"
        Me.Column18.Name = "Column18"
        Me.Column18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column18.Width = 70
        '
        'Column19
        '
        Me.Column19.HeaderText = "Td"
        Me.Column19.Name = "Column19"
        Me.Column19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column19.Width = 70
        '
        'Column20
        '
        Me.Column20.HeaderText = "Ratio"
        Me.Column20.Name = "Column20"
        Me.Column20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column20.Width = 70
        '
        'Column21
        '
        Me.Column21.HeaderText = "Clear. %"
        Me.Column21.Name = "Column21"
        Me.Column21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column21.Width = 70
        '
        'Column22
        '
        Me.Column22.HeaderText = "VE suct. %"
        Me.Column22.Name = "Column22"
        Me.Column22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column22.Width = 70
        '
        'Column23
        '
        Me.Column23.HeaderText = "VE disch. %"
        Me.Column23.Name = "Column23"
        Me.Column23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column23.Width = 70
        '
        'Column24
        '
        Me.Column24.HeaderText = "Load"
        Me.Column24.Name = "Column24"
        Me.Column24.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column24.Width = 70
        '
        'Column25
        '
        Me.Column25.HeaderText = "Clearance"
        Me.Column25.Name = "Column25"
        Me.Column25.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column25.Width = 70
        '
        'Column26
        '
        Me.Column26.HeaderText = "Rod load"
        Me.Column26.Name = "Column26"
        Me.Column26.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column26.Width = 70
        '
        'Column27
        '
        Me.Column27.HeaderText = "Valve loss"
        Me.Column27.Name = "Column27"
        Me.Column27.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column27.Width = 70
        '
        'Column28
        '
        Me.Column28.HeaderText = "Piston speed"
        Me.Column28.Name = "Column28"
        Me.Column28.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column28.Width = 70
        '
        'Column29
        '
        Me.Column29.HeaderText = "Power"
        Me.Column29.Name = "Column29"
        Me.Column29.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column29.Width = 70
        '
        'Column30
        '
        Me.Column30.HeaderText = "Flow"
        Me.Column30.Name = "Column30"
        Me.Column30.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column30.Width = 70
        '
        'pnlPlots
        '
        Me.pnlPlots.Controls.Add(Me.tabCurves)
        Me.pnlPlots.Controls.Add(Me.lblYAxisTitle)
        Me.pnlPlots.Controls.Add(Me.lblYAxisUnits)
        Me.pnlPlots.Controls.Add(Me.pbCurves)
        Me.pnlPlots.Controls.Add(Me.lblYAxis0)
        Me.pnlPlots.Controls.Add(Me.lblXAxis0)
        Me.pnlPlots.Controls.Add(Me.lblYAxis1)
        Me.pnlPlots.Controls.Add(Me.lblXAxis1)
        Me.pnlPlots.Controls.Add(Me.lblYAxis2)
        Me.pnlPlots.Controls.Add(Me.lblXAxis2)
        Me.pnlPlots.Controls.Add(Me.lblYAxis3)
        Me.pnlPlots.Controls.Add(Me.lblXAxis3)
        Me.pnlPlots.Controls.Add(Me.lblYAxis4)
        Me.pnlPlots.Controls.Add(Me.lblXAxis4)
        Me.pnlPlots.Controls.Add(Me.lblYAxis5)
        Me.pnlPlots.Controls.Add(Me.lblXAxis5)
        Me.pnlPlots.Controls.Add(Me.lblXAxisTitle)
        Me.pnlPlots.Controls.Add(Me.lblXAxisUnits)
        Me.pnlPlots.Location = New System.Drawing.Point(536, 8)
        Me.pnlPlots.Name = "pnlPlots"
        Me.pnlPlots.Size = New System.Drawing.Size(540, 675)
        Me.pnlPlots.TabIndex = 25
        Me.pnlPlots.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlPlots.BackColor = System.Drawing.Color.White
        Me.pnlPlots.Visible = False
        '
        'tabCurves
        '
        Me.tabCurves.Controls.Add(Me.TabPage10)
        Me.tabCurves.Controls.Add(Me.TabPage11)
        Me.tabCurves.Controls.Add(Me.TabPage12)
        Me.tabCurves.Controls.Add(Me.TabPage13)
        Me.tabCurves.Location = New System.Drawing.Point(2, 2)
        Me.tabCurves.Name = "tabCurves"
        Me.tabCurves.Size = New System.Drawing.Size(540, 24)
        Me.tabCurves.TabIndex = 0
        '
        'TabPage10
        '
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(532, 0)
        Me.TabPage10.TabIndex = 0
        Me.TabPage10.Text = "Flow vs Ps"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'TabPage11
        '
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(532, 0)
        Me.TabPage11.TabIndex = 1
        Me.TabPage11.Text = "Load vs Ps"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'TabPage12
        '
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Size = New System.Drawing.Size(532, 0)
        Me.TabPage12.TabIndex = 2
        Me.TabPage12.Text = "Flow vs Pd"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'TabPage13
        '
        Me.TabPage13.Location = New System.Drawing.Point(4, 22)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Size = New System.Drawing.Size(532, 0)
        Me.TabPage13.TabIndex = 3
        Me.TabPage13.Text = "Load vs Pd"
        Me.TabPage13.UseVisualStyleBackColor = True
        '
        'lblYAxisTitle
        '
        Me.lblYAxisTitle.Location = New System.Drawing.Point(2, 30)
        Me.lblYAxisTitle.Name = "lblYAxisTitle"
        Me.lblYAxisTitle.Size = New System.Drawing.Size(120, 18)
        Me.lblYAxisTitle.TabIndex = 1
        Me.lblYAxisTitle.Text = ""
        Me.lblYAxisTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblYAxisUnits
        '
        Me.lblYAxisUnits.Location = New System.Drawing.Point(2, 48)
        Me.lblYAxisUnits.Name = "lblYAxisUnits"
        Me.lblYAxisUnits.Size = New System.Drawing.Size(120, 18)
        Me.lblYAxisUnits.TabIndex = 2
        Me.lblYAxisUnits.Text = ""
        Me.lblYAxisUnits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbCurves
        '
        Me.pbCurves.Location = New System.Drawing.Point(70, 70)
        Me.pbCurves.Name = "pbCurves"
        Me.pbCurves.Size = New System.Drawing.Size(455, 510)
        Me.pbCurves.TabIndex = 3
        Me.pbCurves.BackColor = System.Drawing.Color.White
        Me.pbCurves.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbCurves.TabStop = False
        '
        'lblYAxis0
        '
        Me.lblYAxis0.Location = New System.Drawing.Point(2, 570)
        Me.lblYAxis0.Name = "lblYAxis0"
        Me.lblYAxis0.Size = New System.Drawing.Size(64, 18)
        Me.lblYAxis0.TabIndex = 4
        Me.lblYAxis0.Text = ""
        Me.lblYAxis0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblXAxis0
        '
        Me.lblXAxis0.Location = New System.Drawing.Point(40, 585)
        Me.lblXAxis0.Name = "lblXAxis0"
        Me.lblXAxis0.Size = New System.Drawing.Size(64, 18)
        Me.lblXAxis0.TabIndex = 5
        Me.lblXAxis0.Text = ""
        Me.lblXAxis0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblYAxis1
        '
        Me.lblYAxis1.Location = New System.Drawing.Point(2, 470)
        Me.lblYAxis1.Name = "lblYAxis1"
        Me.lblYAxis1.Size = New System.Drawing.Size(64, 18)
        Me.lblYAxis1.TabIndex = 6
        Me.lblYAxis1.Text = ""
        Me.lblYAxis1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblXAxis1
        '
        Me.lblXAxis1.Location = New System.Drawing.Point(130, 585)
        Me.lblXAxis1.Name = "lblXAxis1"
        Me.lblXAxis1.Size = New System.Drawing.Size(64, 18)
        Me.lblXAxis1.TabIndex = 7
        Me.lblXAxis1.Text = ""
        Me.lblXAxis1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblYAxis2
        '
        Me.lblYAxis2.Location = New System.Drawing.Point(2, 370)
        Me.lblYAxis2.Name = "lblYAxis2"
        Me.lblYAxis2.Size = New System.Drawing.Size(64, 18)
        Me.lblYAxis2.TabIndex = 8
        Me.lblYAxis2.Text = ""
        Me.lblYAxis2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblXAxis2
        '
        Me.lblXAxis2.Location = New System.Drawing.Point(220, 585)
        Me.lblXAxis2.Name = "lblXAxis2"
        Me.lblXAxis2.Size = New System.Drawing.Size(64, 18)
        Me.lblXAxis2.TabIndex = 9
        Me.lblXAxis2.Text = ""
        Me.lblXAxis2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblYAxis3
        '
        Me.lblYAxis3.Location = New System.Drawing.Point(2, 270)
        Me.lblYAxis3.Name = "lblYAxis3"
        Me.lblYAxis3.Size = New System.Drawing.Size(64, 18)
        Me.lblYAxis3.TabIndex = 10
        Me.lblYAxis3.Text = ""
        Me.lblYAxis3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblXAxis3
        '
        Me.lblXAxis3.Location = New System.Drawing.Point(310, 585)
        Me.lblXAxis3.Name = "lblXAxis3"
        Me.lblXAxis3.Size = New System.Drawing.Size(64, 18)
        Me.lblXAxis3.TabIndex = 11
        Me.lblXAxis3.Text = ""
        Me.lblXAxis3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblYAxis4
        '
        Me.lblYAxis4.Location = New System.Drawing.Point(2, 170)
        Me.lblYAxis4.Name = "lblYAxis4"
        Me.lblYAxis4.Size = New System.Drawing.Size(64, 18)
        Me.lblYAxis4.TabIndex = 12
        Me.lblYAxis4.Text = ""
        Me.lblYAxis4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblXAxis4
        '
        Me.lblXAxis4.Location = New System.Drawing.Point(400, 585)
        Me.lblXAxis4.Name = "lblXAxis4"
        Me.lblXAxis4.Size = New System.Drawing.Size(64, 18)
        Me.lblXAxis4.TabIndex = 13
        Me.lblXAxis4.Text = ""
        Me.lblXAxis4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblYAxis5
        '
        Me.lblYAxis5.Location = New System.Drawing.Point(2, 70)
        Me.lblYAxis5.Name = "lblYAxis5"
        Me.lblYAxis5.Size = New System.Drawing.Size(64, 18)
        Me.lblYAxis5.TabIndex = 14
        Me.lblYAxis5.Text = ""
        Me.lblYAxis5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblXAxis5
        '
        Me.lblXAxis5.Location = New System.Drawing.Point(490, 585)
        Me.lblXAxis5.Name = "lblXAxis5"
        Me.lblXAxis5.Size = New System.Drawing.Size(64, 18)
        Me.lblXAxis5.TabIndex = 15
        Me.lblXAxis5.Text = ""
        Me.lblXAxis5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblXAxisTitle
        '
        Me.lblXAxisTitle.Location = New System.Drawing.Point(70, 640)
        Me.lblXAxisTitle.Name = "lblXAxisTitle"
        Me.lblXAxisTitle.Size = New System.Drawing.Size(300, 18)
        Me.lblXAxisTitle.TabIndex = 16
        Me.lblXAxisTitle.Text = ""
        Me.lblXAxisTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblXAxisUnits
        '
        Me.lblXAxisUnits.Location = New System.Drawing.Point(380, 640)
        Me.lblXAxisUnits.Name = "lblXAxisUnits"
        Me.lblXAxisUnits.Size = New System.Drawing.Size(150, 18)
        Me.lblXAxisUnits.TabIndex = 17
        Me.lblXAxisUnits.Text = ""
        Me.lblXAxisUnits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.Label83)
        Me.Panel13.Controls.Add(Me.cmdRefreshCases)
        Me.Panel13.Controls.Add(Me.gridCases)
        Me.Panel13.Location = New System.Drawing.Point(8, 8)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(1076, 690)
        Me.Panel13.TabIndex = 0
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'Label83
        '
        Me.Label83.Location = New System.Drawing.Point(5, 8)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(200, 20)
        Me.Label83.TabIndex = 0
        Me.Label83.Text = "Cases"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label83.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        '
        'cmdRefreshCases
        '
        Me.cmdRefreshCases.Location = New System.Drawing.Point(960, 5)
        Me.cmdRefreshCases.Name = "cmdRefreshCases"
        Me.cmdRefreshCases.Size = New System.Drawing.Size(105, 23)
        Me.cmdRefreshCases.TabIndex = 1
        Me.cmdRefreshCases.Text = "Refresh"
        Me.cmdRefreshCases.UseVisualStyleBackColor = True
        '
        'gridCases
        '
        Me.gridCases.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn51, Me.DataGridViewTextBoxColumn52, Me.DataGridViewTextBoxColumn53, Me.DataGridViewTextBoxColumn54, Me.DataGridViewTextBoxColumn55, Me.DataGridViewTextBoxColumn56, Me.DataGridViewTextBoxColumn57, Me.DataGridViewTextBoxColumn58, Me.DataGridViewTextBoxColumn59, Me.DataGridViewTextBoxColumn60, Me.DataGridViewTextBoxColumn61, Me.DataGridViewTextBoxColumn62, Me.DataGridViewTextBoxColumn63, Me.DataGridViewTextBoxColumn64, Me.DataGridViewTextBoxColumn65, Me.DataGridViewTextBoxColumn66, Me.DataGridViewTextBoxColumn67, Me.DataGridViewTextBoxColumn68, Me.DataGridViewTextBoxColumn69, Me.DataGridViewTextBoxColumn70, Me.DataGridViewTextBoxColumn71, Me.DataGridViewTextBoxColumn72, Me.DataGridViewTextBoxColumn73, Me.DataGridViewTextBoxColumn74, Me.DataGridViewTextBoxColumn75, Me.DataGridViewTextBoxColumn76})
        Me.gridCases.Location = New System.Drawing.Point(5, 35)
        Me.gridCases.Name = "gridCases"
        Me.gridCases.Size = New System.Drawing.Size(1064, 648)
        Me.gridCases.TabIndex = 2
        Me.gridCases.AllowUserToAddRows = False
        Me.gridCases.AllowUserToDeleteRows = False
        Me.gridCases.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridCases.RowHeadersVisible = False
        Me.gridCases.RowTemplate.Height = 20
        Me.gridCases.ContextMenuStrip = Me.mnuCaseOptions
        Me.gridCases.Rows.Add(100)
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.HeaderText = "Case"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn51.Width = 110
        Me.DataGridViewTextBoxColumn51.ReadOnly = True
        Me.DataGridViewTextBoxColumn51.DefaultCellStyle.BackColor = System.Drawing.Color.Gainsboro
        '
        'DataGridViewTextBoxColumn52
        '
        Me.DataGridViewTextBoxColumn52.HeaderText = "Status"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn52.Width = 55
        '
        'DataGridViewTextBoxColumn53
        '
        Me.DataGridViewTextBoxColumn53.HeaderText = "Runnable"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        Me.DataGridViewTextBoxColumn53.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn53.Width = 55
        '
        'DataGridViewTextBoxColumn54
        '
        Me.DataGridViewTextBoxColumn54.HeaderText = "Load"
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        Me.DataGridViewTextBoxColumn54.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn54.Width = 55
        '
        'DataGridViewTextBoxColumn55
        '
        Me.DataGridViewTextBoxColumn55.HeaderText = "Flow"
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        Me.DataGridViewTextBoxColumn55.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn55.Width = 55
        '
        'DataGridViewTextBoxColumn56
        '
        Me.DataGridViewTextBoxColumn56.HeaderText = "Speed"
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        Me.DataGridViewTextBoxColumn56.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn56.Width = 55
        '
        'DataGridViewTextBoxColumn57
        '
        Me.DataGridViewTextBoxColumn57.HeaderText = "Ps"
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        Me.DataGridViewTextBoxColumn57.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn57.Width = 55
        '
        'DataGridViewTextBoxColumn58
        '
        Me.DataGridViewTextBoxColumn58.HeaderText = "Pd"
        Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        Me.DataGridViewTextBoxColumn58.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn58.Width = 55
        '
        'DataGridViewTextBoxColumn59
        '
        Me.DataGridViewTextBoxColumn59.HeaderText = "Ts1"
        Me.DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        Me.DataGridViewTextBoxColumn59.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn59.Width = 55
        '
        'DataGridViewTextBoxColumn60
        '
        Me.DataGridViewTextBoxColumn60.HeaderText = "Ts2"
        Me.DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        Me.DataGridViewTextBoxColumn60.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn60.Width = 55
        '
        'DataGridViewTextBoxColumn61
        '
        Me.DataGridViewTextBoxColumn61.HeaderText = "Ts3"
        Me.DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        Me.DataGridViewTextBoxColumn61.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn61.Width = 55
        '
        'DataGridViewTextBoxColumn62
        '
        Me.DataGridViewTextBoxColumn62.HeaderText = "Ts4"
        Me.DataGridViewTextBoxColumn62.Name = "DataGridViewTextBoxColumn62"
        Me.DataGridViewTextBoxColumn62.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn62.Width = 55
        '
        'DataGridViewTextBoxColumn63
        '
        Me.DataGridViewTextBoxColumn63.HeaderText = "Ts5"
        Me.DataGridViewTextBoxColumn63.Name = "DataGridViewTextBoxColumn63"
        Me.DataGridViewTextBoxColumn63.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn63.Width = 55
        '
        'DataGridViewTextBoxColumn64
        '
        Me.DataGridViewTextBoxColumn64.HeaderText = "Ts6"
        Me.DataGridViewTextBoxColumn64.Name = "DataGridViewTextBoxColumn64"
        Me.DataGridViewTextBoxColumn64.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn64.Width = 55
        '
        'DataGridViewTextBoxColumn65
        '
        Me.DataGridViewTextBoxColumn65.HeaderText = "Unl. T1"
        Me.DataGridViewTextBoxColumn65.Name = "DataGridViewTextBoxColumn65"
        Me.DataGridViewTextBoxColumn65.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn65.Width = 55
        '
        'DataGridViewTextBoxColumn66
        '
        Me.DataGridViewTextBoxColumn66.HeaderText = "Unl. T2"
        Me.DataGridViewTextBoxColumn66.Name = "DataGridViewTextBoxColumn66"
        Me.DataGridViewTextBoxColumn66.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn66.Width = 55
        '
        'DataGridViewTextBoxColumn67
        '
        Me.DataGridViewTextBoxColumn67.HeaderText = "Unl. T3"
        Me.DataGridViewTextBoxColumn67.Name = "DataGridViewTextBoxColumn67"
        Me.DataGridViewTextBoxColumn67.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn67.Width = 55
        '
        'DataGridViewTextBoxColumn68
        '
        Me.DataGridViewTextBoxColumn68.HeaderText = "Unl. T4"
        Me.DataGridViewTextBoxColumn68.Name = "DataGridViewTextBoxColumn68"
        Me.DataGridViewTextBoxColumn68.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn68.Width = 55
        '
        'DataGridViewTextBoxColumn69
        '
        Me.DataGridViewTextBoxColumn69.HeaderText = "Unl. T5"
        Me.DataGridViewTextBoxColumn69.Name = "DataGridViewTextBoxColumn69"
        Me.DataGridViewTextBoxColumn69.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn69.Width = 55
        '
        'DataGridViewTextBoxColumn70
        '
        Me.DataGridViewTextBoxColumn70.HeaderText = "Unl. T6"
        Me.DataGridViewTextBoxColumn70.Name = "DataGridViewTextBoxColumn70"
        Me.DataGridViewTextBoxColumn70.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn70.Width = 55
        '
        'DataGridViewTextBoxColumn71
        '
        Me.DataGridViewTextBoxColumn71.HeaderText = "VVCP T1"
        Me.DataGridViewTextBoxColumn71.Name = "DataGridViewTextBoxColumn71"
        Me.DataGridViewTextBoxColumn71.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn71.Width = 55
        '
        'DataGridViewTextBoxColumn72
        '
        Me.DataGridViewTextBoxColumn72.HeaderText = "VVCP T2"
        Me.DataGridViewTextBoxColumn72.Name = "DataGridViewTextBoxColumn72"
        Me.DataGridViewTextBoxColumn72.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn72.Width = 55
        '
        'DataGridViewTextBoxColumn73
        '
        Me.DataGridViewTextBoxColumn73.HeaderText = "VVCP T3"
        Me.DataGridViewTextBoxColumn73.Name = "DataGridViewTextBoxColumn73"
        Me.DataGridViewTextBoxColumn73.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn73.Width = 55
        '
        'DataGridViewTextBoxColumn74
        '
        Me.DataGridViewTextBoxColumn74.HeaderText = "VVCP T4"
        Me.DataGridViewTextBoxColumn74.Name = "DataGridViewTextBoxColumn74"
        Me.DataGridViewTextBoxColumn74.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn74.Width = 55
        '
        'DataGridViewTextBoxColumn75
        '
        Me.DataGridViewTextBoxColumn75.HeaderText = "VVCP T5"
        Me.DataGridViewTextBoxColumn75.Name = "DataGridViewTextBoxColumn75"
        Me.DataGridViewTextBoxColumn75.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn75.Width = 55
        '
        'DataGridViewTextBoxColumn76
        '
        Me.DataGridViewTextBoxColumn76.HeaderText = "VVCP T6"
        Me.DataGridViewTextBoxColumn76.Name = "DataGridViewTextBoxColumn76"
        Me.DataGridViewTextBoxColumn76.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn76.Width = 55
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.GroupBox8)
        Me.Panel14.Controls.Add(Me.GroupBox4)
        Me.Panel14.Controls.Add(Me.GroupBox9)
        Me.Panel14.Controls.Add(Me.lblReportsWait)
        Me.Panel14.Location = New System.Drawing.Point(8, 8)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(320, 690)
        Me.Panel14.TabIndex = 0
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label85)
        Me.GroupBox8.Controls.Add(Me.lblCurrPerfPoint)
        Me.GroupBox8.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(305, 70)
        Me.GroupBox8.TabIndex = 0
        Me.GroupBox8.Text = "Current performance point"
        Me.GroupBox8.TabStop = False
        '
        'Label85
        '
        Me.Label85.Location = New System.Drawing.Point(5, 20)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(45, 20)
        Me.Label85.TabIndex = 0
        Me.Label85.Text = "Point:"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCurrPerfPoint
        '
        Me.lblCurrPerfPoint.Location = New System.Drawing.Point(52, 20)
        Me.lblCurrPerfPoint.Name = "lblCurrPerfPoint"
        Me.lblCurrPerfPoint.Size = New System.Drawing.Size(245, 40)
        Me.lblCurrPerfPoint.TabIndex = 1
        Me.lblCurrPerfPoint.Text = ""
        Me.lblCurrPerfPoint.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lstAvailableReports)
        Me.GroupBox4.Controls.Add(Me.cmdGenerateSelectedRpts)
        Me.GroupBox4.Controls.Add(Me.cmdGenerateCurrOptPerfRpt)
        Me.GroupBox4.Controls.Add(Me.cmdGenerateDesignPontsPerfRpt)
        Me.GroupBox4.Controls.Add(Me.cmdSavePDF)
        Me.GroupBox4.Location = New System.Drawing.Point(5, 82)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(305, 330)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.Text = "Reports"
        Me.GroupBox4.TabStop = False
        '
        'lstAvailableReports
        '
        Me.lstAvailableReports.Location = New System.Drawing.Point(8, 20)
        Me.lstAvailableReports.Name = "lstAvailableReports"
        Me.lstAvailableReports.Size = New System.Drawing.Size(288, 184)
        Me.lstAvailableReports.TabIndex = 0
        Me.lstAvailableReports.CheckOnClick = True
        Me.lstAvailableReports.Items.AddRange(New Object() {"Performance Report"})
        '
        'cmdGenerateSelectedRpts
        '
        Me.cmdGenerateSelectedRpts.Location = New System.Drawing.Point(8, 210)
        Me.cmdGenerateSelectedRpts.Name = "cmdGenerateSelectedRpts"
        Me.cmdGenerateSelectedRpts.Size = New System.Drawing.Size(288, 23)
        Me.cmdGenerateSelectedRpts.TabIndex = 1
        Me.cmdGenerateSelectedRpts.Text = "Generate selected reports"
        Me.cmdGenerateSelectedRpts.UseVisualStyleBackColor = True
        '
        'cmdGenerateCurrOptPerfRpt
        '
        Me.cmdGenerateCurrOptPerfRpt.Location = New System.Drawing.Point(8, 240)
        Me.cmdGenerateCurrOptPerfRpt.Name = "cmdGenerateCurrOptPerfRpt"
        Me.cmdGenerateCurrOptPerfRpt.Size = New System.Drawing.Size(288, 23)
        Me.cmdGenerateCurrOptPerfRpt.TabIndex = 2
        Me.cmdGenerateCurrOptPerfRpt.Text = "Report: current operating point"
        Me.cmdGenerateCurrOptPerfRpt.UseVisualStyleBackColor = True
        '
        'cmdGenerateDesignPontsPerfRpt
        '
        Me.cmdGenerateDesignPontsPerfRpt.Location = New System.Drawing.Point(8, 270)
        Me.cmdGenerateDesignPontsPerfRpt.Name = "cmdGenerateDesignPontsPerfRpt"
        Me.cmdGenerateDesignPontsPerfRpt.Size = New System.Drawing.Size(288, 23)
        Me.cmdGenerateDesignPontsPerfRpt.TabIndex = 3
        Me.cmdGenerateDesignPontsPerfRpt.Text = "Report: design points"
        Me.cmdGenerateDesignPontsPerfRpt.UseVisualStyleBackColor = True
        '
        'cmdSavePDF
        '
        Me.cmdSavePDF.Location = New System.Drawing.Point(8, 300)
        Me.cmdSavePDF.Name = "cmdSavePDF"
        Me.cmdSavePDF.Size = New System.Drawing.Size(288, 23)
        Me.cmdSavePDF.TabIndex = 4
        Me.cmdSavePDF.Text = "Save PDF..."
        Me.cmdSavePDF.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.cmdCopyUnitDiagram)
        Me.GroupBox9.Location = New System.Drawing.Point(5, 420)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(305, 60)
        Me.GroupBox9.TabIndex = 2
        Me.GroupBox9.Text = "Unit diagram"
        Me.GroupBox9.TabStop = False
        '
        'cmdCopyUnitDiagram
        '
        Me.cmdCopyUnitDiagram.Location = New System.Drawing.Point(8, 22)
        Me.cmdCopyUnitDiagram.Name = "cmdCopyUnitDiagram"
        Me.cmdCopyUnitDiagram.Size = New System.Drawing.Size(288, 23)
        Me.cmdCopyUnitDiagram.TabIndex = 0
        Me.cmdCopyUnitDiagram.Text = "Copy unit diagram"
        Me.cmdCopyUnitDiagram.UseVisualStyleBackColor = True
        '
        'lblReportsWait
        '
        Me.lblReportsWait.Location = New System.Drawing.Point(5, 490)
        Me.lblReportsWait.Name = "lblReportsWait"
        Me.lblReportsWait.Size = New System.Drawing.Size(305, 20)
        Me.lblReportsWait.TabIndex = 3
        Me.lblReportsWait.Text = "Building report, please wait..."
        Me.lblReportsWait.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblReportsWait.Visible = False
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(336, 8)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(748, 690)
        Me.WebBrowser1.TabIndex = 1
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNew, Me.ToolStripSeparator1, Me.mnuOpen, Me.ToolStripSeparator2, Me.mnuSave, Me.mnuSaveAs, Me.ToolStripSeparator3, Me.mnuEmail, Me.ToolStripSeparator4, Me.mnuRecentFile, Me.mnuRecentPlaces, Me.ToolStripSeparator19, Me.mnuArrowTemplates, Me.ToolStripSeparator5, Me.mnuExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(220, 22)
        Me.mnuFile.Text = "&File"
        '
        'mnuNew
        '
        Me.mnuNew.Name = "mnuNew"
        Me.mnuNew.Size = New System.Drawing.Size(220, 22)
        Me.mnuNew.Text = "&New"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'mnuOpen
        '
        Me.mnuOpen.Name = "mnuOpen"
        Me.mnuOpen.Size = New System.Drawing.Size(220, 22)
        Me.mnuOpen.Text = "&Open..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'mnuSave
        '
        Me.mnuSave.Name = "mnuSave"
        Me.mnuSave.Size = New System.Drawing.Size(220, 22)
        Me.mnuSave.Text = "&Save"
        '
        'mnuSaveAs
        '
        Me.mnuSaveAs.Name = "mnuSaveAs"
        Me.mnuSaveAs.Size = New System.Drawing.Size(220, 22)
        Me.mnuSaveAs.Text = "Save &As..."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'mnuEmail
        '
        Me.mnuEmail.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSendArrowPerfFile, Me.mnuSendMineNixFile, Me.mnuSendPDFReport})
        Me.mnuEmail.Name = "mnuEmail"
        Me.mnuEmail.Size = New System.Drawing.Size(220, 22)
        Me.mnuEmail.Text = "&E-mail"
        '
        'mnuSendArrowPerfFile
        '
        Me.mnuSendArrowPerfFile.Name = "mnuSendArrowPerfFile"
        Me.mnuSendArrowPerfFile.Size = New System.Drawing.Size(220, 22)
        Me.mnuSendArrowPerfFile.Text = "Project file"
        '
        'mnuSendMineNixFile
        '
        Me.mnuSendMineNixFile.Name = "mnuSendMineNixFile"
        Me.mnuSendMineNixFile.Size = New System.Drawing.Size(220, 22)
        Me.mnuSendMineNixFile.Text = "Kernel file"
        '
        'mnuSendPDFReport
        '
        Me.mnuSendPDFReport.Name = "mnuSendPDFReport"
        Me.mnuSendPDFReport.Size = New System.Drawing.Size(220, 22)
        Me.mnuSendPDFReport.Text = "PDF report"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        '
        'mnuRecentFile
        '
        Me.mnuRecentFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRecentFile1, Me.mnuRecentFile2, Me.mnuRecentFile3, Me.mnuRecentFile4, Me.mnuRecentFile5, Me.mnuRecentFile6, Me.mnuRecentFile7, Me.mnuRecentFile8, Me.mnuRecentFile9})
        Me.mnuRecentFile.Name = "mnuRecentFile"
        Me.mnuRecentFile.Size = New System.Drawing.Size(220, 22)
        Me.mnuRecentFile.Text = "Recent &files"
        '
        'mnuRecentFile1
        '
        Me.mnuRecentFile1.Name = "mnuRecentFile1"
        Me.mnuRecentFile1.Size = New System.Drawing.Size(220, 22)
        Me.mnuRecentFile1.Text = "1"
        '
        'mnuRecentFile2
        '
        Me.mnuRecentFile2.Name = "mnuRecentFile2"
        Me.mnuRecentFile2.Size = New System.Drawing.Size(220, 22)
        Me.mnuRecentFile2.Text = "2"
        '
        'mnuRecentFile3
        '
        Me.mnuRecentFile3.Name = "mnuRecentFile3"
        Me.mnuRecentFile3.Size = New System.Drawing.Size(220, 22)
        Me.mnuRecentFile3.Text = "3"
        '
        'mnuRecentFile4
        '
        Me.mnuRecentFile4.Name = "mnuRecentFile4"
        Me.mnuRecentFile4.Size = New System.Drawing.Size(220, 22)
        Me.mnuRecentFile4.Text = "4"
        '
        'mnuRecentFile5
        '
        Me.mnuRecentFile5.Name = "mnuRecentFile5"
        Me.mnuRecentFile5.Size = New System.Drawing.Size(220, 22)
        Me.mnuRecentFile5.Text = "5"
        '
        'mnuRecentFile6
        '
        Me.mnuRecentFile6.Name = "mnuRecentFile6"
        Me.mnuRecentFile6.Size = New System.Drawing.Size(220, 22)
        Me.mnuRecentFile6.Text = "6"
        '
        'mnuRecentFile7
        '
        Me.mnuRecentFile7.Name = "mnuRecentFile7"
        Me.mnuRecentFile7.Size = New System.Drawing.Size(220, 22)
        Me.mnuRecentFile7.Text = "7"
        '
        'mnuRecentFile8
        '
        Me.mnuRecentFile8.Name = "mnuRecentFile8"
        Me.mnuRecentFile8.Size = New System.Drawing.Size(220, 22)
        Me.mnuRecentFile8.Text = "8"
        '
        'mnuRecentFile9
        '
        Me.mnuRecentFile9.Name = "mnuRecentFile9"
        Me.mnuRecentFile9.Size = New System.Drawing.Size(220, 22)
        Me.mnuRecentFile9.Text = "9"
        '
        'mnuRecentPlaces
        '
        Me.mnuRecentPlaces.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRecentPlace1, Me.mnuRecentPlace2, Me.mnuRecentPlace3, Me.mnuRecentPlace4, Me.mnuRecentPlace5, Me.mnuRecentPlace6, Me.mnuRecentPlace7, Me.mnuRecentPlace8, Me.mnuRecentPlace9})
        Me.mnuRecentPlaces.Name = "mnuRecentPlaces"
        Me.mnuRecentPlaces.Size = New System.Drawing.Size(220, 22)
        Me.mnuRecentPlaces.Text = "Recent &places"
        '
        'mnuRecentPlace1
        '
        Me.mnuRecentPlace1.Name = "mnuRecentPlace1"
        Me.mnuRecentPlace1.Size = New System.Drawing.Size(220, 22)
        Me.mnuRecentPlace1.Text = "1"
        '
        'mnuRecentPlace2
        '
        Me.mnuRecentPlace2.Name = "mnuRecentPlace2"
        Me.mnuRecentPlace2.Size = New System.Drawing.Size(220, 22)
        Me.mnuRecentPlace2.Text = "2"
        '
        'mnuRecentPlace3
        '
        Me.mnuRecentPlace3.Name = "mnuRecentPlace3"
        Me.mnuRecentPlace3.Size = New System.Drawing.Size(220, 22)
        Me.mnuRecentPlace3.Text = "3"
        '
        'mnuRecentPlace4
        '
        Me.mnuRecentPlace4.Name = "mnuRecentPlace4"
        Me.mnuRecentPlace4.Size = New System.Drawing.Size(220, 22)
        Me.mnuRecentPlace4.Text = "4"
        '
        'mnuRecentPlace5
        '
        Me.mnuRecentPlace5.Name = "mnuRecentPlace5"
        Me.mnuRecentPlace5.Size = New System.Drawing.Size(220, 22)
        Me.mnuRecentPlace5.Text = "5"
        '
        'mnuRecentPlace6
        '
        Me.mnuRecentPlace6.Name = "mnuRecentPlace6"
        Me.mnuRecentPlace6.Size = New System.Drawing.Size(220, 22)
        Me.mnuRecentPlace6.Text = "6"
        '
        'mnuRecentPlace7
        '
        Me.mnuRecentPlace7.Name = "mnuRecentPlace7"
        Me.mnuRecentPlace7.Size = New System.Drawing.Size(220, 22)
        Me.mnuRecentPlace7.Text = "7"
        '
        'mnuRecentPlace8
        '
        Me.mnuRecentPlace8.Name = "mnuRecentPlace8"
        Me.mnuRecentPlace8.Size = New System.Drawing.Size(220, 22)
        Me.mnuRecentPlace8.Text = "8"
        '
        'mnuRecentPlace9
        '
        Me.mnuRecentPlace9.Name = "mnuRecentPlace9"
        Me.mnuRecentPlace9.Size = New System.Drawing.Size(220, 22)
        Me.mnuRecentPlace9.Text = "9"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        '
        'mnuArrowTemplates
        '
        Me.mnuArrowTemplates.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuArrowTemplate1, Me.mnuArrowTemplate2, Me.mnuArrowTemplate3})
        Me.mnuArrowTemplates.Name = "mnuArrowTemplates"
        Me.mnuArrowTemplates.Size = New System.Drawing.Size(220, 22)
        Me.mnuArrowTemplates.Text = "&Templates"
        '
        'mnuArrowTemplate1
        '
        Me.mnuArrowTemplate1.Name = "mnuArrowTemplate1"
        Me.mnuArrowTemplate1.Size = New System.Drawing.Size(220, 22)
        Me.mnuArrowTemplate1.Text = "Template 1"
        '
        'mnuArrowTemplate2
        '
        Me.mnuArrowTemplate2.Name = "mnuArrowTemplate2"
        Me.mnuArrowTemplate2.Size = New System.Drawing.Size(220, 22)
        Me.mnuArrowTemplate2.Text = "Template 2"
        '
        'mnuArrowTemplate3
        '
        Me.mnuArrowTemplate3.Name = "mnuArrowTemplate3"
        Me.mnuArrowTemplate3.Size = New System.Drawing.Size(220, 22)
        Me.mnuArrowTemplate3.Text = "Template 3"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(220, 22)
        Me.mnuExit.Text = "E&xit"
        '
        'mnuEdit
        '
        Me.mnuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCut, Me.mnuCopy, Me.mnuPaste, Me.ToolStripSeparator7, Me.mnuCopyStageTbl, Me.mnuCopyThrowTbl, Me.mnuCopyCylTable})
        Me.mnuEdit.Name = "mnuEdit"
        Me.mnuEdit.Size = New System.Drawing.Size(220, 22)
        Me.mnuEdit.Text = "&Edit"
        '
        'mnuCut
        '
        Me.mnuCut.Name = "mnuCut"
        Me.mnuCut.Size = New System.Drawing.Size(220, 22)
        Me.mnuCut.Text = "Cu&t"
        '
        'mnuCopy
        '
        Me.mnuCopy.Name = "mnuCopy"
        Me.mnuCopy.Size = New System.Drawing.Size(220, 22)
        Me.mnuCopy.Text = "&Copy"
        '
        'mnuPaste
        '
        Me.mnuPaste.Name = "mnuPaste"
        Me.mnuPaste.Size = New System.Drawing.Size(220, 22)
        Me.mnuPaste.Text = "&Paste"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        '
        'mnuCopyStageTbl
        '
        Me.mnuCopyStageTbl.Name = "mnuCopyStageTbl"
        Me.mnuCopyStageTbl.Size = New System.Drawing.Size(220, 22)
        Me.mnuCopyStageTbl.Text = "Copy stage table"
        '
        'mnuCopyThrowTbl
        '
        Me.mnuCopyThrowTbl.Name = "mnuCopyThrowTbl"
        Me.mnuCopyThrowTbl.Size = New System.Drawing.Size(220, 22)
        Me.mnuCopyThrowTbl.Text = "Copy throw table"
        '
        'mnuCopyCylTable
        '
        Me.mnuCopyCylTable.Name = "mnuCopyCylTable"
        Me.mnuCopyCylTable.Size = New System.Drawing.Size(220, 22)
        Me.mnuCopyCylTable.Text = "Copy cylinder table"
        '
        'mnuPlots
        '
        Me.mnuPlots.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuLoadTorque, Me.mnuLoadDist, Me.mnuLoadPerUnitOfFlow, Me.mnuIsentropicEff, Me.ToolStripSeparator20, Me.mnuFlowRates, Me.ToolStripSeparator21, Me.TdMenuItem, Me.PdMenuItem, Me.mnuCompressionRatios, Me.ToolStripSeparator22, Me.mnuRodLoads, Me.mnuPinReversals, Me.ToolStripSeparator23, Me.mnuLSSafety, Me.mnuUnitRunnability, Me.mnuStartUpPerf})
        Me.mnuPlots.Name = "mnuPlots"
        Me.mnuPlots.Size = New System.Drawing.Size(220, 22)
        Me.mnuPlots.Text = "&Plots"
        '
        'mnuLoadTorque
        '
        Me.mnuLoadTorque.Name = "mnuLoadTorque"
        Me.mnuLoadTorque.Size = New System.Drawing.Size(220, 22)
        Me.mnuLoadTorque.Text = "Load / torque"
        '
        'mnuLoadDist
        '
        Me.mnuLoadDist.Name = "mnuLoadDist"
        Me.mnuLoadDist.Size = New System.Drawing.Size(220, 22)
        Me.mnuLoadDist.Text = "Load distribution"
        '
        'mnuLoadPerUnitOfFlow
        '
        Me.mnuLoadPerUnitOfFlow.Name = "mnuLoadPerUnitOfFlow"
        Me.mnuLoadPerUnitOfFlow.Size = New System.Drawing.Size(220, 22)
        Me.mnuLoadPerUnitOfFlow.Text = "Load per unit of flow"
        '
        'mnuIsentropicEff
        '
        Me.mnuIsentropicEff.Name = "mnuIsentropicEff"
        Me.mnuIsentropicEff.Size = New System.Drawing.Size(220, 22)
        Me.mnuIsentropicEff.Text = "Isentropic efficiency"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        '
        'mnuFlowRates
        '
        Me.mnuFlowRates.Name = "mnuFlowRates"
        Me.mnuFlowRates.Size = New System.Drawing.Size(220, 22)
        Me.mnuFlowRates.Text = "Flow rates"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        '
        'TdMenuItem
        '
        Me.TdMenuItem.Name = "TdMenuItem"
        Me.TdMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.TdMenuItem.Text = "Discharge temperatures"
        '
        'PdMenuItem
        '
        Me.PdMenuItem.Name = "PdMenuItem"
        Me.PdMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.PdMenuItem.Text = "Discharge pressures"
        '
        'mnuCompressionRatios
        '
        Me.mnuCompressionRatios.Name = "mnuCompressionRatios"
        Me.mnuCompressionRatios.Size = New System.Drawing.Size(220, 22)
        Me.mnuCompressionRatios.Text = "Compression ratios"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        '
        'mnuRodLoads
        '
        Me.mnuRodLoads.Name = "mnuRodLoads"
        Me.mnuRodLoads.Size = New System.Drawing.Size(220, 22)
        Me.mnuRodLoads.Text = "Rod loads"
        '
        'mnuPinReversals
        '
        Me.mnuPinReversals.Name = "mnuPinReversals"
        Me.mnuPinReversals.Size = New System.Drawing.Size(220, 22)
        Me.mnuPinReversals.Text = "Pin reversals"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        '
        'mnuLSSafety
        '
        Me.mnuLSSafety.Name = "mnuLSSafety"
        Me.mnuLSSafety.Size = New System.Drawing.Size(220, 22)
        Me.mnuLSSafety.Text = "Safety map"
        '
        'mnuUnitRunnability
        '
        Me.mnuUnitRunnability.Name = "mnuUnitRunnability"
        Me.mnuUnitRunnability.Size = New System.Drawing.Size(220, 22)
        Me.mnuUnitRunnability.Text = "Unit runnability"
        '
        'mnuStartUpPerf
        '
        Me.mnuStartUpPerf.Name = "mnuStartUpPerf"
        Me.mnuStartUpPerf.Size = New System.Drawing.Size(220, 22)
        Me.mnuStartUpPerf.Text = "Start-up performance"
        '
        'mnuOptions
        '
        Me.mnuOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuExportKernelFile, Me.mnuSetDefaults, Me.mnuCaptureWindow, Me.ToolStripSeparator14, Me.mnuOverridePressTemps, Me.mnuManualBalance, Me.mnuChangeLang, Me.mnuClrCalculators, Me.ToolStripSeparator17, Me.mnuAppLimits, Me.ToolStripSeparator6, Me.mnuUserRights, Me.mnuResizeWindow})
        Me.mnuOptions.Name = "mnuOptions"
        Me.mnuOptions.Size = New System.Drawing.Size(220, 22)
        Me.mnuOptions.Text = "&Options"
        '
        'mnuExportKernelFile
        '
        Me.mnuExportKernelFile.Name = "mnuExportKernelFile"
        Me.mnuExportKernelFile.Size = New System.Drawing.Size(220, 22)
        Me.mnuExportKernelFile.Text = "Export kernel file..."
        '
        'mnuSetDefaults
        '
        Me.mnuSetDefaults.Name = "mnuSetDefaults"
        Me.mnuSetDefaults.Size = New System.Drawing.Size(220, 22)
        Me.mnuSetDefaults.Text = "Save as defaults"
        '
        'mnuCaptureWindow
        '
        Me.mnuCaptureWindow.Name = "mnuCaptureWindow"
        Me.mnuCaptureWindow.Size = New System.Drawing.Size(220, 22)
        Me.mnuCaptureWindow.Text = "Capture window"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        '
        'mnuOverridePressTemps
        '
        Me.mnuOverridePressTemps.Name = "mnuOverridePressTemps"
        Me.mnuOverridePressTemps.Size = New System.Drawing.Size(220, 22)
        Me.mnuOverridePressTemps.Text = "Override pressures / temperatures..."
        '
        'mnuManualBalance
        '
        Me.mnuManualBalance.Name = "mnuManualBalance"
        Me.mnuManualBalance.Size = New System.Drawing.Size(220, 22)
        Me.mnuManualBalance.Text = "Manually enter stage data (mass balancing)..."
        '
        'mnuChangeLang
        '
        Me.mnuChangeLang.Name = "mnuChangeLang"
        Me.mnuChangeLang.Size = New System.Drawing.Size(220, 22)
        Me.mnuChangeLang.Text = "Language"
        '
        'mnuClrCalculators
        '
        Me.mnuClrCalculators.Name = "mnuClrCalculators"
        Me.mnuClrCalculators.Size = New System.Drawing.Size(220, 22)
        Me.mnuClrCalculators.Text = "Clearance calculators"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        '
        'mnuAppLimits
        '
        Me.mnuAppLimits.Name = "mnuAppLimits"
        Me.mnuAppLimits.Size = New System.Drawing.Size(220, 22)
        Me.mnuAppLimits.Text = "Application limits..."
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        '
        'mnuUserRights
        '
        Me.mnuUserRights.Name = "mnuUserRights"
        Me.mnuUserRights.Size = New System.Drawing.Size(220, 22)
        Me.mnuUserRights.Text = "User rights..."
        '
        'mnuResizeWindow
        '
        Me.mnuResizeWindow.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuWindowSize0, Me.mnuWindowSize1, Me.mnuWindowSize2, Me.mnuWindowSize3, Me.mnuWindowSize4})
        Me.mnuResizeWindow.Name = "mnuResizeWindow"
        Me.mnuResizeWindow.Size = New System.Drawing.Size(220, 22)
        Me.mnuResizeWindow.Text = "Window size"
        '
        'mnuWindowSize0
        '
        Me.mnuWindowSize0.Name = "mnuWindowSize0"
        Me.mnuWindowSize0.Size = New System.Drawing.Size(220, 22)
        Me.mnuWindowSize0.Text = "100 %"
        '
        'mnuWindowSize1
        '
        Me.mnuWindowSize1.Name = "mnuWindowSize1"
        Me.mnuWindowSize1.Size = New System.Drawing.Size(220, 22)
        Me.mnuWindowSize1.Text = "90 %"
        '
        'mnuWindowSize2
        '
        Me.mnuWindowSize2.Name = "mnuWindowSize2"
        Me.mnuWindowSize2.Size = New System.Drawing.Size(220, 22)
        Me.mnuWindowSize2.Text = "80 %"
        '
        'mnuWindowSize3
        '
        Me.mnuWindowSize3.Name = "mnuWindowSize3"
        Me.mnuWindowSize3.Size = New System.Drawing.Size(220, 22)
        Me.mnuWindowSize3.Text = "110 %"
        '
        'mnuWindowSize4
        '
        Me.mnuWindowSize4.Name = "mnuWindowSize4"
        Me.mnuWindowSize4.Size = New System.Drawing.Size(220, 22)
        Me.mnuWindowSize4.Text = "125 %"
        '
        'mnuLiterature
        '
        Me.mnuLiterature.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripSeparator24, Me.mnuPackages})
        Me.mnuLiterature.Name = "mnuLiterature"
        Me.mnuLiterature.Size = New System.Drawing.Size(220, 22)
        Me.mnuLiterature.Text = "&Literature"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFrame1, Me.mnuFrame2, Me.mnuFrame3, Me.mnuFrame4})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(220, 22)
        Me.ToolStripMenuItem1.Text = "Frames"
        '
        'mnuFrame1
        '
        Me.mnuFrame1.Name = "mnuFrame1"
        Me.mnuFrame1.Size = New System.Drawing.Size(220, 22)
        Me.mnuFrame1.Text = "Frame 1"
        '
        'mnuFrame2
        '
        Me.mnuFrame2.Name = "mnuFrame2"
        Me.mnuFrame2.Size = New System.Drawing.Size(220, 22)
        Me.mnuFrame2.Text = "Frame 2"
        '
        'mnuFrame3
        '
        Me.mnuFrame3.Name = "mnuFrame3"
        Me.mnuFrame3.Size = New System.Drawing.Size(220, 22)
        Me.mnuFrame3.Text = "Frame 3"
        '
        'mnuFrame4
        '
        Me.mnuFrame4.Name = "mnuFrame4"
        Me.mnuFrame4.Size = New System.Drawing.Size(220, 22)
        Me.mnuFrame4.Text = "Frame 4"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        '
        'mnuPackages
        '
        Me.mnuPackages.Name = "mnuPackages"
        Me.mnuPackages.Size = New System.Drawing.Size(220, 22)
        Me.mnuPackages.Text = "Packages"
        '
        'HelpMenuItem
        '
        Me.HelpMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuUpdate, Me.ToolStripSeparator8, Me.mnuVideoTraining, Me.ToolStripSeparator9, Me.mnuAbout, Me.mnuPatchNotes, Me.mnuSoftwareLicense, Me.ToolStripSeparator10, Me.mnuArrowWebsite, Me.mnuBranoTor})
        Me.HelpMenuItem.Name = "HelpMenuItem"
        Me.HelpMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.HelpMenuItem.Text = "&Help"
        '
        'mnuUpdate
        '
        Me.mnuUpdate.Name = "mnuUpdate"
        Me.mnuUpdate.Size = New System.Drawing.Size(220, 22)
        Me.mnuUpdate.Text = "Check for updates"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        '
        'mnuVideoTraining
        '
        Me.mnuVideoTraining.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuVideoPsPdPlot, Me.mnuVideoAutosize, Me.mnuVideoCases})
        Me.mnuVideoTraining.Name = "mnuVideoTraining"
        Me.mnuVideoTraining.Size = New System.Drawing.Size(220, 22)
        Me.mnuVideoTraining.Text = "Video training"
        '
        'mnuVideoPsPdPlot
        '
        Me.mnuVideoPsPdPlot.Name = "mnuVideoPsPdPlot"
        Me.mnuVideoPsPdPlot.Size = New System.Drawing.Size(220, 22)
        Me.mnuVideoPsPdPlot.Text = "Ps / Pd plot"
        '
        'mnuVideoAutosize
        '
        Me.mnuVideoAutosize.Name = "mnuVideoAutosize"
        Me.mnuVideoAutosize.Size = New System.Drawing.Size(220, 22)
        Me.mnuVideoAutosize.Text = "Auto-size"
        '
        'mnuVideoCases
        '
        Me.mnuVideoCases.Name = "mnuVideoCases"
        Me.mnuVideoCases.Size = New System.Drawing.Size(220, 22)
        Me.mnuVideoCases.Text = "Cases"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        '
        'mnuAbout
        '
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Size = New System.Drawing.Size(220, 22)
        Me.mnuAbout.Text = "&About..."
        '
        'mnuPatchNotes
        '
        Me.mnuPatchNotes.Name = "mnuPatchNotes"
        Me.mnuPatchNotes.Size = New System.Drawing.Size(220, 22)
        Me.mnuPatchNotes.Text = "Patch notes..."
        '
        'mnuSoftwareLicense
        '
        Me.mnuSoftwareLicense.Name = "mnuSoftwareLicense"
        Me.mnuSoftwareLicense.Size = New System.Drawing.Size(220, 22)
        Me.mnuSoftwareLicense.Text = "Software licence..."
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        '
        'mnuArrowWebsite
        '
        Me.mnuArrowWebsite.Name = "mnuArrowWebsite"
        Me.mnuArrowWebsite.Size = New System.Drawing.Size(220, 22)
        Me.mnuArrowWebsite.Text = "Vendor website"
        '
        'mnuBranoTor
        '
        Me.mnuBranoTor.Name = "mnuBranoTor"
        Me.mnuBranoTor.Size = New System.Drawing.Size(220, 22)
        Me.mnuBranoTor.Text = "Contact vendor"
        '
        'mnuSelectCyl
        '
        Me.mnuSelectCyl.Name = "mnuSelectCyl"
        Me.mnuSelectCyl.Size = New System.Drawing.Size(220, 22)
        Me.mnuSelectCyl.Text = "Select cylinder..."
        '
        'mnuConfigureCylinder
        '
        Me.mnuConfigureCylinder.Name = "mnuConfigureCylinder"
        Me.mnuConfigureCylinder.Size = New System.Drawing.Size(220, 22)
        Me.mnuConfigureCylinder.Text = "Configure cylinder..."
        '
        'mnuBlankThrow
        '
        Me.mnuBlankThrow.Name = "mnuBlankThrow"
        Me.mnuBlankThrow.Size = New System.Drawing.Size(220, 22)
        Me.mnuBlankThrow.Text = "Blank throw"
        '
        'mnuSetCylStgNum
        '
        Me.mnuSetCylStgNum.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSetCylStgNum1, Me.mnuSetCylStgNum2, Me.mnuSetCylStgNum3, Me.mnuSetCylStgNum4, Me.mnuSetCylStgNum5, Me.mnuSetCylStgNum6})
        Me.mnuSetCylStgNum.Name = "mnuSetCylStgNum"
        Me.mnuSetCylStgNum.Size = New System.Drawing.Size(220, 22)
        Me.mnuSetCylStgNum.Text = "Set stage number"
        '
        'mnuSetCylStgNum1
        '
        Me.mnuSetCylStgNum1.Name = "mnuSetCylStgNum1"
        Me.mnuSetCylStgNum1.Size = New System.Drawing.Size(220, 22)
        Me.mnuSetCylStgNum1.Text = "Stage 1"
        '
        'mnuSetCylStgNum2
        '
        Me.mnuSetCylStgNum2.Name = "mnuSetCylStgNum2"
        Me.mnuSetCylStgNum2.Size = New System.Drawing.Size(220, 22)
        Me.mnuSetCylStgNum2.Text = "Stage 2"
        '
        'mnuSetCylStgNum3
        '
        Me.mnuSetCylStgNum3.Name = "mnuSetCylStgNum3"
        Me.mnuSetCylStgNum3.Size = New System.Drawing.Size(220, 22)
        Me.mnuSetCylStgNum3.Text = "Stage 3"
        '
        'mnuSetCylStgNum4
        '
        Me.mnuSetCylStgNum4.Name = "mnuSetCylStgNum4"
        Me.mnuSetCylStgNum4.Size = New System.Drawing.Size(220, 22)
        Me.mnuSetCylStgNum4.Text = "Stage 4"
        '
        'mnuSetCylStgNum5
        '
        Me.mnuSetCylStgNum5.Name = "mnuSetCylStgNum5"
        Me.mnuSetCylStgNum5.Size = New System.Drawing.Size(220, 22)
        Me.mnuSetCylStgNum5.Text = "Stage 5"
        '
        'mnuSetCylStgNum6
        '
        Me.mnuSetCylStgNum6.Name = "mnuSetCylStgNum6"
        Me.mnuSetCylStgNum6.Size = New System.Drawing.Size(220, 22)
        Me.mnuSetCylStgNum6.Text = "Stage 6"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        '
        'ToolStripMenuItem0
        '
        Me.ToolStripMenuItem0.Name = "ToolStripMenuItem0"
        Me.ToolStripMenuItem0.Size = New System.Drawing.Size(220, 22)
        Me.ToolStripMenuItem0.Text = "Cancel"
        '
        'mnuCopyTo
        '
        Me.mnuCopyTo.Name = "mnuCopyTo"
        Me.mnuCopyTo.Size = New System.Drawing.Size(220, 22)
        Me.mnuCopyTo.Text = "Copy to"
        '
        'mnuCopyToAll
        '
        Me.mnuCopyToAll.Name = "mnuCopyToAll"
        Me.mnuCopyToAll.Size = New System.Drawing.Size(220, 22)
        Me.mnuCopyToAll.Text = "Copy to all"
        '
        'mnuSwapWith
        '
        Me.mnuSwapWith.Name = "mnuSwapWith"
        Me.mnuSwapWith.Size = New System.Drawing.Size(220, 22)
        Me.mnuSwapWith.Text = "Swap with"
        '
        'mnuCancelDrop
        '
        Me.mnuCancelDrop.Name = "mnuCancelDrop"
        Me.mnuCancelDrop.Size = New System.Drawing.Size(220, 22)
        Me.mnuCancelDrop.Text = "Cancel"
        '
        'mnuSelectFrame
        '
        Me.mnuSelectFrame.Name = "mnuSelectFrame"
        Me.mnuSelectFrame.Size = New System.Drawing.Size(220, 22)
        Me.mnuSelectFrame.Text = "Select frame..."
        '
        'mnuClearFrame
        '
        Me.mnuClearFrame.Name = "mnuClearFrame"
        Me.mnuClearFrame.Size = New System.Drawing.Size(220, 22)
        Me.mnuClearFrame.Text = "Clear frame"
        '
        'mnuSelectDriver
        '
        Me.mnuSelectDriver.Name = "mnuSelectDriver"
        Me.mnuSelectDriver.Size = New System.Drawing.Size(220, 22)
        Me.mnuSelectDriver.Text = "Select driver..."
        '
        'mnuClearDriver
        '
        Me.mnuClearDriver.Name = "mnuClearDriver"
        Me.mnuClearDriver.Size = New System.Drawing.Size(220, 22)
        Me.mnuClearDriver.Text = "Clear driver"
        '
        'mnuDriverMenuCancel
        '
        Me.mnuDriverMenuCancel.Name = "mnuDriverMenuCancel"
        Me.mnuDriverMenuCancel.Size = New System.Drawing.Size(220, 22)
        Me.mnuDriverMenuCancel.Text = "Cancel"
        '
        'mnuBlowThruStage1
        '
        Me.mnuBlowThruStage1.Name = "mnuBlowThruStage1"
        Me.mnuBlowThruStage1.Size = New System.Drawing.Size(220, 22)
        Me.mnuBlowThruStage1.Text = "Stage 1"
        '
        'mnuBlowThruStage2
        '
        Me.mnuBlowThruStage2.Name = "mnuBlowThruStage2"
        Me.mnuBlowThruStage2.Size = New System.Drawing.Size(220, 22)
        Me.mnuBlowThruStage2.Text = "Stage 2"
        '
        'mnuBlowThruStage3
        '
        Me.mnuBlowThruStage3.Name = "mnuBlowThruStage3"
        Me.mnuBlowThruStage3.Size = New System.Drawing.Size(220, 22)
        Me.mnuBlowThruStage3.Text = "Stage 3"
        '
        'mnuBlowThruStage4
        '
        Me.mnuBlowThruStage4.Name = "mnuBlowThruStage4"
        Me.mnuBlowThruStage4.Size = New System.Drawing.Size(220, 22)
        Me.mnuBlowThruStage4.Text = "Stage 4"
        '
        'mnuBlowThruStage5
        '
        Me.mnuBlowThruStage5.Name = "mnuBlowThruStage5"
        Me.mnuBlowThruStage5.Size = New System.Drawing.Size(220, 22)
        Me.mnuBlowThruStage5.Text = "Stage 5"
        '
        'mnuBlowThruStage6
        '
        Me.mnuBlowThruStage6.Name = "mnuBlowThruStage6"
        Me.mnuBlowThruStage6.Size = New System.Drawing.Size(220, 22)
        Me.mnuBlowThruStage6.Text = "Stage 6"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DontSyncVvcpMenuItem, Me.SyncVvcpByStageMenuItem, Me.SyncVvcpAllMenuItem})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(220, 22)
        Me.ToolStripMenuItem2.Text = "Synchronise VVCP"
        '
        'DontSyncVvcpMenuItem
        '
        Me.DontSyncVvcpMenuItem.Name = "DontSyncVvcpMenuItem"
        Me.DontSyncVvcpMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.DontSyncVvcpMenuItem.Text = "Don't synchronise"
        Me.DontSyncVvcpMenuItem.Checked = True
        Me.DontSyncVvcpMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        '
        'SyncVvcpByStageMenuItem
        '
        Me.SyncVvcpByStageMenuItem.Name = "SyncVvcpByStageMenuItem"
        Me.SyncVvcpByStageMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.SyncVvcpByStageMenuItem.Text = "By stage"
        '
        'SyncVvcpAllMenuItem
        '
        Me.SyncVvcpAllMenuItem.Name = "SyncVvcpAllMenuItem"
        Me.SyncVvcpAllMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.SyncVvcpAllMenuItem.Text = "All throws"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuVVCPMeetDesireLoad, Me.mnuVVCPMeetDesireFlow, Me.mnuSpeedMeetDesireFlow})
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(220, 22)
        Me.ToolStripMenuItem3.Text = "Auto-adjust"
        '
        'mnuVVCPMeetDesireLoad
        '
        Me.mnuVVCPMeetDesireLoad.Name = "mnuVVCPMeetDesireLoad"
        Me.mnuVVCPMeetDesireLoad.Size = New System.Drawing.Size(220, 22)
        Me.mnuVVCPMeetDesireLoad.Text = "VVCP to meet desired load"
        '
        'mnuVVCPMeetDesireFlow
        '
        Me.mnuVVCPMeetDesireFlow.Name = "mnuVVCPMeetDesireFlow"
        Me.mnuVVCPMeetDesireFlow.Size = New System.Drawing.Size(220, 22)
        Me.mnuVVCPMeetDesireFlow.Text = "VVCP to meet desired flow"
        '
        'mnuSpeedMeetDesireFlow
        '
        Me.mnuSpeedMeetDesireFlow.Name = "mnuSpeedMeetDesireFlow"
        Me.mnuSpeedMeetDesireFlow.Size = New System.Drawing.Size(220, 22)
        Me.mnuSpeedMeetDesireFlow.Text = "Speed to meet desired flow"
        '
        'mnuRemoveCase
        '
        Me.mnuRemoveCase.Name = "mnuRemoveCase"
        Me.mnuRemoveCase.Size = New System.Drawing.Size(220, 22)
        Me.mnuRemoveCase.Text = "Remove case"
        '
        'mnuRemoveAllCases
        '
        Me.mnuRemoveAllCases.Name = "mnuRemoveAllCases"
        Me.mnuRemoveAllCases.Size = New System.Drawing.Size(220, 22)
        Me.mnuRemoveAllCases.Text = "Remove all cases"
        '
        'mnuAddDPAsCase
        '
        Me.mnuAddDPAsCase.Name = "mnuAddDPAsCase"
        Me.mnuAddDPAsCase.Size = New System.Drawing.Size(220, 22)
        Me.mnuAddDPAsCase.Text = "Add design points as cases"
        '
        'mnuStdBaseCond0
        '
        Me.mnuStdBaseCond0.Name = "mnuStdBaseCond0"
        Me.mnuStdBaseCond0.Size = New System.Drawing.Size(220, 22)
        Me.mnuStdBaseCond0.Text = "14.696 psiA, 60 deg F"
        '
        'mnuStdBaseCond1
        '
        Me.mnuStdBaseCond1.Name = "mnuStdBaseCond1"
        Me.mnuStdBaseCond1.Size = New System.Drawing.Size(220, 22)
        Me.mnuStdBaseCond1.Text = "14.73 psiA, 60 deg F"
        '
        'mnuStdBaseCond2
        '
        Me.mnuStdBaseCond2.Name = "mnuStdBaseCond2"
        Me.mnuStdBaseCond2.Size = New System.Drawing.Size(220, 22)
        Me.mnuStdBaseCond2.Text = "14.65 psiA, 60 deg F"
        '
        'mnuStdBaseCond3
        '
        Me.mnuStdBaseCond3.Name = "mnuStdBaseCond3"
        Me.mnuStdBaseCond3.Size = New System.Drawing.Size(220, 22)
        Me.mnuStdBaseCond3.Text = "14.7 psiA, 60 deg F"
        '
        'mnuStdBaseCond4
        '
        Me.mnuStdBaseCond4.Name = "mnuStdBaseCond4"
        Me.mnuStdBaseCond4.Size = New System.Drawing.Size(220, 22)
        Me.mnuStdBaseCond4.Text = "15.025 psiA, 60 deg F"
        '
        'mnuStdBaseCond5
        '
        Me.mnuStdBaseCond5.Name = "mnuStdBaseCond5"
        Me.mnuStdBaseCond5.Size = New System.Drawing.Size(220, 22)
        Me.mnuStdBaseCond5.Text = "14.696 psiA, 32 deg F"
        '
        'mnuStdBaseCond6
        '
        Me.mnuStdBaseCond6.Name = "mnuStdBaseCond6"
        Me.mnuStdBaseCond6.Size = New System.Drawing.Size(220, 22)
        Me.mnuStdBaseCond6.Text = "14.696 psiA, 59 deg F"
        '
        'mnuStdBaseCond7
        '
        Me.mnuStdBaseCond7.Name = "mnuStdBaseCond7"
        Me.mnuStdBaseCond7.Size = New System.Drawing.Size(220, 22)
        Me.mnuStdBaseCond7.Text = "14.696 psiA, 68 deg F"
        '
        'mnuStdBaseCond8
        '
        Me.mnuStdBaseCond8.Name = "mnuStdBaseCond8"
        Me.mnuStdBaseCond8.Size = New System.Drawing.Size(220, 22)
        Me.mnuStdBaseCond8.Text = "14.696 psiA, 77 deg F"
        '
        'mnuStdBaseCond9
        '
        Me.mnuStdBaseCond9.Name = "mnuStdBaseCond9"
        Me.mnuStdBaseCond9.Size = New System.Drawing.Size(220, 22)
        Me.mnuStdBaseCond9.Text = "14.5 psiA, 60 deg F"
        '
        'mnuStdBaseCond10
        '
        Me.mnuStdBaseCond10.Name = "mnuStdBaseCond10"
        Me.mnuStdBaseCond10.Size = New System.Drawing.Size(220, 22)
        Me.mnuStdBaseCond10.Text = "14.4 psiA, 60 deg F"
        '
        'mnuStdBaseCond11
        '
        Me.mnuStdBaseCond11.Name = "mnuStdBaseCond11"
        Me.mnuStdBaseCond11.Size = New System.Drawing.Size(220, 22)
        Me.mnuStdBaseCond11.Text = "14.85 psiA, 60 deg F"
        '
        'mnuStdBaseCond12
        '
        Me.mnuStdBaseCond12.Name = "mnuStdBaseCond12"
        Me.mnuStdBaseCond12.Size = New System.Drawing.Size(220, 22)
        Me.mnuStdBaseCond12.Text = "15.025 psiA, 59 deg F"
        '
        'PredefinedAirMenuItem
        '
        Me.PredefinedAirMenuItem.Name = "PredefinedAirMenuItem"
        Me.PredefinedAirMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.PredefinedAirMenuItem.Text = "Air"
        '
        'mnuPreDefPipeline
        '
        Me.mnuPreDefPipeline.Name = "mnuPreDefPipeline"
        Me.mnuPreDefPipeline.Size = New System.Drawing.Size(220, 22)
        Me.mnuPreDefPipeline.Text = "Pipeline gas"
        '
        'mnuPreDefGasGather
        '
        Me.mnuPreDefGasGather.Name = "mnuPreDefGasGather"
        Me.mnuPreDefGasGather.Size = New System.Drawing.Size(220, 22)
        Me.mnuPreDefGasGather.Text = "Gathering gas"
        '
        'mnuPreDefNitrogen
        '
        Me.mnuPreDefNitrogen.Name = "mnuPreDefNitrogen"
        Me.mnuPreDefNitrogen.Size = New System.Drawing.Size(220, 22)
        Me.mnuPreDefNitrogen.Text = "Nitrogen"
        '
        'mnuOptRngPreset0
        '
        Me.mnuOptRngPreset0.Name = "mnuOptRngPreset0"
        Me.mnuOptRngPreset0.Size = New System.Drawing.Size(220, 22)
        Me.mnuOptRngPreset0.Text = "Preset 1"
        '
        'mnuOptRngPreset1
        '
        Me.mnuOptRngPreset1.Name = "mnuOptRngPreset1"
        Me.mnuOptRngPreset1.Size = New System.Drawing.Size(220, 22)
        Me.mnuOptRngPreset1.Text = "Preset 2"
        '
        'mnuOptRngPreset2
        '
        Me.mnuOptRngPreset2.Name = "mnuOptRngPreset2"
        Me.mnuOptRngPreset2.Size = New System.Drawing.Size(220, 22)
        Me.mnuOptRngPreset2.Text = "Preset 3"
        '
        'mnuOptRngPreset3
        '
        Me.mnuOptRngPreset3.Name = "mnuOptRngPreset3"
        Me.mnuOptRngPreset3.Size = New System.Drawing.Size(220, 22)
        Me.mnuOptRngPreset3.Text = "Preset 4"
        '
        'mnuPDropsPreset1
        '
        Me.mnuPDropsPreset1.Name = "mnuPDropsPreset1"
        Me.mnuPDropsPreset1.Size = New System.Drawing.Size(220, 22)
        Me.mnuPDropsPreset1.Text = "Preset 1"
        '
        'mnuPDropsPreset2
        '
        Me.mnuPDropsPreset2.Name = "mnuPDropsPreset2"
        Me.mnuPDropsPreset2.Size = New System.Drawing.Size(220, 22)
        Me.mnuPDropsPreset2.Text = "Preset 2"
        '
        'mnuPDropsPreset3
        '
        Me.mnuPDropsPreset3.Name = "mnuPDropsPreset3"
        Me.mnuPDropsPreset3.Size = New System.Drawing.Size(220, 22)
        Me.mnuPDropsPreset3.Text = "Preset 3"
        '
        'mnuPDropsPreset4
        '
        Me.mnuPDropsPreset4.Name = "mnuPDropsPreset4"
        Me.mnuPDropsPreset4.Size = New System.Drawing.Size(220, 22)
        Me.mnuPDropsPreset4.Text = "Preset 4"
        '
        'mnuPDropsPreset5
        '
        Me.mnuPDropsPreset5.Name = "mnuPDropsPreset5"
        Me.mnuPDropsPreset5.Size = New System.Drawing.Size(220, 22)
        Me.mnuPDropsPreset5.Text = "Preset 5"
        '
        'mnuASSortClosestFlow
        '
        Me.mnuASSortClosestFlow.Name = "mnuASSortClosestFlow"
        Me.mnuASSortClosestFlow.Size = New System.Drawing.Size(220, 22)
        Me.mnuASSortClosestFlow.Text = "Sort by closest flow"
        '
        'mnuASSortFrameRatedLoad
        '
        Me.mnuASSortFrameRatedLoad.Name = "mnuASSortFrameRatedLoad"
        Me.mnuASSortFrameRatedLoad.Size = New System.Drawing.Size(220, 22)
        Me.mnuASSortFrameRatedLoad.Text = "Sort by frame rated load"
        '
        'mnuASSortLowFlows
        '
        Me.mnuASSortLowFlows.Name = "mnuASSortLowFlows"
        Me.mnuASSortLowFlows.Size = New System.Drawing.Size(220, 22)
        Me.mnuASSortLowFlows.Text = "Sort by lowest flow"
        '
        'mnuASSortHighFlow
        '
        Me.mnuASSortHighFlow.Name = "mnuASSortHighFlow"
        Me.mnuASSortHighFlow.Size = New System.Drawing.Size(220, 22)
        Me.mnuASSortHighFlow.Text = "Sort by highest flow"
        '
        'mnuASSortRemoveItems
        '
        Me.mnuASSortRemoveItems.Name = "mnuASSortRemoveItems"
        Me.mnuASSortRemoveItems.Size = New System.Drawing.Size(220, 22)
        Me.mnuASSortRemoveItems.Text = "Remove items"
        '
        'mnuASSortRemoveBlanks
        '
        Me.mnuASSortRemoveBlanks.Name = "mnuASSortRemoveBlanks"
        Me.mnuASSortRemoveBlanks.Size = New System.Drawing.Size(220, 22)
        Me.mnuASSortRemoveBlanks.Text = "Remove blanks"
        '
        'mnuAddConfigUsrList
        '
        Me.mnuAddConfigUsrList.Name = "mnuAddConfigUsrList"
        Me.mnuAddConfigUsrList.Size = New System.Drawing.Size(220, 22)
        Me.mnuAddConfigUsrList.Text = "Add configuration to user list"
        '
        'mnuASSortCancel
        '
        Me.mnuASSortCancel.Name = "mnuASSortCancel"
        Me.mnuASSortCancel.Size = New System.Drawing.Size(220, 22)
        Me.mnuASSortCancel.Text = "Cancel"
        '
        'mnuCylPerfShow1
        '
        Me.mnuCylPerfShow1.Name = "mnuCylPerfShow1"
        Me.mnuCylPerfShow1.Size = New System.Drawing.Size(220, 22)
        Me.mnuCylPerfShow1.Text = "Stage"
        Me.mnuCylPerfShow1.Checked = True
        Me.mnuCylPerfShow1.CheckOnClick = True
        Me.mnuCylPerfShow1.CheckState = System.Windows.Forms.CheckState.Checked
        '
        'mnuCylPerfShow2
        '
        Me.mnuCylPerfShow2.Name = "mnuCylPerfShow2"
        Me.mnuCylPerfShow2.Size = New System.Drawing.Size(220, 22)
        Me.mnuCylPerfShow2.Text = "Bore"
        Me.mnuCylPerfShow2.Checked = True
        Me.mnuCylPerfShow2.CheckOnClick = True
        Me.mnuCylPerfShow2.CheckState = System.Windows.Forms.CheckState.Checked
        '
        'mnuCylPerfShow3
        '
        Me.mnuCylPerfShow3.Name = "mnuCylPerfShow3"
        Me.mnuCylPerfShow3.Size = New System.Drawing.Size(220, 22)
        Me.mnuCylPerfShow3.Text = "Ps"
        Me.mnuCylPerfShow3.Checked = True
        Me.mnuCylPerfShow3.CheckOnClick = True
        Me.mnuCylPerfShow3.CheckState = System.Windows.Forms.CheckState.Checked
        '
        'mnuCylPerfShow4
        '
        Me.mnuCylPerfShow4.Name = "mnuCylPerfShow4"
        Me.mnuCylPerfShow4.Size = New System.Drawing.Size(220, 22)
        Me.mnuCylPerfShow4.Text = "Pd"
        Me.mnuCylPerfShow4.Checked = True
        Me.mnuCylPerfShow4.CheckOnClick = True
        Me.mnuCylPerfShow4.CheckState = System.Windows.Forms.CheckState.Checked
        '
        'mnuCylPerfShow5
        '
        Me.mnuCylPerfShow5.Name = "mnuCylPerfShow5"
        Me.mnuCylPerfShow5.Size = New System.Drawing.Size(220, 22)
        Me.mnuCylPerfShow5.Text = "Ts"
        Me.mnuCylPerfShow5.Checked = True
        Me.mnuCylPerfShow5.CheckOnClick = True
        Me.mnuCylPerfShow5.CheckState = System.Windows.Forms.CheckState.Checked
        '
        'mnuCylPerfShow6
        '
        Me.mnuCylPerfShow6.Name = "mnuCylPerfShow6"
        Me.mnuCylPerfShow6.Size = New System.Drawing.Size(220, 22)
        Me.mnuCylPerfShow6.Text = "Td"
        Me.mnuCylPerfShow6.Checked = True
        Me.mnuCylPerfShow6.CheckOnClick = True
        Me.mnuCylPerfShow6.CheckState = System.Windows.Forms.CheckState.Checked
        '
        'mnuCylPerfShow7
        '
        Me.mnuCylPerfShow7.Name = "mnuCylPerfShow7"
        Me.mnuCylPerfShow7.Size = New System.Drawing.Size(220, 22)
        Me.mnuCylPerfShow7.Text = "Ratio"
        Me.mnuCylPerfShow7.Checked = True
        Me.mnuCylPerfShow7.CheckOnClick = True
        Me.mnuCylPerfShow7.CheckState = System.Windows.Forms.CheckState.Checked
        '
        'mnuCylPerfShow8
        '
        Me.mnuCylPerfShow8.Name = "mnuCylPerfShow8"
        Me.mnuCylPerfShow8.Size = New System.Drawing.Size(220, 22)
        Me.mnuCylPerfShow8.Text = "Clear. %"
        Me.mnuCylPerfShow8.Checked = True
        Me.mnuCylPerfShow8.CheckOnClick = True
        Me.mnuCylPerfShow8.CheckState = System.Windows.Forms.CheckState.Checked
        '
        'mnuCylPerfShow9
        '
        Me.mnuCylPerfShow9.Name = "mnuCylPerfShow9"
        Me.mnuCylPerfShow9.Size = New System.Drawing.Size(220, 22)
        Me.mnuCylPerfShow9.Text = "VE suct. %"
        Me.mnuCylPerfShow9.Checked = True
        Me.mnuCylPerfShow9.CheckOnClick = True
        Me.mnuCylPerfShow9.CheckState = System.Windows.Forms.CheckState.Checked
        '
        'mnuCylPerfShow10
        '
        Me.mnuCylPerfShow10.Name = "mnuCylPerfShow10"
        Me.mnuCylPerfShow10.Size = New System.Drawing.Size(220, 22)
        Me.mnuCylPerfShow10.Text = "VE disch. %"
        Me.mnuCylPerfShow10.Checked = True
        Me.mnuCylPerfShow10.CheckOnClick = True
        Me.mnuCylPerfShow10.CheckState = System.Windows.Forms.CheckState.Checked
        '
        'mnuCylPerfShow11
        '
        Me.mnuCylPerfShow11.Name = "mnuCylPerfShow11"
        Me.mnuCylPerfShow11.Size = New System.Drawing.Size(220, 22)
        Me.mnuCylPerfShow11.Text = "Load"
        Me.mnuCylPerfShow11.Checked = True
        Me.mnuCylPerfShow11.CheckOnClick = True
        Me.mnuCylPerfShow11.CheckState = System.Windows.Forms.CheckState.Checked
        '
        'mnuCylPerfShow12
        '
        Me.mnuCylPerfShow12.Name = "mnuCylPerfShow12"
        Me.mnuCylPerfShow12.Size = New System.Drawing.Size(220, 22)
        Me.mnuCylPerfShow12.Text = "Clearance"
        Me.mnuCylPerfShow12.Checked = True
        Me.mnuCylPerfShow12.CheckOnClick = True
        Me.mnuCylPerfShow12.CheckState = System.Windows.Forms.CheckState.Checked
        '
        'mnuCylPerfShow13
        '
        Me.mnuCylPerfShow13.Name = "mnuCylPerfShow13"
        Me.mnuCylPerfShow13.Size = New System.Drawing.Size(220, 22)
        Me.mnuCylPerfShow13.Text = "Rod load"
        Me.mnuCylPerfShow13.Checked = True
        Me.mnuCylPerfShow13.CheckOnClick = True
        Me.mnuCylPerfShow13.CheckState = System.Windows.Forms.CheckState.Checked
        '
        'mnuCylPerfShow14
        '
        Me.mnuCylPerfShow14.Name = "mnuCylPerfShow14"
        Me.mnuCylPerfShow14.Size = New System.Drawing.Size(220, 22)
        Me.mnuCylPerfShow14.Text = "Valve loss"
        Me.mnuCylPerfShow14.Checked = True
        Me.mnuCylPerfShow14.CheckOnClick = True
        Me.mnuCylPerfShow14.CheckState = System.Windows.Forms.CheckState.Checked
        '
        'mnuCylPerfShow15
        '
        Me.mnuCylPerfShow15.Name = "mnuCylPerfShow15"
        Me.mnuCylPerfShow15.Size = New System.Drawing.Size(220, 22)
        Me.mnuCylPerfShow15.Text = "Piston speed"
        Me.mnuCylPerfShow15.Checked = True
        Me.mnuCylPerfShow15.CheckOnClick = True
        Me.mnuCylPerfShow15.CheckState = System.Windows.Forms.CheckState.Checked
        '
        'mnuCylPerfShow16
        '
        Me.mnuCylPerfShow16.Name = "mnuCylPerfShow16"
        Me.mnuCylPerfShow16.Size = New System.Drawing.Size(220, 22)
        Me.mnuCylPerfShow16.Text = "Power"
        Me.mnuCylPerfShow16.Checked = True
        Me.mnuCylPerfShow16.CheckOnClick = True
        Me.mnuCylPerfShow16.CheckState = System.Windows.Forms.CheckState.Checked
        '
        'mnuCylPerfShow17
        '
        Me.mnuCylPerfShow17.Name = "mnuCylPerfShow17"
        Me.mnuCylPerfShow17.Size = New System.Drawing.Size(220, 22)
        Me.mnuCylPerfShow17.Text = "Flow"
        Me.mnuCylPerfShow17.Checked = True
        Me.mnuCylPerfShow17.CheckOnClick = True
        Me.mnuCylPerfShow17.CheckState = System.Windows.Forms.CheckState.Checked
        '
        'mnuCylinderOptions
        '
        Me.mnuCylinderOptions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSelectCyl, Me.mnuConfigureCylinder, Me.mnuBlankThrow, Me.mnuSetCylStgNum, Me.ToolStripSeparator18, Me.ToolStripMenuItem0})
        Me.mnuCylinderOptions.Name = "mnuCylinderOptions"
        '
        'mnuConfigOpts
        '
        Me.mnuConfigOpts.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCopyTo, Me.mnuCopyToAll, Me.mnuSwapWith, Me.mnuCancelDrop})
        Me.mnuConfigOpts.Name = "mnuConfigOpts"
        '
        'mnuFrameOptions
        '
        Me.mnuFrameOptions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSelectFrame, Me.mnuClearFrame})
        Me.mnuFrameOptions.Name = "mnuFrameOptions"
        '
        'mnuDriverOptions
        '
        Me.mnuDriverOptions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSelectDriver, Me.mnuClearDriver, Me.mnuDriverMenuCancel})
        Me.mnuDriverOptions.Name = "mnuDriverOptions"
        '
        'mnuBlowThru
        '
        Me.mnuBlowThru.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBlowThruStage1, Me.mnuBlowThruStage2, Me.mnuBlowThruStage3, Me.mnuBlowThruStage4, Me.mnuBlowThruStage5, Me.mnuBlowThruStage6})
        Me.mnuBlowThru.Name = "mnuBlowThru"
        '
        'VvcpOptionsMenu
        '
        Me.VvcpOptionsMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem3})
        Me.VvcpOptionsMenu.Name = "VvcpOptionsMenu"
        '
        'mnuCaseOptions
        '
        Me.mnuCaseOptions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRemoveCase, Me.mnuRemoveAllCases, Me.mnuAddDPAsCase})
        Me.mnuCaseOptions.Name = "mnuCaseOptions"
        '
        'mnuStdBaseConds
        '
        Me.mnuStdBaseConds.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuStdBaseCond0, Me.mnuStdBaseCond1, Me.mnuStdBaseCond2, Me.mnuStdBaseCond3, Me.mnuStdBaseCond4, Me.mnuStdBaseCond5, Me.mnuStdBaseCond6, Me.mnuStdBaseCond7, Me.mnuStdBaseCond8, Me.mnuStdBaseCond9, Me.mnuStdBaseCond10, Me.mnuStdBaseCond11, Me.mnuStdBaseCond12})
        Me.mnuStdBaseConds.Name = "mnuStdBaseConds"
        '
        'mnuPreDefinedGasSets
        '
        Me.mnuPreDefinedGasSets.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PredefinedAirMenuItem, Me.mnuPreDefPipeline, Me.mnuPreDefGasGather, Me.mnuPreDefNitrogen})
        Me.mnuPreDefinedGasSets.Name = "mnuPreDefinedGasSets"
        '
        'mnuOptRngPresets
        '
        Me.mnuOptRngPresets.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOptRngPreset0, Me.mnuOptRngPreset1, Me.mnuOptRngPreset2, Me.mnuOptRngPreset3})
        Me.mnuOptRngPresets.Name = "mnuOptRngPresets"
        '
        'mnuPDropsPresets
        '
        Me.mnuPDropsPresets.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPDropsPreset1, Me.mnuPDropsPreset2, Me.mnuPDropsPreset3, Me.mnuPDropsPreset4, Me.mnuPDropsPreset5})
        Me.mnuPDropsPresets.Name = "mnuPDropsPresets"
        '
        'mnuASTable
        '
        Me.mnuASTable.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuASSortClosestFlow, Me.mnuASSortFrameRatedLoad, Me.mnuASSortLowFlows, Me.mnuASSortHighFlow, Me.mnuASSortRemoveItems, Me.mnuASSortRemoveBlanks, Me.mnuAddConfigUsrList, Me.mnuASSortCancel})
        Me.mnuASTable.Name = "mnuASTable"
        '
        'mnuCylPerfToggle
        '
        Me.mnuCylPerfToggle.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCylPerfShow1, Me.mnuCylPerfShow2, Me.mnuCylPerfShow3, Me.mnuCylPerfShow4, Me.mnuCylPerfShow5, Me.mnuCylPerfShow6, Me.mnuCylPerfShow7, Me.mnuCylPerfShow8, Me.mnuCylPerfShow9, Me.mnuCylPerfShow10, Me.mnuCylPerfShow11, Me.mnuCylPerfShow12, Me.mnuCylPerfShow13, Me.mnuCylPerfShow14, Me.mnuCylPerfShow15, Me.mnuCylPerfShow16, Me.mnuCylPerfShow17})
        Me.mnuCylPerfToggle.Name = "mnuCylPerfToggle"
        '
        'ToolTip1
        '
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "Project files (*.aeps)|*.aeps|All files (*.*)|*.*"
        Me.SaveFileDialog1.DefaultExt = "aeps"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Project files (*.aeps)|*.aeps|All files (*.*)|*.*"
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1100, 760)
        Me.Controls.Add(Me.tabMaster)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.AutomaticUpdater1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Northwind Performance Software"
        Me.mnuCylPerfToggle.ResumeLayout(False)
        Me.mnuASTable.ResumeLayout(False)
        Me.mnuPDropsPresets.ResumeLayout(False)
        Me.mnuOptRngPresets.ResumeLayout(False)
        Me.mnuPreDefinedGasSets.ResumeLayout(False)
        Me.mnuStdBaseConds.ResumeLayout(False)
        Me.mnuCaseOptions.ResumeLayout(False)
        Me.VvcpOptionsMenu.ResumeLayout(False)
        Me.mnuBlowThru.ResumeLayout(False)
        Me.mnuDriverOptions.ResumeLayout(False)
        Me.mnuFrameOptions.ResumeLayout(False)
        Me.mnuConfigOpts.ResumeLayout(False)
        Me.mnuCylinderOptions.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        CType(Me.gridCases, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        CType(Me.pbCurves, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCurves.ResumeLayout(False)
        Me.pnlPlots.ResumeLayout(False)
        Me.pnlPlots.PerformLayout()
        CType(Me.gridCylPerf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridStgPerf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridThrowsPerf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.pnlBlowThru.ResumeLayout(False)
        Me.pnlBlowThru.PerformLayout()
        Me.pnlUnitConfig.ResumeLayout(False)
        Me.pnlUnitConfig.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.gridAutoSizeResults, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        CType(Me.gridDesignPoints, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.gridUserEnterGasProp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.gridGasCompInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.gridGasComp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.gridPressureDrops, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.gbOpRanges.ResumeLayout(False)
        Me.gbOpRanges.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        CType(Me.pbCalendar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.tabMaster.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
