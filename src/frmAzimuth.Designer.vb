<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAzimuth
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAzimuth))
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.ObjNeedleCenter = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.objCursorLine = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Needle = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.objImageCircle = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.lbl180 = New System.Windows.Forms.Label()
        Me.lbl300 = New System.Windows.Forms.Label()
        Me.lbl270 = New System.Windows.Forms.Label()
        Me.lbl240 = New System.Windows.Forms.Label()
        Me.lbl210 = New System.Windows.Forms.Label()
        Me.lbl150 = New System.Windows.Forms.Label()
        Me.lbl120 = New System.Windows.Forms.Label()
        Me.lbl90 = New System.Windows.Forms.Label()
        Me.lbl30 = New System.Windows.Forms.Label()
        Me.lbl0 = New System.Windows.Forms.Label()
        Me.lbl330 = New System.Windows.Forms.Label()
        Me.lbl60 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.btnStop = New System.Windows.Forms.Button()
        Me.lblCursor = New System.Windows.Forms.Label()
        Me.lblHeading = New System.Windows.Forms.Label()
        Me.lblPreset = New System.Windows.Forms.Label()
        Me.lblLastPos = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.tmrDelay = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.ObjNeedleCenter, Me.objCursorLine, Me.Needle, Me.objImageCircle})
        Me.ShapeContainer1.Size = New System.Drawing.Size(469, 468)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'ObjNeedleCenter
        '
        Me.ObjNeedleCenter.BackColor = System.Drawing.Color.Firebrick
        Me.ObjNeedleCenter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ObjNeedleCenter.FillColor = System.Drawing.Color.Firebrick
        Me.ObjNeedleCenter.FillGradientColor = System.Drawing.Color.DarkRed
        Me.ObjNeedleCenter.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.ObjNeedleCenter.Location = New System.Drawing.Point(434, 288)
        Me.ObjNeedleCenter.Name = "ObjNeedleCenter"
        Me.ObjNeedleCenter.Size = New System.Drawing.Size(10, 10)
        '
        'objCursorLine
        '
        Me.objCursorLine.BorderColor = System.Drawing.Color.Firebrick
        Me.objCursorLine.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.objCursorLine.BorderWidth = 2
        Me.objCursorLine.Cursor = System.Windows.Forms.Cursors.Hand
        Me.objCursorLine.Enabled = False
        Me.objCursorLine.Name = "objCursorLine"
        Me.objCursorLine.X1 = 98
        Me.objCursorLine.X2 = 239
        Me.objCursorLine.Y1 = 13
        Me.objCursorLine.Y2 = 13
        '
        'Needle
        '
        Me.Needle.BorderColor = System.Drawing.Color.Firebrick
        Me.Needle.BorderWidth = 2
        Me.Needle.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Needle.Name = "Needle"
        Me.Needle.X1 = 222
        Me.Needle.X2 = 410
        Me.Needle.Y1 = 231
        Me.Needle.Y2 = 231
        '
        'objImageCircle
        '
        Me.objImageCircle.BackgroundImage = CType(resources.GetObject("objImageCircle.BackgroundImage"), System.Drawing.Image)
        Me.objImageCircle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.objImageCircle.BorderWidth = 2
        Me.objImageCircle.Cursor = System.Windows.Forms.Cursors.Hand
        Me.objImageCircle.Enabled = False
        Me.objImageCircle.Location = New System.Drawing.Point(44, 42)
        Me.objImageCircle.Name = "objImageCircle"
        Me.objImageCircle.Size = New System.Drawing.Size(375, 375)
        '
        'lbl180
        '
        Me.lbl180.AutoSize = True
        Me.lbl180.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl180.Location = New System.Drawing.Point(220, 432)
        Me.lbl180.Name = "lbl180"
        Me.lbl180.Size = New System.Drawing.Size(25, 13)
        Me.lbl180.TabIndex = 1
        Me.lbl180.Text = "180"
        '
        'lbl300
        '
        Me.lbl300.AutoSize = True
        Me.lbl300.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl300.Location = New System.Drawing.Point(36, 120)
        Me.lbl300.Name = "lbl300"
        Me.lbl300.Size = New System.Drawing.Size(25, 13)
        Me.lbl300.TabIndex = 2
        Me.lbl300.Text = "300"
        '
        'lbl270
        '
        Me.lbl270.AutoSize = True
        Me.lbl270.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl270.Location = New System.Drawing.Point(10, 223)
        Me.lbl270.Name = "lbl270"
        Me.lbl270.Size = New System.Drawing.Size(25, 13)
        Me.lbl270.TabIndex = 3
        Me.lbl270.Text = "270"
        '
        'lbl240
        '
        Me.lbl240.AutoSize = True
        Me.lbl240.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl240.Location = New System.Drawing.Point(40, 328)
        Me.lbl240.Name = "lbl240"
        Me.lbl240.Size = New System.Drawing.Size(25, 13)
        Me.lbl240.TabIndex = 4
        Me.lbl240.Text = "240"
        '
        'lbl210
        '
        Me.lbl210.AutoSize = True
        Me.lbl210.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl210.Location = New System.Drawing.Point(112, 404)
        Me.lbl210.Name = "lbl210"
        Me.lbl210.Size = New System.Drawing.Size(25, 13)
        Me.lbl210.TabIndex = 5
        Me.lbl210.Text = "210"
        '
        'lbl150
        '
        Me.lbl150.AutoSize = True
        Me.lbl150.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl150.Location = New System.Drawing.Point(320, 404)
        Me.lbl150.Name = "lbl150"
        Me.lbl150.Size = New System.Drawing.Size(25, 13)
        Me.lbl150.TabIndex = 6
        Me.lbl150.Text = "150"
        '
        'lbl120
        '
        Me.lbl120.AutoSize = True
        Me.lbl120.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl120.Location = New System.Drawing.Point(400, 324)
        Me.lbl120.Name = "lbl120"
        Me.lbl120.Size = New System.Drawing.Size(25, 13)
        Me.lbl120.TabIndex = 7
        Me.lbl120.Text = "120"
        '
        'lbl90
        '
        Me.lbl90.AutoSize = True
        Me.lbl90.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl90.Location = New System.Drawing.Point(428, 224)
        Me.lbl90.Name = "lbl90"
        Me.lbl90.Size = New System.Drawing.Size(19, 13)
        Me.lbl90.TabIndex = 8
        Me.lbl90.Text = "90"
        '
        'lbl30
        '
        Me.lbl30.AutoSize = True
        Me.lbl30.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl30.Location = New System.Drawing.Point(324, 48)
        Me.lbl30.Name = "lbl30"
        Me.lbl30.Size = New System.Drawing.Size(19, 13)
        Me.lbl30.TabIndex = 9
        Me.lbl30.Text = "30"
        '
        'lbl0
        '
        Me.lbl0.AutoSize = True
        Me.lbl0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl0.Location = New System.Drawing.Point(224, 20)
        Me.lbl0.Name = "lbl0"
        Me.lbl0.Size = New System.Drawing.Size(13, 13)
        Me.lbl0.TabIndex = 10
        Me.lbl0.Text = "0"
        '
        'lbl330
        '
        Me.lbl330.AutoSize = True
        Me.lbl330.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl330.Location = New System.Drawing.Point(116, 44)
        Me.lbl330.Name = "lbl330"
        Me.lbl330.Size = New System.Drawing.Size(25, 13)
        Me.lbl330.TabIndex = 11
        Me.lbl330.Text = "330"
        '
        'lbl60
        '
        Me.lbl60.AutoSize = True
        Me.lbl60.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl60.Location = New System.Drawing.Point(404, 124)
        Me.lbl60.Name = "lbl60"
        Me.lbl60.Size = New System.Drawing.Size(19, 13)
        Me.lbl60.TabIndex = 12
        Me.lbl60.Text = "60"
        '
        'Timer1
        '
        Me.Timer1.Interval = 20
        '
        'btnStop
        '
        Me.btnStop.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnStop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStop.Location = New System.Drawing.Point(384, 424)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(68, 28)
        Me.btnStop.TabIndex = 24
        Me.btnStop.Text = "STOP"
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'lblCursor
        '
        Me.lblCursor.BackColor = System.Drawing.Color.LemonChiffon
        Me.lblCursor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCursor.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblCursor.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCursor.ForeColor = System.Drawing.Color.Blue
        Me.lblCursor.Location = New System.Drawing.Point(12, 52)
        Me.lblCursor.Name = "lblCursor"
        Me.lblCursor.Size = New System.Drawing.Size(60, 35)
        Me.lblCursor.TabIndex = 25
        Me.lblCursor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHeading
        '
        Me.lblHeading.BackColor = System.Drawing.Color.LemonChiffon
        Me.lblHeading.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHeading.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblHeading.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeading.ForeColor = System.Drawing.Color.Blue
        Me.lblHeading.Location = New System.Drawing.Point(12, 8)
        Me.lblHeading.Name = "lblHeading"
        Me.lblHeading.Size = New System.Drawing.Size(60, 35)
        Me.lblHeading.TabIndex = 26
        Me.lblHeading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPreset
        '
        Me.lblPreset.BackColor = System.Drawing.Color.LemonChiffon
        Me.lblPreset.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPreset.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblPreset.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPreset.ForeColor = System.Drawing.Color.Blue
        Me.lblPreset.Location = New System.Drawing.Point(396, 8)
        Me.lblPreset.Name = "lblPreset"
        Me.lblPreset.Size = New System.Drawing.Size(60, 35)
        Me.lblPreset.TabIndex = 27
        Me.lblPreset.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLastPos
        '
        Me.lblLastPos.BackColor = System.Drawing.Color.LemonChiffon
        Me.lblLastPos.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLastPos.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblLastPos.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastPos.ForeColor = System.Drawing.Color.Blue
        Me.lblLastPos.Location = New System.Drawing.Point(396, 52)
        Me.lblLastPos.Name = "lblLastPos"
        Me.lblLastPos.Size = New System.Drawing.Size(60, 35)
        Me.lblLastPos.TabIndex = 28
        Me.lblLastPos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'frmAzimuth
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(469, 468)
        Me.Controls.Add(Me.lbl210)
        Me.Controls.Add(Me.lblLastPos)
        Me.Controls.Add(Me.lblPreset)
        Me.Controls.Add(Me.lblHeading)
        Me.Controls.Add(Me.lblCursor)
        Me.Controls.Add(Me.btnStop)
        Me.Controls.Add(Me.lbl60)
        Me.Controls.Add(Me.lbl330)
        Me.Controls.Add(Me.lbl0)
        Me.Controls.Add(Me.lbl30)
        Me.Controls.Add(Me.lbl90)
        Me.Controls.Add(Me.lbl120)
        Me.Controls.Add(Me.lbl150)
        Me.Controls.Add(Me.lbl240)
        Me.Controls.Add(Me.lbl270)
        Me.Controls.Add(Me.lbl300)
        Me.Controls.Add(Me.lbl180)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmAzimuth"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Azimuth"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents objImageCircle As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents lbl180 As Label
    Friend WithEvents lbl300 As Label
    Friend WithEvents lbl270 As Label
    Friend WithEvents lbl240 As Label
    Friend WithEvents lbl210 As Label
    Friend WithEvents lbl150 As Label
    Friend WithEvents lbl120 As Label
    Friend WithEvents lbl90 As Label
    Friend WithEvents lbl30 As Label
    Friend WithEvents lbl0 As Label
    Friend WithEvents lbl330 As Label
    Friend WithEvents lbl60 As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents btnStop As Button
    Friend WithEvents lblCursor As Label
    Friend WithEvents lblHeading As Label
    Friend WithEvents lblPreset As Label
    Friend WithEvents lblLastPos As Label
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents ObjNeedleCenter As PowerPacks.OvalShape
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Needle As PowerPacks.LineShape
    Friend WithEvents objCursorLine As PowerPacks.LineShape
    Friend WithEvents tmrDelay As Timer
End Class
