' Draws an azimuth dial that shows the rotor's bearing as a needle and a second cursor line that
' follows the mouse pointer or a hovered compass label. Load fixes the pivot Cx1/Cy1 at the image
' circle's centre. Every later drawing step turns a compass bearing into an end point from that
' pivot, using NeedleLength. While the pointer is over the form, Timer1 calls CursorHeading, which
' works out the pointer's bearing and hands it to CursorDisplay. CursorDisplay moves the line and
' writes the bearing and CursorPreSet into frmMain. Clicks set Preset and call
' PresetHaeding.InitiatePreset. Lock turns off clicks and tracking.
Imports System.ComponentModel

Public Class frmAzimuth

    ''' <summary>
    ''' Radians per degree (π/180). Multiplying turns a bearing into radians for Math.Cos/Sin;
    ''' dividing turns Math.Atan's result back into degrees.
    ''' </summary>
    Private Const D_THETA As Double = 0.0174532925
    Private Theta As Single, Alpha As Single, NeedleLength As Single
    ''' <summary>
    ''' Cx1/Cy1 is the needle pivot in form client coordinates and is set only in Load. Angle is the
    ''' cursor bearing in degrees, shared by CursorHeading, the label hover handler and MouseClick.
    ''' </summary>
    Private Cx1 As Single, Cy1 As Single, PivotShift As Single, Angle As Single
    Dim LocalMousePosition As Point
    Private Sub frmAzimuth_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Left = AzimuthLeft
        Me.Top = AzimuthTop
        lblLastPos.Text = LastPreSet
        ' Every opening counts, the setup's redraws too, so an open display is saved as shown.
        FlagAzimuthShow = True
        objCursorLine.Visible = False
        FlagShowLine = False
        EnableMoveLine = False
        PivotShift = 10
        ' The needle reaches 5 pixels short of the circle's radius, so its tip stays inside the
        ' image.
        NeedleLength = objImageCircle.Width / 2 - 5
        ' The needle pivot and the image circle are both shifted left by PivotShift, so the pivot
        ' stays on the circle's centre. Change both together or the needle goes off centre.
        Needle.X1 = Me.Width / 2 - PivotShift
        ' This is only a starting end point; AzimuthNeedle recomputes X2 and Y2 from Azimuth.
        Needle.X2 = Me.Width / 2 + NeedleLength
        Needle.Y1 = objImageCircle.Height / 2 + objImageCircle.Top
        Cx1 = Needle.X1
        Cy1 = Needle.Y1
        objCursorLine.X1 = Cx1
        objCursorLine.Y1 = Cy1
        objImageCircle.Left = (Me.Width - objImageCircle.Width) / 2 - PivotShift
        ObjNeedleCenter.Top = Cy1 - ObjNeedleCenter.Width / 2
        ObjNeedleCenter.Left = Cx1 - ObjNeedleCenter.Width / 2
        ' If the image cannot be read, WMASS_Map becomes True, so later openings skip FromFile,
        ' and this form closes at once.
        If WMASS_Map = False Then
            Try
                objImageCircle.BackgroundImage = Image.FromFile(ImagePath)
            Catch ex As Exception
                WMASS_Map = True
                MsgBox("Could not load Image File for Azimuth Display. File was removed or renamed. Will load default Image, centered on FN32!")
                Call Me.Close()
            End Try
        End If
        ' The stored ARGB integer colours the needle, the centre dot and the cursor line alike, so
        ' all three match.
        If DefaultColor = False Then
            Needle.BorderColor = Color.FromArgb(NeedleColor)
            ObjNeedleCenter.FillColor = Color.FromArgb(NeedleColor)
            objCursorLine.BorderColor = Color.FromArgb(NeedleColor)
        End If
        ObjNeedleCenter.Visible = True 'Set to false to hide needle center dot
        ' The arrow cursor only signals that the labels are inactive; the click and hover handlers
        ' check Lock themselves.
        If Lock Then
            lbl0.Cursor = Cursors.Arrow
            lbl30.Cursor = Cursors.Arrow
            lbl60.Cursor = Cursors.Arrow
            lbl90.Cursor = Cursors.Arrow
            lbl120.Cursor = Cursors.Arrow
            lbl150.Cursor = Cursors.Arrow
            lbl180.Cursor = Cursors.Arrow
            lbl210.Cursor = Cursors.Arrow
            lbl240.Cursor = Cursors.Arrow
            lbl270.Cursor = Cursors.Arrow
            lbl300.Cursor = Cursors.Arrow
            lbl330.Cursor = Cursors.Arrow
        Else
            lbl0.Cursor = Cursors.Hand
            lbl30.Cursor = Cursors.Hand
            lbl60.Cursor = Cursors.Hand
            lbl90.Cursor = Cursors.Hand
            lbl120.Cursor = Cursors.Hand
            lbl150.Cursor = Cursors.Hand
            lbl180.Cursor = Cursors.Hand
            lbl210.Cursor = Cursors.Hand
            lbl240.Cursor = Cursors.Hand
            lbl270.Cursor = Cursors.Hand
            lbl300.Cursor = Cursors.Hand
            lbl330.Cursor = Cursors.Hand
        End If
        Dim TTLabels As New ToolTip With {.AutoPopDelay = 3000, .InitialDelay = 500, .ReshowDelay = 300, .ShowAlways = True}
        TTLabels.SetToolTip(lblLastPos, "Last Heading")
        TTLabels.SetToolTip(lblCursor, "Cursor Heading or selcected Preset")
        TTLabels.SetToolTip(lblPreset, "Preset")
        TTLabels.SetToolTip(lblHeading, "Current Haeding")
    End Sub

    Sub AzimuthNeedle()
        ' Compass bearings run clockwise from straight up, while screen angles start at east with
        ' Y growing downward, hence the -90. Azimuth 0 gives Theta -90°, cos 0 and sin -1, so the
        ' tip lands NeedleLength pixels straight above the pivot. Azimuth 90 gives Theta 0,
        ' pointing right.
        Theta = D_THETA * (-90 + Azimuth)
        Needle.X2 = Cx1 + Math.Cos(Theta) * NeedleLength
        Needle.Y2 = Cy1 + Math.Sin(Theta) * NeedleLength
    End Sub

    Sub AzimuthHeading()
        ' Preset is converted implicitly to Single here, and the line is drawn with the same
        ' bearing-to-screen maths as the needle.
        Angle = Preset
        Alpha = D_THETA * (-90 + Angle)
        objCursorLine.X2 = Cx1 + Math.Cos(Alpha) * NeedleLength
        objCursorLine.Y2 = Cy1 + Math.Sin(Alpha) * NeedleLength
        objCursorLine.Visible = True
    End Sub

    ''' <summary>
    ''' Timer1 is started on MouseEnter and stopped on MouseLeave unless FlagShowLine keeps it
    ''' running.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        CursorHeading()
    End Sub

    Private Sub CursorHeading()
        If Lock Then
            Exit Sub
        End If
        LocalMousePosition = Me.PointToClient(Cursor.Position)
        ' Angle first holds the slope, with Y flipped so that "up" is positive. With the pointer
        ' straight above the pivot the divisor is zero, so the slope is +Infinity and Atan gives
        ' π/2, which the next step turns into bearing 0.
        Angle = (Cy1 - LocalMousePosition.Y) / (LocalMousePosition.X - Cx1)
        Angle = Math.Atan(Angle)
        ' Math.Atan only returns -90°..90° (counter-clockwise from east), so the half of the dial
        ' is chosen from X. Pointer 10 px right and 10 px up gives slope 1, 45° and a bearing of
        ' 90-45 = 45. Pointer 10 px left and 10 px up gives slope -1, -45° and a bearing of 270+45
        ' = 315.
        If LocalMousePosition.X >= Cx1 Then
            Angle = 90 - (Angle * 1 / D_THETA)
        Else
            Angle = 270 - (Angle * 1 / D_THETA)
        End If
        CursorDisplay()
    End Sub

    Private Sub CursorDisplay()
        Alpha = D_THETA * (-90 + Angle)
        ' Nothing is drawn or sent until MouseEnter has set EnableMoveLine.
        If EnableMoveLine Then
            objCursorLine.X2 = Cx1 + Math.Cos(Alpha) * NeedleLength
            objCursorLine.Y2 = Cy1 + Math.Sin(Alpha) * NeedleLength
            lblCursor.Text = FormatNumber(Angle, "0")

            ' Heading_0V decides how the cursor bearing becomes CursorPreSet; "North" and "South"
            ' pass it through unchanged.
            Select Case Heading_0V
                Case "North"
                    CursorPreSet = Angle
                Case "North_O"
                    ' With DegreesFrom0V above 180, a cursor bearing in 0–90 can stand for a
                    ' bearing past 360. For example, Angle 30 with Azimuth 250 gives 210 < 250, so
                    ' CursorPreSet becomes 390, and the labels 0–90 turn red.
                    If Angle >= 0 And Angle < 90 And DegreesFrom0V > 180 Then
                        If Angle + 180 < Azimuth Then
                            CursorPreSet = Angle + 360
                        Else
                            CursorPreSet = Angle
                        End If
                    Else
                        CursorPreSet = Angle
                    End If

                    If CursorPreSet > 360 Then
                        lbl0.ForeColor = Color.Red
                        lbl30.ForeColor = Color.Red
                        lbl60.ForeColor = Color.Red
                        lbl90.ForeColor = Color.Red
                    End If
                Case "South"
                    CursorPreSet = Angle
                Case "South_O"
                    ' Here the bearing is shifted by 180. For example, Angle 200 with Azimuth 100
                    ' and DegreesFrom0V above 180 gives 20 < 100, so the result is 380 and the
                    ' labels 180–270 turn red. Otherwise Angle 90 gives 270 and Angle 300 gives
                    ' 120. Angle 180 exactly takes the first ElseIf and gives 360.
                    If Angle > 180 And Angle < 270 And DegreesFrom0V > 180 Then
                        If Angle - 180 < Azimuth Then
                            CursorPreSet = Angle + 180
                        Else
                            CursorPreSet = Angle - 180
                        End If
                    ElseIf Angle >= 0 And Angle <= 180 Then
                        CursorPreSet = Angle + 180
                    ElseIf Angle >= 180 And Angle <= 360 Then
                        CursorPreSet = Angle - 180
                    End If
                    If CursorPreSet > 360 Then
                        lbl180.ForeColor = Color.Red
                        lbl210.ForeColor = Color.Red
                        lbl240.ForeColor = Color.Red
                        lbl270.ForeColor = Color.Red
                    End If
            End Select
            ' CInt rounds the bearing to whole degrees for frmMain.
            frmMain.txtCursor.Text = CInt(Angle)
            ' CursorPreSet goes to frmMain unrounded, unlike txtCursor.
            frmMain.txtCursorPreset.Text = CursorPreSet
        Else
            Exit Sub
        End If
    End Sub

    Private Sub frmAzimuth_MouseEnter(sender As Object, e As EventArgs) Handles Me.MouseEnter
        If Lock Then
            objImageCircle.Cursor = Cursors.Arrow
            Me.Cursor = Cursors.Arrow
        Else
            ' The cursor line is only enabled when FlagShowLine is off, so a line left shown by
            ' another step is not taken over by the mouse.
            Me.Cursor = Cursors.Hand
            Timer1.Enabled = True
            If FlagShowLine = False Then
                EnableMoveLine = True
                objCursorLine.Visible = True
            End If
        End If
    End Sub

    Private Sub frmAzimuth_MouseLeave(sender As Object, e As EventArgs) Handles Me.MouseLeave
        ' While FlagShowLine is set, the line and Timer1 stay on after the pointer leaves;
        ' RotorStop clears that flag.
        If Not FlagShowLine Then
            lblCursor.Text = ""
            objCursorLine.Visible = False
            Timer1.Enabled = False
        End If
    End Sub

    Private Sub lbl0_Click(sender As Object, e As EventArgs) Handles _
        lbl0.Click, lbl30.Click, lbl60.Click, lbl90.Click, lbl120.Click, lbl150.Click, lbl180.Click, lbl210.Click, _
        lbl240.Click, lbl270.Click, lbl300.Click, lbl330.Click
        ' Each compass label sets Preset to its own bearing as a string before InitiatePreset
        ' runs.
        If Not Lock Then
            If sender Is lbl0 Then
                Preset = "0"
            End If
            If sender Is lbl30 Then
                Preset = "30"
            End If
            If sender Is lbl60 Then
                Preset = "60"
            End If
            If sender Is lbl90 Then
                Preset = "90"
            End If
            If sender Is lbl120 Then
                Preset = "120"
            End If
            If sender Is lbl150 Then
                Preset = "150"
            End If
            If sender Is lbl180 Then
                Preset = "180"
            End If
            If sender Is lbl210 Then
                Preset = "210"
            End If
            If sender Is lbl240 Then
                Preset = "240"
            End If
            If sender Is lbl270 Then
                Preset = "270"
            End If
            If sender Is lbl300 Then
                Preset = "300"
            End If
            If sender Is lbl330 Then
                Preset = "330"
            End If
            PresetHaeding.InitiatePreset()
        End If
    End Sub

    Private Sub lbl0_MouseHover(sender As Object, e As EventArgs) Handles _
        lbl0.MouseHover, lbl30.MouseHover, lbl60.MouseHover, lbl90.MouseHover, lbl120.MouseHover, lbl150.MouseHover, _
        lbl180.MouseHover, lbl210.MouseHover, lbl240.MouseHover, lbl270.MouseHover, lbl300.MouseHover, lbl330.MouseHover
        If Not Lock Then
            objCursorLine.Visible = True
            If sender Is lbl0 Then
                lblCursor.Text = "0"
            End If
            If sender Is lbl30 Then
                lblCursor.Text = "30"
            End If
            If sender Is lbl60 Then
                lblCursor.Text = "60"
            End If
            If sender Is lbl90 Then
                lblCursor.Text = "90"
            End If
            If sender Is lbl120 Then
                lblCursor.Text = "120"
            End If
            If sender Is lbl150 Then
                lblCursor.Text = "150"
            End If
            If sender Is lbl180 Then
                lblCursor.Text = "180"
            End If
            If sender Is lbl210 Then
                lblCursor.Text = "210"
            End If
            If sender Is lbl240 Then
                lblCursor.Text = "240"
            End If
            If sender Is lbl270 Then
                lblCursor.Text = "270"
            End If
            If sender Is lbl300 Then
                lblCursor.Text = "300"
            End If
            If sender Is lbl330 Then
                lblCursor.Text = "330"
            End If
            ' The label's bearing text is parsed back into Angle, so CursorDisplay draws the line
            ' and fills frmMain as if the pointer were at that exact bearing.
            Angle = lblCursor.Text
            CursorDisplay()
        End If

    End Sub

    Private Sub btnStop_Click(sender As Object, e As EventArgs) Handles btnStop.Click
        RotorStop()
    End Sub

    Private Sub RotorStop()
        ' Stopping is skipped while frmMain.Timer1 is off.
        If frmMain.Timer1.Enabled = False Then
            Exit Sub
        End If
        ' ReadComPort stays False only while "S" and then "A" are sent, and is set back to True
        ' once both have gone.
        ReadComPort = False
        ClearPreset = True
        FlagShowLine = False
        objCursorLine.Visible = False
        lblCursor.Text = ""
        frmMain.lblRotorTurning.Visible = False
        DataOut = "S"
        frmMain.SendSerialData(DataOut)
        DataOut = "A"
        frmMain.SendSerialData(DataOut)
        FlagPreset = False
        ReadComPort = True
        FlagCW = False
        FlagCCW = False
        FlagCWtemp = False
        FlagCCWtemp = False
    End Sub

    Sub objImageCircle_Paint(sender As Object, e As PaintEventArgs) Handles objImageCircle.Paint
        ' Show the callsign in the Azimuth display
        If ShowCall Then
            Dim fCallSign As New Font(CallFont, CallSize, CallStyle)
            Dim bCallsign As New SolidBrush(Color.FromArgb(CallColor))
            ' The Finally block disposes the font and brush even when DrawString throws and the
            ' Catch exits.
            Try
                e.Graphics.DrawString(Callsign, fCallSign, bCallsign, New PointF(Call_X, Call_Y))
            Catch
                Exit Sub
            Finally
                fCallSign.Dispose()
                bCallsign.Dispose()
            End Try
        End If
    End Sub

    Private Sub frmAzimuth_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' The position saved here is what Load reads back into Left and Top the next time the form
        ' opens; WriteINIFile runs after both values are set.
        AzimuthLeft = Me.Location.X
        AzimuthTop = Me.Location.Y
        WriteINIFile()
        FlagAzimuthShow = False
    End Sub

    Private Sub frmAzimuth_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick
        If Lock Then
            Exit Sub
        End If
        ' Uses the last Angle from the timer or a label hover, rounded by FormatNumber to whole
        ' degrees, as the new Preset.
        Preset = FormatNumber(Angle, "0")
        PresetHaeding.InitiatePreset()
    End Sub

End Class
