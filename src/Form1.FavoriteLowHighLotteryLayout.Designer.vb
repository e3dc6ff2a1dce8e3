Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        '
        'gbFavoriteNumber
        '
        Me.gbFavoriteNumber.Location = New System.Drawing.Point(6, 6)
        Me.gbFavoriteNumber.Name = "gbFavoriteNumber"
        Me.gbFavoriteNumber.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(121, Byte), Integer))
        Me.gbFavoriteNumber.Size = New System.Drawing.Size(222, 342)
        Me.gbFavoriteNumber.TabIndex = 384
        Me.gbFavoriteNumber.TabStop = False
        Me.gbFavoriteNumber.Text = "Favorite Number Filter"
        Me.gbFavoriteNumber.ToolbarWidth = 110
        '
        'ComboBox6
        '
        Me.ComboBox6.Location = New System.Drawing.Point(84, 144)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(52, 21)
        Me.ComboBox6.TabIndex = 37
        Me.ComboBox6.Text = "0"
        '
        'ComboBox5
        '
        Me.ComboBox5.Location = New System.Drawing.Point(84, 116)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(52, 21)
        Me.ComboBox5.TabIndex = 36
        Me.ComboBox5.Text = "0"
        '
        'ComboBox4
        '
        Me.ComboBox4.Location = New System.Drawing.Point(84, 88)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(52, 21)
        Me.ComboBox4.TabIndex = 35
        Me.ComboBox4.Text = "0"
        '
        'Label74
        '
        Me.Label74.Location = New System.Drawing.Point(32, 48)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(160, 23)
        Me.Label74.TabIndex = 34
        Me.Label74.Text = "Please select your Favorite Number/s"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdCloseFavorite
        '
        Me.cmdCloseFavorite.BackColor = System.Drawing.Color.Transparent
        Me.cmdCloseFavorite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdCloseFavorite.Image = Nothing
        Me.cmdCloseFavorite.Location = New System.Drawing.Point(196, 8)
        Me.cmdCloseFavorite.Name = "cmdCloseFavorite"
        Me.cmdCloseFavorite.Size = New System.Drawing.Size(16, 16)
        Me.cmdCloseFavorite.TabIndex = 24
        Me.cmdCloseFavorite.Text = "x"
        '
        'cmdFilterFavorite
        '
        Me.cmdFilterFavorite.BackColor = System.Drawing.Color.Transparent
        Me.cmdFilterFavorite.Image = Nothing
        Me.cmdFilterFavorite.Location = New System.Drawing.Point(120, 304)
        Me.cmdFilterFavorite.Name = "cmdFilterFavorite"
        Me.cmdFilterFavorite.Size = New System.Drawing.Size(68, 20)
        Me.cmdFilterFavorite.TabIndex = 23
        Me.cmdFilterFavorite.Text = "Filter"
        '
        'lblfnf3
        '
        Me.lblfnf3.Location = New System.Drawing.Point(48, 148)
        Me.lblfnf3.Name = "lblfnf3"
        Me.lblfnf3.Size = New System.Drawing.Size(40, 16)
        Me.lblfnf3.TabIndex = 40
        '
        'lblfnf2
        '
        Me.lblfnf2.Location = New System.Drawing.Point(48, 120)
        Me.lblfnf2.Name = "lblfnf2"
        Me.lblfnf2.Size = New System.Drawing.Size(40, 16)
        Me.lblfnf2.TabIndex = 39
        '
        'lblfnf1
        '
        Me.lblfnf1.Location = New System.Drawing.Point(48, 92)
        Me.lblfnf1.Name = "lblfnf1"
        Me.lblfnf1.Size = New System.Drawing.Size(40, 16)
        Me.lblfnf1.TabIndex = 38
        '
        'gbAddNumbers
        '
        Me.gbAddNumbers.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gbAddNumbers.BorderWidth = 6
        Me.gbAddNumbers.ColorScheme = WindowsApplication1.EnmColorScheme.Purple
        Me.gbAddNumbers.Controls.Add(Me.LblLotName)
        Me.gbAddNumbers.Controls.Add(Me.TextBox9)
        Me.gbAddNumbers.Controls.Add(Me.TextBox8)
        Me.gbAddNumbers.Controls.Add(Me.TextBox7)
        Me.gbAddNumbers.Controls.Add(Me.TextBox6)
        Me.gbAddNumbers.Controls.Add(Me.TextBox5)
        Me.gbAddNumbers.Controls.Add(Me.TextBox4)
        Me.gbAddNumbers.Controls.Add(Me.TextBox3)
        Me.gbAddNumbers.Controls.Add(Me.TextBox2)
        Me.gbAddNumbers.Controls.Add(Me.TextBox1)
        Me.gbAddNumbers.Controls.Add(Me.CbYear)
        Me.gbAddNumbers.Controls.Add(Me.CbDay)
        Me.gbAddNumbers.Controls.Add(Me.CbMonth)
        Me.gbAddNumbers.Controls.Add(Me.Label30)
        Me.gbAddNumbers.Controls.Add(Me.cmdAddNumClose)
        Me.gbAddNumbers.Controls.Add(Me.cmdAddNumber)
        Me.gbAddNumbers.Controls.Add(Me.lblBonus)
        Me.gbAddNumbers.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbAddNumbers.Location = New System.Drawing.Point(6, 6)
        Me.gbAddNumbers.Name = "gbAddNumbers"
        Me.gbAddNumbers.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(121, Byte), Integer))
        Me.gbAddNumbers.Size = New System.Drawing.Size(222, 342)
        Me.gbAddNumbers.TabIndex = 385
        Me.gbAddNumbers.TabStop = False
        Me.gbAddNumbers.Text = "Add Numbers"
        Me.gbAddNumbers.ToolbarWidth = 110
        Me.gbAddNumbers.Visible = False
        '
        'LblLotName
        '
        Me.LblLotName.Location = New System.Drawing.Point(12, 32)
        Me.LblLotName.Name = "LblLotName"
        Me.LblLotName.Size = New System.Drawing.Size(200, 16)
        Me.LblLotName.TabIndex = 47
        Me.LblLotName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(108, 152)
        Me.TextBox9.MaxLength = 2
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(34, 20)
        Me.TextBox9.TabIndex = 46
        Me.TextBox9.Text = ""
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(184, 120)
        Me.TextBox8.MaxLength = 2
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(22, 20)
        Me.TextBox8.TabIndex = 45
        Me.TextBox8.Text = ""
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(160, 120)
        Me.TextBox7.MaxLength = 2
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(22, 20)
        Me.TextBox7.TabIndex = 44
        Me.TextBox7.Text = ""
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(136, 120)
        Me.TextBox6.MaxLength = 2
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(22, 20)
        Me.TextBox6.TabIndex = 43
        Me.TextBox6.Text = ""
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(112, 120)
        Me.TextBox5.MaxLength = 2
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(22, 20)
        Me.TextBox5.TabIndex = 42
        Me.TextBox5.Text = ""
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(88, 120)
        Me.TextBox4.MaxLength = 2
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(22, 20)
        Me.TextBox4.TabIndex = 41
        Me.TextBox4.Text = ""
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(64, 120)
        Me.TextBox3.MaxLength = 2
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(22, 20)
        Me.TextBox3.TabIndex = 40
        Me.TextBox3.Text = ""
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(40, 120)
        Me.TextBox2.MaxLength = 2
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(22, 20)
        Me.TextBox2.TabIndex = 39
        Me.TextBox2.Text = ""
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(18, 120)
        Me.TextBox1.MaxLength = 2
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(22, 20)
        Me.TextBox1.TabIndex = 38
        Me.TextBox1.Text = ""
        '
        'CbYear
        '
        Me.CbYear.Location = New System.Drawing.Point(153, 88)
        Me.CbYear.Name = "CbYear"
        Me.CbYear.Size = New System.Drawing.Size(52, 21)
        Me.CbYear.TabIndex = 37
        Me.CbYear.Text = "04"
        '
        'CbDay
        '
        Me.CbDay.Location = New System.Drawing.Point(85, 88)
        Me.CbDay.Name = "CbDay"
        Me.CbDay.Size = New System.Drawing.Size(52, 21)
        Me.CbDay.TabIndex = 36
        Me.CbDay.Text = "1"
        '
        'CbMonth
        '
        Me.CbMonth.Location = New System.Drawing.Point(18, 88)
        Me.CbMonth.Name = "CbMonth"
        Me.CbMonth.Size = New System.Drawing.Size(52, 21)
        Me.CbMonth.TabIndex = 35
        Me.CbMonth.Text = "1"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(18, 54)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(186, 23)
        Me.Label30.TabIndex = 34
        Me.Label30.Text = "Month              Day                  Year     "
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdAddNumClose
        '
        Me.cmdAddNumClose.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmdAddNumClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdAddNumClose.Image = Nothing
        Me.cmdAddNumClose.Location = New System.Drawing.Point(196, 8)
        Me.cmdAddNumClose.Name = "cmdAddNumClose"
        Me.cmdAddNumClose.Size = New System.Drawing.Size(16, 16)
        Me.cmdAddNumClose.TabIndex = 24
        Me.cmdAddNumClose.Text = "x"
        '
        'cmdAddNumber
        '
        Me.cmdAddNumber.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmdAddNumber.Image = Nothing
        Me.cmdAddNumber.Location = New System.Drawing.Point(120, 304)
        Me.cmdAddNumber.Name = "cmdAddNumber"
        Me.cmdAddNumber.Size = New System.Drawing.Size(68, 20)
        Me.cmdAddNumber.TabIndex = 23
        Me.cmdAddNumber.Text = "Add"
        '
        'lblBonus
        '
        Me.lblBonus.Location = New System.Drawing.Point(17, 155)
        Me.lblBonus.Name = "lblBonus"
        Me.lblBonus.Size = New System.Drawing.Size(88, 23)
        Me.lblBonus.TabIndex = 48
        Me.lblBonus.Text = "Bonus Number"
        Me.lblBonus.Visible = False
        '
        'gbAddNewLottery
        '
        Me.gbAddNewLottery.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gbAddNewLottery.BorderWidth = 6
        Me.gbAddNewLottery.ColorScheme = WindowsApplication1.EnmColorScheme.Purple
        Me.gbAddNewLottery.Controls.Add(Me.Label35)
        Me.gbAddNewLottery.Controls.Add(Me.Label34)
        Me.gbAddNewLottery.Controls.Add(Me.TextBox10)
        Me.gbAddNewLottery.Controls.Add(Me.Label33)
        Me.gbAddNewLottery.Controls.Add(Me.Label32)
        Me.gbAddNewLottery.Controls.Add(Me.Label31)
        Me.gbAddNewLottery.Controls.Add(Me.RadioButton2)
        Me.gbAddNewLottery.Controls.Add(Me.RadioButton1)
        Me.gbAddNewLottery.Controls.Add(Me.ComboBox9)
        Me.gbAddNewLottery.Controls.Add(Me.ComboBox8)
        Me.gbAddNewLottery.Controls.Add(Me.ComboBox7)
        Me.gbAddNewLottery.Controls.Add(Me.cmdAddNewLotteryClose)
        Me.gbAddNewLottery.Controls.Add(Me.cmdAddNewLottery)
        Me.gbAddNewLottery.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbAddNewLottery.Location = New System.Drawing.Point(4, 4)
        Me.gbAddNewLottery.Name = "gbAddNewLottery"
        Me.gbAddNewLottery.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(121, Byte), Integer))
        Me.gbAddNewLottery.Size = New System.Drawing.Size(222, 342)
        Me.gbAddNewLottery.TabIndex = 385
        Me.gbAddNewLottery.TabStop = False
        Me.gbAddNewLottery.Text = "Add New Lottery"
        Me.gbAddNewLottery.ToolbarWidth = 110
        Me.gbAddNewLottery.Visible = False
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(12, 32)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(198, 16)
        Me.Label35.TabIndex = 35
        Me.Label35.Text = "Location"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(36, 84)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(136, 16)
        Me.Label34.TabIndex = 34
        Me.Label34.Text = "Lottery Name"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.Color.White
        Me.TextBox10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.Location = New System.Drawing.Point(36, 104)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(140, 20)
        Me.TextBox10.TabIndex = 33
        Me.TextBox10.Text = ""
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(40, 188)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(140, 23)
        Me.Label33.TabIndex = 32
        Me.Label33.Text = "Bonus Number"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(112, 136)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(64, 16)
        Me.Label32.TabIndex = 31
        Me.Label32.Text = "Total Numbers"
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(40, 136)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(64, 16)
        Me.Label31.TabIndex = 30
        Me.Label31.Text = "Numbers Drawn"
        '
        'RadioButton2
        '
        Me.RadioButton2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.Image = Nothing
        Me.RadioButton2.Location = New System.Drawing.Point(120, 216)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(40, 24)
        Me.RadioButton2.TabIndex = 29
        Me.RadioButton2.Text = "No"
        '
        'RadioButton1
        '
        Me.RadioButton1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.Image = Nothing
        Me.RadioButton1.Location = New System.Drawing.Point(68, 216)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(44, 24)
        Me.RadioButton1.TabIndex = 28
        Me.RadioButton1.Text = "Yes"
        '
        'ComboBox9
        '
        Me.ComboBox9.BackColor = System.Drawing.Color.White
        Me.ComboBox9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox9.Location = New System.Drawing.Point(112, 156)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(68, 21)
        Me.ComboBox9.TabIndex = 27
        Me.ComboBox9.Text = "49"
        '
        'ComboBox8
        '
        Me.ComboBox8.BackColor = System.Drawing.Color.White
        Me.ComboBox8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox8.Location = New System.Drawing.Point(40, 156)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(68, 21)
        Me.ComboBox8.TabIndex = 26
        Me.ComboBox8.Text = "6"
        '
        'ComboBox7
        '
        Me.ComboBox7.BackColor = System.Drawing.Color.White
        Me.ComboBox7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox7.Location = New System.Drawing.Point(36, 52)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(140, 21)
        Me.ComboBox7.TabIndex = 25
        Me.ComboBox7.Text = "Canada"
        '
        'cmdAddNewLotteryClose
        '
        Me.cmdAddNewLotteryClose.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmdAddNewLotteryClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdAddNewLotteryClose.Image = Nothing
        Me.cmdAddNewLotteryClose.Location = New System.Drawing.Point(196, 8)
        Me.cmdAddNewLotteryClose.Name = "cmdAddNewLotteryClose"
        Me.cmdAddNewLotteryClose.Size = New System.Drawing.Size(16, 16)
        Me.cmdAddNewLotteryClose.TabIndex = 24
        Me.cmdAddNewLotteryClose.Text = "x"
        '
        'cmdAddNewLottery
        '
        Me.cmdAddNewLottery.BackColor = System.Drawing.SystemColors.ControlLight
        Me.cmdAddNewLottery.Image = Nothing
        Me.cmdAddNewLottery.Location = New System.Drawing.Point(120, 304)
        Me.cmdAddNewLottery.Name = "cmdAddNewLottery"
        Me.cmdAddNewLottery.Size = New System.Drawing.Size(68, 20)
        Me.cmdAddNewLottery.TabIndex = 23
        Me.cmdAddNewLottery.Text = "Add"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox4.BorderWidth = 6
        Me.GroupBox4.ColorScheme = WindowsApplication1.EnmColorScheme.Purple
        Me.GroupBox4.Controls.Add(Me.RBColumn)
        Me.GroupBox4.Controls.Add(Me.RBFavorite)
        Me.GroupBox4.Controls.Add(Me.RBSumFilter)
        Me.GroupBox4.Controls.Add(Me.RBOFF)
        Me.GroupBox4.Controls.Add(Me.RBEvenOdd)
        Me.GroupBox4.Controls.Add(Me.RBLowHigh)
        Me.GroupBox4.Controls.Add(Me.RBRow)
        Me.GroupBox4.Controls.Add(Me.RBSpread)
        Me.GroupBox4.Controls.Add(Me.RBConsectutive)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.GradientBottomColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.GroupBox4.GradientTopColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.GroupBox4.HeaderTextColor = System.Drawing.Color.FromArgb(CType(CType(137, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(163, Byte), Integer))
        Me.GroupBox4.InteriorGradientBottomColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.GroupBox4.InteriorGradientTopColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox4.Location = New System.Drawing.Point(528, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(144, 342)
        Me.GroupBox4.TabIndex = 387
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Filter Results"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(127, 308)
        Me.Label3.TabIndex = 390
        '
        'cmdWheels
        '
        Me.cmdWheels.BackColor = System.Drawing.SystemColors.Control
        Me.cmdWheels.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdWheels.ForeColor = System.Drawing.Color.Black
        Me.cmdWheels.Image = Nothing
        Me.cmdWheels.Location = New System.Drawing.Point(536, 352)
        Me.cmdWheels.Name = "cmdWheels"
        Me.cmdWheels.Size = New System.Drawing.Size(132, 23)
        Me.cmdWheels.TabIndex = 388
        Me.cmdWheels.Text = "Abr. Wheels"
        '
        'cmdClearEntryies
        '
        Me.cmdClearEntryies.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClearEntryies.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClearEntryies.ForeColor = System.Drawing.Color.Black
        Me.cmdClearEntryies.Image = Nothing
        Me.cmdClearEntryies.Location = New System.Drawing.Point(120, 352)
        Me.cmdClearEntryies.Name = "cmdClearEntryies"
        Me.cmdClearEntryies.Size = New System.Drawing.Size(100, 23)
        Me.cmdClearEntryies.TabIndex = 389
        Me.cmdClearEntryies.Text = "Clear Num"
        '
        'gbLowHighFilter
        '
        Me.gbLowHighFilter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gbLowHighFilter.BorderWidth = 6
        Me.gbLowHighFilter.ColorScheme = WindowsApplication1.EnmColorScheme.Purple
        Me.gbLowHighFilter.Controls.Add(Me.cmdLHGraph)
        Me.gbLowHighFilter.Controls.Add(Me.Label28)
        Me.gbLowHighFilter.Controls.Add(Me.CheckBox129)
        Me.gbLowHighFilter.Controls.Add(Me.CheckBox128)
        Me.gbLowHighFilter.Controls.Add(Me.CheckBox127)
        Me.gbLowHighFilter.Controls.Add(Me.CheckBox126)
        Me.gbLowHighFilter.Controls.Add(Me.CheckBox125)
        Me.gbLowHighFilter.Controls.Add(Me.CheckBox124)
        Me.gbLowHighFilter.Controls.Add(Me.CheckBox123)
        Me.gbLowHighFilter.Controls.Add(Me.CheckBox122)
        Me.gbLowHighFilter.Controls.Add(Me.CheckBox121)
        Me.gbLowHighFilter.Controls.Add(Me.cmdLowHighClose)
        Me.gbLowHighFilter.Controls.Add(Me.cmdLowHighFilter)
        Me.gbLowHighFilter.Controls.Add(Me.lblHL9)
        Me.gbLowHighFilter.Controls.Add(Me.lblHL8)
        Me.gbLowHighFilter.Controls.Add(Me.lblHL7)
        Me.gbLowHighFilter.Controls.Add(Me.lblHL6)
        Me.gbLowHighFilter.Controls.Add(Me.lblHL5)
        Me.gbLowHighFilter.Controls.Add(Me.lblHL4)
        Me.gbLowHighFilter.Controls.Add(Me.lblHL3)
        Me.gbLowHighFilter.Controls.Add(Me.lblHL2)
        Me.gbLowHighFilter.Controls.Add(Me.lblHL1)
        Me.gbLowHighFilter.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbLowHighFilter.Location = New System.Drawing.Point(6, 6)
        Me.gbLowHighFilter.Name = "gbLowHighFilter"
        Me.gbLowHighFilter.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(121, Byte), Integer))
        Me.gbLowHighFilter.Size = New System.Drawing.Size(222, 342)
        Me.gbLowHighFilter.TabIndex = 360
        Me.gbLowHighFilter.TabStop = False
        Me.gbLowHighFilter.Text = "Low High Filter"
        Me.gbLowHighFilter.ToolbarWidth = 110
        '
        'cmdLHGraph
        '
        Me.cmdLHGraph.BackColor = System.Drawing.Color.Transparent
        Me.cmdLHGraph.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLHGraph.Image = Nothing
        Me.cmdLHGraph.Location = New System.Drawing.Point(36, 304)
        Me.cmdLHGraph.Name = "cmdLHGraph"
        Me.cmdLHGraph.Size = New System.Drawing.Size(68, 20)
        Me.cmdLHGraph.TabIndex = 44
        Me.cmdLHGraph.Text = "Analyze"
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(42, 40)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(142, 16)
        Me.Label28.TabIndex = 34
        Me.Label28.Text = "Low / High        "
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox129
        '
        Me.CheckBox129.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox129.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox129.Image = Nothing
        Me.CheckBox129.Location = New System.Drawing.Point(80, 248)
        Me.CheckBox129.Name = "CheckBox129"
        Me.CheckBox129.TabIndex = 33
        Me.CheckBox129.Text = "0 - 8"
        '
        'CheckBox128
        '
        Me.CheckBox128.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox128.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox128.Image = Nothing
        Me.CheckBox128.Location = New System.Drawing.Point(80, 224)
        Me.CheckBox128.Name = "CheckBox128"
        Me.CheckBox128.TabIndex = 32
        Me.CheckBox128.Text = "1 - 7"
        '
        'CheckBox127
        '
        Me.CheckBox127.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox127.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox127.Image = Nothing
        Me.CheckBox127.Location = New System.Drawing.Point(80, 200)
        Me.CheckBox127.Name = "CheckBox127"
        Me.CheckBox127.TabIndex = 31
        Me.CheckBox127.Text = "2 - 6"
        '
        'CheckBox126
        '
        Me.CheckBox126.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox126.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox126.Image = Nothing
        Me.CheckBox126.Location = New System.Drawing.Point(80, 176)
        Me.CheckBox126.Name = "CheckBox126"
        Me.CheckBox126.TabIndex = 30
        Me.CheckBox126.Text = "3 - 5"
        '
        'CheckBox125
        '
        Me.CheckBox125.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox125.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox125.Image = Nothing
        Me.CheckBox125.Location = New System.Drawing.Point(80, 152)
        Me.CheckBox125.Name = "CheckBox125"
        Me.CheckBox125.TabIndex = 29
        Me.CheckBox125.Text = "4 - 4"
        '
        'CheckBox124
        '
        Me.CheckBox124.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox124.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox124.Image = Nothing
        Me.CheckBox124.Location = New System.Drawing.Point(80, 128)
    End Sub

End Class
