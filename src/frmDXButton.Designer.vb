<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDXButton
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDXButton))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSP6 = New System.Windows.Forms.TextBox()
        Me.txtSP5 = New System.Windows.Forms.TextBox()
        Me.txtSP4 = New System.Windows.Forms.TextBox()
        Me.txtSP3 = New System.Windows.Forms.TextBox()
        Me.txtSP2 = New System.Windows.Forms.TextBox()
        Me.txtSP1 = New System.Windows.Forms.TextBox()
        Me.txtLP6 = New System.Windows.Forms.TextBox()
        Me.txtLP5 = New System.Windows.Forms.TextBox()
        Me.txtLP4 = New System.Windows.Forms.TextBox()
        Me.txtLP3 = New System.Windows.Forms.TextBox()
        Me.txtLP2 = New System.Windows.Forms.TextBox()
        Me.txtLP1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDX6 = New System.Windows.Forms.TextBox()
        Me.txtDX5 = New System.Windows.Forms.TextBox()
        Me.txtDX4 = New System.Windows.Forms.TextBox()
        Me.txtDX3 = New System.Windows.Forms.TextBox()
        Me.txtDX2 = New System.Windows.Forms.TextBox()
        Me.txtDX1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(64, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 16)
        Me.Label1.TabIndex = 67
        Me.Label1.Text = "Enter DX Entity "
        '
        'txtSP6
        '
        Me.txtSP6.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtSP6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSP6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSP6.Location = New System.Drawing.Point(112, 188)
        Me.txtSP6.Name = "txtSP6"
        Me.txtSP6.Size = New System.Drawing.Size(31, 22)
        Me.txtSP6.TabIndex = 95
        Me.txtSP6.Text = "156"
        Me.txtSP6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSP5
        '
        Me.txtSP5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtSP5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSP5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSP5.Location = New System.Drawing.Point(112, 167)
        Me.txtSP5.Name = "txtSP5"
        Me.txtSP5.Size = New System.Drawing.Size(31, 22)
        Me.txtSP5.TabIndex = 93
        Me.txtSP5.Text = "281"
        Me.txtSP5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSP4
        '
        Me.txtSP4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtSP4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSP4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSP4.Location = New System.Drawing.Point(112, 146)
        Me.txtSP4.Name = "txtSP4"
        Me.txtSP4.Size = New System.Drawing.Size(31, 22)
        Me.txtSP4.TabIndex = 91
        Me.txtSP4.Text = "178"
        Me.txtSP4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSP3
        '
        Me.txtSP3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtSP3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSP3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSP3.Location = New System.Drawing.Point(112, 125)
        Me.txtSP3.Name = "txtSP3"
        Me.txtSP3.Size = New System.Drawing.Size(31, 22)
        Me.txtSP3.TabIndex = 89
        Me.txtSP3.Text = "230"
        Me.txtSP3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSP2
        '
        Me.txtSP2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtSP2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSP2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSP2.Location = New System.Drawing.Point(112, 104)
        Me.txtSP2.Name = "txtSP2"
        Me.txtSP2.Size = New System.Drawing.Size(31, 22)
        Me.txtSP2.TabIndex = 87
        Me.txtSP2.Text = "333"
        Me.txtSP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSP1
        '
        Me.txtSP1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtSP1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSP1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSP1.Location = New System.Drawing.Point(112, 83)
        Me.txtSP1.Name = "txtSP1"
        Me.txtSP1.Size = New System.Drawing.Size(31, 22)
        Me.txtSP1.TabIndex = 85
        Me.txtSP1.Text = "230"
        Me.txtSP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLP6
        '
        Me.txtLP6.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtLP6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLP6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLP6.Location = New System.Drawing.Point(143, 188)
        Me.txtLP6.Name = "txtLP6"
        Me.txtLP6.Size = New System.Drawing.Size(31, 22)
        Me.txtLP6.TabIndex = 102
        Me.txtLP6.Text = "156"
        Me.txtLP6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLP5
        '
        Me.txtLP5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtLP5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLP5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLP5.Location = New System.Drawing.Point(143, 167)
        Me.txtLP5.Name = "txtLP5"
        Me.txtLP5.Size = New System.Drawing.Size(31, 22)
        Me.txtLP5.TabIndex = 101
        Me.txtLP5.Text = "281"
        Me.txtLP5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLP4
        '
        Me.txtLP4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtLP4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLP4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLP4.Location = New System.Drawing.Point(143, 146)
        Me.txtLP4.Name = "txtLP4"
        Me.txtLP4.Size = New System.Drawing.Size(31, 22)
        Me.txtLP4.TabIndex = 100
        Me.txtLP4.Text = "178"
        Me.txtLP4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLP3
        '
        Me.txtLP3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtLP3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLP3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLP3.Location = New System.Drawing.Point(143, 125)
        Me.txtLP3.Name = "txtLP3"
        Me.txtLP3.Size = New System.Drawing.Size(31, 22)
        Me.txtLP3.TabIndex = 99
        Me.txtLP3.Text = "230"
        Me.txtLP3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLP2
        '
        Me.txtLP2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtLP2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLP2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLP2.Location = New System.Drawing.Point(143, 104)
        Me.txtLP2.Name = "txtLP2"
        Me.txtLP2.Size = New System.Drawing.Size(31, 22)
        Me.txtLP2.TabIndex = 98
        Me.txtLP2.Text = "333"
        Me.txtLP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLP1
        '
        Me.txtLP1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtLP1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLP1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLP1.Location = New System.Drawing.Point(143, 83)
        Me.txtLP1.Name = "txtLP1"
        Me.txtLP1.Size = New System.Drawing.Size(31, 22)
        Me.txtLP1.TabIndex = 97
        Me.txtLP1.Text = "230"
        Me.txtLP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(216, 16)
        Me.Label2.TabIndex = 103
        Me.Label2.Text = "and coresponding SP and LP here:"
        '
        'txtDX6
        '
        Me.txtDX6.BackColor = System.Drawing.SystemColors.Control
        Me.txtDX6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDX6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDX6.Location = New System.Drawing.Point(56, 188)
        Me.txtDX6.Name = "txtDX6"
        Me.txtDX6.Size = New System.Drawing.Size(56, 22)
        Me.txtDX6.TabIndex = 112
        Me.txtDX6.Text = "DX"
        Me.txtDX6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDX5
        '
        Me.txtDX5.BackColor = System.Drawing.SystemColors.Control
        Me.txtDX5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDX5.Location = New System.Drawing.Point(56, 167)
        Me.txtDX5.Name = "txtDX5"
        Me.txtDX5.Size = New System.Drawing.Size(56, 22)
        Me.txtDX5.TabIndex = 111
        Me.txtDX5.Text = "DX"
        Me.txtDX5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDX4
        '
        Me.txtDX4.BackColor = System.Drawing.SystemColors.Control
        Me.txtDX4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDX4.Location = New System.Drawing.Point(56, 146)
        Me.txtDX4.Name = "txtDX4"
        Me.txtDX4.Size = New System.Drawing.Size(56, 22)
        Me.txtDX4.TabIndex = 110
        Me.txtDX4.Text = "DX"
        Me.txtDX4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDX3
        '
        Me.txtDX3.BackColor = System.Drawing.SystemColors.Control
        Me.txtDX3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDX3.Location = New System.Drawing.Point(56, 125)
        Me.txtDX3.Name = "txtDX3"
        Me.txtDX3.Size = New System.Drawing.Size(56, 22)
        Me.txtDX3.TabIndex = 109
        Me.txtDX3.Text = "DX"
        Me.txtDX3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDX2
        '
        Me.txtDX2.BackColor = System.Drawing.SystemColors.Control
        Me.txtDX2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDX2.Location = New System.Drawing.Point(56, 104)
        Me.txtDX2.Name = "txtDX2"
        Me.txtDX2.Size = New System.Drawing.Size(56, 22)
        Me.txtDX2.TabIndex = 108
        Me.txtDX2.Text = "DX"
        Me.txtDX2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDX1
        '
        Me.txtDX1.BackColor = System.Drawing.SystemColors.Control
        Me.txtDX1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDX1.Location = New System.Drawing.Point(56, 83)
        Me.txtDX1.Name = "txtDX1"
        Me.txtDX1.Size = New System.Drawing.Size(56, 22)
        Me.txtDX1.TabIndex = 107
        Me.txtDX1.Text = "DX"
        Me.txtDX1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(56, 62)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 23)
        Me.Label4.TabIndex = 114
        Me.Label4.Text = "Prefix"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(112, 62)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 23)
        Me.Label5.TabIndex = 115
        Me.Label5.Text = "SP"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(143, 62)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(31, 23)
        Me.Label6.TabIndex = 116
        Me.Label6.Text = "LP"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmDXButton
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(231, 231)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtDX6)
        Me.Controls.Add(Me.txtDX5)
        Me.Controls.Add(Me.txtDX4)
        Me.Controls.Add(Me.txtDX3)
        Me.Controls.Add(Me.txtDX2)
        Me.Controls.Add(Me.txtDX1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtLP6)
        Me.Controls.Add(Me.txtLP5)
        Me.Controls.Add(Me.txtLP4)
        Me.Controls.Add(Me.txtLP3)
        Me.Controls.Add(Me.txtLP2)
        Me.Controls.Add(Me.txtLP1)
        Me.Controls.Add(Me.txtSP6)
        Me.Controls.Add(Me.txtSP5)
        Me.Controls.Add(Me.txtSP4)
        Me.Controls.Add(Me.txtSP3)
        Me.Controls.Add(Me.txtSP2)
        Me.Controls.Add(Me.txtSP1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDXButton"
        Me.Text = "DX Button"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents txtSP6 As TextBox
    Friend WithEvents txtSP5 As TextBox
    Friend WithEvents txtSP4 As TextBox
    Friend WithEvents txtSP3 As TextBox
    Friend WithEvents txtSP2 As TextBox
    Friend WithEvents txtSP1 As TextBox
    Friend WithEvents txtLP6 As TextBox
    Friend WithEvents txtLP5 As TextBox
    Friend WithEvents txtLP4 As TextBox
    Friend WithEvents txtLP3 As TextBox
    Friend WithEvents txtLP2 As TextBox
    Friend WithEvents txtLP1 As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtDX6 As TextBox
    Friend WithEvents txtDX5 As TextBox
    Friend WithEvents txtDX4 As TextBox
    Friend WithEvents txtDX3 As TextBox
    Friend WithEvents txtDX2 As TextBox
    Friend WithEvents txtDX1 As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
End Class
