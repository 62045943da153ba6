' Declares the designer-managed part of the main Windows Forms window. It holds the form's
' toolbar, tab, tree, timer, dialog and input controls, plus the plain fields the rest of the
' class works with: a configuration object, one clsAi and one clsDi instance, arrays of controls,
' and delegate instances. Every control field is declared WithEvents, so handlers elsewhere in
' this partial class can attach to its events with Handles clauses instead of AddHandler. Option
' Explicit On makes every variable in the file need a declaration.
Option Explicit On

Imports System.IO.Ports
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each toolbar control below is reassigned by the designer's setup code; if a WithEvents field
    ''' is assigned a new control, its Handles bindings move to the new instance and leave the old
    ''' one.
    ''' </summary>
    Friend WithEvents tsddbSelCon As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmiConUSB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiConMdm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PortToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ToolStripComboBox's SelectedItem is Nothing when the user types text that is not in its
    ''' list, so code reading the port choice should decide between Text and SelectedItem.
    ''' </summary>
    Friend WithEvents tscmbPort As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents TelephoneNumberToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tstxtTel As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbCon As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbChkMdm As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' These are System.Windows.Forms timers, so their Tick events run on the UI thread and can
    ''' update controls directly, but a long Tick handler stalls the window.
    ''' </summary>
    Friend WithEvents tmrClr As System.Windows.Forms.Timer
    Friend WithEvents tmrDelayConnect As System.Windows.Forms.Timer
    Friend WithEvents tmrDispDelay As System.Windows.Forms.Timer
    ''' <summary>
    ''' Each control field is Nothing until the designer setup code creates it, so any use before
    ''' that point throws NullReferenceException.
    ''' </summary>
    Friend WithEvents spcIOConf As System.Windows.Forms.SplitContainer
    Friend WithEvents chkVsbDetail As System.Windows.Forms.CheckBox
    Friend WithEvents trvIO As System.Windows.Forms.TreeView
    Friend WithEvents tabIOType As System.Windows.Forms.TabControl
    Friend WithEvents tpgAi As System.Windows.Forms.TabPage
    Friend WithEvents lblBias As System.Windows.Forms.Label
    Friend WithEvents lblZero As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblSpan As System.Windows.Forms.Label
    Friend WithEvents lblAi As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents txtAiRter As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtAiMinScal As System.Windows.Forms.TextBox
    Friend WithEvents txtAiMaxScal As System.Windows.Forms.TextBox
    Friend WithEvents txtAiMinIn As System.Windows.Forms.TextBox
    Friend WithEvents txtAiMaxIn As System.Windows.Forms.TextBox
    Friend WithEvents lblRter As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents cmbAiType As System.Windows.Forms.ComboBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    ''' <summary>
    ''' Setting NumericUpDown.Value outside its Minimum to Maximum range throws
    ''' ArgumentOutOfRangeException, so values loaded from configuration need clamping first. The
    ''' value is a Decimal, so converting it to Integer rounds any fraction.
    ''' </summary>
    Friend WithEvents nudAiPoint As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtAiUnit As System.Windows.Forms.TextBox
    Friend WithEvents txtAiName As System.Windows.Forms.TextBox
    Friend WithEvents tpgDi As System.Windows.Forms.TabPage
    Friend WithEvents txtDiOfflbl As System.Windows.Forms.TextBox
    Friend WithEvents txtDiOnlbl As System.Windows.Forms.TextBox
    Friend WithEvents lblDiOfflbl As System.Windows.Forms.Label
    Friend WithEvents lblDiOnlbl As System.Windows.Forms.Label
    Friend WithEvents cmbDiType As System.Windows.Forms.ComboBox
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents lblDiPoint As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents nudDiPoint As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtDiName As System.Windows.Forms.TextBox
    Friend WithEvents lblDi As System.Windows.Forms.Label
    Friend WithEvents lblDiUnit As System.Windows.Forms.Label
    Friend WithEvents txtDiUnit As System.Windows.Forms.TextBox
    Friend WithEvents tbpNetwork As System.Windows.Forms.TabPage
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents pnlUserDNS As System.Windows.Forms.Panel
    ''' <summary>
    ''' Radio buttons that share one parent container uncheck each other automatically, so each
    ''' On/Off pair behaves as one choice only if both buttons sit in the same panel.
    ''' </summary>
    Friend WithEvents radOnUserDNS As System.Windows.Forms.RadioButton
    Friend WithEvents radOffUserDNS As System.Windows.Forms.RadioButton
    Friend WithEvents gpbOnUserDNS As System.Windows.Forms.GroupBox
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    ''' <summary>
    ''' IPAddress here is whatever type of that name the project resolves, not necessarily
    ''' System.Net.IPAddress, because this file does not import System.Net.
    ''' </summary>
    Friend WithEvents ipdSeconDNS As IPAddress
    Friend WithEvents ipdPriDNS As IPAddress
    Friend WithEvents pnlDhcp As System.Windows.Forms.Panel
    Friend WithEvents radOffDhcp As System.Windows.Forms.RadioButton
    Friend WithEvents radOnDhcp As System.Windows.Forms.RadioButton
    Friend WithEvents gpbOffDHCP As System.Windows.Forms.GroupBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents ipdDefg As IPAddress
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents ipdNet As IPAddress
    Friend WithEvents ipdIP As IPAddress
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents txtLocalHostName As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents gpbWorkDayRec As System.Windows.Forms.GroupBox
    Friend WithEvents chkSunRec As System.Windows.Forms.CheckBox
    Friend WithEvents chkMonRec As System.Windows.Forms.CheckBox
    Friend WithEvents chkTueRec As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Setting DateTimePicker.Value below MinDate or above MaxDate throws
    ''' ArgumentOutOfRangeException. Date and time are held in separate pickers, so a full timestamp
    ''' has to be combined from the date part of one and the time of day of the other.
    ''' </summary>
    Friend WithEvents dtpSpDtAvg As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpSrDtRec As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents dtpSrTmRec As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpSpTmRec As System.Windows.Forms.DateTimePicker
    Friend WithEvents label287 As System.Windows.Forms.Label
    Friend WithEvents label288 As System.Windows.Forms.Label
    Friend WithEvents dtpSpDtRec As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpSrDtUp As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpSrTmUp As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpSpTmUp As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents dtpSpDtUp As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpSrDtSync As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents dtpSrTmSync As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpSpTmSync As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents dtpSpDtSync As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents txtTableName As System.Windows.Forms.TextBox
    Friend WithEvents chkAutoName As System.Windows.Forms.CheckBox
    Friend WithEvents pnlCreate As System.Windows.Forms.Panel
    Friend WithEvents lblTabName As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents chkBackup As System.Windows.Forms.CheckBox
    Friend WithEvents radUseOld As System.Windows.Forms.RadioButton
    Friend WithEvents radNewTab As System.Windows.Forms.RadioButton
    Friend WithEvents cmbSynData As System.Windows.Forms.ComboBox
    Friend WithEvents chkRemain As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtTotalRec As System.Windows.Forms.TextBox
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents txtNumRec As System.Windows.Forms.TextBox
    Friend WithEvents btnClrRec As System.Windows.Forms.Button
    Friend WithEvents btnSvRec As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents btnClrLog As System.Windows.Forms.Button
    Friend WithEvents btnRdLog As System.Windows.Forms.Button
    Friend WithEvents txtLogger As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiExport As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' FileName on these dialogs is meaningful only when ShowDialog returns DialogResult.OK; on
    ''' Cancel the previous or empty name remains.
    ''' </summary>
    Friend WithEvents svHex As System.Windows.Forms.SaveFileDialog
    Friend WithEvents opnHex As System.Windows.Forms.OpenFileDialog
    Friend WithEvents tsmRemote As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator

    ''' <summary>
    ''' Public, so code outside the form can read or replace this object. Anything cached from an
    ''' earlier instance goes stale when it is swapped.
    ''' </summary>
    Public dataCfg As clsDataCfg
    ''' <summary>
    ''' Private working instances. They start as Nothing, so code touching them must assign them
    ''' first or check for Nothing.
    ''' </summary>
    Private aiCurrent As clsAi
    Private diCurrent As clsDi

    ''' <summary>
    ''' Arrays declared without a size are Nothing until assigned, and Length works only after
    ''' assignment. Code that pairs arrays by index needs them to have equal lengths, or the shorter
    ''' one throws IndexOutOfRangeException.
    ''' </summary>
    Private chkAvgs() As CheckBox
    Private chkRecs() As CheckBox
    Private chkUps() As CheckBox
    Private chkSyncs() As CheckBox

    Private chkEnRecs() As CheckBox

    ''' <summary>
    ''' These arrays group existing controls by reference. Filling them copies no controls, so
    ''' changes made through an element show on the form.
    ''' </summary>
    Private dtpTmRecs() As DateTimePicker
    Private nudTgNums() As NumericUpDown

    ''' <summary>
    ''' These delegate fields are Nothing until assigned, and invoking one then throws
    ''' NullReferenceException. Controls may only be touched from the thread that created them, so a
    ''' delegate run from another thread must go through Control.Invoke or BeginInvoke.
    ''' </summary>
    Private thdDisplayConOnDelegate As DisplayConOnDelegate
    Private threadSafeDelegate As ShowMessageDelegate

    ''' <summary>
    ''' Public, so other classes can assign or invoke this delegate; whoever invokes it decides
    ''' which thread the target runs on.
    ''' </summary>
    Public threadRfhStepTest As RfhStepTestDelegate

    ''' <summary>
    ''' Per-channel control arrays for the analog side. Index i in each array is meant to refer to
    ''' the same channel, so all eight need matching lengths.
    ''' </summary>
    Private chkEnbAis() As CheckBox
    Private gpbInputAis() As GroupBox
    Private txtNameAis() As TextBox
    Private txtUnitAis() As TextBox
    Private nudPointAis() As NumericUpDown
    Private txtMaxScalAis() As TextBox
    Private txtMinScalAis() As TextBox
    Private lblTypeAis() As Label

    ''' <summary>
    ''' Per-channel control arrays for the digital side, indexed the same way as the analog arrays
    ''' above; an index valid here is not guaranteed valid there unless the lengths match.
    ''' </summary>
    Private chkEnbDis() As CheckBox
    Private gpbInputDis() As GroupBox
    Private txtNameDis() As TextBox
    Private txtUnitDis() As TextBox
    Private nudPointDis() As NumericUpDown
    Private txtMultiDis() As TextBox
    Private txtOnLabelDis() As TextBox
    Private txtOffLabelDis() As TextBox
    ''' <summary>
    ''' For each index, the counter and status buttons form a choice only if both sit in the same
    ''' container; pnlOnCtDis(i) is a separate panel reference and needs its own Nothing check
    ''' before use.
    ''' </summary>
    Private radCounterDis() As RadioButton
    Private radStatusDis() As RadioButton
    Private pnlOnCtDis() As Panel


End Class
