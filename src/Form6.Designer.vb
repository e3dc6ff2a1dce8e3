Partial Class form6
#Region "Windows Form Designer generated code "
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub

	Private components As System.ComponentModel.IContainer

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(form6))
		Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
		Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
		Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
		Me.Label15 = New System.Windows.Forms.Label
		Me.cboBase = New Stimulsoft.Controls.StiComboBox
		Me.GroupBox4 = New Stimulsoft.Controls.StiGroupBox
		Me.cboYspace = New Stimulsoft.Controls.StiComboBox
		Me.cboXspace = New Stimulsoft.Controls.StiComboBox
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label13 = New System.Windows.Forms.Label
		Me.Label14 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.cmdOpenTemplate = New Stimulsoft.Controls.StiButton
		Me.gbGroupsNumbers = New Stimulsoft.Controls.StiGroupBox
		Me.Columns = New System.Windows.Forms.Label
		Me.cboColumns = New Stimulsoft.Controls.StiComboBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.cborows = New Stimulsoft.Controls.StiComboBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.cboNumbers = New Stimulsoft.Controls.StiComboBox
		Me.gbUDLR = New Stimulsoft.Controls.StiGroupBox
		Me.cboincrement = New Stimulsoft.Controls.StiComboBox
		Me.cmdLeft = New Stimulsoft.Controls.StiButton
		Me.cmdRight = New Stimulsoft.Controls.StiButton
		Me.cmdUp = New Stimulsoft.Controls.StiButton
		Me.cmdDown = New Stimulsoft.Controls.StiButton
		Me.Label8 = New System.Windows.Forms.Label
		Me.lblstatus = New System.Windows.Forms.Label
		Me.GroupBox3 = New Stimulsoft.Controls.StiGroupBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.cboXsize = New Stimulsoft.Controls.StiComboBox
		Me.Label9 = New System.Windows.Forms.Label
		Me.cboYsize = New Stimulsoft.Controls.StiComboBox
		Me.Label10 = New System.Windows.Forms.Label
		Me.GroupBox5 = New Stimulsoft.Controls.StiGroupBox
		Me.cboSPC = New Stimulsoft.Controls.StiComboBox
		Me.Label12 = New System.Windows.Forms.Label
		Me.cboSPG = New Stimulsoft.Controls.StiComboBox
		Me.Label4 = New System.Windows.Forms.Label
		Me.cmdPrintTest = New Stimulsoft.Controls.StiButton
		Me.cmdSaveTemplate = New Stimulsoft.Controls.StiButton
		Me.GroupBox1 = New Stimulsoft.Controls.StiGroupBox
		Me.chkZeroDigit = New Stimulsoft.Controls.StiCheckBox
		Me.Label11 = New System.Windows.Forms.Label
		Me.GroupBox6 = New Stimulsoft.Controls.StiGroupBox
		Me.GroupBox7 = New System.Windows.Forms.GroupBox
		Me.rb2Top = New System.Windows.Forms.RadioButton
		Me.rb2Left = New System.Windows.Forms.RadioButton
		Me.rb2Right = New System.Windows.Forms.RadioButton
		Me.rb2Down = New System.Windows.Forms.RadioButton
		Me.GroupBox2 = New System.Windows.Forms.GroupBox
		Me.rbNE = New System.Windows.Forms.RadioButton
		Me.rbSW = New System.Windows.Forms.RadioButton
		Me.rbSE = New System.Windows.Forms.RadioButton
		Me.rbNW = New System.Windows.Forms.RadioButton
		Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
		Me.GroupBox4.SuspendLayout()
		Me.gbGroupsNumbers.SuspendLayout()
		Me.gbUDLR.SuspendLayout()
		Me.GroupBox3.SuspendLayout()
		Me.GroupBox5.SuspendLayout()
		Me.GroupBox1.SuspendLayout()
		Me.GroupBox6.SuspendLayout()
		Me.GroupBox7.SuspendLayout()
		Me.GroupBox2.SuspendLayout()
		Me.SuspendLayout()
		'
		'Label15
		'
		Me.Label15.BackColor = System.Drawing.Color.Gainsboro
		Me.Label15.Font = New System.Drawing.Font("Plump MT", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label15.ForeColor = System.Drawing.Color.Red
		Me.Label15.Location = New System.Drawing.Point(28, 39)
		Me.Label15.Name = "Label15"
		Me.Label15.Size = New System.Drawing.Size(40, 32)
		Me.Label15.TabIndex = 36
		Me.Label15.Text = "1"
		Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'cboBase
		'
		Me.cboBase.Location = New System.Drawing.Point(52, 48)
		Me.cboBase.Name = "cboBase"
		Me.cboBase.Size = New System.Drawing.Size(40, 21)
		Me.cboBase.TabIndex = 35
		Me.cboBase.Text = "10"
		'
		'GroupBox4
		'
		Me.GroupBox4.BackColor = System.Drawing.Color.WhiteSmoke
		Me.GroupBox4.Controls.Add(Me.cboYspace)
		Me.GroupBox4.Controls.Add(Me.cboXspace)
		Me.GroupBox4.Controls.Add(Me.Label7)
		Me.GroupBox4.Controls.Add(Me.Label6)
		Me.GroupBox4.Controls.Add(Me.Label13)
		Me.GroupBox4.Controls.Add(Me.Label14)
		Me.GroupBox4.Controls.Add(Me.Label5)
		Me.GroupBox4.DockPadding.Bottom = 6
		Me.GroupBox4.DockPadding.Left = 6
		Me.GroupBox4.DockPadding.Right = 6
		Me.GroupBox4.DockPadding.Top = 16
		Me.GroupBox4.Location = New System.Drawing.Point(0, 238)
		Me.GroupBox4.Name = "GroupBox4"
		Me.GroupBox4.Size = New System.Drawing.Size(184, 56)
		Me.GroupBox4.TabIndex = 31
		Me.GroupBox4.TabStop = False
		'
		'cboYspace
		'
		Me.cboYspace.Location = New System.Drawing.Point(128, 24)
		Me.cboYspace.Name = "cboYspace"
		Me.cboYspace.Size = New System.Drawing.Size(48, 21)
		Me.cboYspace.TabIndex = 35
		Me.cboYspace.Text = "5"
		'
		'cboXspace
		'
		Me.cboXspace.Location = New System.Drawing.Point(40, 24)
		Me.cboXspace.Name = "cboXspace"
		Me.cboXspace.Size = New System.Drawing.Size(48, 21)
		Me.cboXspace.TabIndex = 34
		Me.cboXspace.Text = "10"
		'
		'Label7
		'
		Me.Label7.Location = New System.Drawing.Point(96, 24)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(48, 23)
		Me.Label7.TabIndex = 33
		Me.Label7.Text = "y-axis"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label6
		'
		Me.Label6.Location = New System.Drawing.Point(8, 24)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(40, 23)
		Me.Label6.TabIndex = 32
		Me.Label6.Text = "x-axis"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label13
		'
		Me.Label13.Location = New System.Drawing.Point(16, 16)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(40, 23)
		Me.Label13.TabIndex = 32
		Me.Label13.Text = "x-axis"
		Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label14
		'
		Me.Label14.Location = New System.Drawing.Point(104, 16)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(48, 23)
		Me.Label14.TabIndex = 33
		Me.Label14.Text = "y-axis"
		Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label5
		'
		Me.Label5.Location = New System.Drawing.Point(8, 8)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(168, 8)
		Me.Label5.TabIndex = 30
		Me.Label5.Text = "Space between Numbers"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'cmdOpenTemplate
		'
		Me.cmdOpenTemplate.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOpenTemplate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdOpenTemplate.Image = Nothing
		Me.cmdOpenTemplate.Location = New System.Drawing.Point(144, 370)
		Me.cmdOpenTemplate.Name = "cmdOpenTemplate"
		Me.cmdOpenTemplate.Size = New System.Drawing.Size(128, 16)
		Me.cmdOpenTemplate.TabIndex = 34
		Me.cmdOpenTemplate.Text = "Open Template"
		'
		'gbGroupsNumbers
		'
		Me.gbGroupsNumbers.BackColor = System.Drawing.Color.WhiteSmoke
		Me.gbGroupsNumbers.Controls.Add(Me.Columns)
		Me.gbGroupsNumbers.Controls.Add(Me.cboColumns)
		Me.gbGroupsNumbers.Controls.Add(Me.Label2)
		Me.gbGroupsNumbers.Controls.Add(Me.cborows)
		Me.gbGroupsNumbers.Controls.Add(Me.Label3)
		Me.gbGroupsNumbers.Controls.Add(Me.cboNumbers)
		Me.gbGroupsNumbers.DockPadding.Bottom = 6
		Me.gbGroupsNumbers.DockPadding.Left = 6
		Me.gbGroupsNumbers.DockPadding.Right = 6
		Me.gbGroupsNumbers.DockPadding.Top = 16
		Me.gbGroupsNumbers.Location = New System.Drawing.Point(0, 0)
		Me.gbGroupsNumbers.Name = "gbGroupsNumbers"
		Me.gbGroupsNumbers.Size = New System.Drawing.Size(184, 88)
		Me.gbGroupsNumbers.TabIndex = 26
		Me.gbGroupsNumbers.TabStop = False
		'
		'Columns
		'
		Me.Columns.Location = New System.Drawing.Point(40, 32)
		Me.Columns.Name = "Columns"
		Me.Columns.Size = New System.Drawing.Size(56, 23)
		Me.Columns.TabIndex = 22
		Me.Columns.Text = "Columns"
		Me.Columns.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cboColumns
		'
		Me.cboColumns.Location = New System.Drawing.Point(96, 32)
		Me.cboColumns.Name = "cboColumns"
		Me.cboColumns.Size = New System.Drawing.Size(48, 21)
		Me.cboColumns.TabIndex = 21
		Me.cboColumns.Text = "1"
		'
		'Label2
		'
		Me.Label2.Location = New System.Drawing.Point(40, 8)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(56, 23)
		Me.Label2.TabIndex = 17
		Me.Label2.Text = "Rows"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cborows
		'
		Me.cborows.Location = New System.Drawing.Point(96, 8)
		Me.cborows.Name = "cborows"
		Me.cborows.Size = New System.Drawing.Size(48, 21)
		Me.cborows.TabIndex = 18
		Me.cborows.Text = "5"
		'
		'Label3
		'
		Me.Label3.Location = New System.Drawing.Point(40, 56)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(56, 23)
		Me.Label3.TabIndex = 20
		Me.Label3.Text = "Numbers"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cboNumbers
		'
		Me.cboNumbers.Location = New System.Drawing.Point(96, 56)
		Me.cboNumbers.Name = "cboNumbers"
		Me.cboNumbers.Size = New System.Drawing.Size(48, 21)
		Me.cboNumbers.TabIndex = 19
		Me.cboNumbers.Text = "49"
		'
		'gbUDLR
		'
		Me.gbUDLR.BackColor = System.Drawing.Color.WhiteSmoke
		Me.gbUDLR.Controls.Add(Me.cboincrement)
		Me.gbUDLR.Controls.Add(Me.cmdLeft)
		Me.gbUDLR.Controls.Add(Me.cmdRight)
		Me.gbUDLR.Controls.Add(Me.cmdUp)
		Me.gbUDLR.Controls.Add(Me.cmdDown)
		Me.gbUDLR.Controls.Add(Me.Label8)
		Me.gbUDLR.Controls.Add(Me.lblstatus)
		Me.gbUDLR.DockPadding.Bottom = 6
		Me.gbUDLR.DockPadding.Left = 6
		Me.gbUDLR.DockPadding.Right = 6
		Me.gbUDLR.DockPadding.Top = 16
		Me.gbUDLR.Location = New System.Drawing.Point(0, 86)
		Me.gbUDLR.Name = "gbUDLR"
		Me.gbUDLR.Size = New System.Drawing.Size(184, 104)
		Me.gbUDLR.TabIndex = 25
		Me.gbUDLR.TabStop = False
		'
		'cboincrement
		'
		Me.cboincrement.Location = New System.Drawing.Point(72, 40)
		Me.cboincrement.Name = "cboincrement"
		Me.cboincrement.Size = New System.Drawing.Size(40, 21)
		Me.cboincrement.TabIndex = 0
		Me.cboincrement.Text = "1"
		'
		'cmdLeft
		'
		Me.cmdLeft.BackColor = System.Drawing.SystemColors.Control
		Me.cmdLeft.Image = Nothing
		Me.cmdLeft.Location = New System.Drawing.Point(8, 40)
		Me.cmdLeft.Name = "cmdLeft"
		Me.cmdLeft.Size = New System.Drawing.Size(56, 24)
		Me.cmdLeft.TabIndex = 0
		Me.cmdLeft.Text = "Left"
		'
		'cmdRight
		'
		Me.cmdRight.BackColor = System.Drawing.SystemColors.Control
		Me.cmdRight.Image = Nothing
		Me.cmdRight.Location = New System.Drawing.Point(120, 40)
		Me.cmdRight.Name = "cmdRight"
		Me.cmdRight.Size = New System.Drawing.Size(56, 24)
		Me.cmdRight.TabIndex = 0
		Me.cmdRight.Text = "Right"
		'
		'cmdUp
		'
		Me.cmdUp.BackColor = System.Drawing.SystemColors.Control
		Me.cmdUp.Image = Nothing
		Me.cmdUp.Location = New System.Drawing.Point(64, 8)
		Me.cmdUp.Name = "cmdUp"
		Me.cmdUp.Size = New System.Drawing.Size(56, 24)
		Me.cmdUp.TabIndex = 0
		Me.cmdUp.Text = "Up"
		'
		'cmdDown
		'
		Me.cmdDown.BackColor = System.Drawing.SystemColors.Control
		Me.cmdDown.Image = Nothing
		Me.cmdDown.Location = New System.Drawing.Point(64, 72)
		Me.cmdDown.Name = "cmdDown"
		Me.cmdDown.Size = New System.Drawing.Size(56, 24)
		Me.cmdDown.TabIndex = 0
		Me.cmdDown.Text = "Down"
		'
		'Label8
		'
		Me.Label8.Location = New System.Drawing.Point(8, 8)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(168, 23)
		Me.Label8.TabIndex = 34
		Me.Label8.Text = "Arrow                                 Keys "
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblstatus
		'
		Me.lblstatus.Location = New System.Drawing.Point(8, 80)
		Me.lblstatus.Name = "lblstatus"
		Me.lblstatus.Size = New System.Drawing.Size(168, 16)
		Me.lblstatus.TabIndex = 12
		Me.lblstatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'GroupBox3
		'
		Me.GroupBox3.BackColor = System.Drawing.Color.WhiteSmoke
		Me.GroupBox3.Controls.Add(Me.Label1)
		Me.GroupBox3.Controls.Add(Me.cboXsize)
		Me.GroupBox3.Controls.Add(Me.Label9)
		Me.GroupBox3.Controls.Add(Me.cboYsize)
		Me.GroupBox3.Controls.Add(Me.Label10)
		Me.GroupBox3.DockPadding.Bottom = 6
		Me.GroupBox3.DockPadding.Left = 6
		Me.GroupBox3.DockPadding.Right = 6
		Me.GroupBox3.DockPadding.Top = 16
		Me.GroupBox3.Location = New System.Drawing.Point(0, 188)
		Me.GroupBox3.Name = "GroupBox3"
		Me.GroupBox3.Size = New System.Drawing.Size(184, 52)
		Me.GroupBox3.TabIndex = 27
		Me.GroupBox3.TabStop = False
		'
		'Label1
		'
		Me.Label1.Location = New System.Drawing.Point(40, 0)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(100, 16)
		Me.Label1.TabIndex = 16
		Me.Label1.Text = "Black Box Size"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'cboXsize
		'
		Me.cboXsize.Location = New System.Drawing.Point(40, 24)
		Me.cboXsize.Name = "cboXsize"
		Me.cboXsize.Size = New System.Drawing.Size(48, 21)
		Me.cboXsize.TabIndex = 14
		Me.cboXsize.Text = "11"
		'
		'Label9
		'
		Me.Label9.Location = New System.Drawing.Point(8, 24)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(40, 23)
		Me.Label9.TabIndex = 33
		Me.Label9.Text = "x-axis"
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cboYsize
		'
		Me.cboYsize.Location = New System.Drawing.Point(128, 24)
		Me.cboYsize.Name = "cboYsize"
		Me.cboYsize.Size = New System.Drawing.Size(48, 21)
		Me.cboYsize.TabIndex = 15
		Me.cboYsize.Text = "7"
		'
		'Label10
		'
		Me.Label10.Location = New System.Drawing.Point(96, 24)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(40, 23)
		Me.Label10.TabIndex = 34
		Me.Label10.Text = "y-axis"
		Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'GroupBox5
		'
		Me.GroupBox5.BackColor = System.Drawing.Color.WhiteSmoke
		Me.GroupBox5.Controls.Add(Me.cboSPC)
		Me.GroupBox5.Controls.Add(Me.Label12)
		Me.GroupBox5.Controls.Add(Me.cboSPG)
		Me.GroupBox5.Controls.Add(Me.Label4)
		Me.GroupBox5.DockPadding.Bottom = 6
		Me.GroupBox5.DockPadding.Left = 6
		Me.GroupBox5.DockPadding.Right = 6
		Me.GroupBox5.DockPadding.Top = 16
		Me.GroupBox5.Location = New System.Drawing.Point(0, 288)
		Me.GroupBox5.Name = "GroupBox5"
		Me.GroupBox5.Size = New System.Drawing.Size(184, 80)
		Me.GroupBox5.TabIndex = 32
		Me.GroupBox5.TabStop = False
		'
		'cboSPC
		'
		Me.cboSPC.Location = New System.Drawing.Point(128, 48)
		Me.cboSPC.Name = "cboSPC"
		Me.cboSPC.Size = New System.Drawing.Size(48, 21)
		Me.cboSPC.TabIndex = 30
		Me.cboSPC.Text = "20"
		'
		'Label12
		'
		Me.Label12.Location = New System.Drawing.Point(8, 48)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(136, 23)
		Me.Label12.TabIndex = 31
		Me.Label12.Text = "Space between Columns"
		'
		'cboSPG
		'
		Me.cboSPG.Location = New System.Drawing.Point(128, 16)
		Me.cboSPG.Name = "cboSPG"
		Me.cboSPG.Size = New System.Drawing.Size(48, 21)
		Me.cboSPG.TabIndex = 28
		Me.cboSPG.Text = "20"
		'
		'Label4
		'
		Me.Label4.Location = New System.Drawing.Point(8, 18)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(128, 23)
		Me.Label4.TabIndex = 29
		Me.Label4.Text = "Space between Rows"
		'
		'cmdPrintTest
		'
		Me.cmdPrintTest.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPrintTest.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPrintTest.Image = Nothing
		Me.cmdPrintTest.Location = New System.Drawing.Point(188, 328)
		Me.cmdPrintTest.Name = "cmdPrintTest"
		Me.cmdPrintTest.Size = New System.Drawing.Size(84, 36)
		Me.cmdPrintTest.TabIndex = 21
		Me.cmdPrintTest.Text = "Print Test"
		'
		'cmdSaveTemplate
		'
		Me.cmdSaveTemplate.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSaveTemplate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdSaveTemplate.Image = Nothing
		Me.cmdSaveTemplate.Location = New System.Drawing.Point(8, 370)
		Me.cmdSaveTemplate.Name = "cmdSaveTemplate"
		Me.cmdSaveTemplate.Size = New System.Drawing.Size(128, 16)
		Me.cmdSaveTemplate.TabIndex = 33
		Me.cmdSaveTemplate.Text = "Save Template"
		'
		'GroupBox1
		'
		Me.GroupBox1.BackColor = System.Drawing.Color.WhiteSmoke
		Me.GroupBox1.Controls.Add(Me.chkZeroDigit)
		Me.GroupBox1.Controls.Add(Me.cboBase)
		Me.GroupBox1.Controls.Add(Me.Label11)
		Me.GroupBox1.DockPadding.Bottom = 6
		Me.GroupBox1.DockPadding.Left = 6
		Me.GroupBox1.DockPadding.Right = 6
		Me.GroupBox1.DockPadding.Top = 16
		Me.GroupBox1.Location = New System.Drawing.Point(180, 0)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(104, 88)
		Me.GroupBox1.TabIndex = 24
		Me.GroupBox1.TabStop = False
		'
		'chkZeroDigit
		'
		Me.chkZeroDigit.Image = Nothing
		Me.chkZeroDigit.Location = New System.Drawing.Point(16, 16)
		Me.chkZeroDigit.Name = "chkZeroDigit"
		Me.chkZeroDigit.Size = New System.Drawing.Size(80, 24)
		Me.chkZeroDigit.TabIndex = 23
		Me.chkZeroDigit.Text = "Zero Digit"
		'
		'Label11
		'
		Me.Label11.BackColor = System.Drawing.Color.WhiteSmoke
		Me.Label11.Location = New System.Drawing.Point(6, 46)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(64, 23)
		Me.Label11.TabIndex = 23
		Me.Label11.Text = "Columns"
		Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'GroupBox6
		'
		Me.GroupBox6.BackColor = System.Drawing.Color.WhiteSmoke
		Me.GroupBox6.Controls.Add(Me.GroupBox4)
		Me.GroupBox6.Controls.Add(Me.cmdOpenTemplate)
		Me.GroupBox6.Controls.Add(Me.gbGroupsNumbers)
		Me.GroupBox6.Controls.Add(Me.gbUDLR)
		Me.GroupBox6.Controls.Add(Me.GroupBox3)
		Me.GroupBox6.Controls.Add(Me.GroupBox5)
		Me.GroupBox6.Controls.Add(Me.cmdPrintTest)
		Me.GroupBox6.Controls.Add(Me.cmdSaveTemplate)
		Me.GroupBox6.Controls.Add(Me.GroupBox1)
		Me.GroupBox6.Controls.Add(Me.GroupBox7)
		Me.GroupBox6.DockPadding.Bottom = 6
		Me.GroupBox6.DockPadding.Left = 6
		Me.GroupBox6.DockPadding.Right = 6
		Me.GroupBox6.DockPadding.Top = 16
		Me.GroupBox6.Location = New System.Drawing.Point(330, 0)
		Me.GroupBox6.Name = "GroupBox6"
		Me.GroupBox6.Size = New System.Drawing.Size(284, 392)
		Me.GroupBox6.TabIndex = 34
		Me.GroupBox6.TabStop = False
		Me.GroupBox6.Text = "gb"
		'
		'GroupBox7
		'
		Me.GroupBox7.BackColor = System.Drawing.Color.Gainsboro
		Me.GroupBox7.Controls.Add(Me.rb2Top)
		Me.GroupBox7.Controls.Add(Me.rb2Left)
		Me.GroupBox7.Controls.Add(Me.rb2Right)
		Me.GroupBox7.Controls.Add(Me.rb2Down)
		Me.GroupBox7.Controls.Add(Me.GroupBox2)
		Me.GroupBox7.Location = New System.Drawing.Point(184, 84)
		Me.GroupBox7.Name = "GroupBox7"
		Me.GroupBox7.Size = New System.Drawing.Size(96, 104)
		Me.GroupBox7.TabIndex = 46
		Me.GroupBox7.TabStop = False
		'
		'rb2Top
		'
		Me.rb2Top.Appearance = System.Windows.Forms.Appearance.Button
		Me.rb2Top.BackColor = System.Drawing.Color.Gainsboro
		Me.rb2Top.Font = New System.Drawing.Font("Plump MT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rb2Top.ForeColor = System.Drawing.Color.Blue
		Me.rb2Top.Location = New System.Drawing.Point(32, 4)
		Me.rb2Top.Name = "rb2Top"
		Me.rb2Top.Size = New System.Drawing.Size(32, 32)
		Me.rb2Top.TabIndex = 43
		Me.rb2Top.Text = "2"
		Me.rb2Top.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'rb2Left
		'
		Me.rb2Left.Appearance = System.Windows.Forms.Appearance.Button
		Me.rb2Left.BackColor = System.Drawing.Color.Gainsboro
		Me.rb2Left.Font = New System.Drawing.Font("Plump MT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rb2Left.ForeColor = System.Drawing.Color.Blue
		Me.rb2Left.Location = New System.Drawing.Point(0, 36)
		Me.rb2Left.Name = "rb2Left"
		Me.rb2Left.Size = New System.Drawing.Size(32, 32)
		Me.rb2Left.TabIndex = 42
		Me.rb2Left.Text = "2"
		Me.rb2Left.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'rb2Right
		'
		Me.rb2Right.Appearance = System.Windows.Forms.Appearance.Button
		Me.rb2Right.BackColor = System.Drawing.Color.Gainsboro
		Me.rb2Right.Font = New System.Drawing.Font("Plump MT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rb2Right.ForeColor = System.Drawing.Color.Blue
		Me.rb2Right.Location = New System.Drawing.Point(64, 36)
		Me.rb2Right.Name = "rb2Right"
		Me.rb2Right.Size = New System.Drawing.Size(32, 32)
		Me.rb2Right.TabIndex = 44
		Me.rb2Right.Text = "2"
		Me.rb2Right.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'rb2Down
		'
		Me.rb2Down.Appearance = System.Windows.Forms.Appearance.Button
		Me.rb2Down.BackColor = System.Drawing.Color.Gainsboro
		Me.rb2Down.Font = New System.Drawing.Font("Plump MT", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.rb2Down.ForeColor = System.Drawing.Color.Blue
		Me.rb2Down.Location = New System.Drawing.Point(32, 68)
		Me.rb2Down.Name = "rb2Down"
		Me.rb2Down.Size = New System.Drawing.Size(32, 32)
		Me.rb2Down.TabIndex = 41
		Me.rb2Down.Text = "2"
		Me.rb2Down.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'GroupBox2
		'
		Me.GroupBox2.Controls.Add(Me.rbNE)
		Me.GroupBox2.Controls.Add(Me.rbSW)
		Me.GroupBox2.Controls.Add(Me.rbSE)
		Me.GroupBox2.Controls.Add(Me.Label15)
		Me.GroupBox2.Controls.Add(Me.rbNW)
		Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(96, 104)
		Me.GroupBox2.TabIndex = 45
		Me.GroupBox2.TabStop = False
		'
		'rbNE
		'
		Me.rbNE.Appearance = System.Windows.Forms.Appearance.Button
		Me.rbNE.BackColor = System.Drawing.Color.Gainsboro
		Me.rbNE.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.rbNE.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rbNE.Image = CType(resources.GetObject("rbNE.Image"), System.Drawing.Image)
		Me.rbNE.Location = New System.Drawing.Point(64, 4)
		Me.rbNE.Name = "rbNE"
		Me.rbNE.Size = New System.Drawing.Size(32, 32)
		Me.rbNE.TabIndex = 37
		'
		'rbSW
		'
		Me.rbSW.Appearance = System.Windows.Forms.Appearance.Button
		Me.rbSW.BackColor = System.Drawing.Color.Gainsboro
		Me.rbSW.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rbSW.Image = CType(resources.GetObject("rbSW.Image"), System.Drawing.Image)
		Me.rbSW.Location = New System.Drawing.Point(0, 68)
		Me.rbSW.Name = "rbSW"
		Me.rbSW.Size = New System.Drawing.Size(32, 32)
		Me.rbSW.TabIndex = 40
		'
		'rbSE
		'
		Me.rbSE.Appearance = System.Windows.Forms.Appearance.Button
		Me.rbSE.BackColor = System.Drawing.Color.Gainsboro
		Me.rbSE.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.rbSE.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rbSE.Image = CType(resources.GetObject("rbSE.Image"), System.Drawing.Image)
		Me.rbSE.Location = New System.Drawing.Point(64, 68)
		Me.rbSE.Name = "rbSE"
		Me.rbSE.Size = New System.Drawing.Size(32, 32)
		Me.rbSE.TabIndex = 39
		'
		'rbNW
		'
		Me.rbNW.Appearance = System.Windows.Forms.Appearance.Button
		Me.rbNW.BackColor = System.Drawing.Color.Gainsboro
		Me.rbNW.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rbNW.Image = CType(resources.GetObject("rbNW.Image"), System.Drawing.Image)
		Me.rbNW.Location = New System.Drawing.Point(0, 4)
		Me.rbNW.Name = "rbNW"
		Me.rbNW.Size = New System.Drawing.Size(32, 32)
		Me.rbNW.TabIndex = 38
		'
		'Timer1
		'
		Me.Timer1.Interval = 250
		'
		'form6
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.Color.White
		Me.ClientSize = New System.Drawing.Size(620, 421)
		Me.Controls.Add(Me.GroupBox6)
		Me.KeyPreview = True
		Me.MinimumSize = New System.Drawing.Size(626, 448)
		Me.Name = "form6"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Ticket Designer v1.1"
		Me.GroupBox4.ResumeLayout(False)
		Me.gbGroupsNumbers.ResumeLayout(False)
		Me.gbUDLR.ResumeLayout(False)
		Me.GroupBox3.ResumeLayout(False)
		Me.GroupBox5.ResumeLayout(False)
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox6.ResumeLayout(False)
		Me.GroupBox7.ResumeLayout(False)
		Me.GroupBox2.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cboBase As Stimulsoft.Controls.StiComboBox
    Friend WithEvents GroupBox4 As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents cboYspace As Stimulsoft.Controls.StiComboBox
    Friend WithEvents cboXspace As Stimulsoft.Controls.StiComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmdOpenTemplate As Stimulsoft.Controls.StiButton
    Friend WithEvents gbGroupsNumbers As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents Columns As System.Windows.Forms.Label
    Friend WithEvents cboColumns As Stimulsoft.Controls.StiComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cborows As Stimulsoft.Controls.StiComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboNumbers As Stimulsoft.Controls.StiComboBox
    Friend WithEvents gbUDLR As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents cboincrement As Stimulsoft.Controls.StiComboBox
    Friend WithEvents cmdLeft As Stimulsoft.Controls.StiButton
    Friend WithEvents cmdRight As Stimulsoft.Controls.StiButton
    Friend WithEvents cmdUp As Stimulsoft.Controls.StiButton
    Friend WithEvents cmdDown As Stimulsoft.Controls.StiButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblstatus As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboXsize As Stimulsoft.Controls.StiComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cboYsize As Stimulsoft.Controls.StiComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents cboSPC As Stimulsoft.Controls.StiComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cboSPG As Stimulsoft.Controls.StiComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmdPrintTest As Stimulsoft.Controls.StiButton
    Friend WithEvents cmdSaveTemplate As Stimulsoft.Controls.StiButton
    Friend WithEvents GroupBox1 As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents chkZeroDigit As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents rbNE As System.Windows.Forms.RadioButton
    Friend WithEvents rbNW As System.Windows.Forms.RadioButton
    Friend WithEvents rbSW As System.Windows.Forms.RadioButton
    Friend WithEvents rbSE As System.Windows.Forms.RadioButton
    Friend WithEvents rb2Top As System.Windows.Forms.RadioButton
    Friend WithEvents rb2Right As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents rb2Down As System.Windows.Forms.RadioButton
    Friend WithEvents rb2Left As System.Windows.Forms.RadioButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
#End Region

End Class
