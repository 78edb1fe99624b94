<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetUp
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSetUp))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtOffsetCCW = New System.Windows.Forms.TextBox()
        Me.txtOffsetCW = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.gbxBrake = New System.Windows.Forms.GroupBox()
        Me.cbxBrake = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtOffDelay = New System.Windows.Forms.TextBox()
        Me.txtOnDelay = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtManualSpeed = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtStallSpeed = New System.Windows.Forms.TextBox()
        Me.txtRunSpeed = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtRampDeg = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.rbtSouth_O = New System.Windows.Forms.RadioButton()
        Me.rbtSouth = New System.Windows.Forms.RadioButton()
        Me.rbtNorth_O = New System.Windows.Forms.RadioButton()
        Me.rbtNorth = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.lblCal = New System.Windows.Forms.Label()
        Me.HScroll1 = New System.Windows.Forms.HScrollBar()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtReverseDelay = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        Me.gbxBrake.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtOffsetCCW)
        Me.GroupBox1.Controls.Add(Me.txtOffsetCW)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(32, 28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(172, 96)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Offset"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(104, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(30, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Deg."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(104, 60)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Deg."
        '
        'txtOffsetCCW
        '
        Me.txtOffsetCCW.Location = New System.Drawing.Point(52, 56)
        Me.txtOffsetCCW.Name = "txtOffsetCCW"
        Me.txtOffsetCCW.Size = New System.Drawing.Size(52, 20)
        Me.txtOffsetCCW.TabIndex = 4
        '
        'txtOffsetCW
        '
        Me.txtOffsetCW.Location = New System.Drawing.Point(52, 24)
        Me.txtOffsetCW.Name = "txtOffsetCW"
        Me.txtOffsetCW.Size = New System.Drawing.Size(52, 20)
        Me.txtOffsetCW.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(25, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "CW"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "CCW"
        '
        'gbxBrake
        '
        Me.gbxBrake.Controls.Add(Me.cbxBrake)
        Me.gbxBrake.Controls.Add(Me.Label8)
        Me.gbxBrake.Controls.Add(Me.Label9)
        Me.gbxBrake.Controls.Add(Me.txtOffDelay)
        Me.gbxBrake.Controls.Add(Me.txtOnDelay)
        Me.gbxBrake.Controls.Add(Me.Label10)
        Me.gbxBrake.Controls.Add(Me.Label11)
        Me.gbxBrake.Location = New System.Drawing.Point(32, 136)
        Me.gbxBrake.Name = "gbxBrake"
        Me.gbxBrake.Size = New System.Drawing.Size(172, 116)
        Me.gbxBrake.TabIndex = 17
        Me.gbxBrake.TabStop = False
        Me.gbxBrake.Text = "Rotator Brake"
        '
        'cbxBrake
        '
        Me.cbxBrake.AutoSize = True
        Me.cbxBrake.Location = New System.Drawing.Point(12, 24)
        Me.cbxBrake.Name = "cbxBrake"
        Me.cbxBrake.Size = New System.Drawing.Size(90, 17)
        Me.cbxBrake.TabIndex = 19
        Me.cbxBrake.Text = "Brake Control"
        Me.cbxBrake.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(108, 52)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 13)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "milli Sec."
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(108, 84)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 13)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "milli Sec."
        '
        'txtOffDelay
        '
        Me.txtOffDelay.Location = New System.Drawing.Point(56, 80)
        Me.txtOffDelay.Name = "txtOffDelay"
        Me.txtOffDelay.Size = New System.Drawing.Size(52, 20)
        Me.txtOffDelay.TabIndex = 4
        '
        'txtOnDelay
        '
        Me.txtOnDelay.Location = New System.Drawing.Point(56, 48)
        Me.txtOnDelay.Name = "txtOnDelay"
        Me.txtOnDelay.Size = New System.Drawing.Size(52, 20)
        Me.txtOnDelay.TabIndex = 3
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(8, 52)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(51, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "On-Delay"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 84)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(51, 13)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Off-Delay"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.txtManualSpeed)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.txtStallSpeed)
        Me.GroupBox2.Controls.Add(Me.txtRunSpeed)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Location = New System.Drawing.Point(236, 24)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(224, 180)
        Me.GroupBox2.TabIndex = 19
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Speed Control"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(68, 68)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(15, 13)
        Me.Label18.TabIndex = 11
        Me.Label18.Text = "%"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(88, 68)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(61, 13)
        Me.Label19.TabIndex = 10
        Me.Label19.Text = "Stall Speed"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(68, 100)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(15, 13)
        Me.Label16.TabIndex = 9
        Me.Label16.Text = "%"
        '
        'txtManualSpeed
        '
        Me.txtManualSpeed.Location = New System.Drawing.Point(12, 92)
        Me.txtManualSpeed.Name = "txtManualSpeed"
        Me.txtManualSpeed.Size = New System.Drawing.Size(52, 20)
        Me.txtManualSpeed.TabIndex = 8
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(16, 148)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(153, 13)
        Me.Label17.TabIndex = 7
        Me.Label17.Text = "(5V equals max. rotator speed.)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(68, 36)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(15, 13)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "%"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(88, 36)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(61, 13)
        Me.Label13.TabIndex = 5
        Me.Label13.Text = "Run Speed"
        '
        'txtStallSpeed
        '
        Me.txtStallSpeed.Location = New System.Drawing.Point(12, 60)
        Me.txtStallSpeed.Name = "txtStallSpeed"
        Me.txtStallSpeed.Size = New System.Drawing.Size(52, 20)
        Me.txtStallSpeed.TabIndex = 4
        '
        'txtRunSpeed
        '
        Me.txtRunSpeed.Location = New System.Drawing.Point(12, 28)
        Me.txtRunSpeed.Name = "txtRunSpeed"
        Me.txtRunSpeed.Size = New System.Drawing.Size(52, 20)
        Me.txtRunSpeed.TabIndex = 3
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(8, 128)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(164, 13)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Percentage of max. rotator speed"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(88, 100)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(127, 13)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Manual CW/CCW Speed"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.txtRampDeg)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Location = New System.Drawing.Point(236, 220)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(224, 56)
        Me.GroupBox3.TabIndex = 20
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Speed Ramp"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(68, 28)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(30, 13)
        Me.Label20.TabIndex = 6
        Me.Label20.Text = "Deg."
        '
        'txtRampDeg
        '
        Me.txtRampDeg.Location = New System.Drawing.Point(12, 24)
        Me.txtRampDeg.Name = "txtRampDeg"
        Me.txtRampDeg.Size = New System.Drawing.Size(52, 20)
        Me.txtRampDeg.TabIndex = 3
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(104, 16)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(111, 26)
        Me.Label23.TabIndex = 1
        Me.Label23.Text = "Degrees where speed" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "starts ramping down."
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(164, 432)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 21
        Me.btnClose.Text = "UPDATE"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(268, 432)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 22
        Me.btnCancel.Text = "CANCEL"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rbtSouth_O)
        Me.GroupBox4.Controls.Add(Me.rbtSouth)
        Me.GroupBox4.Controls.Add(Me.rbtNorth_O)
        Me.GroupBox4.Controls.Add(Me.rbtNorth)
        Me.GroupBox4.Location = New System.Drawing.Point(32, 268)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(172, 140)
        Me.GroupBox4.TabIndex = 31
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "0V Heading"
        '
        'rbtSouth_O
        '
        Me.rbtSouth_O.AutoSize = True
        Me.rbtSouth_O.Location = New System.Drawing.Point(16, 96)
        Me.rbtSouth_O.Name = "rbtSouth_O"
        Me.rbtSouth_O.Size = New System.Drawing.Size(118, 17)
        Me.rbtSouth_O.TabIndex = 39
        Me.rbtSouth_O.TabStop = True
        Me.rbtSouth_O.Text = "South, with Overlap"
        Me.rbtSouth_O.UseVisualStyleBackColor = True
        '
        'rbtSouth
        '
        Me.rbtSouth.AutoSize = True
        Me.rbtSouth.Location = New System.Drawing.Point(16, 72)
        Me.rbtSouth.Name = "rbtSouth"
        Me.rbtSouth.Size = New System.Drawing.Size(111, 17)
        Me.rbtSouth.TabIndex = 38
        Me.rbtSouth.TabStop = True
        Me.rbtSouth.Text = "South, no Overlap"
        Me.rbtSouth.UseVisualStyleBackColor = True
        '
        'rbtNorth_O
        '
        Me.rbtNorth_O.AutoSize = True
        Me.rbtNorth_O.Location = New System.Drawing.Point(16, 48)
        Me.rbtNorth_O.Name = "rbtNorth_O"
        Me.rbtNorth_O.Size = New System.Drawing.Size(116, 17)
        Me.rbtNorth_O.TabIndex = 37
        Me.rbtNorth_O.TabStop = True
        Me.rbtNorth_O.Text = "North, with Overlap"
        Me.rbtNorth_O.UseVisualStyleBackColor = True
        '
        'rbtNorth
        '
        Me.rbtNorth.AutoSize = True
        Me.rbtNorth.Location = New System.Drawing.Point(16, 24)
        Me.rbtNorth.Name = "rbtNorth"
        Me.rbtNorth.Size = New System.Drawing.Size(109, 17)
        Me.rbtNorth.TabIndex = 36
        Me.rbtNorth.TabStop = True
        Me.rbtNorth.Text = "North, no Overlap"
        Me.rbtNorth.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lblCal)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.HScroll1)
        Me.GroupBox5.Location = New System.Drawing.Point(240, 352)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(220, 56)
        Me.GroupBox5.TabIndex = 32
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Calibration"
        '
        'lblCal
        '
        Me.lblCal.AutoSize = True
        Me.lblCal.BackColor = System.Drawing.SystemColors.Window
        Me.lblCal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCal.Location = New System.Drawing.Point(31, 24)
        Me.lblCal.MaximumSize = New System.Drawing.Size(44, 20)
        Me.lblCal.MinimumSize = New System.Drawing.Size(44, 20)
        Me.lblCal.Name = "lblCal"
        Me.lblCal.Size = New System.Drawing.Size(44, 20)
        Me.lblCal.TabIndex = 33
        Me.lblCal.Text = "2.22"
        Me.lblCal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HScroll1
        '
        Me.HScroll1.Location = New System.Drawing.Point(13, 25)
        Me.HScroll1.Name = "HScroll1"
        Me.HScroll1.Size = New System.Drawing.Size(80, 17)
        Me.HScroll1.TabIndex = 17
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(92, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(119, 26)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Line up Azimuth Needle" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " with Antenna Heading."
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label4)
        Me.GroupBox6.Controls.Add(Me.txtReverseDelay)
        Me.GroupBox6.Location = New System.Drawing.Point(240, 288)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(220, 56)
        Me.GroupBox6.TabIndex = 33
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Reverse Direction Delay"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(68, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "milli Sec."
        '
        'txtReverseDelay
        '
        Me.txtReverseDelay.Location = New System.Drawing.Point(12, 24)
        Me.txtReverseDelay.Name = "txtReverseDelay"
        Me.txtReverseDelay.Size = New System.Drawing.Size(52, 20)
        Me.txtReverseDelay.TabIndex = 3
        '
        'frmSetUp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(493, 480)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.gbxBrake)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSetUp"
        Me.Text = "Rotator Setup"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbxBrake.ResumeLayout(False)
        Me.gbxBrake.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtOffsetCCW As System.Windows.Forms.TextBox
    Friend WithEvents txtOffsetCW As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents gbxBrake As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtOffDelay As System.Windows.Forms.TextBox
    Friend WithEvents txtOnDelay As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtManualSpeed As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtStallSpeed As System.Windows.Forms.TextBox
    Friend WithEvents txtRunSpeed As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtRampDeg As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents cbxBrake As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtSouth_O As System.Windows.Forms.RadioButton
    Friend WithEvents rbtSouth As System.Windows.Forms.RadioButton
    Friend WithEvents rbtNorth_O As System.Windows.Forms.RadioButton
    Friend WithEvents rbtNorth As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents HScroll1 As HScrollBar
    Friend WithEvents Label2 As Label
    Friend WithEvents lblCal As Label
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtReverseDelay As TextBox
End Class
