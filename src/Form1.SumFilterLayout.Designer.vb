Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        '
        'CheckBox6
        '
        Me.CheckBox6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox6.Location = New System.Drawing.Point(15, 160)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(26, 26)
        Me.CheckBox6.TabIndex = 325
        Me.CheckBox6.Text = "6"
        Me.CheckBox6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox5
        '
        Me.CheckBox5.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.CheckBox5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox5.Location = New System.Drawing.Point(15, 136)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(26, 26)
        Me.CheckBox5.TabIndex = 324
        Me.CheckBox5.Text = "5"
        Me.CheckBox5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox4
        '
        Me.CheckBox4.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.CheckBox4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox4.Location = New System.Drawing.Point(15, 112)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(26, 26)
        Me.CheckBox4.TabIndex = 323
        Me.CheckBox4.Text = "4"
        Me.CheckBox4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox3
        '
        Me.CheckBox3.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.CheckBox3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox3.Location = New System.Drawing.Point(15, 88)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(26, 26)
        Me.CheckBox3.TabIndex = 322
        Me.CheckBox3.Text = "3"
        Me.CheckBox3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox2
        '
        Me.CheckBox2.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.CheckBox2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(15, 64)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(26, 26)
        Me.CheckBox2.TabIndex = 321
        Me.CheckBox2.Text = "2"
        Me.CheckBox2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox1
        '
        Me.CheckBox1.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.CheckBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(15, 40)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(26, 26)
        Me.CheckBox1.TabIndex = 320
        Me.CheckBox1.Text = "1"
        Me.CheckBox1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdAdd1Number
        '
        Me.cmdAdd1Number.BackColor = System.Drawing.Color.Transparent
        Me.cmdAdd1Number.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAdd1Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdAdd1Number.ForeColor = System.Drawing.Color.Black
        Me.cmdAdd1Number.Image = Nothing
        Me.cmdAdd1Number.Location = New System.Drawing.Point(14, 14)
        Me.cmdAdd1Number.Name = "cmdAdd1Number"
        Me.cmdAdd1Number.Size = New System.Drawing.Size(16, 16)
        Me.cmdAdd1Number.TabIndex = 389
        Me.cmdAdd1Number.Text = "+"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox3.BackGroundGradientBottomColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.GroupBox3.BackGroundGradientTopColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox3.BorderWidth = 6
        Me.GroupBox3.ColorScheme = EnmColorScheme.Purple
        Me.GroupBox3.Controls.Add(Me.pb)
        Me.GroupBox3.Controls.Add(Me.ListBox1)
        Me.GroupBox3.Controls.Add(Me.LblStatus)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.GradientBottomColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.GroupBox3.GradientTopColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.GroupBox3.Location = New System.Drawing.Point(226, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GroupBox3.Size = New System.Drawing.Size(304, 342)
        Me.GroupBox3.TabIndex = 328
        Me.GroupBox3.TabStop = False
        '
        'pb
        '
        Me.pb.AutoProgressSpeed = 125
        Me.pb.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.pb.Location = New System.Drawing.Point(9, 8)
        Me.pb.Name = "pb"
        Me.pb.PointImage = CType(resources.GetObject("pb.PointImage"), System.Drawing.Image)
        Me.pb.Position = 0
        Me.pb.ProgressBoxStyle = OSProgressBar.OSProgressBoxStyleConstants.osSOLIDSMALLER
        Me.pb.ProgressType = OSProgressBar.OSProgressTypeConstants.osGRAPHICTYPE
        Me.pb.Size = New System.Drawing.Size(286, 31)
        Me.pb.TabIndex = 390
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.Color.White
        Me.ListBox1.ContextMenu = Me.ContextMenu1
        Me.ListBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.ItemHeight = 14
        Me.ListBox1.Location = New System.Drawing.Point(8, 38)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListBox1.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListBox1.Size = New System.Drawing.Size(288, 295)
        Me.ListBox1.TabIndex = 328
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuDelete})
        '
        'mnuDelete
        '
        Me.StiMenuProvider1.SetDraw(Me.mnuDelete, True)
        Me.StiMenuProvider1.SetImageIndex(Me.mnuDelete, 3)
        Me.StiMenuProvider1.SetImageList(Me.mnuDelete, Me.ImageList1)
        Me.mnuDelete.Index = 0
        Me.mnuDelete.Text = "Delete"
        '
        'LblStatus
        '
        Me.LblStatus.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStatus.Location = New System.Drawing.Point(9, 8)
        Me.LblStatus.Name = "LblStatus"
        Me.LblStatus.ShadowLength = 4
        Me.LblStatus.Size = New System.Drawing.Size(286, 30)
        Me.LblStatus.TabIndex = 329
        Me.LblStatus.Text = "0 selected 6 more to make a combination"
        Me.LblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdRandom
        '
        Me.cmdRandom.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRandom.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRandom.ForeColor = System.Drawing.Color.Black
        Me.cmdRandom.Image = Nothing
        Me.cmdRandom.Location = New System.Drawing.Point(16, 352)
        Me.cmdRandom.Name = "cmdRandom"
        Me.cmdRandom.Size = New System.Drawing.Size(100, 23)
        Me.cmdRandom.TabIndex = 329
        Me.cmdRandom.Text = "Random"
        '
        'cmdClear
        '
        Me.cmdClear.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClear.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClear.ForeColor = System.Drawing.Color.Black
        Me.cmdClear.Image = Nothing
        Me.cmdClear.Location = New System.Drawing.Point(232, 352)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(104, 23)
        Me.cmdClear.TabIndex = 330
        Me.cmdClear.Text = "Clear All"
        '
        'RBSumFilter
        '
        Me.RBSumFilter.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBSumFilter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RBSumFilter.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBSumFilter.ForeColor = System.Drawing.Color.Black
        Me.RBSumFilter.Image = Nothing
        Me.RBSumFilter.Location = New System.Drawing.Point(16, 32)
        Me.RBSumFilter.Name = "RBSumFilter"
        Me.RBSumFilter.Size = New System.Drawing.Size(118, 23)
        Me.RBSumFilter.TabIndex = 350
        Me.RBSumFilter.Text = "Sum Filter"
        Me.RBSumFilter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RBEvenOdd
        '
        Me.RBEvenOdd.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBEvenOdd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RBEvenOdd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBEvenOdd.ForeColor = System.Drawing.Color.Black
        Me.RBEvenOdd.Image = Nothing
        Me.RBEvenOdd.Location = New System.Drawing.Point(16, 64)
        Me.RBEvenOdd.Name = "RBEvenOdd"
        Me.RBEvenOdd.Size = New System.Drawing.Size(118, 23)
        Me.RBEvenOdd.TabIndex = 351
        Me.RBEvenOdd.Text = "Even / Odd Filter"
        Me.RBEvenOdd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RBLowHigh
        '
        Me.RBLowHigh.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBLowHigh.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RBLowHigh.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBLowHigh.ForeColor = System.Drawing.Color.Black
        Me.RBLowHigh.Image = Nothing
        Me.RBLowHigh.Location = New System.Drawing.Point(16, 96)
        Me.RBLowHigh.Name = "RBLowHigh"
        Me.RBLowHigh.Size = New System.Drawing.Size(118, 23)
        Me.RBLowHigh.TabIndex = 352
        Me.RBLowHigh.Text = "Low / High Filter"
        Me.RBLowHigh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RBConsectutive
        '
        Me.RBConsectutive.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBConsectutive.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RBConsectutive.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBConsectutive.ForeColor = System.Drawing.Color.Black
        Me.RBConsectutive.Image = Nothing
        Me.RBConsectutive.Location = New System.Drawing.Point(16, 224)
        Me.RBConsectutive.Name = "RBConsectutive"
        Me.RBConsectutive.Size = New System.Drawing.Size(118, 23)
        Me.RBConsectutive.TabIndex = 353
        Me.RBConsectutive.Text = "Consecutive Filter"
        Me.RBConsectutive.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RBSpread
        '
        Me.RBSpread.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBSpread.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RBSpread.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBSpread.ForeColor = System.Drawing.Color.Black
        Me.RBSpread.Image = Nothing
        Me.RBSpread.Location = New System.Drawing.Point(16, 128)
        Me.RBSpread.Name = "RBSpread"
        Me.RBSpread.Size = New System.Drawing.Size(118, 23)
        Me.RBSpread.TabIndex = 354
        Me.RBSpread.Text = "Spread Filter"
        Me.RBSpread.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RBRow
        '
        Me.RBRow.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBRow.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RBRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBRow.ForeColor = System.Drawing.Color.Black
        Me.RBRow.Image = Nothing
        Me.RBRow.Location = New System.Drawing.Point(16, 192)
        Me.RBRow.Name = "RBRow"
        Me.RBRow.Size = New System.Drawing.Size(118, 23)
        Me.RBRow.TabIndex = 355
        Me.RBRow.Text = "Row Filter"
        Me.RBRow.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RBColumn
        '
        Me.RBColumn.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBColumn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RBColumn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBColumn.ForeColor = System.Drawing.Color.Black
        Me.RBColumn.Image = Nothing
        Me.RBColumn.Location = New System.Drawing.Point(16, 160)
        Me.RBColumn.Name = "RBColumn"
        Me.RBColumn.Size = New System.Drawing.Size(118, 23)
        Me.RBColumn.TabIndex = 356
        Me.RBColumn.Text = "Column Filter"
        Me.RBColumn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RBFavorite
        '
        Me.RBFavorite.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBFavorite.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RBFavorite.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBFavorite.ForeColor = System.Drawing.Color.Black
        Me.RBFavorite.Image = Nothing
        Me.RBFavorite.Location = New System.Drawing.Point(16, 256)
        Me.RBFavorite.Name = "RBFavorite"
        Me.RBFavorite.Size = New System.Drawing.Size(118, 23)
        Me.RBFavorite.TabIndex = 357
        Me.RBFavorite.Text = "Favorite # Filter"
        Me.RBFavorite.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gbSumFilter
        '
        Me.gbSumFilter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gbSumFilter.BorderWidth = 6
        Me.gbSumFilter.ColorScheme = EnmColorScheme.Purple
        Me.gbSumFilter.Controls.Add(Me.cmdsumG)
        Me.gbSumFilter.Controls.Add(Me.cmdCloseSumFilter)
        Me.gbSumFilter.Controls.Add(Me.cmdSumFilter)
        Me.gbSumFilter.Controls.Add(Me.ComboBox3)
        Me.gbSumFilter.Controls.Add(Me.CheckBox89)
        Me.gbSumFilter.Controls.Add(Me.CheckBox88)
        Me.gbSumFilter.Controls.Add(Me.CheckBox87)
        Me.gbSumFilter.Controls.Add(Me.CheckBox86)
        Me.gbSumFilter.Controls.Add(Me.CheckBox85)
        Me.gbSumFilter.Controls.Add(Me.CheckBox84)
        Me.gbSumFilter.Controls.Add(Me.CheckBox83)
        Me.gbSumFilter.Controls.Add(Me.CheckBox82)
        Me.gbSumFilter.Controls.Add(Me.CheckBox81)
        Me.gbSumFilter.Controls.Add(Me.CheckBox80)
        Me.gbSumFilter.Controls.Add(Me.Label4)
        Me.gbSumFilter.Controls.Add(Me.lblsum10)
        Me.gbSumFilter.Controls.Add(Me.lblsum9)
        Me.gbSumFilter.Controls.Add(Me.lblsum8)
        Me.gbSumFilter.Controls.Add(Me.lblsum7)
        Me.gbSumFilter.Controls.Add(Me.lblsum6)
        Me.gbSumFilter.Controls.Add(Me.lblsum5)
        Me.gbSumFilter.Controls.Add(Me.lblsum4)
        Me.gbSumFilter.Controls.Add(Me.lblsum3)
        Me.gbSumFilter.Controls.Add(Me.lblsum2)
        Me.gbSumFilter.Controls.Add(Me.lblsum1)
        Me.gbSumFilter.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbSumFilter.Location = New System.Drawing.Point(6, 6)
        Me.gbSumFilter.Name = "gbSumFilter"
        Me.gbSumFilter.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(121, Byte), Integer))
        Me.gbSumFilter.Size = New System.Drawing.Size(222, 342)
        Me.gbSumFilter.TabIndex = 330
        Me.gbSumFilter.TabStop = False
        Me.gbSumFilter.Text = "Sum Filter"
        Me.gbSumFilter.ToolbarWidth = 110
        '
        'cmdsumG
        '
        Me.cmdsumG.BackColor = System.Drawing.Color.Transparent
        Me.cmdsumG.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdsumG.ForeColor = System.Drawing.Color.Black
        Me.cmdsumG.Image = Nothing
        Me.cmdsumG.Location = New System.Drawing.Point(36, 304)
        Me.cmdsumG.Name = "cmdsumG"
        Me.cmdsumG.Size = New System.Drawing.Size(68, 20)
        Me.cmdsumG.TabIndex = 35
        Me.cmdsumG.Text = "Analyze"
        '
        'cmdCloseSumFilter
        '
        Me.cmdCloseSumFilter.BackColor = System.Drawing.Color.Transparent
        Me.cmdCloseSumFilter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdCloseSumFilter.ForeColor = System.Drawing.Color.Black
        Me.cmdCloseSumFilter.Image = Nothing
        Me.cmdCloseSumFilter.Location = New System.Drawing.Point(196, 8)
        Me.cmdCloseSumFilter.Name = "cmdCloseSumFilter"
        Me.cmdCloseSumFilter.Size = New System.Drawing.Size(16, 16)
        Me.cmdCloseSumFilter.TabIndex = 24
        Me.cmdCloseSumFilter.Text = "x"
        '
        'cmdSumFilter
        '
        Me.cmdSumFilter.BackColor = System.Drawing.Color.Transparent
        Me.cmdSumFilter.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSumFilter.ForeColor = System.Drawing.Color.Black
        Me.cmdSumFilter.Image = Nothing
        Me.cmdSumFilter.Location = New System.Drawing.Point(120, 304)
        Me.cmdSumFilter.Name = "cmdSumFilter"
        Me.cmdSumFilter.Size = New System.Drawing.Size(68, 20)
        Me.cmdSumFilter.TabIndex = 23
        Me.cmdSumFilter.Text = "Filter"
        '
        'ComboBox3
        '
        Me.ComboBox3.Location = New System.Drawing.Point(128, 32)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(56, 21)
        Me.ComboBox3.TabIndex = 21
        Me.ComboBox3.Text = "10"
        '
        'CheckBox89
        '
        Me.CheckBox89.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox89.Image = Nothing
        Me.CheckBox89.Location = New System.Drawing.Point(80, 272)
        Me.CheckBox89.Name = "CheckBox89"
        Me.CheckBox89.TabIndex = 10
        '
        'CheckBox88
        '
        Me.CheckBox88.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox88.Image = Nothing
        Me.CheckBox88.Location = New System.Drawing.Point(80, 248)
        Me.CheckBox88.Name = "CheckBox88"
        Me.CheckBox88.TabIndex = 9
        '
        'CheckBox87
        '
        Me.CheckBox87.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox87.Image = Nothing
        Me.CheckBox87.Location = New System.Drawing.Point(80, 224)
        Me.CheckBox87.Name = "CheckBox87"
        Me.CheckBox87.TabIndex = 8
        '
        'CheckBox86
        '
        Me.CheckBox86.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox86.Image = Nothing
        Me.CheckBox86.Location = New System.Drawing.Point(80, 200)
        Me.CheckBox86.Name = "CheckBox86"
        Me.CheckBox86.TabIndex = 7
        '
        'CheckBox85
        '
        Me.CheckBox85.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox85.Image = Nothing
        Me.CheckBox85.Location = New System.Drawing.Point(80, 176)
        Me.CheckBox85.Name = "CheckBox85"
        Me.CheckBox85.TabIndex = 6
        '
        'CheckBox84
        '
        Me.CheckBox84.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox84.Image = Nothing
        Me.CheckBox84.Location = New System.Drawing.Point(80, 152)
        Me.CheckBox84.Name = "CheckBox84"
        Me.CheckBox84.TabIndex = 5
        '
        'CheckBox83
        '
        Me.CheckBox83.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox83.Image = Nothing
        Me.CheckBox83.Location = New System.Drawing.Point(80, 128)
        Me.CheckBox83.Name = "CheckBox83"
        Me.CheckBox83.TabIndex = 4
        '
        'CheckBox82
        '
        Me.CheckBox82.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox82.Image = Nothing
        Me.CheckBox82.Location = New System.Drawing.Point(80, 104)
        Me.CheckBox82.Name = "CheckBox82"
        Me.CheckBox82.TabIndex = 3
        '
        'CheckBox81
        '
        Me.CheckBox81.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox81.Image = Nothing
        Me.CheckBox81.Location = New System.Drawing.Point(80, 80)
        Me.CheckBox81.Name = "CheckBox81"
        Me.CheckBox81.TabIndex = 2
        '
        'CheckBox80
        '
        Me.CheckBox80.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox80.Image = Nothing
        Me.CheckBox80.Location = New System.Drawing.Point(80, 56)
        Me.CheckBox80.Name = "CheckBox80"
        Me.CheckBox80.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(22, 30)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Spread Increment"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblsum10
        '
        Me.lblsum10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsum10.Location = New System.Drawing.Point(42, 272)
        Me.lblsum10.Name = "lblsum10"
        Me.lblsum10.Size = New System.Drawing.Size(40, 23)
        Me.lblsum10.TabIndex = 34
        Me.lblsum10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblsum9
        '
        Me.lblsum9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsum9.Location = New System.Drawing.Point(42, 248)
        Me.lblsum9.Name = "lblsum9"
        Me.lblsum9.Size = New System.Drawing.Size(40, 23)
        Me.lblsum9.TabIndex = 33
        Me.lblsum9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblsum8
        '
        Me.lblsum8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsum8.Location = New System.Drawing.Point(42, 224)
        Me.lblsum8.Name = "lblsum8"
        Me.lblsum8.Size = New System.Drawing.Size(40, 23)
        Me.lblsum8.TabIndex = 32
        Me.lblsum8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblsum7
        '
        Me.lblsum7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsum7.Location = New System.Drawing.Point(42, 200)
        Me.lblsum7.Name = "lblsum7"
        Me.lblsum7.Size = New System.Drawing.Size(40, 23)
        Me.lblsum7.TabIndex = 31
        Me.lblsum7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblsum6
        '
        Me.lblsum6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsum6.Location = New System.Drawing.Point(42, 176)
        Me.lblsum6.Name = "lblsum6"
        Me.lblsum6.Size = New System.Drawing.Size(40, 23)
        Me.lblsum6.TabIndex = 30
        Me.lblsum6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblsum5
        '
        Me.lblsum5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsum5.Location = New System.Drawing.Point(42, 152)
        Me.lblsum5.Name = "lblsum5"
        Me.lblsum5.Size = New System.Drawing.Size(40, 23)
        Me.lblsum5.TabIndex = 29
        Me.lblsum5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblsum4
        '
        Me.lblsum4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsum4.Location = New System.Drawing.Point(42, 128)
        Me.lblsum4.Name = "lblsum4"
        Me.lblsum4.Size = New System.Drawing.Size(40, 23)
        Me.lblsum4.TabIndex = 28
        Me.lblsum4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblsum3
        '
        Me.lblsum3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsum3.Location = New System.Drawing.Point(42, 104)
        Me.lblsum3.Name = "lblsum3"
        Me.lblsum3.Size = New System.Drawing.Size(40, 23)
        Me.lblsum3.TabIndex = 27
        Me.lblsum3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblsum2
        '
        Me.lblsum2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsum2.Location = New System.Drawing.Point(42, 80)
        Me.lblsum2.Name = "lblsum2"
        Me.lblsum2.Size = New System.Drawing.Size(40, 23)
        Me.lblsum2.TabIndex = 26
        Me.lblsum2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblsum1
        '
        Me.lblsum1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsum1.Location = New System.Drawing.Point(42, 56)
        Me.lblsum1.Name = "lblsum1"
        Me.lblsum1.Size = New System.Drawing.Size(40, 23)
        Me.lblsum1.TabIndex = 25
        Me.lblsum1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RBOFF
        '
        Me.RBOFF.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBOFF.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RBOFF.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBOFF.ForeColor = System.Drawing.Color.Black
        Me.RBOFF.Image = Nothing
        Me.RBOFF.Location = New System.Drawing.Point(16, 288)
        Me.RBOFF.Name = "RBOFF"
        Me.RBOFF.Size = New System.Drawing.Size(118, 23)
        Me.RBOFF.TabIndex = 358
        Me.RBOFF.Text = "Filter's Off"
        Me.RBOFF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gbConsectutiveFilter
        '
        Me.gbConsectutiveFilter.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.gbConsectutiveFilter.BorderWidth = 6
        Me.gbConsectutiveFilter.ColorScheme = EnmColorScheme.Purple
        Me.gbConsectutiveFilter.Controls.Add(Me.cmdConsecGraph)
        Me.gbConsectutiveFilter.Controls.Add(Me.CheckBox101)
        Me.gbConsectutiveFilter.Controls.Add(Me.CheckBox90)
        Me.gbConsectutiveFilter.Controls.Add(Me.CheckBox91)
        Me.gbConsectutiveFilter.Controls.Add(Me.CheckBox110)
        Me.gbConsectutiveFilter.Controls.Add(Me.CheckBox109)
        Me.gbConsectutiveFilter.Controls.Add(Me.CheckBox108)
        Me.gbConsectutiveFilter.Controls.Add(Me.CheckBox107)
        Me.gbConsectutiveFilter.Controls.Add(Me.CheckBox106)
        Me.gbConsectutiveFilter.Controls.Add(Me.CheckBox105)
        Me.gbConsectutiveFilter.Controls.Add(Me.CheckBox104)
        Me.gbConsectutiveFilter.Controls.Add(Me.CheckBox103)
        Me.gbConsectutiveFilter.Controls.Add(Me.CheckBox102)
        Me.gbConsectutiveFilter.Controls.Add(Me.CheckBox100)
        Me.gbConsectutiveFilter.Controls.Add(Me.CheckBox99)
        Me.gbConsectutiveFilter.Controls.Add(Me.CheckBox98)
        Me.gbConsectutiveFilter.Controls.Add(Me.CheckBox97)
        Me.gbConsectutiveFilter.Controls.Add(Me.CheckBox96)
        Me.gbConsectutiveFilter.Controls.Add(Me.CheckBox95)
        Me.gbConsectutiveFilter.Controls.Add(Me.CheckBox94)
        Me.gbConsectutiveFilter.Controls.Add(Me.CheckBox93)
        Me.gbConsectutiveFilter.Controls.Add(Me.CheckBox92)
        Me.gbConsectutiveFilter.Controls.Add(Me.cmdConsecutiveClose)
        Me.gbConsectutiveFilter.Controls.Add(Me.cmdConsecutiveFilter)
        Me.gbConsectutiveFilter.Controls.Add(Me.CheckBox111)
        Me.gbConsectutiveFilter.Controls.Add(Me.lblconsec22)
        Me.gbConsectutiveFilter.Controls.Add(Me.lblconsec21)
        Me.gbConsectutiveFilter.Controls.Add(Me.lblconsec20)
        Me.gbConsectutiveFilter.Controls.Add(Me.lblconsec19)
        Me.gbConsectutiveFilter.Controls.Add(Me.lblconsec18)
        Me.gbConsectutiveFilter.Controls.Add(Me.lblconsec17)
        Me.gbConsectutiveFilter.Controls.Add(Me.lblconsec16)
        Me.gbConsectutiveFilter.Controls.Add(Me.lblconsec15)
        Me.gbConsectutiveFilter.Controls.Add(Me.lblconsec14)
        Me.gbConsectutiveFilter.Controls.Add(Me.lblconsec13)
        Me.gbConsectutiveFilter.Controls.Add(Me.lblconsec12)
        Me.gbConsectutiveFilter.Controls.Add(Me.lblconsec11)
        Me.gbConsectutiveFilter.Controls.Add(Me.lblconsec10)
        Me.gbConsectutiveFilter.Controls.Add(Me.lblconsec9)
        Me.gbConsectutiveFilter.Controls.Add(Me.lblconsec8)
        Me.gbConsectutiveFilter.Controls.Add(Me.lblconsec7)
        Me.gbConsectutiveFilter.Controls.Add(Me.lblconsec6)
        Me.gbConsectutiveFilter.Controls.Add(Me.lblconsec5)
        Me.gbConsectutiveFilter.Controls.Add(Me.lblconsec4)
        Me.gbConsectutiveFilter.Controls.Add(Me.lblconsec3)
        Me.gbConsectutiveFilter.Controls.Add(Me.lblconsec2)
        Me.gbConsectutiveFilter.Controls.Add(Me.lblconsec1)
        Me.gbConsectutiveFilter.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbConsectutiveFilter.Location = New System.Drawing.Point(6, 6)
        Me.gbConsectutiveFilter.Name = "gbConsectutiveFilter"
        Me.gbConsectutiveFilter.ShadowColor = System.Drawing.Color.FromArgb(CType(CType(110, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(121, Byte), Integer))
        Me.gbConsectutiveFilter.Size = New System.Drawing.Size(222, 342)
        Me.gbConsectutiveFilter.TabIndex = 331
        Me.gbConsectutiveFilter.TabStop = False
        Me.gbConsectutiveFilter.Text = "Consecutive Filter"
        Me.gbConsectutiveFilter.ToolbarWidth = 110
        '
        'cmdConsecGraph
        '
        Me.cmdConsecGraph.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmdConsecGraph.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConsecGraph.Image = Nothing
        Me.cmdConsecGraph.Location = New System.Drawing.Point(36, 304)
        Me.cmdConsecGraph.Name = "cmdConsecGraph"
        Me.cmdConsecGraph.Size = New System.Drawing.Size(68, 20)
        Me.cmdConsecGraph.TabIndex = 384
        Me.cmdConsecGraph.Text = "Analyze"
        '
        'CheckBox101
        '
        Me.CheckBox101.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox101.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox101.Image = Nothing
        Me.CheckBox101.Location = New System.Drawing.Point(160, 32)
        Me.CheckBox101.Name = "CheckBox101"
        Me.CheckBox101.Size = New System.Drawing.Size(50, 24)
        Me.CheckBox101.TabIndex = 36
        Me.CheckBox101.Text = "111"
        '
        'CheckBox90
        '
        Me.CheckBox90.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox90.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox90.Image = Nothing
        Me.CheckBox90.Location = New System.Drawing.Point(48, 32)
        Me.CheckBox90.Name = "CheckBox90"
        Me.CheckBox90.Size = New System.Drawing.Size(74, 24)
        Me.CheckBox90.TabIndex = 25
        Me.CheckBox90.Text = "11111111"
        '
        'CheckBox91
        '
        Me.CheckBox91.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox91.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox91.Image = Nothing
        Me.CheckBox91.Location = New System.Drawing.Point(48, 56)
        Me.CheckBox91.Name = "CheckBox91"
        Me.CheckBox91.Size = New System.Drawing.Size(74, 24)
        Me.CheckBox91.TabIndex = 26
        Me.CheckBox91.Text = "2111111"
        '
        'CheckBox110
        '
        Me.CheckBox110.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox110.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox110.Image = Nothing
        Me.CheckBox110.Location = New System.Drawing.Point(160, 248)
        Me.CheckBox110.Name = "CheckBox110"
        Me.CheckBox110.Size = New System.Drawing.Size(50, 22)
        Me.CheckBox110.TabIndex = 45
        Me.CheckBox110.Text = "111"
        '
        'CheckBox109
        '
        Me.CheckBox109.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox109.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox109.Image = Nothing
        Me.CheckBox109.Location = New System.Drawing.Point(160, 224)
        Me.CheckBox109.Name = "CheckBox109"
        Me.CheckBox109.Size = New System.Drawing.Size(50, 22)
        Me.CheckBox109.TabIndex = 44
        Me.CheckBox109.Text = "111"
        '
        'CheckBox108
        '
        Me.CheckBox108.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox108.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox108.Image = Nothing
        Me.CheckBox108.Location = New System.Drawing.Point(160, 200)
        Me.CheckBox108.Name = "CheckBox108"
        Me.CheckBox108.Size = New System.Drawing.Size(50, 22)
        Me.CheckBox108.TabIndex = 43
        Me.CheckBox108.Text = "111"
        '
        'CheckBox107
        '
        Me.CheckBox107.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox107.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox107.Image = Nothing
        Me.CheckBox107.Location = New System.Drawing.Point(160, 176)
        Me.CheckBox107.Name = "CheckBox107"
        Me.CheckBox107.Size = New System.Drawing.Size(50, 22)
        Me.CheckBox107.TabIndex = 42
        Me.CheckBox107.Text = "111"
        '
        'CheckBox106
        '
        Me.CheckBox106.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox106.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox106.Image = Nothing
        Me.CheckBox106.Location = New System.Drawing.Point(160, 152)
        Me.CheckBox106.Name = "CheckBox106"
        Me.CheckBox106.Size = New System.Drawing.Size(50, 22)
        Me.CheckBox106.TabIndex = 41
        Me.CheckBox106.Text = "111"
        '
        'CheckBox105
        '
        Me.CheckBox105.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox105.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox105.Image = Nothing
        Me.CheckBox105.Location = New System.Drawing.Point(160, 128)
        Me.CheckBox105.Name = "CheckBox105"
        Me.CheckBox105.Size = New System.Drawing.Size(50, 22)
        Me.CheckBox105.TabIndex = 40
        Me.CheckBox105.Text = "111"
        '
        'CheckBox104
        '
        Me.CheckBox104.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox104.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox104.Image = Nothing
        Me.CheckBox104.Location = New System.Drawing.Point(160, 104)
        Me.CheckBox104.Name = "CheckBox104"
    End Sub

#End Region

End Class
