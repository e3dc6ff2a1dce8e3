Imports System.Drawing.Printing
Imports System.Data.OleDb


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
        Me.gbSpreadFilter.Controls.Add(Me.lblspd10)
        Me.gbSpreadFilter.Controls.Add(Me.lblspd9)
        Me.gbSpreadFilter.Controls.Add(Me.lblspd8)
        Me.gbSpreadFilter.Controls.Add(Me.lblspd7)
        Me.gbSpreadFilter.Controls.Add(Me.lblspd6)
        Me.gbSpreadFilter.Controls.Add(Me.lblspd5)
        Me.gbSpreadFilter.Controls.Add(Me.lblspd4)
        Me.gbSpreadFilter.Controls.Add(Me.lblspd3)
        Me.gbSpreadFilter.Controls.Add(Me.lblspd2)
        Me.gbSpreadFilter.Controls.Add(Me.lblspd1)
        Me.gbSpreadFilter.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbSpreadFilter.Location = New System.Drawing.Point(6, 6)
        Me.gbSpreadFilter.Name = "gbSpreadFilter"
        Me.gbSpreadFilter.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(121, Byte), Integer))
        Me.gbSpreadFilter.Size = New System.Drawing.Size(222, 342)
        Me.gbSpreadFilter.TabIndex = 361
        Me.gbSpreadFilter.TabStop = False
        Me.gbSpreadFilter.Text = "Spread Filter"
        Me.gbSpreadFilter.ToolbarWidth = 110
        '
        'cmdSpreadFilter
        '
        Me.cmdSpreadFilter.BackColor = System.Drawing.Color.Transparent
        Me.cmdSpreadFilter.Image = Nothing
        Me.cmdSpreadFilter.Location = New System.Drawing.Point(120, 304)
        Me.cmdSpreadFilter.Name = "cmdSpreadFilter"
        Me.cmdSpreadFilter.Size = New System.Drawing.Size(68, 20)
        Me.cmdSpreadFilter.TabIndex = 23
        Me.cmdSpreadFilter.Text = "Filter"
        '
        'cmdspdG
        '
        Me.cmdspdG.BackColor = System.Drawing.Color.Transparent
        Me.cmdspdG.Image = Nothing
        Me.cmdspdG.Location = New System.Drawing.Point(36, 304)
        Me.cmdspdG.Name = "cmdspdG"
        Me.cmdspdG.Size = New System.Drawing.Size(68, 20)
        Me.cmdspdG.TabIndex = 46
        Me.cmdspdG.Text = "Analyze"
        '
        'CheckBox139
        '
        Me.CheckBox139.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox139.Image = Nothing
        Me.CheckBox139.Location = New System.Drawing.Point(80, 272)
        Me.CheckBox139.Name = "CheckBox139"
        Me.CheckBox139.TabIndex = 35
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(42, 40)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(142, 16)
        Me.Label29.TabIndex = 34
        Me.Label29.Text = "Spread"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox138
        '
        Me.CheckBox138.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox138.Image = Nothing
        Me.CheckBox138.Location = New System.Drawing.Point(80, 248)
        Me.CheckBox138.Name = "CheckBox138"
        Me.CheckBox138.TabIndex = 33
        '
        'CheckBox137
        '
        Me.CheckBox137.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox137.Image = Nothing
        Me.CheckBox137.Location = New System.Drawing.Point(80, 224)
        Me.CheckBox137.Name = "CheckBox137"
        Me.CheckBox137.TabIndex = 32
        '
        'CheckBox136
        '
        Me.CheckBox136.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox136.Image = Nothing
        Me.CheckBox136.Location = New System.Drawing.Point(80, 200)
        Me.CheckBox136.Name = "CheckBox136"
        Me.CheckBox136.TabIndex = 31
        '
        'CheckBox135
        '
        Me.CheckBox135.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox135.Image = Nothing
        Me.CheckBox135.Location = New System.Drawing.Point(80, 176)
        Me.CheckBox135.Name = "CheckBox135"
        Me.CheckBox135.TabIndex = 30
        '
        'CheckBox134
        '
        Me.CheckBox134.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox134.Image = Nothing
        Me.CheckBox134.Location = New System.Drawing.Point(80, 152)
        Me.CheckBox134.Name = "CheckBox134"
        Me.CheckBox134.TabIndex = 29
        '
        'CheckBox133
        '
        Me.CheckBox133.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox133.Image = Nothing
        Me.CheckBox133.Location = New System.Drawing.Point(80, 128)
        Me.CheckBox133.Name = "CheckBox133"
        Me.CheckBox133.TabIndex = 28
        '
        'CheckBox132
        '
        Me.CheckBox132.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox132.Image = Nothing
        Me.CheckBox132.Location = New System.Drawing.Point(80, 104)
        Me.CheckBox132.Name = "CheckBox132"
        Me.CheckBox132.TabIndex = 27
        '
        'CheckBox131
        '
        Me.CheckBox131.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox131.Image = Nothing
        Me.CheckBox131.Location = New System.Drawing.Point(80, 80)
        Me.CheckBox131.Name = "CheckBox131"
        Me.CheckBox131.TabIndex = 26
        '
        'CheckBox130
        '
        Me.CheckBox130.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox130.Image = Nothing
        Me.CheckBox130.Location = New System.Drawing.Point(80, 56)
        Me.CheckBox130.Name = "CheckBox130"
        Me.CheckBox130.TabIndex = 25
        '
        'cmdSpreadClose
        '
        Me.cmdSpreadClose.BackColor = System.Drawing.Color.Transparent
        Me.cmdSpreadClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdSpreadClose.Image = Nothing
        Me.cmdSpreadClose.Location = New System.Drawing.Point(196, 8)
        Me.cmdSpreadClose.Name = "cmdSpreadClose"
        Me.cmdSpreadClose.Size = New System.Drawing.Size(16, 16)
        Me.cmdSpreadClose.TabIndex = 24
        Me.cmdSpreadClose.Text = "x"
        '
        'lblspd10
        '
        Me.lblspd10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblspd10.Location = New System.Drawing.Point(42, 272)
        Me.lblspd10.Name = "lblspd10"
        Me.lblspd10.Size = New System.Drawing.Size(40, 23)
        Me.lblspd10.TabIndex = 45
        Me.lblspd10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblspd9
        '
        Me.lblspd9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblspd9.Location = New System.Drawing.Point(42, 248)
        Me.lblspd9.Name = "lblspd9"
        Me.lblspd9.Size = New System.Drawing.Size(40, 23)
        Me.lblspd9.TabIndex = 44
        Me.lblspd9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblspd8
        '
        Me.lblspd8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblspd8.Location = New System.Drawing.Point(42, 224)
        Me.lblspd8.Name = "lblspd8"
        Me.lblspd8.Size = New System.Drawing.Size(40, 23)
        Me.lblspd8.TabIndex = 43
        Me.lblspd8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblspd7
        '
        Me.lblspd7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblspd7.Location = New System.Drawing.Point(42, 200)
        Me.lblspd7.Name = "lblspd7"
        Me.lblspd7.Size = New System.Drawing.Size(40, 23)
        Me.lblspd7.TabIndex = 42
        Me.lblspd7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblspd6
        '
        Me.lblspd6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblspd6.Location = New System.Drawing.Point(42, 176)
        Me.lblspd6.Name = "lblspd6"
        Me.lblspd6.Size = New System.Drawing.Size(40, 23)
        Me.lblspd6.TabIndex = 41
        Me.lblspd6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblspd5
        '
        Me.lblspd5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblspd5.Location = New System.Drawing.Point(42, 152)
        Me.lblspd5.Name = "lblspd5"
        Me.lblspd5.Size = New System.Drawing.Size(40, 23)
        Me.lblspd5.TabIndex = 40
        Me.lblspd5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblspd4
        '
        Me.lblspd4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblspd4.Location = New System.Drawing.Point(42, 128)
        Me.lblspd4.Name = "lblspd4"
        Me.lblspd4.Size = New System.Drawing.Size(40, 23)
        Me.lblspd4.TabIndex = 39
        Me.lblspd4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblspd3
        '
        Me.lblspd3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblspd3.Location = New System.Drawing.Point(42, 104)
        Me.lblspd3.Name = "lblspd3"
        Me.lblspd3.Size = New System.Drawing.Size(40, 23)
        Me.lblspd3.TabIndex = 38
        Me.lblspd3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblspd2
        '
        Me.lblspd2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblspd2.Location = New System.Drawing.Point(42, 80)
        Me.lblspd2.Name = "lblspd2"
        Me.lblspd2.Size = New System.Drawing.Size(40, 23)
        Me.lblspd2.TabIndex = 37
        Me.lblspd2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblspd1
        '
        Me.lblspd1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblspd1.Location = New System.Drawing.Point(42, 56)
        Me.lblspd1.Name = "lblspd1"
        Me.lblspd1.Size = New System.Drawing.Size(40, 23)
        Me.lblspd1.TabIndex = 35
        Me.lblspd1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbColumnFilter
        '
        Me.gbColumnFilter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gbColumnFilter.BorderWidth = 6
        Me.gbColumnFilter.ColorScheme = WindowsApplication1.EnmColorScheme.Purple
        Me.gbColumnFilter.Controls.Add(Me.cmdCGraph)
        Me.gbColumnFilter.Controls.Add(Me.CheckBox241)
        Me.gbColumnFilter.Controls.Add(Me.CheckBox230)
        Me.gbColumnFilter.Controls.Add(Me.CheckBox231)
        Me.gbColumnFilter.Controls.Add(Me.CheckBox250)
        Me.gbColumnFilter.Controls.Add(Me.CheckBox249)
        Me.gbColumnFilter.Controls.Add(Me.CheckBox248)
        Me.gbColumnFilter.Controls.Add(Me.CheckBox247)
        Me.gbColumnFilter.Controls.Add(Me.CheckBox246)
        Me.gbColumnFilter.Controls.Add(Me.CheckBox245)
        Me.gbColumnFilter.Controls.Add(Me.CheckBox244)
        Me.gbColumnFilter.Controls.Add(Me.CheckBox243)
        Me.gbColumnFilter.Controls.Add(Me.CheckBox242)
        Me.gbColumnFilter.Controls.Add(Me.CheckBox240)
        Me.gbColumnFilter.Controls.Add(Me.CheckBox239)
        Me.gbColumnFilter.Controls.Add(Me.CheckBox238)
        Me.gbColumnFilter.Controls.Add(Me.CheckBox237)
        Me.gbColumnFilter.Controls.Add(Me.CheckBox236)
        Me.gbColumnFilter.Controls.Add(Me.CheckBox235)
        Me.gbColumnFilter.Controls.Add(Me.CheckBox234)
        Me.gbColumnFilter.Controls.Add(Me.CheckBox233)
        Me.gbColumnFilter.Controls.Add(Me.CheckBox232)
        Me.gbColumnFilter.Controls.Add(Me.cmdColumnClose)
        Me.gbColumnFilter.Controls.Add(Me.cmdColumnFilter)
        Me.gbColumnFilter.Controls.Add(Me.CheckBox251)
        Me.gbColumnFilter.Controls.Add(Me.lblCF22)
        Me.gbColumnFilter.Controls.Add(Me.lblCF21)
        Me.gbColumnFilter.Controls.Add(Me.lblCF20)
        Me.gbColumnFilter.Controls.Add(Me.lblCF19)
        Me.gbColumnFilter.Controls.Add(Me.lblCF18)
        Me.gbColumnFilter.Controls.Add(Me.lblCF17)
        Me.gbColumnFilter.Controls.Add(Me.lblCF16)
        Me.gbColumnFilter.Controls.Add(Me.lblCF15)
        Me.gbColumnFilter.Controls.Add(Me.lblCF14)
        Me.gbColumnFilter.Controls.Add(Me.lblCF13)
        Me.gbColumnFilter.Controls.Add(Me.lblCF11)
        Me.gbColumnFilter.Controls.Add(Me.lblCF10)
        Me.gbColumnFilter.Controls.Add(Me.lblCF9)
        Me.gbColumnFilter.Controls.Add(Me.lblCF8)
        Me.gbColumnFilter.Controls.Add(Me.lblCF7)
        Me.gbColumnFilter.Controls.Add(Me.lblCF6)
        Me.gbColumnFilter.Controls.Add(Me.lblCF5)
        Me.gbColumnFilter.Controls.Add(Me.lblCF4)
        Me.gbColumnFilter.Controls.Add(Me.lblCF3)
        Me.gbColumnFilter.Controls.Add(Me.lblCF2)
        Me.gbColumnFilter.Controls.Add(Me.lblCF12)
        Me.gbColumnFilter.Controls.Add(Me.lblCF1)
        Me.gbColumnFilter.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbColumnFilter.Location = New System.Drawing.Point(6, 6)
        Me.gbColumnFilter.Name = "gbColumnFilter"
        Me.gbColumnFilter.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(121, Byte), Integer))
        Me.gbColumnFilter.Size = New System.Drawing.Size(222, 342)
        Me.gbColumnFilter.TabIndex = 385
        Me.gbColumnFilter.TabStop = False
        Me.gbColumnFilter.Text = "Column Filter"
        Me.gbColumnFilter.ToolbarWidth = 110
        '
        'cmdCGraph
        '
        Me.cmdCGraph.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdCGraph.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCGraph.Image = Nothing
        Me.cmdCGraph.Location = New System.Drawing.Point(36, 304)
        Me.cmdCGraph.Name = "cmdCGraph"
        Me.cmdCGraph.Size = New System.Drawing.Size(68, 20)
        Me.cmdCGraph.TabIndex = 384
        Me.cmdCGraph.Text = "Analyze"
        '
        'CheckBox241
        '
        Me.CheckBox241.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox241.Image = Nothing
        Me.CheckBox241.Location = New System.Drawing.Point(160, 32)
        Me.CheckBox241.Name = "CheckBox241"
        Me.CheckBox241.Size = New System.Drawing.Size(50, 24)
        Me.CheckBox241.TabIndex = 36
        Me.CheckBox241.Text = "111"
        '
        'CheckBox230
        '
        Me.CheckBox230.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox230.Image = Nothing
        Me.CheckBox230.Location = New System.Drawing.Point(48, 32)
        Me.CheckBox230.Name = "CheckBox230"
        Me.CheckBox230.Size = New System.Drawing.Size(74, 24)
        Me.CheckBox230.TabIndex = 25
        Me.CheckBox230.Text = "11111111"
        '
        'CheckBox231
        '
        Me.CheckBox231.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox231.Image = Nothing
        Me.CheckBox231.Location = New System.Drawing.Point(48, 56)
        Me.CheckBox231.Name = "CheckBox231"
        Me.CheckBox231.Size = New System.Drawing.Size(74, 24)
        Me.CheckBox231.TabIndex = 26
        Me.CheckBox231.Text = "2111111"
        '
        'CheckBox250
        '
        Me.CheckBox250.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox250.Image = Nothing
        Me.CheckBox250.Location = New System.Drawing.Point(160, 248)
        Me.CheckBox250.Name = "CheckBox250"
        Me.CheckBox250.Size = New System.Drawing.Size(50, 22)
        Me.CheckBox250.TabIndex = 45
        Me.CheckBox250.Text = "111"
        '
        'CheckBox249
        '
        Me.CheckBox249.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox249.Image = Nothing
        Me.CheckBox249.Location = New System.Drawing.Point(160, 224)
        Me.CheckBox249.Name = "CheckBox249"
        Me.CheckBox249.Size = New System.Drawing.Size(50, 22)
        Me.CheckBox249.TabIndex = 44
        Me.CheckBox249.Text = "111"
        '
        'CheckBox248
        '
        Me.CheckBox248.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox248.Image = Nothing
        Me.CheckBox248.Location = New System.Drawing.Point(160, 200)
        Me.CheckBox248.Name = "CheckBox248"
        Me.CheckBox248.Size = New System.Drawing.Size(50, 22)
        Me.CheckBox248.TabIndex = 43
        Me.CheckBox248.Text = "111"
        '
        'CheckBox247
        '
        Me.CheckBox247.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox247.Image = Nothing
        Me.CheckBox247.Location = New System.Drawing.Point(160, 176)
        Me.CheckBox247.Name = "CheckBox247"
        Me.CheckBox247.Size = New System.Drawing.Size(50, 22)
        Me.CheckBox247.TabIndex = 42
        Me.CheckBox247.Text = "111"
        '
        'CheckBox246
        '
        Me.CheckBox246.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox246.Image = Nothing
        Me.CheckBox246.Location = New System.Drawing.Point(160, 152)
        Me.CheckBox246.Name = "CheckBox246"
        Me.CheckBox246.Size = New System.Drawing.Size(50, 22)
        Me.CheckBox246.TabIndex = 41
        Me.CheckBox246.Text = "111"
        '
        'CheckBox245
        '
        Me.CheckBox245.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox245.Image = Nothing
        Me.CheckBox245.Location = New System.Drawing.Point(160, 128)
        Me.CheckBox245.Name = "CheckBox245"
        Me.CheckBox245.Size = New System.Drawing.Size(50, 22)
        Me.CheckBox245.TabIndex = 40
        Me.CheckBox245.Text = "111"
        '
        'CheckBox244
        '
        Me.CheckBox244.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox244.Image = Nothing
        Me.CheckBox244.Location = New System.Drawing.Point(160, 104)
        Me.CheckBox244.Name = "CheckBox244"
        Me.CheckBox244.Size = New System.Drawing.Size(50, 22)
        Me.CheckBox244.TabIndex = 39
        Me.CheckBox244.Text = "111"
        '
        'CheckBox243
        '
        Me.CheckBox243.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox243.Image = Nothing
        Me.CheckBox243.Location = New System.Drawing.Point(160, 80)
        Me.CheckBox243.Name = "CheckBox243"
        Me.CheckBox243.Size = New System.Drawing.Size(50, 22)
        Me.CheckBox243.TabIndex = 38
        Me.CheckBox243.Text = "111"
        '
        'CheckBox242
        '
        Me.CheckBox242.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox242.Image = Nothing
        Me.CheckBox242.Location = New System.Drawing.Point(160, 56)
        Me.CheckBox242.Name = "CheckBox242"
        Me.CheckBox242.Size = New System.Drawing.Size(50, 22)
        Me.CheckBox242.TabIndex = 37
        Me.CheckBox242.Text = "111"
        '
        'CheckBox240
        '
        Me.CheckBox240.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox240.Image = Nothing
        Me.CheckBox240.Location = New System.Drawing.Point(48, 272)
        Me.CheckBox240.Name = "CheckBox240"
        Me.CheckBox240.Size = New System.Drawing.Size(74, 24)
        Me.CheckBox240.TabIndex = 35
        Me.CheckBox240.Text = "332"
        '
        'CheckBox239
        '
        Me.CheckBox239.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox239.Image = Nothing
        Me.CheckBox239.Location = New System.Drawing.Point(48, 248)
        Me.CheckBox239.Name = "CheckBox239"
        Me.CheckBox239.Size = New System.Drawing.Size(74, 24)
        Me.CheckBox239.TabIndex = 34
        Me.CheckBox239.Text = "3311"
        '
        'CheckBox238
        '
        Me.CheckBox238.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox238.Image = Nothing
        Me.CheckBox238.Location = New System.Drawing.Point(48, 224)
        Me.CheckBox238.Name = "CheckBox238"
        Me.CheckBox238.Size = New System.Drawing.Size(74, 24)
        Me.CheckBox238.TabIndex = 33
        Me.CheckBox238.Text = "3311"
        '
        'CheckBox237
        '
        Me.CheckBox237.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox237.Image = Nothing
        Me.CheckBox237.Location = New System.Drawing.Point(48, 200)
        Me.CheckBox237.Name = "CheckBox237"
        Me.CheckBox237.Size = New System.Drawing.Size(74, 24)
        Me.CheckBox237.TabIndex = 32
        Me.CheckBox237.Text = "3221"
        '
        'CheckBox236
        '
        Me.CheckBox236.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox236.Image = Nothing
        Me.CheckBox236.Location = New System.Drawing.Point(48, 176)
        Me.CheckBox236.Name = "CheckBox236"
        Me.CheckBox236.Size = New System.Drawing.Size(74, 24)
        Me.CheckBox236.TabIndex = 31
        Me.CheckBox236.Text = "32111"
        '
        'CheckBox235
        '
        Me.CheckBox235.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox235.Image = Nothing
        Me.CheckBox235.Location = New System.Drawing.Point(48, 152)
        Me.CheckBox235.Name = "CheckBox235"
        Me.CheckBox235.Size = New System.Drawing.Size(74, 24)
        Me.CheckBox235.TabIndex = 30
        Me.CheckBox235.Text = "311111"
        '
        'CheckBox234
        '
        Me.CheckBox234.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox234.Image = Nothing
        Me.CheckBox234.Location = New System.Drawing.Point(48, 128)
        Me.CheckBox234.Name = "CheckBox234"
        Me.CheckBox234.Size = New System.Drawing.Size(74, 24)
        Me.CheckBox234.TabIndex = 29
        Me.CheckBox234.Text = "2222"
        '
        'CheckBox233
        '
        Me.CheckBox233.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox233.Image = Nothing
        Me.CheckBox233.Location = New System.Drawing.Point(48, 104)
        Me.CheckBox233.Name = "CheckBox233"
        Me.CheckBox233.Size = New System.Drawing.Size(74, 24)
        Me.CheckBox233.TabIndex = 28
        Me.CheckBox233.Text = "22211"
        '
        'CheckBox232
        '
        Me.CheckBox232.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox232.Image = Nothing
        Me.CheckBox232.Location = New System.Drawing.Point(48, 80)
        Me.CheckBox232.Name = "CheckBox232"
        Me.CheckBox232.Size = New System.Drawing.Size(74, 24)
        Me.CheckBox232.TabIndex = 27
        Me.CheckBox232.Text = "221111"
        '
        'cmdColumnClose
        '
        Me.cmdColumnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdColumnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdColumnClose.Image = Nothing
        Me.cmdColumnClose.Location = New System.Drawing.Point(196, 8)
        Me.cmdColumnClose.Name = "cmdColumnClose"
        Me.cmdColumnClose.Size = New System.Drawing.Size(16, 16)
        Me.cmdColumnClose.TabIndex = 24
        Me.cmdColumnClose.Text = "x"
        '
        'cmdColumnFilter
        '
        Me.cmdColumnFilter.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdColumnFilter.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdColumnFilter.Image = Nothing
        Me.cmdColumnFilter.Location = New System.Drawing.Point(120, 304)
        Me.cmdColumnFilter.Name = "cmdColumnFilter"
        Me.cmdColumnFilter.Size = New System.Drawing.Size(68, 20)
        Me.cmdColumnFilter.TabIndex = 23
        Me.cmdColumnFilter.Text = "Filter"
        '
        'CheckBox251
        '
        Me.CheckBox251.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox251.Image = Nothing
        Me.CheckBox251.Location = New System.Drawing.Point(160, 272)
        Me.CheckBox251.Name = "CheckBox251"
        Me.CheckBox251.Size = New System.Drawing.Size(50, 22)
        Me.CheckBox251.TabIndex = 360
        Me.CheckBox251.Text = "111"
        '
        'lblCF22
        '
        Me.lblCF22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCF22.Location = New System.Drawing.Point(128, 272)
        Me.lblCF22.Name = "lblCF22"
        Me.lblCF22.Size = New System.Drawing.Size(40, 23)
        Me.lblCF22.TabIndex = 383
        Me.lblCF22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCF21
        '
        Me.lblCF21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCF21.Location = New System.Drawing.Point(128, 248)
        Me.lblCF21.Name = "lblCF21"
        Me.lblCF21.Size = New System.Drawing.Size(40, 23)
        Me.lblCF21.TabIndex = 382
        Me.lblCF21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCF20
        '
        Me.lblCF20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCF20.Location = New System.Drawing.Point(128, 224)
        Me.lblCF20.Name = "lblCF20"
        Me.lblCF20.Size = New System.Drawing.Size(40, 23)
        Me.lblCF20.TabIndex = 381
        Me.lblCF20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCF19
        '
        Me.lblCF19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCF19.Location = New System.Drawing.Point(128, 200)
        Me.lblCF19.Name = "lblCF19"
        Me.lblCF19.Size = New System.Drawing.Size(40, 23)
        Me.lblCF19.TabIndex = 380
        Me.lblCF19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCF18
        '
        Me.lblCF18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCF18.Location = New System.Drawing.Point(128, 176)
        Me.lblCF18.Name = "lblCF18"
        Me.lblCF18.Size = New System.Drawing.Size(40, 23)
        Me.lblCF18.TabIndex = 379
        Me.lblCF18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCF17
        '
        Me.lblCF17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCF17.Location = New System.Drawing.Point(128, 152)
        Me.lblCF17.Name = "lblCF17"
        Me.lblCF17.Size = New System.Drawing.Size(40, 23)
        Me.lblCF17.TabIndex = 378
        Me.lblCF17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCF16
        '
        Me.lblCF16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCF16.Location = New System.Drawing.Point(128, 128)
        Me.lblCF16.Name = "lblCF16"
        Me.lblCF16.Size = New System.Drawing.Size(40, 23)
        Me.lblCF16.TabIndex = 377
        Me.lblCF16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCF15
        '
        Me.lblCF15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCF15.Location = New System.Drawing.Point(128, 104)
        Me.lblCF15.Name = "lblCF15"
        Me.lblCF15.Size = New System.Drawing.Size(40, 23)
        Me.lblCF15.TabIndex = 376
        Me.lblCF15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCF14
        '
        Me.lblCF14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCF14.Location = New System.Drawing.Point(128, 80)
        Me.lblCF14.Name = "lblCF14"
        Me.lblCF14.Size = New System.Drawing.Size(40, 23)
        Me.lblCF14.TabIndex = 375
        Me.lblCF14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCF13
        '
        Me.lblCF13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCF13.Location = New System.Drawing.Point(128, 56)
        Me.lblCF13.Name = "lblCF13"
        Me.lblCF13.Size = New System.Drawing.Size(40, 23)
        Me.lblCF13.TabIndex = 374
        Me.lblCF13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCF11
        '
        Me.lblCF11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCF11.Location = New System.Drawing.Point(16, 272)
        Me.lblCF11.Name = "lblCF11"
        Me.lblCF11.Size = New System.Drawing.Size(40, 23)
        Me.lblCF11.TabIndex = 373
        Me.lblCF11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCF10
        '
        Me.lblCF10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCF10.Location = New System.Drawing.Point(16, 248)
        Me.lblCF10.Name = "lblCF10"
        Me.lblCF10.Size = New System.Drawing.Size(40, 23)
        Me.lblCF10.TabIndex = 372
        Me.lblCF10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCF9
        '
        Me.lblCF9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCF9.Location = New System.Drawing.Point(16, 224)
        Me.lblCF9.Name = "lblCF9"
        Me.lblCF9.Size = New System.Drawing.Size(40, 23)
        Me.lblCF9.TabIndex = 371
        Me.lblCF9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCF8
        '
        Me.lblCF8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCF8.Location = New System.Drawing.Point(16, 200)
        Me.lblCF8.Name = "lblCF8"
        Me.lblCF8.Size = New System.Drawing.Size(40, 23)
        Me.lblCF8.TabIndex = 370
        Me.lblCF8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCF7
        '
        Me.lblCF7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCF7.Location = New System.Drawing.Point(16, 176)
        Me.lblCF7.Name = "lblCF7"
        Me.lblCF7.Size = New System.Drawing.Size(40, 23)
        Me.lblCF7.TabIndex = 369
        Me.lblCF7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCF6
        '
        Me.lblCF6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCF6.Location = New System.Drawing.Point(16, 152)
        Me.lblCF6.Name = "lblCF6"
        Me.lblCF6.Size = New System.Drawing.Size(40, 23)
        Me.lblCF6.TabIndex = 368
        Me.lblCF6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCF5
        '
        Me.lblCF5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCF5.Location = New System.Drawing.Point(16, 128)
        Me.lblCF5.Name = "lblCF5"
        Me.lblCF5.Size = New System.Drawing.Size(40, 23)
        Me.lblCF5.TabIndex = 367
        Me.lblCF5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCF4
        '
        Me.lblCF4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCF4.Location = New System.Drawing.Point(16, 104)
        Me.lblCF4.Name = "lblCF4"
        Me.lblCF4.Size = New System.Drawing.Size(40, 23)
        Me.lblCF4.TabIndex = 366
        Me.lblCF4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCF3
        '
        Me.lblCF3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCF3.Location = New System.Drawing.Point(16, 80)
        Me.lblCF3.Name = "lblCF3"
        Me.lblCF3.Size = New System.Drawing.Size(40, 23)
        Me.lblCF3.TabIndex = 365
        Me.lblCF3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCF2
        '
        Me.lblCF2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCF2.Location = New System.Drawing.Point(16, 56)
        Me.lblCF2.Name = "lblCF2"
        Me.lblCF2.Size = New System.Drawing.Size(40, 23)
        Me.lblCF2.TabIndex = 364
        Me.lblCF2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCF12
        '
        Me.lblCF12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCF12.Location = New System.Drawing.Point(128, 32)
        Me.lblCF12.Name = "lblCF12"
        Me.lblCF12.Size = New System.Drawing.Size(40, 23)
        Me.lblCF12.TabIndex = 363
        Me.lblCF12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCF1
        '
        Me.lblCF1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCF1.Location = New System.Drawing.Point(16, 32)
        Me.lblCF1.Name = "lblCF1"
        Me.lblCF1.Size = New System.Drawing.Size(40, 23)
        Me.lblCF1.TabIndex = 362
        Me.lblCF1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbFavoriteNumber
        '
        Me.gbFavoriteNumber.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gbFavoriteNumber.BorderWidth = 6
        Me.gbFavoriteNumber.ColorScheme = WindowsApplication1.EnmColorScheme.Purple
        Me.gbFavoriteNumber.Controls.Add(Me.ComboBox6)
        Me.gbFavoriteNumber.Controls.Add(Me.ComboBox5)
        Me.gbFavoriteNumber.Controls.Add(Me.ComboBox4)
        Me.gbFavoriteNumber.Controls.Add(Me.Label74)
        Me.gbFavoriteNumber.Controls.Add(Me.cmdCloseFavorite)
        Me.gbFavoriteNumber.Controls.Add(Me.cmdFilterFavorite)
        Me.gbFavoriteNumber.Controls.Add(Me.lblfnf3)
        Me.gbFavoriteNumber.Controls.Add(Me.lblfnf2)
        Me.gbFavoriteNumber.Controls.Add(Me.lblfnf1)
        Me.gbFavoriteNumber.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

    End Sub
#End Region
End Class
