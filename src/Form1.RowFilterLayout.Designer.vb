Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'Label1
        '
        Me.Label1.Size = New System.Drawing.Size(119, 30)
        Me.Label1.TabIndex = 324
        Me.Label1.Text = "Numbers Drawn"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.ShadowLength = 4
        Me.Label2.Size = New System.Drawing.Size(119, 30)
        Me.Label2.TabIndex = 325
        Me.Label2.Text = "Total Numbers"
        '
        'Label99
        '
        Me.Label99.Location = New System.Drawing.Point(113, 10)
        Me.Label99.Name = "Label99"
        Me.Label99.ShadowLength = 4
        Me.Label99.Size = New System.Drawing.Size(100, 54)
        Me.Label99.TabIndex = 328
        '
        'gbRowFilter
        '
        Me.gbRowFilter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gbRowFilter.BorderWidth = 6
        Me.gbRowFilter.ColorScheme = WindowsApplication1.EnmColorScheme.Purple
        Me.gbRowFilter.Controls.Add(Me.cmdRowG)
        Me.gbRowFilter.Controls.Add(Me.cmdRowClose)
        Me.gbRowFilter.Controls.Add(Me.cmdRowFilter)
        Me.gbRowFilter.Controls.Add(Me.CheckBox203)
        Me.gbRowFilter.Controls.Add(Me.CheckBox204)
        Me.gbRowFilter.Controls.Add(Me.CheckBox205)
        Me.gbRowFilter.Controls.Add(Me.CheckBox207)
        Me.gbRowFilter.Controls.Add(Me.CheckBox209)
        Me.gbRowFilter.Controls.Add(Me.CheckBox210)
        Me.gbRowFilter.Controls.Add(Me.CheckBox212)
        Me.gbRowFilter.Controls.Add(Me.CheckBox213)
        Me.gbRowFilter.Controls.Add(Me.CheckBox214)
        Me.gbRowFilter.Controls.Add(Me.CheckBox215)
        Me.gbRowFilter.Controls.Add(Me.CheckBox216)
        Me.gbRowFilter.Controls.Add(Me.CheckBox217)
        Me.gbRowFilter.Controls.Add(Me.CheckBox218)
        Me.gbRowFilter.Controls.Add(Me.CheckBox219)
        Me.gbRowFilter.Controls.Add(Me.CheckBox220)
        Me.gbRowFilter.Controls.Add(Me.CheckBox201)
        Me.gbRowFilter.Controls.Add(Me.CheckBox200)
        Me.gbRowFilter.Controls.Add(Me.CheckBox211)
        Me.gbRowFilter.Controls.Add(Me.CheckBox202)
        Me.gbRowFilter.Controls.Add(Me.CheckBox208)
        Me.gbRowFilter.Controls.Add(Me.CheckBox206)
        Me.gbRowFilter.Controls.Add(Me.CheckBox221)
        Me.gbRowFilter.Controls.Add(Me.lblRF22)
        Me.gbRowFilter.Controls.Add(Me.lblRF21)
        Me.gbRowFilter.Controls.Add(Me.lblRF20)
        Me.gbRowFilter.Controls.Add(Me.lblRF19)
        Me.gbRowFilter.Controls.Add(Me.lblRF18)
        Me.gbRowFilter.Controls.Add(Me.lblRF17)
        Me.gbRowFilter.Controls.Add(Me.lblRF16)
        Me.gbRowFilter.Controls.Add(Me.lblRF15)
        Me.gbRowFilter.Controls.Add(Me.lblRF14)
        Me.gbRowFilter.Controls.Add(Me.lblRF13)
        Me.gbRowFilter.Controls.Add(Me.lblRF11)
        Me.gbRowFilter.Controls.Add(Me.lblRF10)
        Me.gbRowFilter.Controls.Add(Me.lblRF9)
        Me.gbRowFilter.Controls.Add(Me.lblRF8)
        Me.gbRowFilter.Controls.Add(Me.lblRF7)
        Me.gbRowFilter.Controls.Add(Me.lblRF6)
        Me.gbRowFilter.Controls.Add(Me.lblRF5)
        Me.gbRowFilter.Controls.Add(Me.lblRF4)
        Me.gbRowFilter.Controls.Add(Me.lblRF3)
        Me.gbRowFilter.Controls.Add(Me.lblRF2)
        Me.gbRowFilter.Controls.Add(Me.lblRF12)
        Me.gbRowFilter.Controls.Add(Me.lblRF1)
        Me.gbRowFilter.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbRowFilter.Location = New System.Drawing.Point(6, 6)
        Me.gbRowFilter.Name = "gbRowFilter"
        Me.gbRowFilter.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(121, Byte), Integer))
        Me.gbRowFilter.Size = New System.Drawing.Size(222, 342)
        Me.gbRowFilter.TabIndex = 384
        Me.gbRowFilter.TabStop = False
        Me.gbRowFilter.Text = "Row Filter"
        Me.gbRowFilter.ToolbarWidth = 110
        '
        'cmdRowG
        '
        Me.cmdRowG.BackColor = System.Drawing.Color.Transparent
        Me.cmdRowG.Image = Nothing
        Me.cmdRowG.Location = New System.Drawing.Point(36, 304)
        Me.cmdRowG.Name = "cmdRowG"
        Me.cmdRowG.Size = New System.Drawing.Size(68, 20)
        Me.cmdRowG.TabIndex = 384
        Me.cmdRowG.Text = "Analyze"
        '
        'cmdRowClose
        '
        Me.cmdRowClose.BackColor = System.Drawing.Color.Transparent
        Me.cmdRowClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdRowClose.Image = Nothing
        Me.cmdRowClose.Location = New System.Drawing.Point(196, 8)
        Me.cmdRowClose.Name = "cmdRowClose"
        Me.cmdRowClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRowClose.Size = New System.Drawing.Size(16, 16)
        Me.cmdRowClose.TabIndex = 24
        Me.cmdRowClose.Text = "x"
        '
        'cmdRowFilter
        '
        Me.cmdRowFilter.BackColor = System.Drawing.Color.Transparent
        Me.cmdRowFilter.Image = Nothing
        Me.cmdRowFilter.Location = New System.Drawing.Point(120, 304)
        Me.cmdRowFilter.Name = "cmdRowFilter"
        Me.cmdRowFilter.Size = New System.Drawing.Size(68, 20)
        Me.cmdRowFilter.TabIndex = 23
        Me.cmdRowFilter.Text = "Filter"
        '
        'CheckBox203
        '
        Me.CheckBox203.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox203.Image = Nothing
        Me.CheckBox203.Location = New System.Drawing.Point(48, 104)
        Me.CheckBox203.Name = "CheckBox203"
        Me.CheckBox203.Size = New System.Drawing.Size(74, 24)
        Me.CheckBox203.TabIndex = 28
        Me.CheckBox203.Text = "22211"
        '
        'CheckBox204
        '
        Me.CheckBox204.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox204.Image = Nothing
        Me.CheckBox204.Location = New System.Drawing.Point(48, 128)
        Me.CheckBox204.Name = "CheckBox204"
        Me.CheckBox204.Size = New System.Drawing.Size(74, 24)
        Me.CheckBox204.TabIndex = 29
        Me.CheckBox204.Text = "2222"
        '
        'CheckBox205
        '
        Me.CheckBox205.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox205.Image = Nothing
        Me.CheckBox205.Location = New System.Drawing.Point(48, 152)
        Me.CheckBox205.Name = "CheckBox205"
        Me.CheckBox205.Size = New System.Drawing.Size(74, 24)
        Me.CheckBox205.TabIndex = 30
        Me.CheckBox205.Text = "311111"
        '
        'CheckBox207
        '
        Me.CheckBox207.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox207.Image = Nothing
        Me.CheckBox207.Location = New System.Drawing.Point(48, 200)
        Me.CheckBox207.Name = "CheckBox207"
        Me.CheckBox207.Size = New System.Drawing.Size(74, 24)
        Me.CheckBox207.TabIndex = 32
        Me.CheckBox207.Text = "3221"
        '
        'CheckBox209
        '
        Me.CheckBox209.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox209.Image = Nothing
        Me.CheckBox209.Location = New System.Drawing.Point(48, 248)
        Me.CheckBox209.Name = "CheckBox209"
        Me.CheckBox209.Size = New System.Drawing.Size(74, 24)
        Me.CheckBox209.TabIndex = 34
        Me.CheckBox209.Text = "3311"
        '
        'CheckBox210
        '
        Me.CheckBox210.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox210.Image = Nothing
        Me.CheckBox210.Location = New System.Drawing.Point(48, 272)
        Me.CheckBox210.Name = "CheckBox210"
        Me.CheckBox210.Size = New System.Drawing.Size(74, 24)
        Me.CheckBox210.TabIndex = 35
        Me.CheckBox210.Text = "332"
        '
        'CheckBox212
        '
        Me.CheckBox212.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox212.Image = Nothing
        Me.CheckBox212.Location = New System.Drawing.Point(160, 56)
        Me.CheckBox212.Name = "CheckBox212"
        Me.CheckBox212.Size = New System.Drawing.Size(50, 22)
        Me.CheckBox212.TabIndex = 37
        Me.CheckBox212.Text = "111"
        '
        'CheckBox213
        '
        Me.CheckBox213.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox213.Image = Nothing
        Me.CheckBox213.Location = New System.Drawing.Point(160, 80)
        Me.CheckBox213.Name = "CheckBox213"
        Me.CheckBox213.Size = New System.Drawing.Size(50, 22)
        Me.CheckBox213.TabIndex = 38
        Me.CheckBox213.Text = "111"
        '
        'CheckBox214
        '
        Me.CheckBox214.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox214.Image = Nothing
        Me.CheckBox214.Location = New System.Drawing.Point(160, 104)
        Me.CheckBox214.Name = "CheckBox214"
        Me.CheckBox214.Size = New System.Drawing.Size(50, 22)
        Me.CheckBox214.TabIndex = 39
        Me.CheckBox214.Text = "111"
        '
        'CheckBox215
        '
        Me.CheckBox215.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox215.Image = Nothing
        Me.CheckBox215.Location = New System.Drawing.Point(160, 128)
        Me.CheckBox215.Name = "CheckBox215"
        Me.CheckBox215.Size = New System.Drawing.Size(50, 22)
        Me.CheckBox215.TabIndex = 40
        Me.CheckBox215.Text = "111"
        '
        'CheckBox216
        '
        Me.CheckBox216.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox216.Image = Nothing
        Me.CheckBox216.Location = New System.Drawing.Point(160, 152)
        Me.CheckBox216.Name = "CheckBox216"
        Me.CheckBox216.Size = New System.Drawing.Size(50, 22)
        Me.CheckBox216.TabIndex = 41
        Me.CheckBox216.Text = "111"
        '
        'CheckBox217
        '
        Me.CheckBox217.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox217.Image = Nothing
        Me.CheckBox217.Location = New System.Drawing.Point(160, 176)
        Me.CheckBox217.Name = "CheckBox217"
        Me.CheckBox217.Size = New System.Drawing.Size(50, 22)
        Me.CheckBox217.TabIndex = 42
        Me.CheckBox217.Text = "111"
        '
        'CheckBox218
        '
        Me.CheckBox218.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox218.Image = Nothing
        Me.CheckBox218.Location = New System.Drawing.Point(160, 200)
        Me.CheckBox218.Name = "CheckBox218"
        Me.CheckBox218.Size = New System.Drawing.Size(50, 22)
        Me.CheckBox218.TabIndex = 43
        Me.CheckBox218.Text = "111"
        '
        'CheckBox219
        '
        Me.CheckBox219.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox219.Image = Nothing
        Me.CheckBox219.Location = New System.Drawing.Point(160, 224)
        Me.CheckBox219.Name = "CheckBox219"
        Me.CheckBox219.Size = New System.Drawing.Size(50, 22)
        Me.CheckBox219.TabIndex = 44
        Me.CheckBox219.Text = "111"
        '
        'CheckBox220
        '
        Me.CheckBox220.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox220.Image = Nothing
        Me.CheckBox220.Location = New System.Drawing.Point(160, 248)
        Me.CheckBox220.Name = "CheckBox220"
        Me.CheckBox220.Size = New System.Drawing.Size(50, 22)
        Me.CheckBox220.TabIndex = 45
        Me.CheckBox220.Text = "111"
        '
        'CheckBox201
        '
        Me.CheckBox201.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox201.Image = Nothing
        Me.CheckBox201.Location = New System.Drawing.Point(48, 56)
        Me.CheckBox201.Name = "CheckBox201"
        Me.CheckBox201.Size = New System.Drawing.Size(74, 24)
        Me.CheckBox201.TabIndex = 26
        Me.CheckBox201.Text = "2111111"
        '
        'CheckBox200
        '
        Me.CheckBox200.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox200.Image = Nothing
        Me.CheckBox200.Location = New System.Drawing.Point(48, 32)
        Me.CheckBox200.Name = "CheckBox200"
        Me.CheckBox200.Size = New System.Drawing.Size(74, 24)
        Me.CheckBox200.TabIndex = 25
        Me.CheckBox200.Text = "11111111"
        '
        'CheckBox211
        '
        Me.CheckBox211.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox211.Image = Nothing
        Me.CheckBox211.Location = New System.Drawing.Point(160, 32)
        Me.CheckBox211.Name = "CheckBox211"
        Me.CheckBox211.Size = New System.Drawing.Size(50, 24)
        Me.CheckBox211.TabIndex = 36
        Me.CheckBox211.Text = "111"
        '
        'CheckBox202
        '
        Me.CheckBox202.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox202.Image = Nothing
        Me.CheckBox202.Location = New System.Drawing.Point(48, 80)
        Me.CheckBox202.Name = "CheckBox202"
        Me.CheckBox202.Size = New System.Drawing.Size(74, 24)
        Me.CheckBox202.TabIndex = 27
        Me.CheckBox202.Text = "221111"
        '
        'CheckBox208
        '
        Me.CheckBox208.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox208.Image = Nothing
        Me.CheckBox208.Location = New System.Drawing.Point(48, 224)
        Me.CheckBox208.Name = "CheckBox208"
        Me.CheckBox208.Size = New System.Drawing.Size(74, 24)
        Me.CheckBox208.TabIndex = 33
        Me.CheckBox208.Text = "3311"
        '
        'CheckBox206
        '
        Me.CheckBox206.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox206.Image = Nothing
        Me.CheckBox206.Location = New System.Drawing.Point(48, 176)
        Me.CheckBox206.Name = "CheckBox206"
        Me.CheckBox206.Size = New System.Drawing.Size(74, 24)
        Me.CheckBox206.TabIndex = 31
        Me.CheckBox206.Text = "32111"
        '
        'CheckBox221
        '
        Me.CheckBox221.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox221.Image = Nothing
        Me.CheckBox221.Location = New System.Drawing.Point(160, 272)
        Me.CheckBox221.Name = "CheckBox221"
        Me.CheckBox221.Size = New System.Drawing.Size(50, 22)
        Me.CheckBox221.TabIndex = 360
        Me.CheckBox221.Text = "111"
        '
        'lblRF22
        '
        Me.lblRF22.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRF22.Location = New System.Drawing.Point(128, 272)
        Me.lblRF22.Name = "lblRF22"
        Me.lblRF22.Size = New System.Drawing.Size(40, 23)
        Me.lblRF22.TabIndex = 383
        Me.lblRF22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRF21
        '
        Me.lblRF21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRF21.Location = New System.Drawing.Point(128, 248)
        Me.lblRF21.Name = "lblRF21"
        Me.lblRF21.Size = New System.Drawing.Size(40, 23)
        Me.lblRF21.TabIndex = 382
        Me.lblRF21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRF20
        '
        Me.lblRF20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRF20.Location = New System.Drawing.Point(128, 224)
        Me.lblRF20.Name = "lblRF20"
        Me.lblRF20.Size = New System.Drawing.Size(40, 23)
        Me.lblRF20.TabIndex = 381
        Me.lblRF20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRF19
        '
        Me.lblRF19.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRF19.Location = New System.Drawing.Point(128, 200)
        Me.lblRF19.Name = "lblRF19"
        Me.lblRF19.Size = New System.Drawing.Size(40, 23)
        Me.lblRF19.TabIndex = 380
        Me.lblRF19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRF18
        '
        Me.lblRF18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRF18.Location = New System.Drawing.Point(128, 176)
        Me.lblRF18.Name = "lblRF18"
        Me.lblRF18.Size = New System.Drawing.Size(40, 23)
        Me.lblRF18.TabIndex = 379
        Me.lblRF18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRF17
        '
        Me.lblRF17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRF17.Location = New System.Drawing.Point(128, 152)
        Me.lblRF17.Name = "lblRF17"
        Me.lblRF17.Size = New System.Drawing.Size(40, 23)
        Me.lblRF17.TabIndex = 378
        Me.lblRF17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRF16
        '
        Me.lblRF16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRF16.Location = New System.Drawing.Point(128, 128)
        Me.lblRF16.Name = "lblRF16"
        Me.lblRF16.Size = New System.Drawing.Size(40, 23)
        Me.lblRF16.TabIndex = 377
        Me.lblRF16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRF15
        '
        Me.lblRF15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRF15.Location = New System.Drawing.Point(128, 104)
        Me.lblRF15.Name = "lblRF15"
        Me.lblRF15.Size = New System.Drawing.Size(40, 23)
        Me.lblRF15.TabIndex = 376
        Me.lblRF15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRF14
        '
        Me.lblRF14.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRF14.Location = New System.Drawing.Point(128, 80)
        Me.lblRF14.Name = "lblRF14"
        Me.lblRF14.Size = New System.Drawing.Size(40, 23)
        Me.lblRF14.TabIndex = 375
        Me.lblRF14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRF13
        '
        Me.lblRF13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRF13.Location = New System.Drawing.Point(128, 56)
        Me.lblRF13.Name = "lblRF13"
        Me.lblRF13.Size = New System.Drawing.Size(40, 23)
        Me.lblRF13.TabIndex = 374
        Me.lblRF13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRF11
        '
        Me.lblRF11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRF11.Location = New System.Drawing.Point(16, 272)
        Me.lblRF11.Name = "lblRF11"
        Me.lblRF11.Size = New System.Drawing.Size(40, 23)
        Me.lblRF11.TabIndex = 373
        Me.lblRF11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRF10
        '
        Me.lblRF10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRF10.Location = New System.Drawing.Point(16, 248)
        Me.lblRF10.Name = "lblRF10"
        Me.lblRF10.Size = New System.Drawing.Size(40, 23)
        Me.lblRF10.TabIndex = 372
        Me.lblRF10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRF9
        '
        Me.lblRF9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRF9.Location = New System.Drawing.Point(16, 224)
        Me.lblRF9.Name = "lblRF9"
        Me.lblRF9.Size = New System.Drawing.Size(40, 23)
        Me.lblRF9.TabIndex = 371
        Me.lblRF9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRF8
        '
        Me.lblRF8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRF8.Location = New System.Drawing.Point(16, 200)
        Me.lblRF8.Name = "lblRF8"
        Me.lblRF8.Size = New System.Drawing.Size(40, 23)
        Me.lblRF8.TabIndex = 370
        Me.lblRF8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRF7
        '
        Me.lblRF7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRF7.Location = New System.Drawing.Point(16, 176)
        Me.lblRF7.Name = "lblRF7"
        Me.lblRF7.Size = New System.Drawing.Size(40, 23)
        Me.lblRF7.TabIndex = 369
        Me.lblRF7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRF6
        '
        Me.lblRF6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRF6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRF6.Location = New System.Drawing.Point(16, 152)
        Me.lblRF6.Name = "lblRF6"
        Me.lblRF6.Size = New System.Drawing.Size(40, 23)
        Me.lblRF6.TabIndex = 368
        Me.lblRF6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRF5
        '
        Me.lblRF5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRF5.Location = New System.Drawing.Point(16, 128)
        Me.lblRF5.Name = "lblRF5"
        Me.lblRF5.Size = New System.Drawing.Size(40, 23)
        Me.lblRF5.TabIndex = 367
        Me.lblRF5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRF4
        '
        Me.lblRF4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRF4.Location = New System.Drawing.Point(16, 104)
        Me.lblRF4.Name = "lblRF4"
        Me.lblRF4.Size = New System.Drawing.Size(40, 23)
        Me.lblRF4.TabIndex = 366
        Me.lblRF4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRF3
        '
        Me.lblRF3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRF3.Location = New System.Drawing.Point(16, 80)
        Me.lblRF3.Name = "lblRF3"
        Me.lblRF3.Size = New System.Drawing.Size(40, 23)
        Me.lblRF3.TabIndex = 365
        Me.lblRF3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRF2
        '
        Me.lblRF2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRF2.Location = New System.Drawing.Point(16, 56)
        Me.lblRF2.Name = "lblRF2"
        Me.lblRF2.Size = New System.Drawing.Size(40, 23)
        Me.lblRF2.TabIndex = 364
        Me.lblRF2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRF12
        '
        Me.lblRF12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRF12.Location = New System.Drawing.Point(128, 32)
        Me.lblRF12.Name = "lblRF12"
        Me.lblRF12.Size = New System.Drawing.Size(40, 23)
        Me.lblRF12.TabIndex = 363
        Me.lblRF12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRF1
        '
        Me.lblRF1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblRF1.Location = New System.Drawing.Point(16, 32)
        Me.lblRF1.Name = "lblRF1"
        Me.lblRF1.Size = New System.Drawing.Size(40, 23)
        Me.lblRF1.TabIndex = 362
        Me.lblRF1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox2.BackGroundGradientBottomColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.GroupBox2.BackGroundGradientTopColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox2.BorderWidth = 6
        Me.GroupBox2.ColorScheme = WindowsApplication1.EnmColorScheme.Purple
        Me.GroupBox2.Controls.Add(Me.CheckBox79)
        Me.GroupBox2.Controls.Add(Me.CheckBox78)
        Me.GroupBox2.Controls.Add(Me.CheckBox77)
        Me.GroupBox2.Controls.Add(Me.CheckBox76)
        Me.GroupBox2.Controls.Add(Me.CheckBox75)
        Me.GroupBox2.Controls.Add(Me.CheckBox74)
        Me.GroupBox2.Controls.Add(Me.CheckBox73)
        Me.GroupBox2.Controls.Add(Me.CheckBox72)
        Me.GroupBox2.Controls.Add(Me.CheckBox71)
        Me.GroupBox2.Controls.Add(Me.CheckBox70)
        Me.GroupBox2.Controls.Add(Me.CheckBox69)
        Me.GroupBox2.Controls.Add(Me.CheckBox68)
        Me.GroupBox2.Controls.Add(Me.CheckBox67)
        Me.GroupBox2.Controls.Add(Me.CheckBox66)
        Me.GroupBox2.Controls.Add(Me.CheckBox65)
        Me.GroupBox2.Controls.Add(Me.CheckBox64)
        Me.GroupBox2.Controls.Add(Me.CheckBox63)
        Me.GroupBox2.Controls.Add(Me.CheckBox62)
        Me.GroupBox2.Controls.Add(Me.CheckBox61)
        Me.GroupBox2.Controls.Add(Me.CheckBox60)
        Me.GroupBox2.Controls.Add(Me.CheckBox59)
        Me.GroupBox2.Controls.Add(Me.CheckBox58)
        Me.GroupBox2.Controls.Add(Me.CheckBox57)
        Me.GroupBox2.Controls.Add(Me.CheckBox56)
        Me.GroupBox2.Controls.Add(Me.CheckBox55)
        Me.GroupBox2.Controls.Add(Me.CheckBox54)
        Me.GroupBox2.Controls.Add(Me.CheckBox53)
        Me.GroupBox2.Controls.Add(Me.CheckBox52)
        Me.GroupBox2.Controls.Add(Me.CheckBox51)
        Me.GroupBox2.Controls.Add(Me.CheckBox50)
        Me.GroupBox2.Controls.Add(Me.CheckBox49)
        Me.GroupBox2.Controls.Add(Me.CheckBox48)
        Me.GroupBox2.Controls.Add(Me.CheckBox47)
        Me.GroupBox2.Controls.Add(Me.CheckBox46)
        Me.GroupBox2.Controls.Add(Me.CheckBox45)
        Me.GroupBox2.Controls.Add(Me.CheckBox44)
        Me.GroupBox2.Controls.Add(Me.CheckBox43)
        Me.GroupBox2.Controls.Add(Me.CheckBox42)
        Me.GroupBox2.Controls.Add(Me.CheckBox41)
        Me.GroupBox2.Controls.Add(Me.CheckBox40)
        Me.GroupBox2.Controls.Add(Me.CheckBox39)
        Me.GroupBox2.Controls.Add(Me.CheckBox38)
        Me.GroupBox2.Controls.Add(Me.CheckBox37)
        Me.GroupBox2.Controls.Add(Me.CheckBox36)
        Me.GroupBox2.Controls.Add(Me.CheckBox35)
        Me.GroupBox2.Controls.Add(Me.CheckBox34)
        Me.GroupBox2.Controls.Add(Me.CheckBox33)
        Me.GroupBox2.Controls.Add(Me.CheckBox32)
        Me.GroupBox2.Controls.Add(Me.CheckBox31)
        Me.GroupBox2.Controls.Add(Me.CheckBox30)
        Me.GroupBox2.Controls.Add(Me.CheckBox29)
        Me.GroupBox2.Controls.Add(Me.CheckBox28)
        Me.GroupBox2.Controls.Add(Me.CheckBox27)
        Me.GroupBox2.Controls.Add(Me.CheckBox26)
        Me.GroupBox2.Controls.Add(Me.CheckBox25)
        Me.GroupBox2.Controls.Add(Me.CheckBox24)
        Me.GroupBox2.Controls.Add(Me.CheckBox23)
        Me.GroupBox2.Controls.Add(Me.CheckBox22)
        Me.GroupBox2.Controls.Add(Me.CheckBox21)
        Me.GroupBox2.Controls.Add(Me.CheckBox20)
        Me.GroupBox2.Controls.Add(Me.CheckBox19)
        Me.GroupBox2.Controls.Add(Me.CheckBox18)
        Me.GroupBox2.Controls.Add(Me.CheckBox17)
        Me.GroupBox2.Controls.Add(Me.CheckBox16)
        Me.GroupBox2.Controls.Add(Me.CheckBox15)
        Me.GroupBox2.Controls.Add(Me.CheckBox14)
        Me.GroupBox2.Controls.Add(Me.CheckBox13)
        Me.GroupBox2.Controls.Add(Me.CheckBox12)
        Me.GroupBox2.Controls.Add(Me.CheckBox11)
        Me.GroupBox2.Controls.Add(Me.CheckBox10)
        Me.GroupBox2.Controls.Add(Me.CheckBox9)
        Me.GroupBox2.Controls.Add(Me.CheckBox8)
        Me.GroupBox2.Controls.Add(Me.CheckBox7)
        Me.GroupBox2.Controls.Add(Me.CheckBox6)
        Me.GroupBox2.Controls.Add(Me.CheckBox5)
        Me.GroupBox2.Controls.Add(Me.CheckBox4)
        Me.GroupBox2.Controls.Add(Me.CheckBox3)
        Me.GroupBox2.Controls.Add(Me.CheckBox2)
        Me.GroupBox2.Controls.Add(Me.CheckBox1)
        Me.GroupBox2.Controls.Add(Me.cmdAdd1Number)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.GradientBottomColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.GroupBox2.GradientTopColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(6, 76)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(222, 272)
        Me.GroupBox2.TabIndex = 326
        Me.GroupBox2.TabStop = False
        '
        'CheckBox79
        '
        Me.CheckBox79.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox79.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.CheckBox79.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox79.Location = New System.Drawing.Point(183, 232)
        Me.CheckBox79.Name = "CheckBox79"
        Me.CheckBox79.Size = New System.Drawing.Size(26, 26)
        Me.CheckBox79.TabIndex = 398
        Me.CheckBox79.Text = "79"
        Me.CheckBox79.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox78
        '
        Me.CheckBox78.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox78.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.CheckBox78.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox78.Location = New System.Drawing.Point(183, 208)
        Me.CheckBox78.Name = "CheckBox78"
        Me.CheckBox78.Size = New System.Drawing.Size(26, 26)
        Me.CheckBox78.TabIndex = 397
        Me.CheckBox78.Text = "78"
        Me.CheckBox78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox77
        '
        Me.CheckBox77.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox77.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.CheckBox77.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox77.Location = New System.Drawing.Point(183, 184)
        Me.CheckBox77.Name = "CheckBox77"
        Me.CheckBox77.Size = New System.Drawing.Size(26, 26)
        Me.CheckBox77.TabIndex = 396
        Me.CheckBox77.Text = "77"
        Me.CheckBox77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox76
        '
        Me.CheckBox76.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox76.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.CheckBox76.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox76.Location = New System.Drawing.Point(183, 160)
        Me.CheckBox76.Name = "CheckBox76"
        Me.CheckBox76.Size = New System.Drawing.Size(26, 26)
        Me.CheckBox76.TabIndex = 395
        Me.CheckBox76.Text = "76"
        Me.CheckBox76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox75
        '
        Me.CheckBox75.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox75.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.CheckBox75.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox75.Location = New System.Drawing.Point(183, 136)
        Me.CheckBox75.Name = "CheckBox75"
        Me.CheckBox75.Size = New System.Drawing.Size(26, 26)
        Me.CheckBox75.TabIndex = 394
        Me.CheckBox75.Text = "75"
        Me.CheckBox75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox74
        '
        Me.CheckBox74.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox74.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.CheckBox74.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox74.Location = New System.Drawing.Point(183, 112)
        Me.CheckBox74.Name = "CheckBox74"
        Me.CheckBox74.Size = New System.Drawing.Size(26, 26)
        Me.CheckBox74.TabIndex = 393
        Me.CheckBox74.Text = "74"
        Me.CheckBox74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox73
        '
        Me.CheckBox73.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox73.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.CheckBox73.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox73.Location = New System.Drawing.Point(183, 88)
        Me.CheckBox73.Name = "CheckBox73"
        Me.CheckBox73.Size = New System.Drawing.Size(26, 26)
        Me.CheckBox73.TabIndex = 392
        Me.CheckBox73.Text = "73"
        Me.CheckBox73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox72
        '
        Me.CheckBox72.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox72.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.CheckBox72.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox72.Location = New System.Drawing.Point(183, 64)
        Me.CheckBox72.Name = "CheckBox72"
        Me.CheckBox72.Size = New System.Drawing.Size(26, 26)
        Me.CheckBox72.TabIndex = 391
        Me.CheckBox72.Text = "72"
        Me.CheckBox72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox71
        '
        Me.CheckBox71.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox71.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.CheckBox71.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox71.Location = New System.Drawing.Point(183, 40)
        Me.CheckBox71.Name = "CheckBox71"
        Me.CheckBox71.Size = New System.Drawing.Size(26, 26)
        Me.CheckBox71.TabIndex = 390
        Me.CheckBox71.Text = "71"
        Me.CheckBox71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox70
        '
        Me.CheckBox70.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox70.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.CheckBox70.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox70.Location = New System.Drawing.Point(183, 16)
        Me.CheckBox70.Name = "CheckBox70"
        Me.CheckBox70.Size = New System.Drawing.Size(26, 26)
        Me.CheckBox70.TabIndex = 389
        Me.CheckBox70.Text = "70"
        Me.CheckBox70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox69
        '
        Me.CheckBox69.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox69.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.CheckBox69.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox69.Location = New System.Drawing.Point(159, 232)
        Me.CheckBox69.Name = "CheckBox69"
        Me.CheckBox69.Size = New System.Drawing.Size(26, 26)
        Me.CheckBox69.TabIndex = 388
        Me.CheckBox69.Text = "69"
        Me.CheckBox69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox68
        '
        Me.CheckBox68.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox68.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(245, Byte), Integer))
    End Sub

End Class
