''' <summary>
''' Edits the motor and calibration settings held in PubVer and saves them, sending them to the
''' serial device when they change. On load, the current values are copied into the text boxes and
''' into the Temp fields, which serve as a snapshot of the starting state. The slider and the brake
''' box write to PubVer as soon as they change, while the text boxes are copied to PubVer only when
''' Close passes validation. Close then saves the settings with WriteINIFile and compares the new
''' values with the snapshot to decide whether to transmit. Cancel puts back only the values that
''' were written immediately.
''' </summary>
Public Class frmSetUp

    ''' <summary>
    ''' Snapshot from load, used by Close to detect changes and by Cancel to restore values.
    ''' </summary>
    Dim TempRunSpeed As Integer
    Dim TempStallSpeed As Integer
    Dim TempManualSpeed As Integer
    Dim TempRampDeg As Integer
    Dim TempOnDelay As Integer
    Dim TempOffDelay As Integer
    Dim TempScaleFactor As Single
    Dim TempBrake As Boolean

    ''' <summary>
    ''' Set by Close when a transmitted value differs from the snapshot, and never cleared within
    ''' this form instance.
    ''' </summary>
    Dim NewSetUp As Boolean = False

    Private Sub frmSetUp_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        txtOffsetCW.Text = PubVer.OffsetCW
        txtOffsetCCW.Text = PubVer.OffsetCCW

        lblCal.Text = PubVer.ScaleFactor

        txtRunSpeed.Text = PubVer.RunSpeed
        txtStallSpeed.Text = PubVer.StallSpeed
        txtManualSpeed.Text = PubVer.ManualSpeed
        txtRampDeg.Text = PubVer.RampDeg
        txtReverseDelay.Text = PubVer.ReverseDelay

        TempRunSpeed = PubVer.RunSpeed
        TempStallSpeed = PubVer.StallSpeed
        TempManualSpeed = PubVer.ManualSpeed
        TempRampDeg = PubVer.RampDeg
        TempOnDelay = PubVer.OnDelay
        TempOffDelay = PubVer.OffDelay
        TempScaleFactor = PubVer.ScaleFactor
        TempBrake = PubVer.Brake

        HScroll1.Minimum = 0
        HScroll1.Maximum = 1000
        HScroll1.LargeChange = 100
        HScroll1.SmallChange = 1
        ' The slider holds the factor times 100, so 2.5 becomes 250, and the range of 0 to 1000
        ' covers factors from 0 to 10.
        HScroll1.Value = PubVer.ScaleFactor * 100

        txtOnDelay.Text = PubVer.OnDelay
        txtOffDelay.Text = PubVer.OffDelay

        If PubVer.Brake = True Then
            cbxBrake.Checked = True
            txtOffDelay.Enabled = True
            txtOffDelay.Enabled = True
        Else
            cbxBrake.Checked = False
            txtOnDelay.Enabled = False
            txtOffDelay.Enabled = False
        End If

        rbtNorth.Checked = False
        rbtNorth_O.Checked = False
        rbtSouth.Checked = False
        rbtSouth_O.Checked = False

        ' If the stored heading matches none of the four names, all four buttons stay unchecked.
        ' Close then leaves the heading as it was.
        Select Case PubVer.Heading_0V
            Case "North"
                rbtNorth.Checked = True

            Case "North_O"
                rbtNorth_O.Checked = True

            Case "South"
                rbtSouth.Checked = True

            Case "South_O"
                rbtSouth_O.Checked = True
        End Select

    End Sub

    Private Sub HScroll1_Scroll_1(sender As Object, e As ScrollEventArgs) Handles HScroll1.Scroll
        ' This reverses the scaling, so 222 becomes "2.22". The factor is stored on every scroll,
        ' before UPDATE is pressed; CANCEL puts the loaded factor back.
        lblCal.Text = HScroll1.Value / 100
        PubVer.ScaleFactor = lblCal.Text
    End Sub
    Private Sub txtOffsetCW_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOffsetCW.KeyPress
        ' Enter and Backspace pass; other keys must pass IsNumeric.
        If (e.KeyChar <> ControlChars.Cr) AndAlso (e.KeyChar <> ControlChars.Back) AndAlso Not IsNumeric(e.KeyChar) Then
            MessageBox.Show("Enter numbers only")
            ' Marking the key handled stops the rejected character from reaching the box.
            e.Handled = True
        End If
    End Sub
    Private Sub txtOffsetCCW_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOffsetCCW.KeyPress
        If (e.KeyChar <> ControlChars.Cr) AndAlso (e.KeyChar <> ControlChars.Back) AndAlso Not IsNumeric(e.KeyChar) Then
            MessageBox.Show("Enter numbers only")
            e.Handled = True
        End If
    End Sub

    Private Sub cbxBrake_CheckedChanged(sender As Object, e As EventArgs) Handles cbxBrake.CheckedChanged
        If cbxBrake.Checked = True Then
            txtOffDelay.Enabled = True
            txtOnDelay.Enabled = True
            PubVer.Brake = True

        Else
            ' Turning the brake off zeroes both delays in PubVer and in the boxes at once. Cancel
            ' restores them from the snapshot.
            cbxBrake.Checked = False
            txtOnDelay.Enabled = False
            txtOffDelay.Enabled = False
            PubVer.Brake = False
            PubVer.OnDelay = 0
            PubVer.OffDelay = 0

            txtOnDelay.Text = PubVer.OnDelay
            txtOffDelay.Text = PubVer.OffDelay

        End If
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click

        ' Val gives 0 for blank or non-numeric text, so an empty box fails the range check. Each
        ' check in turn resets its box to a default and exits, which leaves the form open with
        ' nothing saved until Close is pressed again.
        If Val(txtRunSpeed.Text) < 50 Or Val(txtRunSpeed.Text) > 100 Then
            If MessageBox.Show("Run Speed must be between 50% and 100% !", "Wrong Entry", MessageBoxButtons.OK, MessageBoxIcon.Error) <> 0 Then
                txtRunSpeed.Text = "50"
                Exit Sub
            End If
        End If

        If Val(txtStallSpeed.Text) < 5 Or Val(txtStallSpeed.Text) > 40 Then
            If MessageBox.Show("Stall Speed must be between 5% and 40% !", "Wrong Entry", MessageBoxButtons.OK, MessageBoxIcon.Error) <> 0 Then
                txtStallSpeed.Text = "10"
                Exit Sub
            End If
        End If

        If Val(txtManualSpeed.Text) < 20 Or Val(txtManualSpeed.Text) > 100 Then
            If MessageBox.Show("Manual Speed must be between 20% and 100% !", "Wrong Entry", MessageBoxButtons.OK, MessageBoxIcon.Error) <> 0 Then
                txtManualSpeed.Text = "20"
                Exit Sub
            End If
        End If

        If Val(txtRampDeg.Text) < 10 Or Val(txtRampDeg.Text) > 90 Then
            If MessageBox.Show("Ramp must be between 10 and 90 Degrees !", "Wrong Entry", MessageBoxButtons.OK, MessageBoxIcon.Error) <> 0 Then
                txtRampDeg.Text = "30"
                Exit Sub
            End If
        End If

        ' The delays are checked only while the brake is on. Answering No keeps the out-of-range
        ' value, and saving goes on.
        If PubVer.Brake = True Then
            If Val(txtOnDelay.Text) < 100 Or Val(txtOnDelay.Text) > 5000 Then
                If MessageBox.Show("On-Delay must be between 100 and 5000 milliseconds! " & vbCrLf &
                                   "Clear On-Delay Box ?", "Wrong Entry",
                                   MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    txtOnDelay.Text = "0"
                    Exit Sub
                End If
            End If

            If Val(txtOffDelay.Text) < 100 Or Val(txtOffDelay.Text) > 5000 Then
                If MessageBox.Show("OFF-Delay must be between 100 and 5000 milliseconds! " & vbCrLf &
                                   "Clear Off-Delay Box ?", "Wrong Entry",
                                   MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    txtOffDelay.Text = "0"
                    Exit Sub
                End If
            End If

        End If

        ' The text is converted to PubVer's field types on assignment here. The range checks above
        ' ensure that the speed and ramp boxes hold values Val can read.
        PubVer.OffsetCW = txtOffsetCW.Text
        PubVer.OffsetCCW = txtOffsetCCW.Text
        PubVer.ScaleFactor = lblCal.Text

        PubVer.OnDelay = txtOnDelay.Text
        PubVer.OffDelay = txtOffDelay.Text

        PubVer.RunSpeed = txtRunSpeed.Text
        PubVer.StallSpeed = txtStallSpeed.Text
        PubVer.ManualSpeed = txtManualSpeed.Text
        PubVer.RampDeg = txtRampDeg.Text
        PubVer.ReverseDelay = txtReverseDelay.Text

        ' Only one radio button should be checked, so the last matching assignment decides the
        ' heading.
        If rbtNorth.Checked = True Then PubVer.Heading_0V = "North"
        If rbtNorth_O.Checked = True Then PubVer.Heading_0V = "North_O"
        If rbtSouth.Checked = True Then PubVer.Heading_0V = "South"
        If rbtSouth_O.Checked = True Then PubVer.Heading_0V = "South_O"

        ' The settings are written before any transmission, so they persist even if nothing is
        ' sent.
        WriteINIFile()

        ' See if any being sent to Arduino
        If TempRunSpeed <> PubVer.RunSpeed Then
            NewSetUp = True
        ElseIf TempManualSpeed <> PubVer.ManualSpeed Then
            NewSetUp = True
        ElseIf TempStallSpeed <> PubVer.StallSpeed Then
            NewSetUp = True
        ElseIf TempRampDeg <> PubVer.RampDeg Then
            NewSetUp = True
        ElseIf TempOnDelay <> PubVer.OnDelay Then
            NewSetUp = True
        ElseIf TempOffDelay <> PubVer.OffDelay Then
            NewSetUp = True
        ElseIf TempScaleFactor <> PubVer.ScaleFactor Then
            NewSetUp = True
        End If

        If NewSetUp = True Then

            ' Send New Set Up information to Arduino
            ' "D120D010D080D030D000D000D007"
            ' D120  D010  D080  D030  D0  D0  D07 
            PubVer.NewSetUpData = "D" & PubVer.RunSpeed & "D" & PubVer.StallSpeed & "D" & PubVer.ManualSpeed & "D" & PubVer.RampDeg & "D" & PubVer.OnDelay & "D" & PubVer.OffDelay & "D" & PubVer.ScaleFactor * 100
            PubVer.DataOut = PubVer.NewSetUpData

            ' The message is sent through the main form's serial routine; DataOut also keeps a
            ' copy of what was sent.
            frmMain.SendSerialData(PubVer.DataOut)

        End If

        Me.Close()


    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' The slider and the brake box store their values at once, so the loaded ones are put back.
        PubVer.ScaleFactor = TempScaleFactor
        PubVer.Brake = TempBrake
        PubVer.OnDelay = TempOnDelay
        PubVer.OffDelay = TempOffDelay
        ' Text box edits are discarded here, because only Close copies them into PubVer.
        Me.Close()
    End Sub

    Private Sub txtOnDelay_TextChanged(sender As Object, e As EventArgs) Handles txtOnDelay.TextChanged

    End Sub
End Class
