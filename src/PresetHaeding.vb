''' <summary>
''' Turns the preset heading into a position command and sends it over the serial link.
''' InitiatePreset stores the previous preset, calls PresetCalc and updates labels on frmMain and
''' frmAzimuth. PresetCalc maps the heading for the Heading_0V reference, scales it, adds a
''' direction offset and sends it. On a reversal it sends a stop first, and tmrDelay sends the
''' target after ReverseDelay.
''' </summary>
Public Class PresetHaeding
    Dim OffsetDataOut As Integer

    Public Sub InitiatePreset()
        If frmMain.Timer1.Enabled = False Then Exit Sub
        frmAzimuth.lblLastPos.Text = LastPreSet
        If ShowLastHead = True Then frmMain.lblLastHeading.Text = LastPreSet

        ClearPreset = True
        ' LastPreSet is copied here before it is overwritten, so it still names the preset that
        ' came before this one.
        KLastPreset = LastPreSet
        LastPreSet = Preset

        PresetCalc()

        frmAzimuth.AzimuthHeading()
        frmAzimuth.lblCursor.Text = Preset
        frmMain.lblRotorTurning.Visible = True
        FlagShowLine = True
        EnableMoveLine = False

        frmMain.lblPreset.Text = "PRESET"
        frmMain.txtPreset.Text = Preset
        frmAzimuth.lblPreset.Text = Preset
        FlagPreset = True
    End Sub

    Public Sub PresetCalc()

        PreSetOut = 0
        Select Case Heading_0V
            Case "North"
                PreSetOut = Preset

            Case "North_O"
                ' With more than 180 degrees from the 0V point, a low heading can be moved a full
                ' turn: Preset 30 with Azimuth 250 gives 210 < 250, so 390.
                If Preset >= 0 And Preset < 90 And DegreesFrom0V > 180 Then
                    If Preset + 180 < Azimuth Then
                        PreSetOut = Preset + 360
                    Else
                        PreSetOut = Preset
                    End If
                ElseIf Preset >= 90 And Preset <= 270 Then
                    PreSetOut = Preset
                Else
                    PreSetOut = Preset
                End If

            Case "South"
                ' Shifts by half a turn: 90 becomes 270 and 270 becomes 90, while 180 takes the
                ' first branch and becomes 360.
                If Preset >= 0 And Preset <= 180 Then
                    PreSetOut = Preset + 180
                ElseIf Preset >= 180 And Preset <= 360 Then
                    PreSetOut = Preset - 180
                End If

            Case "South_O"
                ' For example, Preset 200 with Azimuth 50 gives 20 < 50, so the result is 380
                ' instead of 20.
                If Preset > 180 And Preset < 270 And DegreesFrom0V > 180 Then
                    If Preset - 180 < Azimuth Then
                        PreSetOut = Preset + 180
                    Else
                        PreSetOut = Preset - 180
                    End If
                ElseIf Preset >= 0 And Preset <= 180 Then
                    PreSetOut = Preset + 180
                ElseIf Preset >= 180 And Preset <= 360 Then
                    PreSetOut = Preset - 180
                End If
        End Select

        frmMain.txtPresetBase0V.Text = PreSetOut

        PreSetOut = FormatNumber(PreSetOut * ScaleFactor, "0")

        ' If the two values are equal, neither branch runs, and OffsetDataOut keeps its previous
        ' value.
        If PreSetOut > RawPotiData Then
            OffsetDataOut = CInt(OffsetCW * ScaleFactor)
            FlagCW = True
            FlagCWtemp = True
            FlagCCWtemp = False
        End If

        If PreSetOut < RawPotiData Then
            OffsetDataOut = CInt(OffsetCCW * ScaleFactor)
            FlagCCW = True
            FlagCCWtemp = True
            FlagCWtemp = False
        End If

        PreSetOut = PreSetOut + OffsetDataOut

        frmMain.txtPresetOut.Text = PreSetOut

        ReadComPort = False
        ' Both flags set means the rotor is reversing: a stop goes out now, and tmrDelay sends the
        ' target after ReverseDelay.
        If FlagCW And FlagCCW Then
            DataOut = "S"
            frmMain.SendSerialData(DataOut)
            ReadComPort = True

            tmrDelay.Interval = ReverseDelay
            tmrDelay.Enabled = True

            ' Both flags are True here, so the temp flags alone decide which direction stays set.
            If FlagCW And FlagCWtemp = True Then FlagCCW = False
            If FlagCCW And FlagCCWtemp = True Then FlagCW = False

            Exit Sub

        End If
        DataOut = "F" & PreSetOut
        frmMain.SendSerialData(DataOut)
        ReadComPort = True

    End Sub
    Private Sub tmrDelay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrDelay.Tick
        DataOut = "F" & PreSetOut
        frmMain.SendSerialData(DataOut)
        ReadComPort = True
        tmrDelay.Enabled = False
    End Sub

End Class
