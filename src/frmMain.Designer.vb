Imports System.Windows.Forms
Imports System.Threading
Imports System.IO.Ports
Imports IO = System.IO
Imports System.IO.File
Imports System.Data.OleDb
Imports System.Drawing
Imports Microsoft.VisualBasic

Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tspb1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.pnlBase = New System.Windows.Forms.Panel()
        Me.tbcMain = New System.Windows.Forms.TabControl()
        Me.tbpNetworkStatus = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.ipdSeconDNSSta = New CL28.IPAddress()
        Me.ipdPriDNSSta = New CL28.IPAddress()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.ipdDefgSta = New CL28.IPAddress()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.ipdNetSta = New CL28.IPAddress()
        Me.ipdIPSta = New CL28.IPAddress()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnSvRec = New System.Windows.Forms.Button()
        Me.btnClrRec = New System.Windows.Forms.Button()
        Me.txtTotalRec = New System.Windows.Forms.TextBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.txtNumRec = New System.Windows.Forms.TextBox()
        Me.btnRdNetSta = New System.Windows.Forms.Button()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.btnClrLog = New System.Windows.Forms.Button()
        Me.btnRdLog = New System.Windows.Forms.Button()
        Me.txtLogger = New System.Windows.Forms.TextBox()
        Me.tbpNetwork = New System.Windows.Forms.TabPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.pnlUserDNS = New System.Windows.Forms.Panel()
        Me.radOnUserDNS = New System.Windows.Forms.RadioButton()
        Me.radOffUserDNS = New System.Windows.Forms.RadioButton()
        Me.gpbOnUserDNS = New System.Windows.Forms.GroupBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.ipdSeconDNS = New CL28.IPAddress()
        Me.ipdPriDNS = New CL28.IPAddress()
        Me.pnlDhcp = New System.Windows.Forms.Panel()
        Me.radOffDhcp = New System.Windows.Forms.RadioButton()
        Me.radOnDhcp = New System.Windows.Forms.RadioButton()
        Me.gpbOffDHCP = New System.Windows.Forms.GroupBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.ipdDefg = New CL28.IPAddress()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.ipdNet = New CL28.IPAddress()
        Me.ipdIP = New CL28.IPAddress()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.txtLocalHostName = New System.Windows.Forms.TextBox()
        Me.tbpServDevCfg = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chkAutoName = New System.Windows.Forms.CheckBox()
        Me.txtTableName = New System.Windows.Forms.TextBox()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.txtGroupKey = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtGroupName = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtDevName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtRemoteHostName = New System.Windows.Forms.TextBox()
        Me.nudRemPort = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDatabasePath = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tbpInput = New System.Windows.Forms.TabPage()
        Me.pnlBaseInput = New System.Windows.Forms.Panel()
        Me.pnlInput = New System.Windows.Forms.Panel()
        Me.chkEnbAi2 = New System.Windows.Forms.CheckBox()
        Me.chkEnbDi2 = New System.Windows.Forms.CheckBox()
        Me.chkEnbDi1 = New System.Windows.Forms.CheckBox()
        Me.gpbInputDi1 = New System.Windows.Forms.GroupBox()
        Me.txtNameDi1 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.pnlOnCtDi1 = New System.Windows.Forms.Panel()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.txtUnitDi1 = New System.Windows.Forms.TextBox()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.txtMultiDi1 = New System.Windows.Forms.TextBox()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.nudPointDi1 = New System.Windows.Forms.NumericUpDown()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.txtOffLabelDi1 = New System.Windows.Forms.TextBox()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.txtOnLabelDi1 = New System.Windows.Forms.TextBox()
        Me.radStatusDi1 = New System.Windows.Forms.RadioButton()
        Me.radCounterDi1 = New System.Windows.Forms.RadioButton()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.chkEnbAi4 = New System.Windows.Forms.CheckBox()
        Me.chkEnbAi3 = New System.Windows.Forms.CheckBox()
        Me.gpbInputAi4 = New System.Windows.Forms.GroupBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.nudPointAi4 = New System.Windows.Forms.NumericUpDown()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.txtUnitAi4 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtMinScalAi4 = New System.Windows.Forms.TextBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.txtMaxScalAi4 = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.lblTypeAi4 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txtNameAi4 = New System.Windows.Forms.TextBox()
        Me.gpbInputAi3 = New System.Windows.Forms.GroupBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.nudPointAi3 = New System.Windows.Forms.NumericUpDown()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.txtUnitAi3 = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txtMinScalAi3 = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txtMaxScalAi3 = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.lblTypeAi3 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.txtNameAi3 = New System.Windows.Forms.TextBox()
        Me.gpbInputDi2 = New System.Windows.Forms.GroupBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.txtNameDi2 = New System.Windows.Forms.TextBox()
        Me.pnlOnCtDi2 = New System.Windows.Forms.Panel()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.txtUnitDi2 = New System.Windows.Forms.TextBox()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.txtMultiDi2 = New System.Windows.Forms.TextBox()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.nudPointDi2 = New System.Windows.Forms.NumericUpDown()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.txtOffLabelDi2 = New System.Windows.Forms.TextBox()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.txtOnLabelDi2 = New System.Windows.Forms.TextBox()
        Me.radStatusDi2 = New System.Windows.Forms.RadioButton()
        Me.radCounterDi2 = New System.Windows.Forms.RadioButton()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.chkEnbAi1 = New System.Windows.Forms.CheckBox()
        Me.gpbInputAi2 = New System.Windows.Forms.GroupBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.nudPointAi2 = New System.Windows.Forms.NumericUpDown()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.txtUnitAi2 = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.txtMinScalAi2 = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.txtMaxScalAi2 = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.lblTypeAi2 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.txtNameAi2 = New System.Windows.Forms.TextBox()
        Me.gpbInputAi1 = New System.Windows.Forms.GroupBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.nudPointAi1 = New System.Windows.Forms.NumericUpDown()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.txtUnitAi1 = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.txtMinScalAi1 = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.txtMaxScalAi1 = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.lblTypeAi1 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.txtNameAi1 = New System.Windows.Forms.TextBox()
        Me.tbpAverage = New System.Windows.Forms.TabPage()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.dtpSrDtAvg = New System.Windows.Forms.DateTimePicker()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.dtpSrTmAvg = New System.Windows.Forms.DateTimePicker()
        Me.pnlDtAvg = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.dtpSpTmAvg = New System.Windows.Forms.DateTimePicker()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.dtpSpDtAvg = New System.Windows.Forms.DateTimePicker()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.dtpRepAvg = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.chkSunAvg = New System.Windows.Forms.CheckBox()
        Me.chkMonAvg = New System.Windows.Forms.CheckBox()
        Me.chkTueAvg = New System.Windows.Forms.CheckBox()
        Me.chkWedAvg = New System.Windows.Forms.CheckBox()
        Me.chkSatAvg = New System.Windows.Forms.CheckBox()
        Me.chkThuAvg = New System.Windows.Forms.CheckBox()
        Me.chkFriAvg = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmbAvgMode = New System.Windows.Forms.ComboBox()
        Me.tbpRecordCfg = New System.Windows.Forms.TabPage()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.cmbRecMode = New System.Windows.Forms.ComboBox()
        Me.gpbWorkDayRec = New System.Windows.Forms.GroupBox()
        Me.chkSunRec = New System.Windows.Forms.CheckBox()
        Me.chkMonRec = New System.Windows.Forms.CheckBox()
        Me.chkTueRec = New System.Windows.Forms.CheckBox()
        Me.chkWedRec = New System.Windows.Forms.CheckBox()
        Me.chkSatRec = New System.Windows.Forms.CheckBox()
        Me.chkThuRec = New System.Windows.Forms.CheckBox()
        Me.chkFriRec = New System.Windows.Forms.CheckBox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.tbcRecMode = New System.Windows.Forms.TabControl()
        Me.tbpRecConScd = New System.Windows.Forms.TabPage()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.dtpSrDtRec = New System.Windows.Forms.DateTimePicker()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.dtpSrTmRec = New System.Windows.Forms.DateTimePicker()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.dtpRecInv = New System.Windows.Forms.DateTimePicker()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.cmbAvrgTm = New System.Windows.Forms.ComboBox()
        Me.chkAvrgEn = New System.Windows.Forms.CheckBox()
        Me.pnlDtRec = New System.Windows.Forms.Panel()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.dtpSpTmRec = New System.Windows.Forms.DateTimePicker()
        Me.label287 = New System.Windows.Forms.Label()
        Me.label288 = New System.Windows.Forms.Label()
        Me.dtpSpDtRec = New System.Windows.Forms.DateTimePicker()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.tbpRecApo = New System.Windows.Forms.TabPage()
        Me.pnlList = New System.Windows.Forms.Panel()
        Me.dtpTm24 = New System.Windows.Forms.DateTimePicker()
        Me.chkEnb24 = New System.Windows.Forms.CheckBox()
        Me.dtpTm23 = New System.Windows.Forms.DateTimePicker()
        Me.chkEnb23 = New System.Windows.Forms.CheckBox()
        Me.dtpTm22 = New System.Windows.Forms.DateTimePicker()
        Me.chkEnb22 = New System.Windows.Forms.CheckBox()
        Me.dtpTm21 = New System.Windows.Forms.DateTimePicker()
        Me.chkEnb21 = New System.Windows.Forms.CheckBox()
        Me.dtpTm20 = New System.Windows.Forms.DateTimePicker()
        Me.chkEnb20 = New System.Windows.Forms.CheckBox()
        Me.dtpTm19 = New System.Windows.Forms.DateTimePicker()
        Me.chkEnb19 = New System.Windows.Forms.CheckBox()
        Me.dtpTm18 = New System.Windows.Forms.DateTimePicker()
        Me.chkEnb18 = New System.Windows.Forms.CheckBox()
        Me.dtpTm17 = New System.Windows.Forms.DateTimePicker()
        Me.chkEnb17 = New System.Windows.Forms.CheckBox()
        Me.dtpTm16 = New System.Windows.Forms.DateTimePicker()
        Me.chkEnb16 = New System.Windows.Forms.CheckBox()
        Me.dtpTm15 = New System.Windows.Forms.DateTimePicker()
        Me.chkEnb15 = New System.Windows.Forms.CheckBox()
        Me.dtpTm14 = New System.Windows.Forms.DateTimePicker()
        Me.chkEnb14 = New System.Windows.Forms.CheckBox()
        Me.dtpTm13 = New System.Windows.Forms.DateTimePicker()
        Me.chkEnb13 = New System.Windows.Forms.CheckBox()
        Me.dtpTm12 = New System.Windows.Forms.DateTimePicker()
        Me.chkEnb12 = New System.Windows.Forms.CheckBox()
        Me.dtpTm11 = New System.Windows.Forms.DateTimePicker()
        Me.chkEnb11 = New System.Windows.Forms.CheckBox()
        Me.dtpTm10 = New System.Windows.Forms.DateTimePicker()
        Me.chkEnb10 = New System.Windows.Forms.CheckBox()
        Me.dtpTm9 = New System.Windows.Forms.DateTimePicker()
        Me.chkEnb9 = New System.Windows.Forms.CheckBox()
        Me.dtpTm8 = New System.Windows.Forms.DateTimePicker()
        Me.chkEnb8 = New System.Windows.Forms.CheckBox()
        Me.dtpTm7 = New System.Windows.Forms.DateTimePicker()
        Me.chkEnb7 = New System.Windows.Forms.CheckBox()
        Me.dtpTm6 = New System.Windows.Forms.DateTimePicker()
        Me.chkEnb6 = New System.Windows.Forms.CheckBox()
        Me.dtpTm5 = New System.Windows.Forms.DateTimePicker()
        Me.chkEnb5 = New System.Windows.Forms.CheckBox()
        Me.dtpTm4 = New System.Windows.Forms.DateTimePicker()
        Me.chkEnb4 = New System.Windows.Forms.CheckBox()
        Me.dtpTm3 = New System.Windows.Forms.DateTimePicker()
        Me.chkEnb3 = New System.Windows.Forms.CheckBox()
        Me.dtpTm2 = New System.Windows.Forms.DateTimePicker()
        Me.chkEnb2 = New System.Windows.Forms.CheckBox()
        Me.dtpTm1 = New System.Windows.Forms.DateTimePicker()
        Me.chkEnb1 = New System.Windows.Forms.CheckBox()
        Me.tbpUploadCfg = New System.Windows.Forms.TabPage()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.dtpSrDtUp = New System.Windows.Forms.DateTimePicker()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpSrTmUp = New System.Windows.Forms.DateTimePicker()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.dtpUpInv = New System.Windows.Forms.DateTimePicker()
        Me.pnlDtUp = New System.Windows.Forms.Panel()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.dtpSpTmUp = New System.Windows.Forms.DateTimePicker()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.dtpSpDtUp = New System.Windows.Forms.DateTimePicker()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.gpbWorkDayUp = New System.Windows.Forms.GroupBox()
        Me.chkSunUp = New System.Windows.Forms.CheckBox()
        Me.chkMonUp = New System.Windows.Forms.CheckBox()
        Me.chkTueUp = New System.Windows.Forms.CheckBox()
        Me.chkWedUp = New System.Windows.Forms.CheckBox()
        Me.chkSatUp = New System.Windows.Forms.CheckBox()
        Me.chkThuUp = New System.Windows.Forms.CheckBox()
        Me.chkFriUp = New System.Windows.Forms.CheckBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.cmbUpMode = New System.Windows.Forms.ComboBox()
        Me.tbpSyncDataBase = New System.Windows.Forms.TabPage()
        Me.btnTest = New System.Windows.Forms.Button()
        Me.pnlCreate = New System.Windows.Forms.Panel()
        Me.lblTabName = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.chkBackup = New System.Windows.Forms.CheckBox()
        Me.radUseOld = New System.Windows.Forms.RadioButton()
        Me.radNewTab = New System.Windows.Forms.RadioButton()
        Me.chkRemain = New System.Windows.Forms.CheckBox()
        Me.cmbSynData = New System.Windows.Forms.ComboBox()
        Me.txtSTest = New System.Windows.Forms.TextBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.picStUp = New System.Windows.Forms.PictureBox()
        Me.picStServ = New System.Windows.Forms.PictureBox()
        Me.picStNetwork = New System.Windows.Forms.PictureBox()
        Me.lblStUp = New System.Windows.Forms.Label()
        Me.lblStServ = New System.Windows.Forms.Label()
        Me.lblStNetwork = New System.Windows.Forms.Label()
        Me.tbpInnerCfg = New System.Windows.Forms.TabPage()
        Me.pnlInner = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.dtpSrDtSync = New System.Windows.Forms.DateTimePicker()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.dtpSrTmSync = New System.Windows.Forms.DateTimePicker()
        Me.pnlDtSync = New System.Windows.Forms.Panel()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.dtpSpTmSync = New System.Windows.Forms.DateTimePicker()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.dtpSpDtSync = New System.Windows.Forms.DateTimePicker()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.nudRepSync = New System.Windows.Forms.NumericUpDown()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.chkSunSync = New System.Windows.Forms.CheckBox()
        Me.chkMonSync = New System.Windows.Forms.CheckBox()
        Me.chkTueSync = New System.Windows.Forms.CheckBox()
        Me.chkWedSync = New System.Windows.Forms.CheckBox()
        Me.chkSatSync = New System.Windows.Forms.CheckBox()
        Me.chkThuSync = New System.Windows.Forms.CheckBox()
        Me.chkFriSync = New System.Windows.Forms.CheckBox()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.cmbSyncMode = New System.Windows.Forms.ComboBox()
        Me.pnlSetSerial = New System.Windows.Forms.Panel()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.nudTgNum6 = New System.Windows.Forms.NumericUpDown()
        Me.nudTgNum5 = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.nudTgNum4 = New System.Windows.Forms.NumericUpDown()
        Me.nudTgNum3 = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.nudTgNum2 = New System.Windows.Forms.NumericUpDown()
        Me.nudTgNum1 = New System.Windows.Forms.NumericUpDown()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnWriteSerial = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtSerialNum = New System.Windows.Forms.TextBox()
        Me.tbpInputCfg = New System.Windows.Forms.TabPage()
        Me.spcIOConf = New System.Windows.Forms.SplitContainer()
        Me.chkVsbDetail = New System.Windows.Forms.CheckBox()
        Me.trvIO = New System.Windows.Forms.TreeView()
        Me.imlICO = New System.Windows.Forms.ImageList(Me.components)
        Me.tabIOType = New System.Windows.Forms.TabControl()
        Me.tpgAi = New System.Windows.Forms.TabPage()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.chkAiEnb = New System.Windows.Forms.CheckBox()
        Me.lblBias = New System.Windows.Forms.Label()
        Me.lblZero = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblSpan = New System.Windows.Forms.Label()
        Me.lblAi = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtAiRter = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtAiMaxScal = New System.Windows.Forms.TextBox()
        Me.txtAiMinIn = New System.Windows.Forms.TextBox()
        Me.txtAiMaxIn = New System.Windows.Forms.TextBox()
        Me.lblRter = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.cmbAiType = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.nudAiPoint = New System.Windows.Forms.NumericUpDown()
        Me.txtAiUnit = New System.Windows.Forms.TextBox()
        Me.txtAiName = New System.Windows.Forms.TextBox()
        Me.txtAiMinScal = New System.Windows.Forms.TextBox()
        Me.tpgDi = New System.Windows.Forms.TabPage()
        Me.txtDiOnlbl = New System.Windows.Forms.TextBox()
        Me.lblDiMulti = New System.Windows.Forms.Label()
        Me.txtDiMulti = New System.Windows.Forms.TextBox()
        Me.lblDiOnlbl = New System.Windows.Forms.Label()
        Me.chkDiEnb = New System.Windows.Forms.CheckBox()
        Me.lblDiUnit = New System.Windows.Forms.Label()
        Me.txtDiUnit = New System.Windows.Forms.TextBox()
        Me.txtDiOfflbl = New System.Windows.Forms.TextBox()
        Me.lblDiOfflbl = New System.Windows.Forms.Label()
        Me.cmbDiType = New System.Windows.Forms.ComboBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.lblDiPoint = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.nudDiPoint = New System.Windows.Forms.NumericUpDown()
        Me.txtDiName = New System.Windows.Forms.TextBox()
        Me.lblDi = New System.Windows.Forms.Label()
        Me.tbpDebug = New System.Windows.Forms.TabPage()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnSend = New System.Windows.Forms.Button()
        Me.txtSend = New System.Windows.Forms.TextBox()
        Me.txtRead = New System.Windows.Forms.TextBox()
        Me.msp1 = New System.Windows.Forms.MenuStrip()
        Me.tsmiFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiLdData = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiImport = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiExport = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiModule = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmRemote = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiRead = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiWrite = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiMonitor = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRTC = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiReboot = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiAdv = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCal = New System.Windows.Forms.ToolStripMenuItem()
        Me.tscmbCalAi = New System.Windows.Forms.ToolStripComboBox()
        Me.tsmiHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiViewHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.tspTool = New System.Windows.Forms.ToolStrip()
        Me.tsbOpen = New System.Windows.Forms.ToolStripButton()
        Me.tsbSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbWrite = New System.Windows.Forms.ToolStripButton()
        Me.tsbRead = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbReboot = New System.Windows.Forms.ToolStripButton()
        Me.tsbRTC = New System.Windows.Forms.ToolStripButton()
        Me.tsbMonitor = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbCon = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsplblTmOut = New System.Windows.Forms.ToolStripLabel()
        Me.tsptxtTmOut = New System.Windows.Forms.ToolStripTextBox()
        Me.tsddbSelCon = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiConUSB = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiConMdm = New System.Windows.Forms.ToolStripMenuItem()
        Me.PortToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tscmbPort = New System.Windows.Forms.ToolStripComboBox()
        Me.TelephoneNumberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tstxtTel = New System.Windows.Forms.ToolStripTextBox()
        Me.tsbChkMdm = New System.Windows.Forms.ToolStripButton()
        Me.tmrClr = New System.Windows.Forms.Timer(Me.components)
        Me.tmrDelayConnect = New System.Windows.Forms.Timer(Me.components)
        Me.tmrDispDelay = New System.Windows.Forms.Timer(Me.components)
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.tmrTmOut = New System.Windows.Forms.Timer(Me.components)
        Me.tmrFnhTest = New System.Windows.Forms.Timer(Me.components)
        Me.sfdTest = New System.Windows.Forms.SaveFileDialog()
        Me.imlStTest = New System.Windows.Forms.ImageList(Me.components)
        Me.sfdl1 = New System.Windows.Forms.SaveFileDialog()
        Me.sfdCfg = New System.Windows.Forms.SaveFileDialog()
        Me.ofdl1 = New System.Windows.Forms.OpenFileDialog()
        Me.svHex = New System.Windows.Forms.SaveFileDialog()
        Me.opnHex = New System.Windows.Forms.OpenFileDialog()
        Me.StatusStrip1.SuspendLayout()
        Me.pnlBase.SuspendLayout()
        Me.tbcMain.SuspendLayout()
        Me.tbpNetworkStatus.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.tbpNetwork.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnlUserDNS.SuspendLayout()
        Me.gpbOnUserDNS.SuspendLayout()
        Me.pnlDhcp.SuspendLayout()
        Me.gpbOffDHCP.SuspendLayout()
        Me.tbpServDevCfg.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.nudRemPort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpInput.SuspendLayout()
        Me.pnlBaseInput.SuspendLayout()
        Me.pnlInput.SuspendLayout()
        Me.gpbInputDi1.SuspendLayout()
        Me.pnlOnCtDi1.SuspendLayout()
        CType(Me.nudPointDi1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbInputAi4.SuspendLayout()
        CType(Me.nudPointAi4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbInputAi3.SuspendLayout()
        CType(Me.nudPointAi3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbInputDi2.SuspendLayout()
        Me.pnlOnCtDi2.SuspendLayout()
        CType(Me.nudPointDi2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbInputAi2.SuspendLayout()
        CType(Me.nudPointAi2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbInputAi1.SuspendLayout()
        CType(Me.nudPointAi1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpAverage.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.pnlDtAvg.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.tbpRecordCfg.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.gpbWorkDayRec.SuspendLayout()
        Me.tbcRecMode.SuspendLayout()
        Me.tbpRecConScd.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.pnlDtRec.SuspendLayout()
        Me.tbpRecApo.SuspendLayout()
        Me.pnlList.SuspendLayout()
        Me.tbpUploadCfg.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.pnlDtUp.SuspendLayout()
        Me.gpbWorkDayUp.SuspendLayout()
        Me.tbpSyncDataBase.SuspendLayout()
        Me.pnlCreate.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.picStUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStServ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStNetwork, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpInnerCfg.SuspendLayout()
        Me.pnlInner.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.pnlDtSync.SuspendLayout()
        Me.Panel23.SuspendLayout()
        CType(Me.nudRepSync, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.pnlSetSerial.SuspendLayout()
        CType(Me.nudTgNum6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTgNum5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTgNum4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTgNum3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTgNum2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTgNum1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.tbpInputCfg.SuspendLayout()
        Me.spcIOConf.Panel1.SuspendLayout()
        Me.spcIOConf.Panel2.SuspendLayout()
        Me.spcIOConf.SuspendLayout()
        Me.tabIOType.SuspendLayout()
        Me.tpgAi.SuspendLayout()
        CType(Me.nudAiPoint, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpgDi.SuspendLayout()
        CType(Me.nudDiPoint, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpDebug.SuspendLayout()
        Me.msp1.SuspendLayout()
        Me.tspTool.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel3, Me.tspb1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 431)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(720, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 73
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.AutoSize = False
        Me.ToolStripStatusLabel3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(450, 17)
        Me.ToolStripStatusLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tspb1
        '
        Me.tspb1.AutoSize = False
        Me.tspb1.Maximum = 20
        Me.tspb1.Name = "tspb1"
        Me.tspb1.Size = New System.Drawing.Size(140, 16)
        Me.tspb1.Visible = False
        '
        'pnlBase
        '
        Me.pnlBase.Controls.Add(Me.tbcMain)
        Me.pnlBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBase.Location = New System.Drawing.Point(0, 0)
        Me.pnlBase.Name = "pnlBase"
        Me.pnlBase.Size = New System.Drawing.Size(720, 431)
        Me.pnlBase.TabIndex = 74
        '
        'tbcMain
        '
        Me.tbcMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbcMain.Controls.Add(Me.tbpNetworkStatus)
        Me.tbcMain.Controls.Add(Me.tbpNetwork)
        Me.tbcMain.Controls.Add(Me.tbpServDevCfg)
        Me.tbcMain.Controls.Add(Me.tbpInput)
        Me.tbcMain.Controls.Add(Me.tbpAverage)
        Me.tbcMain.Controls.Add(Me.tbpRecordCfg)
        Me.tbcMain.Controls.Add(Me.tbpUploadCfg)
        Me.tbcMain.Controls.Add(Me.tbpSyncDataBase)
        Me.tbcMain.Controls.Add(Me.tbpInnerCfg)
        Me.tbcMain.Controls.Add(Me.tbpInputCfg)
        Me.tbcMain.Controls.Add(Me.tbpDebug)
        Me.tbcMain.Location = New System.Drawing.Point(3, 52)
        Me.tbcMain.Name = "tbcMain"
        Me.tbcMain.SelectedIndex = 0
        Me.tbcMain.Size = New System.Drawing.Size(714, 376)
        Me.tbcMain.TabIndex = 0
        '
        'tbpNetworkStatus
        '
        Me.tbpNetworkStatus.BackColor = System.Drawing.Color.Gainsboro
        Me.tbpNetworkStatus.Controls.Add(Me.GroupBox5)
        Me.tbpNetworkStatus.Controls.Add(Me.GroupBox10)
        Me.tbpNetworkStatus.Location = New System.Drawing.Point(4, 22)
        Me.tbpNetworkStatus.Name = "tbpNetworkStatus"
        Me.tbpNetworkStatus.Size = New System.Drawing.Size(706, 350)
        Me.tbpNetworkStatus.TabIndex = 14
        Me.tbpNetworkStatus.Text = "Status"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Panel14)
        Me.GroupBox5.Controls.Add(Me.Panel2)
        Me.GroupBox5.Controls.Add(Me.btnRdNetSta)
        Me.GroupBox5.Location = New System.Drawing.Point(5, 12)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(306, 326)
        Me.GroupBox5.TabIndex = 105
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Status"
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel14.Controls.Add(Me.Label46)
        Me.Panel14.Controls.Add(Me.Label64)
        Me.Panel14.Controls.Add(Me.ipdSeconDNSSta)
        Me.Panel14.Controls.Add(Me.ipdPriDNSSta)
        Me.Panel14.Controls.Add(Me.Label31)
        Me.Panel14.Controls.Add(Me.Label41)
        Me.Panel14.Controls.Add(Me.ipdDefgSta)
        Me.Panel14.Controls.Add(Me.Label44)
        Me.Panel14.Controls.Add(Me.ipdNetSta)
        Me.Panel14.Controls.Add(Me.ipdIPSta)
        Me.Panel14.Location = New System.Drawing.Point(20, 19)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(271, 156)
        Me.Panel14.TabIndex = 92
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.ForeColor = System.Drawing.Color.Blue
        Me.Label46.Location = New System.Drawing.Point(9, 97)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(111, 13)
        Me.Label46.TabIndex = 98
        Me.Label46.Text = "Preferred DNS server:"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.ForeColor = System.Drawing.Color.Blue
        Me.Label64.Location = New System.Drawing.Point(9, 122)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(110, 13)
        Me.Label64.TabIndex = 100
        Me.Label64.Text = "Alternate DNS server:"
        '
        'ipdSeconDNSSta
        '
        Me.ipdSeconDNSSta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ipdSeconDNSSta.ByteArray = New Byte() {CType(0, Byte), CType(0, Byte), CType(0, Byte), CType(0, Byte)}
        Me.ipdSeconDNSSta.IsReadOnly = True
        Me.ipdSeconDNSSta.Location = New System.Drawing.Point(137, 118)
        Me.ipdSeconDNSSta.Name = "ipdSeconDNSSta"
        Me.ipdSeconDNSSta.Size = New System.Drawing.Size(111, 21)
        Me.ipdSeconDNSSta.TabIndex = 101
        '
        'ipdPriDNSSta
        '
        Me.ipdPriDNSSta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ipdPriDNSSta.ByteArray = New Byte() {CType(0, Byte), CType(0, Byte), CType(0, Byte), CType(0, Byte)}
        Me.ipdPriDNSSta.IsReadOnly = True
        Me.ipdPriDNSSta.Location = New System.Drawing.Point(137, 93)
        Me.ipdPriDNSSta.Name = "ipdPriDNSSta"
        Me.ipdPriDNSSta.Size = New System.Drawing.Size(111, 21)
        Me.ipdPriDNSSta.TabIndex = 99
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.Color.Blue
        Me.Label31.Location = New System.Drawing.Point(53, 22)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(61, 13)
        Me.Label31.TabIndex = 92
        Me.Label31.Text = "IP Address:"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.ForeColor = System.Drawing.Color.Blue
        Me.Label41.Location = New System.Drawing.Point(45, 47)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(72, 13)
        Me.Label41.TabIndex = 94
        Me.Label41.Text = "Subnet mask:"
        '
        'ipdDefgSta
        '
        Me.ipdDefgSta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ipdDefgSta.ByteArray = New Byte() {CType(0, Byte), CType(0, Byte), CType(0, Byte), CType(0, Byte)}
        Me.ipdDefgSta.IsReadOnly = True
        Me.ipdDefgSta.Location = New System.Drawing.Point(137, 68)
        Me.ipdDefgSta.Name = "ipdDefgSta"
        Me.ipdDefgSta.Size = New System.Drawing.Size(111, 21)
        Me.ipdDefgSta.TabIndex = 97
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.ForeColor = System.Drawing.Color.Blue
        Me.Label44.Location = New System.Drawing.Point(32, 72)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(87, 13)
        Me.Label44.TabIndex = 96
        Me.Label44.Text = "Default gateway:"
        '
        'ipdNetSta
        '
        Me.ipdNetSta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ipdNetSta.ByteArray = New Byte() {CType(0, Byte), CType(0, Byte), CType(0, Byte), CType(0, Byte)}
        Me.ipdNetSta.IsReadOnly = True
        Me.ipdNetSta.Location = New System.Drawing.Point(137, 43)
        Me.ipdNetSta.Name = "ipdNetSta"
        Me.ipdNetSta.Size = New System.Drawing.Size(111, 21)
        Me.ipdNetSta.TabIndex = 95
        '
        'ipdIPSta
        '
        Me.ipdIPSta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ipdIPSta.ByteArray = New Byte() {CType(0, Byte), CType(0, Byte), CType(0, Byte), CType(0, Byte)}
        Me.ipdIPSta.IsReadOnly = True
        Me.ipdIPSta.Location = New System.Drawing.Point(137, 18)
        Me.ipdIPSta.Name = "ipdIPSta"
        Me.ipdIPSta.Size = New System.Drawing.Size(111, 21)
        Me.ipdIPSta.TabIndex = 93
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel2.Controls.Add(Me.btnSvRec)
        Me.Panel2.Controls.Add(Me.btnClrRec)
        Me.Panel2.Controls.Add(Me.txtTotalRec)
        Me.Panel2.Controls.Add(Me.Label105)
        Me.Panel2.Controls.Add(Me.Label104)
        Me.Panel2.Controls.Add(Me.txtNumRec)
        Me.Panel2.Location = New System.Drawing.Point(20, 181)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(271, 100)
        Me.Panel2.TabIndex = 103
        '
        'btnSvRec
        '
        Me.btnSvRec.Enabled = False
        Me.btnSvRec.Location = New System.Drawing.Point(48, 68)
        Me.btnSvRec.Name = "btnSvRec"
        Me.btnSvRec.Size = New System.Drawing.Size(61, 23)
        Me.btnSvRec.TabIndex = 104
        Me.btnSvRec.Text = "Save"
        Me.btnSvRec.UseVisualStyleBackColor = True
        '
        'btnClrRec
        '
        Me.btnClrRec.Enabled = False
        Me.btnClrRec.Location = New System.Drawing.Point(137, 68)
        Me.btnClrRec.Name = "btnClrRec"
        Me.btnClrRec.Size = New System.Drawing.Size(61, 23)
        Me.btnClrRec.TabIndex = 104
        Me.btnClrRec.Text = "Clear"
        Me.btnClrRec.UseVisualStyleBackColor = True
        '
        'txtTotalRec
        '
        Me.txtTotalRec.Location = New System.Drawing.Point(137, 37)
        Me.txtTotalRec.Name = "txtTotalRec"
        Me.txtTotalRec.Size = New System.Drawing.Size(100, 20)
        Me.txtTotalRec.TabIndex = 103
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.ForeColor = System.Drawing.Color.Blue
        Me.Label105.Location = New System.Drawing.Point(43, 40)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(76, 13)
        Me.Label105.TabIndex = 102
        Me.Label105.Text = "Total of record"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.ForeColor = System.Drawing.Color.Blue
        Me.Label104.Location = New System.Drawing.Point(30, 12)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(89, 13)
        Me.Label104.TabIndex = 101
        Me.Label104.Text = "Number of record"
        '
        'txtNumRec
        '
        Me.txtNumRec.Location = New System.Drawing.Point(137, 9)
        Me.txtNumRec.Name = "txtNumRec"
        Me.txtNumRec.Size = New System.Drawing.Size(100, 20)
        Me.txtNumRec.TabIndex = 93
        '
        'btnRdNetSta
        '
        Me.btnRdNetSta.Enabled = False
        Me.btnRdNetSta.Location = New System.Drawing.Point(111, 291)
        Me.btnRdNetSta.Name = "btnRdNetSta"
        Me.btnRdNetSta.Size = New System.Drawing.Size(61, 23)
        Me.btnRdNetSta.TabIndex = 102
        Me.btnRdNetSta.Text = "Refresh"
        Me.btnRdNetSta.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.btnClrLog)
        Me.GroupBox10.Controls.Add(Me.btnRdLog)
        Me.GroupBox10.Controls.Add(Me.txtLogger)
        Me.GroupBox10.Location = New System.Drawing.Point(317, 12)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(384, 326)
        Me.GroupBox10.TabIndex = 104
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Log State"
        '
        'btnClrLog
        '
        Me.btnClrLog.Enabled = False
        Me.btnClrLog.Location = New System.Drawing.Point(207, 291)
        Me.btnClrLog.Name = "btnClrLog"
        Me.btnClrLog.Size = New System.Drawing.Size(75, 23)
        Me.btnClrLog.TabIndex = 4
        Me.btnClrLog.Text = "Clear"
        Me.btnClrLog.UseVisualStyleBackColor = True
        '
        'btnRdLog
        '
        Me.btnRdLog.Enabled = False
        Me.btnRdLog.Location = New System.Drawing.Point(126, 291)
        Me.btnRdLog.Name = "btnRdLog"
        Me.btnRdLog.Size = New System.Drawing.Size(75, 23)
        Me.btnRdLog.TabIndex = 3
        Me.btnRdLog.Text = "Load"
        Me.btnRdLog.UseVisualStyleBackColor = True
        '
        'txtLogger
        '
        Me.txtLogger.Location = New System.Drawing.Point(6, 19)
        Me.txtLogger.Multiline = True
        Me.txtLogger.Name = "txtLogger"
        Me.txtLogger.ReadOnly = True
        Me.txtLogger.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLogger.Size = New System.Drawing.Size(372, 262)
        Me.txtLogger.TabIndex = 0
        '
        'tbpNetwork
        '
        Me.tbpNetwork.BackColor = System.Drawing.Color.Gainsboro
        Me.tbpNetwork.Controls.Add(Me.Panel3)
        Me.tbpNetwork.Location = New System.Drawing.Point(4, 22)
        Me.tbpNetwork.Name = "tbpNetwork"
        Me.tbpNetwork.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpNetwork.Size = New System.Drawing.Size(706, 350)
        Me.tbpNetwork.TabIndex = 9
        Me.tbpNetwork.Text = "Local Network"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel3.Controls.Add(Me.pnlUserDNS)
        Me.Panel3.Controls.Add(Me.pnlDhcp)
        Me.Panel3.Controls.Add(Me.Label82)
        Me.Panel3.Controls.Add(Me.txtLocalHostName)
        Me.Panel3.Location = New System.Drawing.Point(159, 23)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(388, 280)
        Me.Panel3.TabIndex = 79
        '
        'pnlUserDNS
        '
        Me.pnlUserDNS.Controls.Add(Me.radOnUserDNS)
        Me.pnlUserDNS.Controls.Add(Me.radOffUserDNS)
        Me.pnlUserDNS.Controls.Add(Me.gpbOnUserDNS)
        Me.pnlUserDNS.Location = New System.Drawing.Point(0, 157)
        Me.pnlUserDNS.Name = "pnlUserDNS"
        Me.pnlUserDNS.Size = New System.Drawing.Size(388, 121)
        Me.pnlUserDNS.TabIndex = 79
        '
        'radOnUserDNS
        '
        Me.radOnUserDNS.AutoSize = True
        Me.radOnUserDNS.ForeColor = System.Drawing.Color.Blue
        Me.radOnUserDNS.Location = New System.Drawing.Point(72, 31)
        Me.radOnUserDNS.Name = "radOnUserDNS"
        Me.radOnUserDNS.Size = New System.Drawing.Size(218, 17)
        Me.radOnUserDNS.TabIndex = 83
        Me.radOnUserDNS.Text = "Use the following DNS server addresses:"
        Me.radOnUserDNS.UseVisualStyleBackColor = True
        '
        'radOffUserDNS
        '
        Me.radOffUserDNS.AutoSize = True
        Me.radOffUserDNS.Checked = True
        Me.radOffUserDNS.ForeColor = System.Drawing.Color.Blue
        Me.radOffUserDNS.Location = New System.Drawing.Point(72, 6)
        Me.radOffUserDNS.Name = "radOffUserDNS"
        Me.radOffUserDNS.Size = New System.Drawing.Size(218, 17)
        Me.radOffUserDNS.TabIndex = 82
        Me.radOffUserDNS.TabStop = True
        Me.radOffUserDNS.Text = "Obtain DNS server address automatically"
        Me.radOffUserDNS.UseVisualStyleBackColor = True
        '
        'gpbOnUserDNS
        '
        Me.gpbOnUserDNS.Controls.Add(Me.Label91)
        Me.gpbOnUserDNS.Controls.Add(Me.Label70)
        Me.gpbOnUserDNS.Controls.Add(Me.ipdSeconDNS)
        Me.gpbOnUserDNS.Controls.Add(Me.ipdPriDNS)
        Me.gpbOnUserDNS.Enabled = False
        Me.gpbOnUserDNS.Location = New System.Drawing.Point(53, 33)
        Me.gpbOnUserDNS.Name = "gpbOnUserDNS"
        Me.gpbOnUserDNS.Size = New System.Drawing.Size(283, 82)
        Me.gpbOnUserDNS.TabIndex = 81
        Me.gpbOnUserDNS.TabStop = False
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.ForeColor = System.Drawing.Color.Blue
        Me.Label91.Location = New System.Drawing.Point(24, 28)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(111, 13)
        Me.Label91.TabIndex = 80
        Me.Label91.Text = "Preferred DNS server:"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.ForeColor = System.Drawing.Color.Blue
        Me.Label70.Location = New System.Drawing.Point(24, 53)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(110, 13)
        Me.Label70.TabIndex = 82
        Me.Label70.Text = "Alternate DNS server:"
        '
        'ipdSeconDNS
        '
        Me.ipdSeconDNS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ipdSeconDNS.ByteArray = New Byte() {CType(0, Byte), CType(0, Byte), CType(0, Byte), CType(0, Byte)}
        Me.ipdSeconDNS.IsReadOnly = False
        Me.ipdSeconDNS.Location = New System.Drawing.Point(153, 49)
        Me.ipdSeconDNS.Name = "ipdSeconDNS"
        Me.ipdSeconDNS.Size = New System.Drawing.Size(111, 21)
        Me.ipdSeconDNS.TabIndex = 83
        '
        'ipdPriDNS
        '
        Me.ipdPriDNS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ipdPriDNS.ByteArray = New Byte() {CType(0, Byte), CType(0, Byte), CType(0, Byte), CType(0, Byte)}
        Me.ipdPriDNS.IsReadOnly = False
        Me.ipdPriDNS.Location = New System.Drawing.Point(152, 24)
        Me.ipdPriDNS.Name = "ipdPriDNS"
        Me.ipdPriDNS.Size = New System.Drawing.Size(111, 21)
        Me.ipdPriDNS.TabIndex = 81
        '
        'pnlDhcp
        '
        Me.pnlDhcp.Controls.Add(Me.radOffDhcp)
        Me.pnlDhcp.Controls.Add(Me.radOnDhcp)
        Me.pnlDhcp.Controls.Add(Me.gpbOffDHCP)
        Me.pnlDhcp.Location = New System.Drawing.Point(0, 1)
        Me.pnlDhcp.Name = "pnlDhcp"
        Me.pnlDhcp.Size = New System.Drawing.Size(388, 150)
        Me.pnlDhcp.TabIndex = 78
        '
        'radOffDhcp
        '
        Me.radOffDhcp.AutoSize = True
        Me.radOffDhcp.ForeColor = System.Drawing.Color.Blue
        Me.radOffDhcp.Location = New System.Drawing.Point(72, 31)
        Me.radOffDhcp.Name = "radOffDhcp"
        Me.radOffDhcp.Size = New System.Drawing.Size(162, 17)
        Me.radOffDhcp.TabIndex = 83
        Me.radOffDhcp.Text = "Use the following IP address:"
        Me.radOffDhcp.UseVisualStyleBackColor = True
        '
        'radOnDhcp
        '
        Me.radOnDhcp.AutoSize = True
        Me.radOnDhcp.Checked = True
        Me.radOnDhcp.ForeColor = System.Drawing.Color.Blue
        Me.radOnDhcp.Location = New System.Drawing.Point(72, 6)
        Me.radOnDhcp.Name = "radOnDhcp"
        Me.radOnDhcp.Size = New System.Drawing.Size(188, 17)
        Me.radOnDhcp.TabIndex = 82
        Me.radOnDhcp.TabStop = True
        Me.radOnDhcp.Text = "Obtain an IP address automatically"
        Me.radOnDhcp.UseVisualStyleBackColor = True
        '
        'gpbOffDHCP
        '
        Me.gpbOffDHCP.Controls.Add(Me.Label72)
        Me.gpbOffDHCP.Controls.Add(Me.Label73)
        Me.gpbOffDHCP.Controls.Add(Me.ipdDefg)
        Me.gpbOffDHCP.Controls.Add(Me.Label78)
        Me.gpbOffDHCP.Controls.Add(Me.ipdNet)
        Me.gpbOffDHCP.Controls.Add(Me.ipdIP)
        Me.gpbOffDHCP.Enabled = False
        Me.gpbOffDHCP.Location = New System.Drawing.Point(53, 33)
        Me.gpbOffDHCP.Name = "gpbOffDHCP"
        Me.gpbOffDHCP.Size = New System.Drawing.Size(283, 108)
        Me.gpbOffDHCP.TabIndex = 81
        Me.gpbOffDHCP.TabStop = False
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.ForeColor = System.Drawing.Color.Blue
        Me.Label72.Location = New System.Drawing.Point(24, 28)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(61, 13)
        Me.Label72.TabIndex = 80
        Me.Label72.Text = "IP Address:"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.ForeColor = System.Drawing.Color.Blue
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub
End Class
