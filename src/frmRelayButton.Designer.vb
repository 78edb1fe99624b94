<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRelayButton
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRelayButton))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnDX6 = New System.Windows.Forms.Button()
        Me.txtSW6 = New System.Windows.Forms.TextBox()
        Me.btnDX5 = New System.Windows.Forms.Button()
        Me.txtSW5 = New System.Windows.Forms.TextBox()
        Me.btnDX4 = New System.Windows.Forms.Button()
        Me.txtSW4 = New System.Windows.Forms.TextBox()
        Me.btnDX3 = New System.Windows.Forms.Button()
        Me.txtSW3 = New System.Windows.Forms.TextBox()
        Me.btnDX2 = New System.Windows.Forms.Button()
        Me.txtSW2 = New System.Windows.Forms.TextBox()
        Me.btnDX1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.txtSW8 = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.txtSW7 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.txtSW1 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(30, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(243, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Enter Description of Relay Buttons here:"
        '
        'btnDX6
        '
        Me.btnDX6.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnDX6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDX6.Enabled = False
        Me.btnDX6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDX6.Location = New System.Drawing.Point(51, 171)
        Me.btnDX6.Name = "btnDX6"
        Me.btnDX6.Size = New System.Drawing.Size(55, 22)
        Me.btnDX6.TabIndex = 61
        Me.btnDX6.Text = "SW6"
        Me.btnDX6.UseVisualStyleBackColor = False
        '
        'txtSW6
        '
        Me.txtSW6.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtSW6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSW6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSW6.Location = New System.Drawing.Point(104, 171)
        Me.txtSW6.Name = "txtSW6"
        Me.txtSW6.Size = New System.Drawing.Size(75, 22)
        Me.txtSW6.TabIndex = 60
        Me.txtSW6.Text = "156"
        Me.txtSW6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnDX5
        '
        Me.btnDX5.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnDX5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDX5.Enabled = False
        Me.btnDX5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDX5.Location = New System.Drawing.Point(51, 150)
        Me.btnDX5.Name = "btnDX5"
        Me.btnDX5.Size = New System.Drawing.Size(55, 22)
        Me.btnDX5.TabIndex = 59
        Me.btnDX5.Text = "SW5"
        Me.btnDX5.UseVisualStyleBackColor = False
        '
        'txtSW5
        '
        Me.txtSW5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtSW5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSW5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSW5.Location = New System.Drawing.Point(104, 150)
        Me.txtSW5.Name = "txtSW5"
        Me.txtSW5.Size = New System.Drawing.Size(75, 22)
        Me.txtSW5.TabIndex = 58
        Me.txtSW5.Text = "281"
        Me.txtSW5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnDX4
        '
        Me.btnDX4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnDX4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDX4.Enabled = False
        Me.btnDX4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDX4.Location = New System.Drawing.Point(51, 129)
        Me.btnDX4.Name = "btnDX4"
        Me.btnDX4.Size = New System.Drawing.Size(55, 22)
        Me.btnDX4.TabIndex = 57
        Me.btnDX4.Text = "SW4"
        Me.btnDX4.UseVisualStyleBackColor = False
        '
        'txtSW4
        '
        Me.txtSW4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtSW4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSW4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSW4.Location = New System.Drawing.Point(104, 129)
        Me.txtSW4.Name = "txtSW4"
        Me.txtSW4.Size = New System.Drawing.Size(75, 22)
        Me.txtSW4.TabIndex = 56
        Me.txtSW4.Text = "178"
        Me.txtSW4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnDX3
        '
        Me.btnDX3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnDX3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDX3.Enabled = False
        Me.btnDX3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDX3.Location = New System.Drawing.Point(51, 108)
        Me.btnDX3.Name = "btnDX3"
        Me.btnDX3.Size = New System.Drawing.Size(55, 22)
        Me.btnDX3.TabIndex = 55
        Me.btnDX3.Text = "SW3"
        Me.btnDX3.UseVisualStyleBackColor = False
        '
        'txtSW3
        '
        Me.txtSW3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtSW3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSW3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSW3.Location = New System.Drawing.Point(104, 108)
        Me.txtSW3.Name = "txtSW3"
        Me.txtSW3.Size = New System.Drawing.Size(75, 22)
        Me.txtSW3.TabIndex = 54
        Me.txtSW3.Text = "230"
        Me.txtSW3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnDX2
        '
        Me.btnDX2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnDX2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDX2.Enabled = False
        Me.btnDX2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDX2.Location = New System.Drawing.Point(51, 87)
        Me.btnDX2.Name = "btnDX2"
        Me.btnDX2.Size = New System.Drawing.Size(55, 22)
        Me.btnDX2.TabIndex = 53
        Me.btnDX2.Text = "SW2"
        Me.btnDX2.UseVisualStyleBackColor = False
        '
        'txtSW2
        '
        Me.txtSW2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtSW2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSW2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSW2.Location = New System.Drawing.Point(104, 87)
        Me.txtSW2.Name = "txtSW2"
        Me.txtSW2.Size = New System.Drawing.Size(75, 22)
        Me.txtSW2.TabIndex = 52
        Me.txtSW2.Text = "333"
        Me.txtSW2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnDX1
        '
        Me.btnDX1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnDX1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDX1.Enabled = False
        Me.btnDX1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDX1.Location = New System.Drawing.Point(51, 66)
        Me.btnDX1.Name = "btnDX1"
        Me.btnDX1.Size = New System.Drawing.Size(55, 22)
        Me.btnDX1.TabIndex = 51
        Me.btnDX1.Text = "SW1"
        Me.btnDX1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.Enabled = False
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button2.Location = New System.Drawing.Point(51, 212)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(55, 22)
        Me.Button2.TabIndex = 65
        Me.Button2.Text = "SW8"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'txtSW8
        '
        Me.txtSW8.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtSW8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSW8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSW8.Location = New System.Drawing.Point(104, 212)
        Me.txtSW8.Name = "txtSW8"
        Me.txtSW8.Size = New System.Drawing.Size(75, 22)
        Me.txtSW8.TabIndex = 64
        Me.txtSW8.Text = "281"
        Me.txtSW8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.Enabled = False
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button3.Location = New System.Drawing.Point(51, 191)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(55, 22)
        Me.Button3.TabIndex = 63
        Me.Button3.Text = "SW7"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'txtSW7
        '
        Me.txtSW7.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtSW7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSW7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSW7.Location = New System.Drawing.Point(104, 191)
        Me.txtSW7.Name = "txtSW7"
        Me.txtSW7.Size = New System.Drawing.Size(75, 22)
        Me.txtSW7.TabIndex = 62
        Me.txtSW7.Text = "178"
        Me.txtSW7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(34, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(223, 16)
        Me.Label2.TabIndex = 66
        Me.Label2.Text = "Max. eight Characters, encl. Spaces."
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(204, 68)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 67
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'txtSW1
        '
        Me.txtSW1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtSW1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSW1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSW1.Location = New System.Drawing.Point(104, 66)
        Me.txtSW1.Name = "txtSW1"
        Me.txtSW1.Size = New System.Drawing.Size(75, 22)
        Me.txtSW1.TabIndex = 50
        Me.txtSW1.Text = "Dipole"
        Me.txtSW1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmRelayButton
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(307, 265)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.txtSW8)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.txtSW7)
        Me.Controls.Add(Me.btnDX6)
        Me.Controls.Add(Me.txtSW6)
        Me.Controls.Add(Me.btnDX5)
        Me.Controls.Add(Me.txtSW5)
        Me.Controls.Add(Me.btnDX4)
        Me.Controls.Add(Me.txtSW4)
        Me.Controls.Add(Me.btnDX3)
        Me.Controls.Add(Me.txtSW3)
        Me.Controls.Add(Me.btnDX2)
        Me.Controls.Add(Me.txtSW2)
        Me.Controls.Add(Me.btnDX1)
        Me.Controls.Add(Me.txtSW1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRelayButton"
        Me.Text = "Relay Buttons"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnDX6 As System.Windows.Forms.Button
    Friend WithEvents txtSW6 As System.Windows.Forms.TextBox
    Friend WithEvents btnDX5 As System.Windows.Forms.Button
    Friend WithEvents txtSW5 As System.Windows.Forms.TextBox
    Friend WithEvents btnDX4 As System.Windows.Forms.Button
    Friend WithEvents txtSW4 As System.Windows.Forms.TextBox
    Friend WithEvents btnDX3 As System.Windows.Forms.Button
    Friend WithEvents txtSW3 As System.Windows.Forms.TextBox
    Friend WithEvents btnDX2 As System.Windows.Forms.Button
    Friend WithEvents txtSW2 As System.Windows.Forms.TextBox
    Friend WithEvents btnDX1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents txtSW8 As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents txtSW7 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents txtSW1 As System.Windows.Forms.TextBox
End Class
