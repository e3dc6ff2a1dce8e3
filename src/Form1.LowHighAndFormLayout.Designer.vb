Option Explicit On 

Imports Stimulsoft.Base
Imports Stimulsoft.Report
Imports Stimulsoft.Report.Dialogs
Imports Stimulsoft.Report.Components
Imports Stimulsoft.Report.Export


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart8()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.CheckBox124.Name = "CheckBox124"
        Me.CheckBox124.TabIndex = 28
        Me.CheckBox124.Text = "5 - 3"
        Me.CheckBox123.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox123.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox123.Image = Nothing
        Me.CheckBox123.Location = New System.Drawing.Point(80, 104)
        Me.CheckBox123.Name = "CheckBox123"
        Me.CheckBox123.TabIndex = 27
        Me.CheckBox123.Text = "6 - 2"
        Me.CheckBox122.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox122.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox122.Image = Nothing
        Me.CheckBox122.Location = New System.Drawing.Point(80, 80)
        Me.CheckBox122.Name = "CheckBox122"
        Me.CheckBox122.TabIndex = 26
        Me.CheckBox122.Text = "7 - 1"
        Me.CheckBox121.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckBox121.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox121.Image = Nothing
        Me.CheckBox121.Location = New System.Drawing.Point(80, 56)
        Me.CheckBox121.Name = "CheckBox121"
        Me.CheckBox121.TabIndex = 25
        Me.CheckBox121.Text = "8 - 0"
        Me.cmdLowHighClose.BackColor = System.Drawing.Color.Transparent
        Me.cmdLowHighClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLowHighClose.Image = Nothing
        Me.cmdLowHighClose.Location = New System.Drawing.Point(196, 8)
        Me.cmdLowHighClose.Name = "cmdLowHighClose"
        Me.cmdLowHighClose.Size = New System.Drawing.Size(16, 16)
        Me.cmdLowHighClose.TabIndex = 24
        Me.cmdLowHighClose.Text = "x"
        Me.cmdLowHighFilter.BackColor = System.Drawing.Color.Transparent
        Me.cmdLowHighFilter.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLowHighFilter.Image = Nothing
        Me.cmdLowHighFilter.Location = New System.Drawing.Point(120, 304)
        Me.cmdLowHighFilter.Name = "cmdLowHighFilter"
        Me.cmdLowHighFilter.Size = New System.Drawing.Size(68, 20)
        Me.cmdLowHighFilter.TabIndex = 23
        Me.cmdLowHighFilter.Text = "Filter"
        Me.lblHL9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblHL9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHL9.Location = New System.Drawing.Point(42, 248)
        Me.lblHL9.Name = "lblHL9"
        Me.lblHL9.Size = New System.Drawing.Size(40, 23)
        Me.lblHL9.TabIndex = 43
        Me.lblHL9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHL8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblHL8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHL8.Location = New System.Drawing.Point(42, 224)
        Me.lblHL8.Name = "lblHL8"
        Me.lblHL8.Size = New System.Drawing.Size(40, 23)
        Me.lblHL8.TabIndex = 42
        Me.lblHL8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHL7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblHL7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHL7.Location = New System.Drawing.Point(42, 200)
        Me.lblHL7.Name = "lblHL7"
        Me.lblHL7.Size = New System.Drawing.Size(40, 23)
        Me.lblHL7.TabIndex = 41
        Me.lblHL7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHL6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblHL6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHL6.Location = New System.Drawing.Point(42, 176)
        Me.lblHL6.Name = "lblHL6"
        Me.lblHL6.Size = New System.Drawing.Size(40, 23)
        Me.lblHL6.TabIndex = 40
        Me.lblHL6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHL5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblHL5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHL5.Location = New System.Drawing.Point(42, 152)
        Me.lblHL5.Name = "lblHL5"
        Me.lblHL5.Size = New System.Drawing.Size(40, 23)
        Me.lblHL5.TabIndex = 39
        Me.lblHL5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHL4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblHL4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHL4.Location = New System.Drawing.Point(42, 128)
        Me.lblHL4.Name = "lblHL4"
        Me.lblHL4.Size = New System.Drawing.Size(40, 23)
        Me.lblHL4.TabIndex = 38
        Me.lblHL4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHL3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblHL3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHL3.Location = New System.Drawing.Point(42, 104)
        Me.lblHL3.Name = "lblHL3"
        Me.lblHL3.Size = New System.Drawing.Size(40, 23)
        Me.lblHL3.TabIndex = 37
        Me.lblHL3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHL2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblHL2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHL2.Location = New System.Drawing.Point(42, 80)
        Me.lblHL2.Name = "lblHL2"
        Me.lblHL2.Size = New System.Drawing.Size(40, 23)
        Me.lblHL2.TabIndex = 36
        Me.lblHL2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHL1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblHL1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHL1.Location = New System.Drawing.Point(42, 56)
        Me.lblHL1.Name = "lblHL1"
        Me.lblHL1.Size = New System.Drawing.Size(40, 23)
        Me.lblHL1.TabIndex = 35
        Me.lblHL1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.StiMenuProvider1.Font = CType(New System.Drawing.Font("Arial", 8.0!), System.Drawing.Font)
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 13)
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(674, 379)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.gbColumnFilter)
        Me.Controls.Add(Me.gbSumFilter)
        Me.Controls.Add(Me.gbAddNumbers)
        Me.Controls.Add(Me.gbAddNewLottery)
        Me.Controls.Add(Me.gbFavoriteNumber)
        Me.Controls.Add(Me.gbConsectutiveFilter)
        Me.Controls.Add(Me.gbEvenOddFilter)
        Me.Controls.Add(Me.gbLowHighFilter)
        Me.Controls.Add(Me.gbSpreadFilter)
        Me.Controls.Add(Me.gbRowFilter)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.cmdClearEntryies)
        Me.Controls.Add(Me.cmdRandom)
        Me.Controls.Add(Me.cmdClear)
        Me.Controls.Add(Me.cmdGenerate)
        Me.Controls.Add(Me.cmdWheels)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(8, 12)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "zxc Lotto"
        Me.GroupBox1.ResumeLayout(False)
        Me.gbRowFilter.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.gbSumFilter.ResumeLayout(False)
        Me.gbConsectutiveFilter.ResumeLayout(False)
        Me.gbEvenOddFilter.ResumeLayout(False)
        Me.gbSpreadFilter.ResumeLayout(False)
        Me.gbColumnFilter.ResumeLayout(False)
        Me.gbFavoriteNumber.ResumeLayout(False)
        Me.gbAddNumbers.ResumeLayout(False)
        Me.gbAddNewLottery.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.gbLowHighFilter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
