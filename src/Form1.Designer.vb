Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        runoff = Me.Text
        runon = Me.Text & " - working..."
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.CheckBox110 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox111 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox112 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox113 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox114 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox115 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox116 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox117 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox118 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox119 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox120 = New Stimulsoft.Controls.StiCheckBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.cmdEOClose = New Stimulsoft.Controls.StiButton
        Me.cmdEOFilter = New Stimulsoft.Controls.StiButton
        Me.gbConsectutiveFilter = New WindowsApplication1.RoundedRectangularGroupboxWithToolBar
        Me.gbEvenOddFilter = New WindowsApplication1.RoundedRectangularGroupboxWithToolBar
        Me.RBLowHigh = New Stimulsoft.Controls.StiRadioButton
        Me.gbSpreadFilter = New WindowsApplication1.RoundedRectangularGroupboxWithToolBar
        Me.Label29 = New System.Windows.Forms.Label
        Me.CheckBox138 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox137 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox136 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox135 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox134 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox133 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox131 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox130 = New Stimulsoft.Controls.StiCheckBox
        Me.cmdSpreadClose = New Stimulsoft.Controls.StiButton
        Me.cmdSpreadFilter = New Stimulsoft.Controls.StiButton
        Me.CheckBox132 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox139 = New Stimulsoft.Controls.StiCheckBox
        Me.gbRowFilter = New WindowsApplication1.RoundedRectangularGroupboxWithToolBar
        Me.CheckBox211 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox200 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox201 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox220 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox219 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox218 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox217 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox216 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox215 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox214 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox213 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox212 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox210 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox209 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox208 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox207 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox206 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox205 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox204 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox203 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox202 = New Stimulsoft.Controls.StiCheckBox
        Me.cmdRowClose = New Stimulsoft.Controls.StiButton
        Me.cmdRowFilter = New Stimulsoft.Controls.StiButton
        Me.CheckBox221 = New Stimulsoft.Controls.StiCheckBox
        Me.gbColumnFilter = New WindowsApplication1.RoundedRectangularGroupboxWithToolBar
        Me.CheckBox241 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox230 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox231 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox250 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox249 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox248 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox247 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox246 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox245 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox244 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox243 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox242 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox240 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox239 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox238 = New Stimulsoft.Controls.StiCheckBox
        Me.mnuLast500 = New System.Windows.Forms.MenuItem
        Me.CheckBox237 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox236 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox235 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox234 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox233 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox232 = New Stimulsoft.Controls.StiCheckBox
        Me.cmdColumnClose = New Stimulsoft.Controls.StiButton
        Me.cmdColumnFilter = New Stimulsoft.Controls.StiButton
        Me.CheckBox251 = New Stimulsoft.Controls.StiCheckBox
        Me.gbFavoriteNumber = New WindowsApplication1.RoundedRectangularGroupboxWithToolBar
        Me.Label74 = New System.Windows.Forms.Label
        Me.cmdCloseFavorite = New Stimulsoft.Controls.StiButton
        Me.cmdFilterFavorite = New Stimulsoft.Controls.StiButton
        Me.ComboBox4 = New Stimulsoft.Controls.StiComboBox
        Me.ComboBox5 = New Stimulsoft.Controls.StiComboBox
        Me.ComboBox6 = New Stimulsoft.Controls.StiComboBox
        Me.lblRF22 = New System.Windows.Forms.Label
        Me.lblRF21 = New System.Windows.Forms.Label
        Me.lblRF20 = New System.Windows.Forms.Label
        Me.lblRF19 = New System.Windows.Forms.Label
        Me.lblRF18 = New System.Windows.Forms.Label
        Me.lblRF17 = New System.Windows.Forms.Label
        Me.lblRF16 = New System.Windows.Forms.Label
        Me.lblRF15 = New System.Windows.Forms.Label
        Me.lblRF14 = New System.Windows.Forms.Label
        Me.lblRF13 = New System.Windows.Forms.Label
        Me.lblRF11 = New System.Windows.Forms.Label
        Me.lblRF10 = New System.Windows.Forms.Label
        Me.lblRF9 = New System.Windows.Forms.Label
        Me.lblRF8 = New System.Windows.Forms.Label
        Me.lblRF7 = New System.Windows.Forms.Label
        Me.lblRF5 = New System.Windows.Forms.Label
        Me.lblRF4 = New System.Windows.Forms.Label
        Me.lblRF3 = New System.Windows.Forms.Label
        Me.lblRF2 = New System.Windows.Forms.Label
        Me.lblRF12 = New System.Windows.Forms.Label
        Me.lblRF1 = New System.Windows.Forms.Label
        Me.lblRF6 = New System.Windows.Forms.Label
        Me.gbAddNumbers = New WindowsApplication1.RoundedRectangularGroupboxWithToolBar
        Me.CbYear = New Stimulsoft.Controls.StiComboBox
        Me.CbDay = New Stimulsoft.Controls.StiComboBox
        Me.CbMonth = New Stimulsoft.Controls.StiComboBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.cmdAddNumClose = New Stimulsoft.Controls.StiButton
        Me.cmdAddNumber = New Stimulsoft.Controls.StiButton
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.LblLotName = New System.Windows.Forms.Label
        Me.lblCF22 = New System.Windows.Forms.Label
        Me.lblCF21 = New System.Windows.Forms.Label
        Me.lblCF20 = New System.Windows.Forms.Label
        Me.lblCF19 = New System.Windows.Forms.Label
        Me.lblCF18 = New System.Windows.Forms.Label
        Me.lblCF17 = New System.Windows.Forms.Label
        Me.lblCF16 = New System.Windows.Forms.Label
        Me.lblCF15 = New System.Windows.Forms.Label
        Me.lblCF14 = New System.Windows.Forms.Label
        Me.lblCF13 = New System.Windows.Forms.Label
        Me.lblCF10 = New System.Windows.Forms.Label
        Me.CheckBox15 = New System.Windows.Forms.CheckBox
        Me.CheckBox14 = New System.Windows.Forms.CheckBox
        Me.CheckBox13 = New System.Windows.Forms.CheckBox
        Me.CheckBox12 = New System.Windows.Forms.CheckBox
        Me.CheckBox11 = New System.Windows.Forms.CheckBox
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.CheckBox9 = New System.Windows.Forms.CheckBox
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New WindowsApplication1.RoundedRectangularGroupbox
        Me.ListBox1 = New Stimulsoft.Controls.StiListBox
        Me.cmdRandom = New Stimulsoft.Controls.StiButton
        Me.cmdClear = New Stimulsoft.Controls.StiButton
        Me.gbSumFilter = New WindowsApplication1.RoundedRectangularGroupboxWithToolBar
        Me.Label4 = New System.Windows.Forms.Label
        Me.CheckBox80 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox82 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox83 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox85 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox86 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox87 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox88 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox89 = New Stimulsoft.Controls.StiCheckBox
        Me.ComboBox3 = New Stimulsoft.Controls.StiComboBox
        Me.RBSumFilter = New Stimulsoft.Controls.StiRadioButton
        Me.RBEvenOdd = New Stimulsoft.Controls.StiRadioButton
        Me.RBConsectutive = New Stimulsoft.Controls.StiRadioButton
        Me.RBSpread = New Stimulsoft.Controls.StiRadioButton
        Me.RBRow = New Stimulsoft.Controls.StiRadioButton
        Me.RBColumn = New Stimulsoft.Controls.StiRadioButton
        Me.RBFavorite = New Stimulsoft.Controls.StiRadioButton
        Me.RBOFF = New Stimulsoft.Controls.StiRadioButton
        Me.CheckBox81 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox84 = New Stimulsoft.Controls.StiCheckBox
        Me.cmdCloseSumFilter = New Stimulsoft.Controls.StiButton
        Me.cmdSumFilter = New Stimulsoft.Controls.StiButton
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.mnuDelete = New System.Windows.Forms.MenuItem
        Me.cmdConsecutiveFilter = New Stimulsoft.Controls.StiButton
        Me.CheckBox90 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox91 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox92 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox93 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox94 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox95 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox96 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox97 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox98 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox99 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox100 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox101 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox102 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox103 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox104 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox105 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox106 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox107 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox108 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox109 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox16 = New System.Windows.Forms.CheckBox
        Me.CheckBox17 = New System.Windows.Forms.CheckBox
        Me.CheckBox18 = New System.Windows.Forms.CheckBox
        Me.CheckBox19 = New System.Windows.Forms.CheckBox
        Me.CheckBox20 = New System.Windows.Forms.CheckBox
        Me.CheckBox21 = New System.Windows.Forms.CheckBox
        Me.CheckBox22 = New System.Windows.Forms.CheckBox
        Me.CheckBox23 = New System.Windows.Forms.CheckBox
        Me.CheckBox24 = New System.Windows.Forms.CheckBox
        Me.CheckBox25 = New System.Windows.Forms.CheckBox
        Me.CheckBox26 = New System.Windows.Forms.CheckBox
        Me.CheckBox27 = New System.Windows.Forms.CheckBox
        Me.CheckBox28 = New System.Windows.Forms.CheckBox
        Me.CheckBox29 = New System.Windows.Forms.CheckBox
        Me.CheckBox30 = New System.Windows.Forms.CheckBox
        Me.CheckBox31 = New System.Windows.Forms.CheckBox
        Me.CheckBox32 = New System.Windows.Forms.CheckBox
        Me.CheckBox33 = New System.Windows.Forms.CheckBox
        Me.CheckBox34 = New System.Windows.Forms.CheckBox
        Me.CheckBox35 = New System.Windows.Forms.CheckBox
        Me.CheckBox36 = New System.Windows.Forms.CheckBox
        Me.CheckBox37 = New System.Windows.Forms.CheckBox
        Me.CheckBox38 = New System.Windows.Forms.CheckBox
        Me.CheckBox39 = New System.Windows.Forms.CheckBox
        Me.CheckBox40 = New System.Windows.Forms.CheckBox
        Me.CheckBox41 = New System.Windows.Forms.CheckBox
        Me.CheckBox42 = New System.Windows.Forms.CheckBox
        Me.CheckBox43 = New System.Windows.Forms.CheckBox
        Me.CheckBox44 = New System.Windows.Forms.CheckBox
        Me.CheckBox45 = New System.Windows.Forms.CheckBox
        Me.CheckBox46 = New System.Windows.Forms.CheckBox
        Me.CheckBox47 = New System.Windows.Forms.CheckBox
        Me.CheckBox48 = New System.Windows.Forms.CheckBox
        Me.CheckBox49 = New System.Windows.Forms.CheckBox
        Me.CheckBox50 = New System.Windows.Forms.CheckBox
        Me.CheckBox51 = New System.Windows.Forms.CheckBox
        Me.CheckBox52 = New System.Windows.Forms.CheckBox
        Me.CheckBox53 = New System.Windows.Forms.CheckBox
        Me.CheckBox54 = New System.Windows.Forms.CheckBox
        Me.CheckBox55 = New System.Windows.Forms.CheckBox
        Me.CheckBox56 = New System.Windows.Forms.CheckBox
        Me.CheckBox57 = New System.Windows.Forms.CheckBox
        Me.CheckBox58 = New System.Windows.Forms.CheckBox
        Me.CheckBox59 = New System.Windows.Forms.CheckBox
        Me.CheckBox60 = New System.Windows.Forms.CheckBox
        Me.CheckBox61 = New System.Windows.Forms.CheckBox
        Me.CheckBox62 = New System.Windows.Forms.CheckBox
        Me.CheckBox63 = New System.Windows.Forms.CheckBox
        Me.CheckBox64 = New System.Windows.Forms.CheckBox
        Me.CheckBox65 = New System.Windows.Forms.CheckBox
        Me.CheckBox66 = New System.Windows.Forms.CheckBox
        Me.CheckBox67 = New System.Windows.Forms.CheckBox
        Me.CheckBox69 = New System.Windows.Forms.CheckBox
        Me.CheckBox70 = New System.Windows.Forms.CheckBox
        Me.CheckBox71 = New System.Windows.Forms.CheckBox
        Me.CheckBox72 = New System.Windows.Forms.CheckBox
        Me.CheckBox73 = New System.Windows.Forms.CheckBox
        Me.CheckBox74 = New System.Windows.Forms.CheckBox
        Me.CheckBox75 = New System.Windows.Forms.CheckBox
        Me.CheckBox76 = New System.Windows.Forms.CheckBox
        Me.CheckBox77 = New System.Windows.Forms.CheckBox
        Me.CheckBox78 = New System.Windows.Forms.CheckBox
        Me.CheckBox79 = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New WindowsApplication1.RoundedRectangularGroupbox
        Me.StiMenuProvider1 = New Stimulsoft.Controls.StiMenuProvider
        Me.Label1 = New WindowsApplication1.ShadowLabels
        Me.Label2 = New WindowsApplication1.ShadowLabels
        Me.ComboBox1 = New Stimulsoft.Controls.StiComboBox
        Me.ComboBox2 = New Stimulsoft.Controls.StiComboBox
        Me.GroupBox1 = New WindowsApplication1.RoundedRectangularGroupbox
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.cmdGenerate = New Stimulsoft.Controls.StiButton
        Me.pb = New WindowsApplication1.OSProgressBar
        Me.mnuwebsite = New System.Windows.Forms.MenuItem
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.mnuExit = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.LblStatus = New WindowsApplication1.ShadowLabels
        Me.CheckBox68 = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label99 = New WindowsApplication1.ShadowLabels
        Me.cmdLowHighFilter = New Stimulsoft.Controls.StiButton
        Me.cmdLowHighClose = New Stimulsoft.Controls.StiButton
        Me.CheckBox121 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox122 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox123 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox124 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox125 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox126 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox127 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox128 = New Stimulsoft.Controls.StiCheckBox
        Me.CheckBox129 = New Stimulsoft.Controls.StiCheckBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.lblHL1 = New System.Windows.Forms.Label
        Me.lblHL2 = New System.Windows.Forms.Label
        Me.lblHL3 = New System.Windows.Forms.Label
        Me.lblHL4 = New System.Windows.Forms.Label
        Me.lblHL5 = New System.Windows.Forms.Label
        Me.lblHL6 = New System.Windows.Forms.Label
        Me.lblHL7 = New System.Windows.Forms.Label
        Me.lblHL8 = New System.Windows.Forms.Label
        Me.lblHL9 = New System.Windows.Forms.Label
        Me.cmdLHGraph = New Stimulsoft.Controls.StiButton
        Me.gbLowHighFilter = New WindowsApplication1.RoundedRectangularGroupboxWithToolBar
        Me.StiCheckBox14 = New Stimulsoft.Controls.StiCheckBox
        Me.StiCheckBox13 = New Stimulsoft.Controls.StiCheckBox
        Me.StiCheckBox12 = New Stimulsoft.Controls.StiCheckBox
        Me.StiCheckBox11 = New Stimulsoft.Controls.StiCheckBox
        Me.StiCheckBox10 = New Stimulsoft.Controls.StiCheckBox
        Me.StiCheckBox9 = New Stimulsoft.Controls.StiCheckBox
        Me.StiCheckBox8 = New Stimulsoft.Controls.StiCheckBox
        Me.StiCheckBox7 = New Stimulsoft.Controls.StiCheckBox
        Me.StiCheckBox6 = New Stimulsoft.Controls.StiCheckBox
        Me.StiCheckBox5 = New Stimulsoft.Controls.StiCheckBox
        Me.StiCheckBox4 = New Stimulsoft.Controls.StiCheckBox
        Me.StiCheckBox3 = New Stimulsoft.Controls.StiCheckBox
        Me.StiCheckBox2 = New Stimulsoft.Controls.StiCheckBox
        Me.StiCheckBox1 = New Stimulsoft.Controls.StiCheckBox
        Me.mnuAbout = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.cmdClearEntryies = New Stimulsoft.Controls.StiButton
        Me.cmdAdd1Number = New Stimulsoft.Controls.StiButton
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.UnlockCode = New System.Windows.Forms.MenuItem
        Me.mnuDesignTicket = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.mnuPrintTickets = New System.Windows.Forms.MenuItem
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.mnuPrintNumbers = New System.Windows.Forms.MenuItem
        Me.mnuNumberFrequency50 = New System.Windows.Forms.MenuItem
        Me.mnuNumberFrequency25 = New System.Windows.Forms.MenuItem
        Me.mnuNumberFrequency10 = New System.Windows.Forms.MenuItem
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.mnuOpenNum = New System.Windows.Forms.MenuItem
        Me.mnuSaveNum = New System.Windows.Forms.MenuItem
        Me.cmdsumG = New Stimulsoft.Controls.StiButton
        Me.cmdEOG = New Stimulsoft.Controls.StiButton
        Me.cmdspdG = New Stimulsoft.Controls.StiButton
        Me.cmdRowG = New Stimulsoft.Controls.StiButton
        Me.cmdCGraph = New Stimulsoft.Controls.StiButton
        Me.mnuconsecG = New System.Windows.Forms.MenuItem
        Me.mnuRG = New System.Windows.Forms.MenuItem
        Me.mnuCG = New System.Windows.Forms.MenuItem
        Me.mnuSpdG = New System.Windows.Forms.MenuItem
        Me.mnuLHG = New System.Windows.Forms.MenuItem
        Me.mnuEOG = New System.Windows.Forms.MenuItem
        Me.mnusumG = New System.Windows.Forms.MenuItem
        Me.MenuItem17 = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.cmdConsecGraph = New Stimulsoft.Controls.StiButton
        Me.MenuItem15 = New System.Windows.Forms.MenuItem
        Me.mnuLast1500 = New System.Windows.Forms.MenuItem
        Me.mnuLast1000 = New System.Windows.Forms.MenuItem
        Me.mnuLast200 = New System.Windows.Forms.MenuItem
        Me.mnuLast100 = New System.Windows.Forms.MenuItem
        Me.mnuNumberFrequency = New System.Windows.Forms.MenuItem
        Me.MenuItem21 = New System.Windows.Forms.MenuItem
        Me.mnuNumberAnalysis = New System.Windows.Forms.MenuItem
        Me.mnuViewLotteryNumbers = New System.Windows.Forms.MenuItem
        Me.MenuItem20 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.mnuVH = New System.Windows.Forms.MenuItem
        Me.mnuVP = New System.Windows.Forms.MenuItem
        Me.MenuFilters = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.OpenLottery4Analysis = New System.Windows.Forms.MenuItem
        Me.mnuFilterOff = New System.Windows.Forms.MenuItem
        Me.mnuFavoriteNumFilter = New System.Windows.Forms.MenuItem
        Me.mnuColumnFilter = New System.Windows.Forms.MenuItem
        Me.mnuRowFilter = New System.Windows.Forms.MenuItem
        Me.mnuSpreadFilter = New System.Windows.Forms.MenuItem
        Me.mnuConsecutiveFilter = New System.Windows.Forms.MenuItem
        Me.mnuLowHighFilter = New System.Windows.Forms.MenuItem
        Me.mnuEvenOddFilter = New System.Windows.Forms.MenuItem
        Me.mnuSumFilter = New System.Windows.Forms.MenuItem
        Me.MenuItem16 = New System.Windows.Forms.MenuItem
        Me.cmdConsecutiveClose = New Stimulsoft.Controls.StiButton
        Me.lblEO9 = New System.Windows.Forms.Label
        Me.lblEO8 = New System.Windows.Forms.Label
        Me.lblEO7 = New System.Windows.Forms.Label
        Me.lblEO6 = New System.Windows.Forms.Label
        Me.lblEO5 = New System.Windows.Forms.Label
        Me.lblEO4 = New System.Windows.Forms.Label
        Me.lblEO3 = New System.Windows.Forms.Label
        Me.lblEO2 = New System.Windows.Forms.Label
        Me.lblEO1 = New System.Windows.Forms.Label
        Me.lblspd10 = New System.Windows.Forms.Label
        Me.lblspd9 = New System.Windows.Forms.Label
        Me.lblspd8 = New System.Windows.Forms.Label
        Me.lblspd7 = New System.Windows.Forms.Label
        Me.lblspd6 = New System.Windows.Forms.Label
        Me.lblspd5 = New System.Windows.Forms.Label
        Me.lblspd4 = New System.Windows.Forms.Label
        Me.lblspd3 = New System.Windows.Forms.Label
        Me.lblspd2 = New System.Windows.Forms.Label
        Me.lblspd1 = New System.Windows.Forms.Label
        Me.lblsum10 = New System.Windows.Forms.Label
        Me.lblsum9 = New System.Windows.Forms.Label
        Me.lblsum8 = New System.Windows.Forms.Label
        Me.lblsum1 = New System.Windows.Forms.Label
        Me.lblsum2 = New System.Windows.Forms.Label
        Me.lblsum3 = New System.Windows.Forms.Label
        Me.lblsum4 = New System.Windows.Forms.Label
        Me.lblsum5 = New System.Windows.Forms.Label
        Me.lblsum6 = New System.Windows.Forms.Label
        Me.lblsum7 = New System.Windows.Forms.Label
        Me.lblfnf3 = New System.Windows.Forms.Label
        Me.lblfnf2 = New System.Windows.Forms.Label
        Me.lblfnf1 = New System.Windows.Forms.Label
        Me.lblconsec1 = New System.Windows.Forms.Label
        Me.lblconsec12 = New System.Windows.Forms.Label
        Me.lblconsec2 = New System.Windows.Forms.Label
        Me.lblconsec3 = New System.Windows.Forms.Label
        Me.lblconsec4 = New System.Windows.Forms.Label
        Me.lblconsec5 = New System.Windows.Forms.Label
        Me.lblconsec6 = New System.Windows.Forms.Label
        Me.lblconsec7 = New System.Windows.Forms.Label
        Me.lblconsec8 = New System.Windows.Forms.Label
        Me.lblconsec9 = New System.Windows.Forms.Label
        Me.lblconsec10 = New System.Windows.Forms.Label
        Me.lblconsec11 = New System.Windows.Forms.Label
        Me.lblconsec13 = New System.Windows.Forms.Label
        Me.lblconsec14 = New System.Windows.Forms.Label
        Me.lblconsec15 = New System.Windows.Forms.Label
        Me.lblconsec16 = New System.Windows.Forms.Label
        Me.lblconsec17 = New System.Windows.Forms.Label
        Me.lblconsec18 = New System.Windows.Forms.Label
        Me.lblconsec19 = New System.Windows.Forms.Label
        Me.lblconsec20 = New System.Windows.Forms.Label
        Me.lblconsec21 = New System.Windows.Forms.Label
        Me.lblconsec22 = New System.Windows.Forms.Label
        Me.cmdWheels = New Stimulsoft.Controls.StiButton
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.mnuDeleteLottery = New System.Windows.Forms.MenuItem
        Me.GroupBox4 = New WindowsApplication1.GroupBoxWithChamfer
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.RadioButton2 = New Stimulsoft.Controls.StiRadioButton
        Me.RadioButton1 = New Stimulsoft.Controls.StiRadioButton
        Me.ComboBox9 = New Stimulsoft.Controls.StiComboBox
        Me.ComboBox8 = New Stimulsoft.Controls.StiComboBox
        Me.ComboBox7 = New Stimulsoft.Controls.StiComboBox
        Me.cmdAddNewLottery = New Stimulsoft.Controls.StiButton
        Me.cmdAddNewLotteryClose = New Stimulsoft.Controls.StiButton
        Me.gbAddNewLottery = New WindowsApplication1.RoundedRectangularGroupboxWithToolBar
        Me.mnuAddNewLottery = New System.Windows.Forms.MenuItem
        Me.lblBonus = New System.Windows.Forms.Label
        Me.lblCF11 = New System.Windows.Forms.Label
        Me.lblCF1 = New System.Windows.Forms.Label
        Me.lblCF12 = New System.Windows.Forms.Label
        Me.lblCF2 = New System.Windows.Forms.Label
        Me.lblCF3 = New System.Windows.Forms.Label
        Me.lblCF4 = New System.Windows.Forms.Label
        Me.lblCF5 = New System.Windows.Forms.Label
        Me.lblCF6 = New System.Windows.Forms.Label
        Me.lblCF7 = New System.Windows.Forms.Label
        Me.lblCF8 = New System.Windows.Forms.Label
        Me.lblCF9 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.gbRowFilter.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.gbSumFilter.SuspendLayout()
        Me.gbConsectutiveFilter.SuspendLayout()
        Me.gbEvenOddFilter.SuspendLayout()
        Me.gbSpreadFilter.SuspendLayout()
        Me.gbColumnFilter.SuspendLayout()
        Me.gbFavoriteNumber.SuspendLayout()
        Me.gbAddNumbers.SuspendLayout()
        Me.gbAddNewLottery.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.gbLowHighFilter.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuFilters, Me.mnuNumberAnalysis, Me.MenuItem16})
        Me.MenuItem1.Index = 0
        Me.MenuFilters.Index = 1
        Me.mnuNumberAnalysis.Index = 2
        Me.MenuItem16.Index = 3
        '
        'MenuItem1
        '
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuOpenNum, Me.mnuSaveNum, Me.MenuItem2, Me.mnuPrintNumbers, Me.mnuPrintTickets, Me.mnuDesignTicket, Me.MenuItem3, Me.mnuExit})
        Me.MenuItem1.Text = "&File"
        Me.mnuOpenNum.Index = 0
        Me.mnuOpenNum.Text = "&Open Numbers..."
        Me.mnuSaveNum.Index = 1
        Me.mnuSaveNum.Text = "&Save Numbers..."
        Me.MenuItem2.Index = 2
        Me.MenuItem2.Text = "-"
        Me.mnuPrintNumbers.Index = 3
        Me.mnuPrintNumbers.Text = "&Print Numbers..."
        Me.mnuPrintTickets.Index = 4
        Me.mnuPrintTickets.Text = "Print &Tickets..."
        Me.mnuDesignTicket.Index = 5
        Me.mnuDesignTicket.Text = "&Design Ticket..."
        Me.MenuItem3.Index = 6
        Me.MenuItem3.Text = "-"
        Me.mnuExit.Index = 7
        Me.mnuExit.Text = "E&xit"
        '
        'MenuFilters
        '
        Me.MenuFilters.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSumFilter, Me.mnuEvenOddFilter, Me.mnuLowHighFilter, Me.mnuConsecutiveFilter, Me.mnuSpreadFilter, Me.mnuRowFilter, Me.mnuColumnFilter, Me.mnuFavoriteNumFilter, Me.MenuItem4, Me.mnuFilterOff})
        Me.MenuFilters.Text = "Fil&ters"
        Me.mnuSumFilter.Index = 0
        Me.mnuSumFilter.Text = "&Sum Filter"
        Me.mnuEvenOddFilter.Index = 1
        Me.mnuEvenOddFilter.Text = "&Even/Odd Filter"
        Me.mnuLowHighFilter.Index = 2
        Me.mnuLowHighFilter.Text = "&Low/High Filter"
        Me.mnuConsecutiveFilter.Index = 3
        Me.mnuConsecutiveFilter.Text = "&Consecutive Filter"
        Me.mnuSpreadFilter.Index = 4
        Me.mnuSpreadFilter.Text = "S&pread Filter"
        Me.mnuRowFilter.Index = 5
        Me.mnuRowFilter.Text = "&Row Filter"
        Me.mnuColumnFilter.Index = 6
        Me.mnuColumnFilter.Text = "C&olumn Filter"
        Me.mnuFavoriteNumFilter.Index = 7
        Me.mnuFavoriteNumFilter.Text = "&Favorite Numbers Filter"
        Me.MenuItem4.Index = 8
        Me.MenuItem4.Text = "-"
        Me.mnuFilterOff.Index = 9
        Me.mnuFilterOff.Text = "Filters O&ff"
        '
        'mnuNumberAnalysis
        '
        Me.mnuNumberAnalysis.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAddNewLottery, Me.mnuViewLotteryNumbers, Me.mnuDeleteLottery, Me.MenuItem5, Me.OpenLottery4Analysis, Me.MenuItem6, Me.MenuItem7, Me.MenuItem11, Me.MenuItem15, Me.mnuVP, Me.mnuVH})
        Me.mnuNumberAnalysis.Text = "&Lottery"
        Me.mnuAddNewLottery.Index = 0
        Me.mnuAddNewLottery.Text = "&Add New Lottery..."
        Me.mnuViewLotteryNumbers.Index = 1
        Me.mnuViewLotteryNumbers.Text = "&View Lottery Numbers..."
        Me.mnuDeleteLottery.Index = 2
        Me.mnuDeleteLottery.Text = "&Delete Lottery..."
        Me.MenuItem5.Index = 3
        Me.MenuItem5.Text = "-"
        Me.OpenLottery4Analysis.Index = 4
        Me.OpenLottery4Analysis.Text = "&Open Lottery for Analysis..."
        Me.MenuItem6.Index = 5
        Me.MenuItem6.Text = "-"
        Me.MenuItem7.Index = 6
        Me.MenuItem11.Index = 7
        Me.MenuItem15.Index = 8
        Me.MenuItem15.Text = "-"
        Me.mnuVP.Index = 9
        Me.mnuVP.Text = "View &Percent"
        Me.mnuVP.Checked = True
        Me.mnuVH.Index = 10
        Me.mnuVH.Text = "View &Hits"
        '
        'MenuItem7
        '
        Me.MenuItem7.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuNumberFrequency, Me.MenuItem8, Me.mnuLast100, Me.mnuLast200, Me.mnuLast500, Me.mnuLast1000, Me.mnuLast1500, Me.MenuItem10, Me.mnuNumberFrequency10, Me.mnuNumberFrequency25, Me.mnuNumberFrequency50})
        Me.MenuItem7.Text = "Number &Frequency"
        Me.mnuNumberFrequency.Index = 0
        Me.mnuNumberFrequency.Text = "&All Draws"
        Me.MenuItem8.Index = 1
        Me.MenuItem8.Text = "-"
        Me.mnuLast100.Index = 2
        Me.mnuLast100.Text = "Last 100 Draws"
        Me.mnuLast200.Index = 3
        Me.mnuLast200.Text = "Last 200 Draws"
        Me.mnuLast500.Index = 4
        Me.mnuLast500.Text = "Last 500 Draws"
        Me.mnuLast1000.Index = 5
        Me.mnuLast1000.Text = "Last 1000 Draws"
        Me.mnuLast1500.Index = 6
        Me.mnuLast1500.Text = "Last 1500 Draws"
        Me.MenuItem10.Index = 7
        Me.MenuItem10.Text = "-"
        Me.mnuNumberFrequency10.Index = 8
        Me.mnuNumberFrequency10.Text = "Last 10 Draws"
        Me.mnuNumberFrequency25.Index = 9
        Me.mnuNumberFrequency25.Text = "Last 25 Draws"
        Me.mnuNumberFrequency50.Index = 10
        Me.mnuNumberFrequency50.Text = "Last 50 Draws"
        '
        'MenuItem11
        '
        Me.MenuItem11.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnusumG, Me.mnuEOG, Me.mnuLHG, Me.mnuSpdG, Me.mnuCG, Me.mnuRG, Me.mnuconsecG})
        Me.MenuItem11.Text = "&Graphs"
        Me.mnusumG.Index = 0
        Me.mnusumG.Text = "&Sum Graph"
        Me.mnuEOG.Index = 1
        Me.mnuEOG.Text = "&Even/Odd Graph"
        Me.mnuLHG.Index = 2
        Me.mnuLHG.Text = "&Low/High Graph"
        Me.mnuSpdG.Index = 3
        Me.mnuSpdG.Text = "S&pread Graph"
        Me.mnuCG.Index = 4
        Me.mnuCG.Text = "C&olumn Graph"
        Me.mnuRG.Index = 5
        Me.mnuRG.Text = "&Row Graph"
        Me.mnuconsecG.Index = 6
        Me.mnuconsecG.Text = "&Consecutive Graph"
        '
        'MenuItem16
        '
        Me.MenuItem16.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuHelp, Me.mnuwebsite, Me.MenuItem17, Me.UnlockCode, Me.MenuItem20, Me.MenuItem21, Me.mnuAbout})
        Me.MenuItem16.Text = "&Help"
        Me.mnuHelp.Index = 0
        Me.mnuHelp.Text = "&Help"
        Me.mnuwebsite.Index = 1
        Me.mnuwebsite.Text = "&Website"
        Me.MenuItem17.Index = 2
        Me.MenuItem17.Text = "-"
        Me.UnlockCode.Index = 3
        Me.UnlockCode.Text = "&Unlock Code..."
        Me.MenuItem20.Index = 4
        Me.MenuItem20.Text = "-"
        Me.MenuItem21.Index = 5
        Me.MenuItem21.Text = "-"
        Me.mnuAbout.Index = 6
        Me.mnuAbout.Text = "&About"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox1.BackGroundGradientBottomColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.GroupBox1.BackGroundGradientTopColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox1.BorderWidth = 6
        Me.GroupBox1.ColorScheme = WindowsApplication1.EnmColorScheme.Purple
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.ComboBox2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label99)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(222, 70)
        Me.GroupBox1.TabIndex = 323
        Me.GroupBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.ShadowLength = 4
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(140, 10)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox1.TabIndex = 326
        Me.ComboBox1.Text = "6"
        '
        'ComboBox2
        '
        Me.ComboBox2.Location = New System.Drawing.Point(140, 38)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(64, 21)
        Me.ComboBox2.TabIndex = 327
        Me.ComboBox2.Text = "49"
        '
        'cmdGenerate
        '
        Me.cmdGenerate.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGenerate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGenerate.Location = New System.Drawing.Point(344, 352)
        Me.cmdGenerate.Name = "cmdGenerate"
        Me.cmdGenerate.Size = New System.Drawing.Size(184, 23)
        Me.cmdGenerate.TabIndex = 387
        Me.cmdGenerate.Text = "Generate"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
    End Sub
End Class
