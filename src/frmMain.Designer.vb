<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuSetUp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRotatorSetUp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAzimuthSetUp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDXButton = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRelayButton = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAzimuth = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnDX1 = New System.Windows.Forms.Button()
        Me.txtDX1 = New System.Windows.Forms.TextBox()
        Me.btnDX2 = New System.Windows.Forms.Button()
        Me.txtDX2 = New System.Windows.Forms.TextBox()
        Me.btnDX3 = New System.Windows.Forms.Button()
        Me.txtDX3 = New System.Windows.Forms.TextBox()
        Me.btnDX4 = New System.Windows.Forms.Button()
        Me.txtDX4 = New System.Windows.Forms.TextBox()
        Me.btnDX5 = New System.Windows.Forms.Button()
        Me.txtDX5 = New System.Windows.Forms.TextBox()
        Me.btnDX6 = New System.Windows.Forms.Button()
        Me.txtDX6 = New System.Windows.Forms.TextBox()
        Me.btnSW1 = New System.Windows.Forms.Button()
        Me.btnSW2 = New System.Windows.Forms.Button()
        Me.btnSW3 = New System.Windows.Forms.Button()
        Me.btnSW4 = New System.Windows.Forms.Button()
        Me.btnSW5 = New System.Windows.Forms.Button()
        Me.btnSW6 = New System.Windows.Forms.Button()
        Me.btnSW7 = New System.Windows.Forms.Button()
        Me.btnSW8 = New System.Windows.Forms.Button()
        Me.lblPreset = New System.Windows.Forms.Label()
        Me.txtPreset = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCursor = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCursorPreset = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtPresetBase0V = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtPresetOut = New System.Windows.Forms.TextBox()
        Me.lblLastHaed = New System.Windows.Forms.Label()
        Me.lblLastHeading = New System.Windows.Forms.Label()
        Me.lblRotorTurning = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSetUp, Me.mnuAzimuth})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(480, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'mnuSetUp
        '
        Me.mnuSetUp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRotatorSetUp, Me.mnuAzimuthSetUp, Me.mnuDXButton, Me.mnuRelayButton})
        Me.mnuSetUp.Name = "mnuSetUp"
        Me.mnuSetUp.Text = "Setup"
        '
        'mnuRotatorSetUp
        '
        Me.mnuRotatorSetUp.Name = "mnuRotatorSetUp"
        Me.mnuRotatorSetUp.Text = "Rotator Setup"
        '
        'mnuAzimuthSetUp
        '
        Me.mnuAzimuthSetUp.Name = "mnuAzimuthSetUp"
        Me.mnuAzimuthSetUp.Text = "Azimuth Display Setup"
        '
        'mnuDXButton
        '
        Me.mnuDXButton.Name = "mnuDXButton"
        Me.mnuDXButton.Text = "DX Buttons"
        '
        'mnuRelayButton
        '
        Me.mnuRelayButton.Name = "mnuRelayButton"
        Me.mnuRelayButton.Text = "Relay Buttons"
        '
        'mnuAzimuth
        '
        Me.mnuAzimuth.Name = "mnuAzimuth"
        Me.mnuAzimuth.Text = "Azimuth Display"
        '
        'btnDX1
        '
        Me.btnDX1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDX1.Location = New System.Drawing.Point(12, 36)
        Me.btnDX1.Name = "btnDX1"
        Me.btnDX1.Size = New System.Drawing.Size(70, 28)
        Me.btnDX1.TabIndex = 1
        Me.btnDX1.Text = "DX1"
        Me.btnDX1.UseVisualStyleBackColor = True
        '
        'txtDX1
        '
        Me.txtDX1.Location = New System.Drawing.Point(12, 68)
        Me.txtDX1.Name = "txtDX1"
        Me.txtDX1.Size = New System.Drawing.Size(70, 20)
        Me.txtDX1.TabIndex = 2
        Me.txtDX1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnDX2
        '
        Me.btnDX2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDX2.Location = New System.Drawing.Point(88, 36)
        Me.btnDX2.Name = "btnDX2"
        Me.btnDX2.Size = New System.Drawing.Size(70, 28)
        Me.btnDX2.TabIndex = 3
        Me.btnDX2.Text = "DX2"
        Me.btnDX2.UseVisualStyleBackColor = True
        '
        'txtDX2
        '
        Me.txtDX2.Location = New System.Drawing.Point(88, 68)
        Me.txtDX2.Name = "txtDX2"
        Me.txtDX2.Size = New System.Drawing.Size(70, 20)
        Me.txtDX2.TabIndex = 4
        Me.txtDX2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnDX3
        '
        Me.btnDX3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDX3.Location = New System.Drawing.Point(164, 36)
        Me.btnDX3.Name = "btnDX3"
        Me.btnDX3.Size = New System.Drawing.Size(70, 28)
        Me.btnDX3.TabIndex = 5
        Me.btnDX3.Text = "DX3"
        Me.btnDX3.UseVisualStyleBackColor = True
        '
        'txtDX3
        '
        Me.txtDX3.Location = New System.Drawing.Point(164, 68)
        Me.txtDX3.Name = "txtDX3"
        Me.txtDX3.Size = New System.Drawing.Size(70, 20)
        Me.txtDX3.TabIndex = 6
        Me.txtDX3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnDX4
        '
        Me.btnDX4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDX4.Location = New System.Drawing.Point(240, 36)
        Me.btnDX4.Name = "btnDX4"
        Me.btnDX4.Size = New System.Drawing.Size(70, 28)
        Me.btnDX4.TabIndex = 7
        Me.btnDX4.Text = "DX4"
        Me.btnDX4.UseVisualStyleBackColor = True
        '
        'txtDX4
        '
        Me.txtDX4.Location = New System.Drawing.Point(240, 68)
        Me.txtDX4.Name = "txtDX4"
        Me.txtDX4.Size = New System.Drawing.Size(70, 20)
        Me.txtDX4.TabIndex = 8
        Me.txtDX4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnDX5
        '
        Me.btnDX5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDX5.Location = New System.Drawing.Point(316, 36)
        Me.btnDX5.Name = "btnDX5"
        Me.btnDX5.Size = New System.Drawing.Size(70, 28)
        Me.btnDX5.TabIndex = 9
        Me.btnDX5.Text = "DX5"
        Me.btnDX5.UseVisualStyleBackColor = True
        '
        'txtDX5
        '
        Me.txtDX5.Location = New System.Drawing.Point(316, 68)
        Me.txtDX5.Name = "txtDX5"
        Me.txtDX5.Size = New System.Drawing.Size(70, 20)
        Me.txtDX5.TabIndex = 10
        Me.txtDX5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnDX6
        '
        Me.btnDX6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDX6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDX6.Location = New System.Drawing.Point(392, 36)
        Me.btnDX6.Name = "btnDX6"
        Me.btnDX6.Size = New System.Drawing.Size(70, 28)
        Me.btnDX6.TabIndex = 11
        Me.btnDX6.Text = "DX6"
        Me.btnDX6.UseVisualStyleBackColor = True
        '
        'txtDX6
        '
        Me.txtDX6.Location = New System.Drawing.Point(392, 68)
        Me.txtDX6.Name = "txtDX6"
        Me.txtDX6.Size = New System.Drawing.Size(70, 20)
        Me.txtDX6.TabIndex = 12
        Me.txtDX6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnSW1
        '
        Me.btnSW1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSW1.Location = New System.Drawing.Point(12, 100)
        Me.btnSW1.Name = "btnSW1"
        Me.btnSW1.Size = New System.Drawing.Size(110, 26)
        Me.btnSW1.TabIndex = 13
        Me.btnSW1.Text = "SW1"
        Me.btnSW1.UseVisualStyleBackColor = True
        '
        'btnSW2
        '
        Me.btnSW2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSW2.Location = New System.Drawing.Point(128, 100)
        Me.btnSW2.Name = "btnSW2"
        Me.btnSW2.Size = New System.Drawing.Size(110, 26)
        Me.btnSW2.TabIndex = 14
        Me.btnSW2.Text = "SW2"
        Me.btnSW2.UseVisualStyleBackColor = True
        '
        'btnSW3
        '
        Me.btnSW3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSW3.Location = New System.Drawing.Point(244, 100)
        Me.btnSW3.Name = "btnSW3"
        Me.btnSW3.Size = New System.Drawing.Size(110, 26)
        Me.btnSW3.TabIndex = 15
        Me.btnSW3.Text = "SW3"
        Me.btnSW3.UseVisualStyleBackColor = True
        '
        'btnSW4
        '
        Me.btnSW4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSW4.Location = New System.Drawing.Point(360, 100)
        Me.btnSW4.Name = "btnSW4"
        Me.btnSW4.Size = New System.Drawing.Size(110, 26)
        Me.btnSW4.TabIndex = 16
        Me.btnSW4.Text = "SW4"
        Me.btnSW4.UseVisualStyleBackColor = True
        '
        'btnSW5
        '
        Me.btnSW5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSW5.Location = New System.Drawing.Point(12, 132)
        Me.btnSW5.Name = "btnSW5"
        Me.btnSW5.Size = New System.Drawing.Size(110, 26)
        Me.btnSW5.TabIndex = 17
        Me.btnSW5.Text = "SW5"
        Me.btnSW5.UseVisualStyleBackColor = True
        '
        'btnSW6
        '
        Me.btnSW6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSW6.Location = New System.Drawing.Point(128, 132)
        Me.btnSW6.Name = "btnSW6"
        Me.btnSW6.Size = New System.Drawing.Size(110, 26)
        Me.btnSW6.TabIndex = 18
        Me.btnSW6.Text = "SW6"
        Me.btnSW6.UseVisualStyleBackColor = True
        '
        'btnSW7
        '
        Me.btnSW7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSW7.Location = New System.Drawing.Point(244, 132)
        Me.btnSW7.Name = "btnSW7"
        Me.btnSW7.Size = New System.Drawing.Size(110, 26)
        Me.btnSW7.TabIndex = 19
        Me.btnSW7.Text = "SW7"
        Me.btnSW7.UseVisualStyleBackColor = True
        '
        'btnSW8
        '
        Me.btnSW8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSW8.Location = New System.Drawing.Point(360, 132)
        Me.btnSW8.Name = "btnSW8"
        Me.btnSW8.Size = New System.Drawing.Size(110, 26)
        Me.btnSW8.TabIndex = 20
        Me.btnSW8.Text = "SW8"
        Me.btnSW8.UseVisualStyleBackColor = True
        '
        'lblPreset
        '
        Me.lblPreset.AutoSize = True
        Me.lblPreset.Location = New System.Drawing.Point(12, 172)
        Me.lblPreset.Name = "lblPreset"
        Me.lblPreset.TabIndex = 21
        Me.lblPreset.Text = "PRESET"
        '
        'txtPreset
        '
        Me.txtPreset.Location = New System.Drawing.Point(12, 190)
        Me.txtPreset.Name = "txtPreset"
        Me.txtPreset.ReadOnly = True
        Me.txtPreset.Size = New System.Drawing.Size(70, 20)
        Me.txtPreset.TabIndex = 22
        Me.txtPreset.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(88, 172)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "CURSOR"
        '
        'txtCursor
        '
        Me.txtCursor.Location = New System.Drawing.Point(88, 190)
        Me.txtCursor.Name = "txtCursor"
        Me.txtCursor.ReadOnly = True
        Me.txtCursor.Size = New System.Drawing.Size(70, 20)
        Me.txtCursor.TabIndex = 24
        Me.txtCursor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(164, 172)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "CURS. PRESET"
        '
        'txtCursorPreset
        '
        Me.txtCursorPreset.Location = New System.Drawing.Point(164, 190)
        Me.txtCursorPreset.Name = "txtCursorPreset"
        Me.txtCursorPreset.ReadOnly = True
        Me.txtCursorPreset.Size = New System.Drawing.Size(70, 20)
        Me.txtCursorPreset.TabIndex = 26
        Me.txtCursorPreset.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(240, 172)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "PRESET 0V"
        '
        'txtPresetBase0V
        '
        Me.txtPresetBase0V.Location = New System.Drawing.Point(240, 190)
        Me.txtPresetBase0V.Name = "txtPresetBase0V"
        Me.txtPresetBase0V.ReadOnly = True
        Me.txtPresetBase0V.Size = New System.Drawing.Size(70, 20)
        Me.txtPresetBase0V.TabIndex = 28
        Me.txtPresetBase0V.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(316, 172)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "PRESET OUT"
        '
        'txtPresetOut
        '
        Me.txtPresetOut.Location = New System.Drawing.Point(316, 190)
        Me.txtPresetOut.Name = "txtPresetOut"
        Me.txtPresetOut.ReadOnly = True
        Me.txtPresetOut.Size = New System.Drawing.Size(70, 20)
        Me.txtPresetOut.TabIndex = 30
        Me.txtPresetOut.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblLastHaed
        '
        Me.lblLastHaed.AutoSize = True
        Me.lblLastHaed.Location = New System.Drawing.Point(392, 172)
        Me.lblLastHaed.Name = "lblLastHaed"
        Me.lblLastHaed.TabIndex = 31
        Me.lblLastHaed.Text = "LAST HEAD."
        '
        'lblLastHeading
        '
        Me.lblLastHeading.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLastHeading.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastHeading.ForeColor = System.Drawing.Color.Blue
        Me.lblLastHeading.Location = New System.Drawing.Point(392, 190)
        Me.lblLastHeading.Name = "lblLastHeading"
        Me.lblLastHeading.Size = New System.Drawing.Size(70, 20)
        Me.lblLastHeading.TabIndex = 32
        Me.lblLastHeading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRotorTurning
        '
        Me.lblRotorTurning.AutoSize = True
        Me.lblRotorTurning.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRotorTurning.ForeColor = System.Drawing.Color.Red
        Me.lblRotorTurning.Location = New System.Drawing.Point(12, 222)
        Me.lblRotorTurning.Name = "lblRotorTurning"
        Me.lblRotorTurning.TabIndex = 33
        Me.lblRotorTurning.Text = "ROTOR TURNING"
        Me.lblRotorTurning.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 100
        '
        'SerialPort1
        '
        Me.SerialPort1.BaudRate = 9600
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(480, 248)
        Me.Controls.Add(Me.lblRotorTurning)
        Me.Controls.Add(Me.lblLastHeading)
        Me.Controls.Add(Me.lblLastHaed)
        Me.Controls.Add(Me.txtPresetOut)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtPresetBase0V)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtCursorPreset)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtCursor)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtPreset)
        Me.Controls.Add(Me.lblPreset)
        Me.Controls.Add(Me.btnSW8)
        Me.Controls.Add(Me.btnSW7)
        Me.Controls.Add(Me.btnSW6)
        Me.Controls.Add(Me.btnSW5)
        Me.Controls.Add(Me.btnSW4)
        Me.Controls.Add(Me.btnSW3)
        Me.Controls.Add(Me.btnSW2)
        Me.Controls.Add(Me.btnSW1)
        Me.Controls.Add(Me.txtDX6)
        Me.Controls.Add(Me.btnDX6)
        Me.Controls.Add(Me.txtDX5)
        Me.Controls.Add(Me.btnDX5)
        Me.Controls.Add(Me.txtDX4)
        Me.Controls.Add(Me.btnDX4)
        Me.Controls.Add(Me.txtDX3)
        Me.Controls.Add(Me.btnDX3)
        Me.Controls.Add(Me.txtDX2)
        Me.Controls.Add(Me.btnDX2)
        Me.Controls.Add(Me.txtDX1)
        Me.Controls.Add(Me.btnDX1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Rotator Control"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents mnuSetUp As ToolStripMenuItem
    Friend WithEvents mnuRotatorSetUp As ToolStripMenuItem
    Friend WithEvents mnuAzimuthSetUp As ToolStripMenuItem
    Friend WithEvents mnuDXButton As ToolStripMenuItem
    Friend WithEvents mnuRelayButton As ToolStripMenuItem
    Friend WithEvents mnuAzimuth As ToolStripMenuItem
    Friend WithEvents btnDX1 As Button
    Friend WithEvents txtDX1 As TextBox
    Friend WithEvents btnDX2 As Button
    Friend WithEvents txtDX2 As TextBox
    Friend WithEvents btnDX3 As Button
    Friend WithEvents txtDX3 As TextBox
    Friend WithEvents btnDX4 As Button
    Friend WithEvents txtDX4 As TextBox
    Friend WithEvents btnDX5 As Button
    Friend WithEvents txtDX5 As TextBox
    Friend WithEvents btnDX6 As Button
    Friend WithEvents txtDX6 As TextBox
    Friend WithEvents btnSW1 As Button
    Friend WithEvents btnSW2 As Button
    Friend WithEvents btnSW3 As Button
    Friend WithEvents btnSW4 As Button
    Friend WithEvents btnSW5 As Button
    Friend WithEvents btnSW6 As Button
    Friend WithEvents btnSW7 As Button
    Friend WithEvents btnSW8 As Button
    Friend WithEvents lblPreset As Label
    Friend WithEvents txtPreset As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtCursor As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtCursorPreset As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtPresetBase0V As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtPresetOut As TextBox
    Friend WithEvents lblLastHaed As Label
    Friend WithEvents lblLastHeading As Label
    Friend WithEvents lblRotorTurning As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
End Class
