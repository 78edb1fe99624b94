Imports System.Windows

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAzimuthSetUp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAzimuthSetUp))
        Me.btnImage = New System.Windows.Forms.Button()
        Me.btnNeedleColor = New System.Windows.Forms.Button()
        Me.scrX = New System.Windows.Forms.HScrollBar()
        Me.scrY = New System.Windows.Forms.HScrollBar()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.txtCallSign = New System.Windows.Forms.TextBox()
        Me.btnFont = New System.Windows.Forms.Button()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.rbtShowCall = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnCallColor = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.rbtHideCall = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnDefault = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.rbtCompass = New System.Windows.Forms.RadioButton()
        Me.rbtLastHead = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnImage
        '
        Me.btnImage.Location = New System.Drawing.Point(12, 28)
        Me.btnImage.Name = "btnImage"
        Me.btnImage.Size = New System.Drawing.Size(75, 23)
        Me.btnImage.TabIndex = 0
        Me.btnImage.Text = "Image"
        Me.btnImage.UseVisualStyleBackColor = True
        '
        'btnNeedleColor
        '
        Me.btnNeedleColor.Location = New System.Drawing.Point(12, 28)
        Me.btnNeedleColor.Name = "btnNeedleColor"
        Me.btnNeedleColor.Size = New System.Drawing.Size(75, 23)
        Me.btnNeedleColor.TabIndex = 13
        Me.btnNeedleColor.Text = "Color"
        Me.btnNeedleColor.UseVisualStyleBackColor = True
        '
        'scrX
        '
        Me.scrX.Location = New System.Drawing.Point(12, 140)
        Me.scrX.Name = "scrX"
        Me.scrX.Size = New System.Drawing.Size(80, 17)
        Me.scrX.TabIndex = 14
        '
        'scrY
        '
        Me.scrY.Location = New System.Drawing.Point(12, 172)
        Me.scrY.Name = "scrY"
        Me.scrY.Size = New System.Drawing.Size(80, 17)
        Me.scrY.TabIndex = 15
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'txtCallSign
        '
        Me.txtCallSign.Location = New System.Drawing.Point(12, 28)
        Me.txtCallSign.Name = "txtCallSign"
        Me.txtCallSign.Size = New System.Drawing.Size(72, 20)
        Me.txtCallSign.TabIndex = 18
        Me.txtCallSign.Text = "Callsign"
        Me.txtCallSign.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnFont
        '
        Me.btnFont.Location = New System.Drawing.Point(12, 64)
        Me.btnFont.Name = "btnFont"
        Me.btnFont.Size = New System.Drawing.Size(75, 23)
        Me.btnFont.TabIndex = 20
        Me.btnFont.Text = "Font"
        Me.btnFont.UseVisualStyleBackColor = True
        '
        'rbtShowCall
        '
        Me.rbtShowCall.AutoSize = True
        Me.rbtShowCall.Location = New System.Drawing.Point(16, 204)
        Me.rbtShowCall.Name = "rbtShowCall"
        Me.rbtShowCall.Size = New System.Drawing.Size(91, 17)
        Me.rbtShowCall.TabIndex = 24
        Me.rbtShowCall.TabStop = True
        Me.rbtShowCall.Text = "Show Callsign"
        Me.rbtShowCall.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(100, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 26)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Click this button to change " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " the Azimuth Image."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(104, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(154, 26)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "Click this button to change the " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "color of the Azymuth Needle"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.btnCallColor)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.rbtHideCall)
        Me.GroupBox1.Controls.Add(Me.rbtShowCall)
        Me.GroupBox1.Controls.Add(Me.txtCallSign)
        Me.GroupBox1.Controls.Add(Me.btnFont)
        Me.GroupBox1.Controls.Add(Me.scrY)
        Me.GroupBox1.Controls.Add(Me.scrX)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(16, 216)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(280, 236)
        Me.GroupBox1.TabIndex = 27
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Callsign Display"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(104, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(117, 26)
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "Type your Callsign and " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "press 'Enter'." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(104, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(154, 26)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "Click this button to change the " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "color of the Callsign color."
        '
        'btnCallColor
        '
        Me.btnCallColor.Location = New System.Drawing.Point(12, 100)
        Me.btnCallColor.Name = "btnCallColor"
        Me.btnCallColor.Size = New System.Drawing.Size(75, 23)
        Me.btnCallColor.TabIndex = 31
        Me.btnCallColor.Text = "Color"
        Me.btnCallColor.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(104, 172)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(137, 13)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "Move Callsign in Y-direction"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(104, 144)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(137, 13)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "Move Callsign in X-direction"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(104, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(103, 26)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "Click this button to " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "change Callsign font"
        '
        'rbtHideCall
        '
        Me.rbtHideCall.AutoSize = True
        Me.rbtHideCall.Location = New System.Drawing.Point(132, 204)
        Me.rbtHideCall.Name = "rbtHideCall"
        Me.rbtHideCall.Size = New System.Drawing.Size(86, 17)
        Me.rbtHideCall.TabIndex = 25
        Me.rbtHideCall.TabStop = True
        Me.rbtHideCall.Text = "Hide Callsign"
        Me.rbtHideCall.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.btnNeedleColor)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 128)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(280, 76)
        Me.GroupBox2.TabIndex = 31
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Needle Display"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.btnDefault)
        Me.GroupBox3.Controls.Add(Me.btnImage)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox3.Location = New System.Drawing.Point(16, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(280, 104)
        Me.GroupBox3.TabIndex = 33
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Azimuth Display"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(100, 60)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(123, 26)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "Click this button to reset " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " the Azimuth Image."
        '
        'btnDefault
        '
        Me.btnDefault.Location = New System.Drawing.Point(12, 60)
        Me.btnDefault.Name = "btnDefault"
        Me.btnDefault.Size = New System.Drawing.Size(75, 23)
        Me.btnDefault.TabIndex = 26
        Me.btnDefault.Text = "Default"
        Me.btnDefault.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.rbtCompass)
        Me.GroupBox4.Controls.Add(Me.rbtLastHead)
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox4.Location = New System.Drawing.Point(16, 464)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(280, 84)
        Me.GroupBox4.TabIndex = 34
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Compass Display"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(251, 13)
        Me.Label9.TabIndex = 32
        Me.Label9.Text = "Select beween  'Last Heading' or 'Compass' display."
        '
        'rbtCompass
        '
        Me.rbtCompass.AutoSize = True
        Me.rbtCompass.Location = New System.Drawing.Point(132, 48)
        Me.rbtCompass.Name = "rbtCompass"
        Me.rbtCompass.Size = New System.Drawing.Size(68, 17)
        Me.rbtCompass.TabIndex = 25
        Me.rbtCompass.TabStop = True
        Me.rbtCompass.Text = "Compass"
        Me.rbtCompass.UseVisualStyleBackColor = True
        '
        'rbtLastHead
        '
        Me.rbtLastHead.AutoSize = True
        Me.rbtLastHead.Location = New System.Drawing.Point(16, 48)
        Me.rbtLastHead.Name = "rbtLastHead"
        Me.rbtLastHead.Size = New System.Drawing.Size(88, 17)
        Me.rbtLastHead.TabIndex = 24
        Me.rbtLastHead.TabStop = True
        Me.rbtLastHead.Text = "Last Heading"
        Me.rbtLastHead.UseVisualStyleBackColor = True
        '
        'frmAzimuthSetUp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(312, 562)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAzimuthSetUp"
        Me.Text = "Azimuth SetUp"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnImage As Windows.Forms.Button
    Friend WithEvents btnNeedleColor As Windows.Forms.Button
    Friend WithEvents scrX As Windows.Forms.HScrollBar
    Friend WithEvents scrY As Windows.Forms.HScrollBar
    Friend WithEvents ColorDialog1 As Windows.Forms.ColorDialog
    Friend WithEvents OpenFileDialog1 As Windows.Forms.OpenFileDialog
    Friend WithEvents txtCallSign As Windows.Forms.TextBox
    Friend WithEvents btnFont As Windows.Forms.Button
    Friend WithEvents FontDialog1 As Windows.Forms.FontDialog
    Friend WithEvents rbtShowCall As Windows.Forms.RadioButton
    Friend WithEvents Label2 As Windows.Forms.Label
    Friend WithEvents Label3 As Windows.Forms.Label
    Friend WithEvents GroupBox1 As Windows.Forms.GroupBox
    Friend WithEvents rbtHideCall As Windows.Forms.RadioButton
    Friend WithEvents Label5 As Windows.Forms.Label
    Friend WithEvents Label6 As Windows.Forms.Label
    Friend WithEvents Label4 As Windows.Forms.Label
    Friend WithEvents GroupBox2 As Windows.Forms.GroupBox
    Friend WithEvents Label1 As Windows.Forms.Label
    Friend WithEvents btnCallColor As Windows.Forms.Button
    Friend WithEvents GroupBox3 As Windows.Forms.GroupBox
    Friend WithEvents Label7 As Windows.Forms.Label
    Friend WithEvents GroupBox4 As Windows.Forms.GroupBox
    Friend WithEvents Label9 As Windows.Forms.Label
    Friend WithEvents rbtCompass As Windows.Forms.RadioButton
    Friend WithEvents rbtLastHead As Windows.Forms.RadioButton
    Friend WithEvents Label8 As Windows.Forms.Label
    Friend WithEvents btnDefault As Windows.Forms.Button
End Class
