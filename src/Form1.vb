' Declares the main form's fields: designer controls and menu items, index arrays over numbered
' controls, result arrays, lottery criteria, flags and printing state. The controls and menu items
' are WithEvents, so methods with Handles clauses receive their events. The index arrays let code
' reach numbered check boxes and labels through a loop variable instead of by name. At
' construction only the bounded arrays and the New PrintDocument are created. Control fields stay
' Nothing until assigned, and every index-array slot stays Nothing until SetControlArray fills it,
' so that call has to come before any indexed access.
Imports System
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Drawing.SystemPens
Imports System.Drawing.SystemBrushes
Imports System.Drawing.Drawing2D
Imports Stimulsoft.Controls
Imports Stimulsoft.Controls.Design
Imports System.Security.Cryptography

Partial Public Class Form1
	Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' WithEvents lets a method bind to these boxes with a Handles clause. Assigning a different
    ''' control to the field unhooks those handlers from the old box and hooks them to the new one.
    ''' </summary>
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox20 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox21 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox22 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox23 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox24 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox25 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox26 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox27 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox28 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox29 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox30 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox31 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox32 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox33 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox34 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox35 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox36 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox37 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox38 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox39 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox40 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox41 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox42 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox43 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox44 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox45 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox46 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox47 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox48 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox49 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox50 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox51 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox52 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox53 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox54 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox55 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox56 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox57 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox58 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox59 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox60 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox61 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox62 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox63 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox64 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox65 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox66 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox67 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' CheckBox68 is not in this run; it is declared further down beside Label3. Field order has no
    ''' effect on the form.
    ''' </summary>
    Friend WithEvents CheckBox69 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox70 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox71 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox72 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox73 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox74 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox75 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox76 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox77 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox78 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox79 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' GroupBox2 and GroupBox1 use the RoundedRectangularGroupbox type, not the standard GroupBox,
    ''' so only that type's members are available through these fields.
    ''' </summary>
    Friend WithEvents GroupBox2 As RoundedRectangularGroupbox
    Friend WithEvents StiMenuProvider1 As Stimulsoft.Controls.StiMenuProvider
    Friend WithEvents Label1 As ShadowLabels
    Friend WithEvents Label2 As ShadowLabels
    ''' <summary>
    ''' ComboBox1 and ComboBox2 are Stimulsoft StiComboBox controls. Code that reads them uses that
    ''' library's members, not those of System.Windows.Forms.ComboBox.
    ''' </summary>
    Friend WithEvents ComboBox1 As Stimulsoft.Controls.StiComboBox
    Friend WithEvents ComboBox2 As Stimulsoft.Controls.StiComboBox
    Friend WithEvents GroupBox1 As RoundedRectangularGroupbox
    ''' <summary>
    ''' MainMenu and MenuItem are the older Windows Forms menu classes. Every mnu field below is a
    ''' MenuItem whose Click event can be bound through WithEvents.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents cmdGenerate As Stimulsoft.Controls.StiButton
    Friend WithEvents pb As OSProgressBar
    Friend WithEvents mnuwebsite As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents LblStatus As ShadowLabels
    ''' <summary>
    ''' CheckBox68 is declared here, away from CheckBox67 and CheckBox69. It is still an ordinary
    ''' System.Windows.Forms.CheckBox, the same type as its numbered neighbours.
    ''' </summary>
    Friend WithEvents CheckBox68 As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label99 As ShadowLabels
    Friend WithEvents cmdLowHighFilter As Stimulsoft.Controls.StiButton
    Friend WithEvents cmdLowHighClose As Stimulsoft.Controls.StiButton
    ''' <summary>
    ''' CheckBox121 to CheckBox129 are nine boxes, as many as the lblHL labels below and the nine
    ''' usable slots of lblHL. Their type is StiCheckBox, not the CheckBox type that the cbo arrays
    ''' hold.
    ''' </summary>
    Friend WithEvents CheckBox121 As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents CheckBox122 As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents CheckBox123 As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents CheckBox124 As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents CheckBox125 As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents CheckBox126 As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents CheckBox127 As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents CheckBox128 As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents CheckBox129 As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents lblHL1 As System.Windows.Forms.Label
    Friend WithEvents lblHL2 As System.Windows.Forms.Label
    Friend WithEvents lblHL3 As System.Windows.Forms.Label
    Friend WithEvents lblHL4 As System.Windows.Forms.Label
    Friend WithEvents lblHL5 As System.Windows.Forms.Label
    Friend WithEvents lblHL6 As System.Windows.Forms.Label
    Friend WithEvents lblHL7 As System.Windows.Forms.Label
    Friend WithEvents lblHL8 As System.Windows.Forms.Label
    Friend WithEvents lblHL9 As System.Windows.Forms.Label
    ''' <summary>
    ''' cmdLHGraph, cmdLowHighFilter and cmdLowHighClose are separate buttons. Each needs its own
    ''' Handles clause or AddHandler call to react to clicks.
    ''' </summary>
    Friend WithEvents cmdLHGraph As Stimulsoft.Controls.StiButton
    Friend WithEvents gbLowHighFilter As RoundedRectangularGroupboxWithToolBar
    ''' <summary>
    ''' The StiCheckBox fields run from 14 down to 1. Declaration order affects neither layout nor
    ''' tab order, which come from each control's own properties.
    ''' </summary>
    Friend WithEvents StiCheckBox14 As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents StiCheckBox13 As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents StiCheckBox12 As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents StiCheckBox11 As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents StiCheckBox10 As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents StiCheckBox9 As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents StiCheckBox8 As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents StiCheckBox7 As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents StiCheckBox6 As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents StiCheckBox5 As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents StiCheckBox4 As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents StiCheckBox3 As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents StiCheckBox2 As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents StiCheckBox1 As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents mnuAbout As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' cmdClearEntryies is used exactly as spelt. Renaming it means changing every Handles clause
    ''' and every reference that names it, or the code stops compiling.
    ''' </summary>
    Friend WithEvents cmdClearEntryies As Stimulsoft.Controls.StiButton
    Friend WithEvents cmdAdd1Number As Stimulsoft.Controls.StiButton
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents UnlockCode As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDesignTicket As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPrintTickets As System.Windows.Forms.MenuItem
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents mnuPrintNumbers As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNumberFrequency50 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNumberFrequency25 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNumberFrequency10 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' SaveFileDialog1 and OpenFileDialog1 are single components that are reused. Settings such as
    ''' FileName left from one use remain for the next unless code resets them.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents mnuOpenNum As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSaveNum As System.Windows.Forms.MenuItem
    Friend WithEvents cmdsumG As Stimulsoft.Controls.StiButton
    Friend WithEvents cmdEOG As Stimulsoft.Controls.StiButton
    Friend WithEvents cmdspdG As Stimulsoft.Controls.StiButton
    Friend WithEvents cmdRowG As Stimulsoft.Controls.StiButton
    Friend WithEvents cmdCGraph As Stimulsoft.Controls.StiButton
    Friend WithEvents mnuconsecG As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRG As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCG As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSpdG As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLHG As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEOG As System.Windows.Forms.MenuItem
    Friend WithEvents mnusumG As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents cmdConsecGraph As Stimulsoft.Controls.StiButton
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Like the other Friend fields, mnuLast1500 and mnuLast1000 can be reached from any code in
    ''' the same assembly.
    ''' </summary>
    Friend WithEvents mnuLast1500 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLast1000 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Unlike its Friend neighbours, mnuLast500 is declared with Dim, which at class level is
    ''' Private. Code outside Form1 cannot reach it, though Handles clauses inside Form1 still can.
    ''' </summary>
    Dim WithEvents mnuLast500 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLast200 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLast100 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNumberFrequency As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem21 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNumberAnalysis As System.Windows.Forms.MenuItem
    Friend WithEvents mnuViewLotteryNumbers As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuVH As System.Windows.Forms.MenuItem
    Friend WithEvents mnuVP As System.Windows.Forms.MenuItem
    Friend WithEvents MenuFilters As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents OpenLottery4Analysis As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFilterOff As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFavoriteNumFilter As System.Windows.Forms.MenuItem
    Friend WithEvents mnuColumnFilter As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRowFilter As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSpreadFilter As System.Windows.Forms.MenuItem
    Friend WithEvents mnuConsecutiveFilter As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLowHighFilter As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEvenOddFilter As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSumFilter As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The close buttons, such as cmdConsecutiveClose and cmdLowHighClose, are distinct fields. A
    ''' handler bound to one does not fire for another.
    ''' </summary>
    Friend WithEvents cmdConsecutiveClose As Stimulsoft.Controls.StiButton
    ''' <summary>
    ''' lblEO9 to lblEO1 are declared in descending order. Only the index each label gets in lblEO
    ''' matters to code that loops over them.
    ''' </summary>
    Friend WithEvents lblEO9 As System.Windows.Forms.Label
    Friend WithEvents lblEO8 As System.Windows.Forms.Label
    Friend WithEvents lblEO7 As System.Windows.Forms.Label
    Friend WithEvents lblEO6 As System.Windows.Forms.Label
    Friend WithEvents lblEO5 As System.Windows.Forms.Label
    Friend WithEvents lblEO4 As System.Windows.Forms.Label
    Friend WithEvents lblEO3 As System.Windows.Forms.Label
    Friend WithEvents lblEO2 As System.Windows.Forms.Label
    Friend WithEvents lblEO1 As System.Windows.Forms.Label
    Friend WithEvents lblspd10 As System.Windows.Forms.Label
    Friend WithEvents lblspd9 As System.Windows.Forms.Label
    Friend WithEvents lblspd8 As System.Windows.Forms.Label
    Friend WithEvents lblspd7 As System.Windows.Forms.Label
    Friend WithEvents lblspd6 As System.Windows.Forms.Label
    Friend WithEvents lblspd5 As System.Windows.Forms.Label
    Friend WithEvents lblspd4 As System.Windows.Forms.Label
    Friend WithEvents lblspd3 As System.Windows.Forms.Label
    Friend WithEvents lblspd2 As System.Windows.Forms.Label
    Friend WithEvents lblspd1 As System.Windows.Forms.Label
    ''' <summary>
    ''' The lblsum labels are declared 10, 9, 8, then 1 to 7. Declaration order has no bearing on
    ''' which slot of lblsum each one fills.
    ''' </summary>
    Friend WithEvents lblsum10 As System.Windows.Forms.Label
    Friend WithEvents lblsum9 As System.Windows.Forms.Label
    Friend WithEvents lblsum8 As System.Windows.Forms.Label
    Friend WithEvents lblsum1 As System.Windows.Forms.Label
    Friend WithEvents lblsum2 As System.Windows.Forms.Label
    Friend WithEvents lblsum3 As System.Windows.Forms.Label
    Friend WithEvents lblsum4 As System.Windows.Forms.Label
    Friend WithEvents lblsum5 As System.Windows.Forms.Label
    Friend WithEvents lblsum6 As System.Windows.Forms.Label
    Friend WithEvents lblsum7 As System.Windows.Forms.Label
    Friend WithEvents lblfnf3 As System.Windows.Forms.Label
    Friend WithEvents lblfnf2 As System.Windows.Forms.Label
    Friend WithEvents lblfnf1 As System.Windows.Forms.Label
    ''' <summary>
    ''' lblconsec12 is declared second, between lblconsec1 and lblconsec2. The 22 labels are still
    ''' distinct fields whatever order they are declared in.
    ''' </summary>
    Friend WithEvents lblconsec1 As System.Windows.Forms.Label
    Friend WithEvents lblconsec12 As System.Windows.Forms.Label
    Friend WithEvents lblconsec2 As System.Windows.Forms.Label
    Friend WithEvents lblconsec3 As System.Windows.Forms.Label
    Friend WithEvents lblconsec4 As System.Windows.Forms.Label
    Friend WithEvents lblconsec5 As System.Windows.Forms.Label
    Friend WithEvents lblconsec6 As System.Windows.Forms.Label
    Friend WithEvents lblconsec7 As System.Windows.Forms.Label
    Friend WithEvents lblconsec8 As System.Windows.Forms.Label
    Friend WithEvents lblconsec9 As System.Windows.Forms.Label
    Friend WithEvents lblconsec10 As System.Windows.Forms.Label
    Friend WithEvents lblconsec11 As System.Windows.Forms.Label
    Friend WithEvents lblconsec13 As System.Windows.Forms.Label
    Friend WithEvents lblconsec14 As System.Windows.Forms.Label
    Friend WithEvents lblconsec15 As System.Windows.Forms.Label
    Friend WithEvents lblconsec16 As System.Windows.Forms.Label
    Friend WithEvents lblconsec17 As System.Windows.Forms.Label
    Friend WithEvents lblconsec18 As System.Windows.Forms.Label
    Friend WithEvents lblconsec19 As System.Windows.Forms.Label
    Friend WithEvents lblconsec20 As System.Windows.Forms.Label
    Friend WithEvents lblconsec21 As System.Windows.Forms.Label
    Friend WithEvents lblconsec22 As System.Windows.Forms.Label
    Friend WithEvents cmdWheels As Stimulsoft.Controls.StiButton
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDeleteLottery As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' GroupBox4 uses the GroupBoxWithChamfer type, another type besides the two rounded group box
    ''' types used elsewhere on this form.
    ''' </summary>
    Friend WithEvents GroupBox4 As GroupBoxWithChamfer
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    ''' <summary>
    ''' TextBox10 lies outside txt1Array, which stops at index 9. Loops over txt1Array never visit
    ''' it, so it has to be read by name.
    ''' </summary>
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    ''' <summary>
    ''' RadioButton1 and RadioButton2 are StiRadioButton controls and are read through that
    ''' library's members.
    ''' </summary>
    Friend WithEvents RadioButton2 As Stimulsoft.Controls.StiRadioButton
    Friend WithEvents RadioButton1 As Stimulsoft.Controls.StiRadioButton
    ''' <summary>
    ''' ComboBox9, ComboBox8 and ComboBox7 are declared in descending order, like several label
    ''' groups. Order here carries no meaning.
    ''' </summary>
    Friend WithEvents ComboBox9 As Stimulsoft.Controls.StiComboBox
    Friend WithEvents ComboBox8 As Stimulsoft.Controls.StiComboBox
    Friend WithEvents ComboBox7 As Stimulsoft.Controls.StiComboBox
    Friend WithEvents cmdAddNewLottery As Stimulsoft.Controls.StiButton
    Friend WithEvents cmdAddNewLotteryClose As Stimulsoft.Controls.StiButton
    Friend WithEvents gbAddNewLottery As RoundedRectangularGroupboxWithToolBar
    Friend WithEvents mnuAddNewLottery As System.Windows.Forms.MenuItem
    Friend WithEvents lblBonus As System.Windows.Forms.Label
    ''' <summary>
    ''' lblCF11 and lblCF12 are declared ahead of lblCF2. The field name's number, not its position
    ''' here, decides which lblCF slot it belongs in.
    ''' </summary>
    Friend WithEvents lblCF11 As System.Windows.Forms.Label
    Friend WithEvents lblCF1 As System.Windows.Forms.Label
    Friend WithEvents lblCF12 As System.Windows.Forms.Label
    Friend WithEvents lblCF2 As System.Windows.Forms.Label
    Friend WithEvents lblCF3 As System.Windows.Forms.Label
    Friend WithEvents lblCF4 As System.Windows.Forms.Label
    Friend WithEvents lblCF5 As System.Windows.Forms.Label
    Friend WithEvents lblCF6 As System.Windows.Forms.Label
    Friend WithEvents lblCF7 As System.Windows.Forms.Label
    Friend WithEvents lblCF8 As System.Windows.Forms.Label
    Friend WithEvents lblCF9 As System.Windows.Forms.Label

    ''' <summary>
    ''' Under the designer convention, components that take a container are added here so they can
    ''' be disposed together with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Boolean fields start as False, so viewnum stays False until code sets it.
    ''' </summary>
    Private viewnum As Boolean
    ''' <summary>
    ''' runon and runoff are the titles shown while the progress bar runs and after; Sub New sets
    ''' them.
    ''' </summary>
    Private runon As String
    Private runoff As String
    ''' <summary>
    ''' The control arrays are 1-based, as SetControlArray fills them: index n holds control n and
    ''' index 0 is unused, so each upper bound is the highest index SetControlArray uses.
    ''' </summary>
    Private cboArray(79) As CheckBox
    Private cbo2Array(10) As CheckBox
    Private cbo3Array(9) As CheckBox
    ''' <summary>
    ''' cbo4Array, cbo7Array and cbo8Array have upper bound 22, the same as lblRF, lblCF and
    ''' lblconsec. A loop from 1 to 22 stays inside all six arrays.
    ''' </summary>
    Private cbo4Array(22) As CheckBox
    Private cbo5Array(9) As CheckBox
    Private cbo6Array(10) As CheckBox
    Private cbo7Array(22) As CheckBox
    Private cbo8Array(22) As CheckBox
    ''' <summary>
    ''' txt1Array holds TextBox1 to TextBox9 at indexes 1 to 9.
    ''' </summary>
    Private txt1Array(9) As TextBox
    ''' <summary>
    ''' lblRF1 to lblRF22 and lblCF1 to lblCF22 are 22 labels each; label n sits at index n.
    ''' </summary>
    Private lblRF(22) As Label
    Private lblCF(22) As Label
    ''' <summary>
    ''' lblconsec1 to lblconsec22 is also 22 labels. Visual Basic ignores case, so lblconsec here
    ''' is the same identifier however it is capitalised elsewhere.
    ''' </summary>
    Private lblconsec(22) As Label
    ''' <summary>
    ''' lblfnf1 to lblfnf3 at indexes 1 to 3. lblFNf and lblfnf are one identifier, because Visual
    ''' Basic names are case-insensitive.
    ''' </summary>
    Private lblFNf(3) As Label
    ''' <summary>
    ''' lblspd1 to lblspd10 and lblsum1 to lblsum10 are ten labels each, so upper bound 10.
    ''' </summary>
    Private lblspd(10) As Label
    ''' <summary>
    ''' lblHL1 to lblHL9 and lblEO1 to lblEO9 are nine labels each, so upper bound 9.
    ''' </summary>
    Private lblHL(9) As Label
    Private lblsum(10) As Label
    Private lblEO(9) As Label

    ''' <summary>
    ''' arr has no bounds, so it is Nothing until a ReDim or assignment. Calling UBound or indexing
    ''' before then throws instead of returning zero.
    ''' </summary>
    Private arr() As Integer
    ''' <summary>
    ''' NofNumbers and count are Public Integer fields that start at 0. Any code holding a Form1
    ''' reference can read or overwrite them.
    ''' </summary>
    Public NofNumbers As Integer
    Public count As Integer


    ''' <summary>
    ''' comb2 is two-dimensional and starts empty, like comb. ReDim Preserve can change only its last
    ''' dimension, so growing the first dimension while keeping its contents means copying into a
    ''' new array.
    ''' </summary>
    Public comb2(0, 0) As Double
    ''' <summary>
    ''' These seven result arrays are unsized until assigned or ReDimmed. Sum and spread hold
    ''' Double; even/odd, consecutive, low/high, row and column hold String.
    ''' </summary>
    Public sumResult() As Double
    Public EOResult() As String
    Public ConsecResult() As String
    Public LowHighResult() As String
    Public SpreadResult() As Double
    Public RowResult() As String
    Public ColumnResult() As String

    ''' <summary>
    ''' Each name ending in 2 mirrors the field of the same name above with the same element type.
    ''' Resizing one array of a pair leaves its partner unchanged.
    ''' </summary>
    Public sumResult2() As Double
    Public EOResult2() As String
    Public ConsecResult2() As String
    Public LowHighResult2() As String
    Public SpreadResult2() As Double
    Public RowResult2() As String
    Public ColumnResult2() As String

    ''' <summary>
    ''' LottoResults and LottoResults2 are both unsized String arrays and stay Nothing until
    ''' assigned.
    ''' </summary>
    Public LottoResults() As String
    Public LottoResults2() As String
    ''' <summary>
    ''' Dim at class level is Private, so cri, dbopen and dbupdate are visible only inside Form1.
    ''' cri holds the lottery's criteria (pick, highest number, bonus) at indexes 1 to 3.
    ''' </summary>
    Dim cri(3) As Integer
    ''' <summary>
    ''' dbopen and dbupdate start False when a Form1 is created, so no database state is assumed at
    ''' startup.
    ''' </summary>
    Dim dbopen As Boolean
    Dim dbupdate As Boolean
    ''' <summary>
    ''' mnuCheck is Private like cri and starts False.
    ''' </summary>
    Dim mnuCheck As Boolean

#End Region

#Region "Printing code"
    'Variables used by Print Sub Procedures
    ' Array holding text to print
    Dim pArrayOfStrings() As String
    ' PrintFont used for printing
    Dim pPrintFont As System.Drawing.Font
    ' A variable used as a counter like in vb6's CurrentY property
    Dim pCurrentLine As Integer
    ' Variable holding the upper bound of the pArrayOfStrings array
    Dim pArrayOfStrings_UpperBound As Integer
    ' The document that Print Numbers prints
    Friend WithEvents PrintDocument1 As New System.Drawing.Printing.PrintDocument
#End Region
End Class
