' Declares the fields of a Windows Forms form: its controls, a DataSet with its table and columns,
' and private working state such as a serial port, time markers and DataViews. Almost every
' control is a Friend WithEvents field, so any code in the assembly can reach it and handlers in
' the class can attach with Handles clauses. The private fields are shared by every method of the
' class. The Imports line lets SerialPort be named without its namespace.
Imports System.IO.Ports

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets a Sub declare Handles btnImportFromECDIS.Click or any other control event.
    ''' Assigning a new instance to such a field detaches the handlers from the old object and
    ''' attaches them to the new one.
    ''' </summary>
    Friend WithEvents btnImportFromECDIS As System.Windows.Forms.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents DataColumn9 As System.Data.DataColumn
    Friend WithEvents lblToWP As System.Windows.Forms.Label
    Friend WithEvents lblDistToNextWP As System.Windows.Forms.Label
    Friend WithEvents cbWPs As System.Windows.Forms.ComboBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents lblActUTC As System.Windows.Forms.Label
    Friend WithEvents cbNextWP As System.Windows.Forms.ComboBox
    Friend WithEvents rtbECDIS_Plan As System.Windows.Forms.RichTextBox
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents lblSpeedAct As System.Windows.Forms.Label
    Friend WithEvents lblSlipAct As System.Windows.Forms.Label
    Friend WithEvents DataColumn10 As System.Data.DataColumn
    Friend WithEvents DataColumn11 As System.Data.DataColumn
    Friend WithEvents tbFromTo As System.Windows.Forms.TextBox
    Friend WithEvents DataColumn12 As System.Data.DataColumn
    ''' <summary>
    ''' tbConsum is a TabPage and tbSubConsum a TabControl, so here the tb prefix marks tab objects,
    ''' not text boxes like tbMCR.
    ''' </summary>
    Friend WithEvents tbConsum As System.Windows.Forms.TabPage
    Friend WithEvents tbSubConsum As System.Windows.Forms.TabControl
    Friend WithEvents tbSubSett As System.Windows.Forms.TabPage
    Friend WithEvents tbSubMetod1 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The tbSfoc_n and tbNetSpecEn_n text boxes form five numbered pairs, matching the five fuel
    ''' group boxes. As TextBoxes they yield strings that must be parsed before any arithmetic.
    ''' </summary>
    Friend WithEvents tbSfoc_2 As System.Windows.Forms.TextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents tbNetSpecEn_2 As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents tbMCR As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' nmMaxRPM yields a Decimal Value kept between the control's Minimum and Maximum, unlike the
    ''' free-text tbMCR.
    ''' </summary>
    Friend WithEvents nmMaxRPM As System.Windows.Forms.NumericUpDown
    Friend WithEvents dgrConsump As System.Windows.Forms.DataGridView
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents lblTotalComs As System.Windows.Forms.Label
    ''' <summary>
    ''' cbOther is a GroupBox despite its prefix. It is the fifth container next to gbLNG, gbMGO,
    ''' gbLFO and gbULSFO.
    ''' </summary>
    Friend WithEvents cbOther As System.Windows.Forms.GroupBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents tbNetSpecEn_5 As System.Windows.Forms.TextBox
    Friend WithEvents tbSfoc_5 As System.Windows.Forms.TextBox
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents gbLNG As System.Windows.Forms.GroupBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents tbNetSpecEn_4 As System.Windows.Forms.TextBox
    Friend WithEvents tbSfoc_4 As System.Windows.Forms.TextBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents gbMGO As System.Windows.Forms.GroupBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents tbNetSpecEn_3 As System.Windows.Forms.TextBox
    Friend WithEvents tbSfoc_3 As System.Windows.Forms.TextBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents gbLFO As System.Windows.Forms.GroupBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents tbNetSpecEn_1 As System.Windows.Forms.TextBox
    Friend WithEvents tbSfoc_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents gbULSFO As System.Windows.Forms.GroupBox
    Friend WithEvents gbEngine As System.Windows.Forms.GroupBox
    Friend WithEvents dgrTotalCons As System.Windows.Forms.DataGridView
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    ''' <summary>
    ''' FO_Total/TotalCons and FO_Total_2/TotalCons_2 are matching two-column sets, in parallel with
    ''' the two total grids dgrTotalCons and dgrTotalCons_2.
    ''' </summary>
    Friend WithEvents FO_Total As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalCons As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tbExpected_2 As System.Windows.Forms.TabPage
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents dgrConsum_2 As System.Windows.Forms.DataGridView
    Friend WithEvents dgrTotalCons_2 As System.Windows.Forms.DataGridView
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents FO_Total_2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalCons_2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dsPowerCorr As System.Data.DataSet
    Friend WithEvents DataTable2 As System.Data.DataTable
    Friend WithEvents DataColumn15 As System.Data.DataColumn
    Friend WithEvents DataColumn16 As System.Data.DataColumn
    Friend WithEvents DataColumn18 As System.Data.DataColumn
    Friend WithEvents DataColumn20 As System.Data.DataColumn
    Friend WithEvents DataColumn22 As System.Data.DataColumn
    Friend WithEvents DataColumn24 As System.Data.DataColumn
    Friend WithEvents DataColumn26 As System.Data.DataColumn
    Friend WithEvents DataColumn28 As System.Data.DataColumn
    Friend WithEvents DataColumn13 As System.Data.DataColumn
    Friend WithEvents DataColumn14 As System.Data.DataColumn
    Friend WithEvents DataColumn17 As System.Data.DataColumn
    Friend WithEvents DataColumn19 As System.Data.DataColumn
    Friend WithEvents DataColumn21 As System.Data.DataColumn
    ''' <summary>
    ''' There are two parallel column sets: the unsuffixed one and the _2 one, which adds colSpeed.
    ''' Each opens with a DataGridViewComboBoxColumn, so a cell value that matches none of that
    ''' column's items makes the grid raise DataError.
    ''' </summary>
    Friend WithEvents FO As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents RPM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Power As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Act_power As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cons_mt_Hr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TimePeriod As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Total_Cons As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFO_2 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colSpeed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRPM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPower_2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colActPower_2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colConsHr_2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPeriod_2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colConsPeriod_2 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A TrackBar supplies only whole-number Values between its Minimum and Maximum.
    ''' </summary>
    Friend WithEvents trbSlipRef As System.Windows.Forms.TrackBar
    Friend WithEvents lblSlipRef As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox

    ''' <summary>
    ''' sSpeed_GPS is Nothing until first assigned, so readers must allow for that case.
    ''' </summary>
    Private sSpeed_GPS As String
    ''' <summary>
    ''' mouseOffset is a Point structure, so it starts at (0, 0) rather than Nothing.
    ''' </summary>
    Private mouseOffset As Point

    ''' <summary>
    ''' viewDG and viewCom are Nothing until assigned. Changing a DataView's RowFilter or Sort
    ''' changes only what is bound to that view, not the underlying table.
    ''' </summary>
    Private viewDG As DataView
    Private viewCom As DataView

    ''' <summary>
    ''' SerialPort1 is Private but not WithEvents, so its DataReceived event can't use a Handles
    ''' clause and needs AddHandler. That event is raised on a secondary thread, so a handler that
    ''' touches these controls must go through Invoke or BeginInvoke.
    ''' </summary>
    Private SerialPort1 As SerialPort
    ''' <summary>
    ''' portNames is typed as the base Array, so each element comes back as Object and needs
    ''' conversion to String.
    ''' </summary>
    Private portNames As Array

    ''' <summary>
    ''' Because StartTime and EndTime are Shared, one pair serves every Form2 instance, and a second
    ''' open form overwrites the first's values. Both start as DateTime.MinValue.
    ''' </summary>
    Private Shared StartTime As DateTime
    Private Shared EndTime As DateTime
    ''' <summary>
    ''' startTicks and passTicks are per-instance 64-bit Longs, the same type as DateTime.Ticks.
    ''' Both start at 0.
    ''' </summary>
    Private startTicks As Long
    Private passTicks As Long

    ''' <summary>
    ''' DelIndex starts at 0, which is also a valid row index.
    ''' </summary>
    Private DelIndex As Integer
    ''' <summary>
    ''' dvAverage is the only Public field, so other assemblies can reach it too. It is Nothing
    ''' until assigned.
    ''' </summary>
    Public dvAverage As DataView

End Class
