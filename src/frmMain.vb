''' <summary>
''' Main window that talks to the rotator controller over a serial port. On load it reads the
''' settings and button files, places the window and opens the port, and only then starts Timer1.
''' Timer1 gathers incoming text in RxBuffer, splits it into lines and turns each numeric line into
''' an azimuth. That azimuth is shown on frmAzimuth and, unless last-heading mode is on, on this
''' form too. DX buttons pass their bearing to PresetHaeding through the shared Preset value. Relay
''' buttons send an "R" command, mark the active button and save the relay file. Closing stores the
''' window position and writes the settings before it closes the port.
''' </summary>
Public Class frmMain

    ''' <summary>
    ''' Characters from the controller that do not yet make a complete line.
    ''' </summary>
    Dim RxBuffer As String = ""

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The settings must be read first, because the position, label mode, port name and 0V mode
        ' used below and in ShowHeading all come from them.
        RetrieveINI()
        RetrieveDXButton()
        RetrieveRelayButton()

        Me.Left = MainLeft
        Me.Top = MainTop

        If ShowLastHead = True Then
            lblLastHaed.Text = "LAST HEAD."
        Else
            lblLastHaed.Text = "COMPASS"
        End If
        ' Uses SW_On as RetrieveRelayButton has just read it.
        MarkRelayButton()

        ' Timer1 runs only while the port is open, so presets are ignored without a controller.
        Try
            SerialPort1.PortName = ComPort
            SerialPort1.Open()
            Timer1.Enabled = True
        Catch ex As Exception
            ' The form still loads without a port. Because the port stays closed, SendSerialData
            ' then writes nothing.
            FlagPortError = True
            MessageBox.Show("Cannot open serial port " & ComPort & "!")
        End Try

        If FlagAzimuthShow Then frmAzimuth.Show()
    End Sub

    ''' <summary>
    ''' Sends one command to the controller, ended by a carriage return.
    ''' </summary>
    Public Sub SendSerialData(ByVal Data As String)
        If SerialPort1.IsOpen Then SerialPort1.Write(Data & vbCr)
    End Sub

    ''' <summary>
    ''' Each complete line from the controller is its position in rotator units.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' While ReadComPort is False nothing is read, so incoming data waits in the port's own
        ' buffer until reading resumes.
        If Not ReadComPort Then Exit Sub
        ' A partial line stays in RxBuffer across ticks. For example, "12" followed by "3" and CR
        ' LF on the next tick gives the report "123".
        If SerialPort1.BytesToRead > 0 Then RxBuffer &= SerialPort1.ReadExisting()
        Dim EndOfLine As Integer = RxBuffer.IndexOf(vbLf)
        Do While EndOfLine >= 0
            ' Trim removes the carriage return that comes before the line feed.
            Dim Report As String = RxBuffer.Substring(0, EndOfLine).Trim()
            RxBuffer = RxBuffer.Substring(EndOfLine + 1)
            ' Empty or non-numeric lines are dropped without changing the heading.
            If IsNumeric(Report) Then ShowHeading(Report)
            EndOfLine = RxBuffer.IndexOf(vbLf)
        Loop
    End Sub

    Private Sub ShowHeading(ByVal Report As String)
        RawPotiData = Report
        ' Worked example: a report of "390" with ScaleFactor 1.95 gives 200. That is an azimuth of
        ' 200 Mod 360 = 200 in the North modes and (200 + 180) Mod 360 = 20 in the South modes.
        DegreesFrom0V = RawPotiData / ScaleFactor
        ' Any other mode, such as "East", leaves Azimuth at its previous value.
        Select Case Heading_0V
            Case "North", "North_O"
                Azimuth = DegreesFrom0V Mod 360
            Case "South", "South_O"
                Azimuth = (DegreesFrom0V + 180) Mod 360
        End Select
        frmAzimuth.lblHeading.Text = Azimuth
        frmAzimuth.AzimuthNeedle()
        ' In last-heading mode this label is left alone, so it keeps showing the last preset.
        If ShowLastHead = False Then lblLastHeading.Text = Azimuth
    End Sub

    Private Sub btnDX1_Click(sender As Object, e As EventArgs) Handles _
        btnDX1.Click, btnDX2.Click, btnDX3.Click, btnDX4.Click, btnDX5.Click, btnDX6.Click
        Dim Bearings As TextBox() = {txtDX1, txtDX2, txtDX3, txtDX4, txtDX5, txtDX6}
        ' The clicked button's position in the array picks the text box at the same index, so
        ' btnDX3 takes its bearing from txtDX3.
        Preset = Bearings(Array.IndexOf({btnDX1, btnDX2, btnDX3, btnDX4, btnDX5, btnDX6}, sender)).Text
        PresetHaeding.InitiatePreset()
    End Sub

    Private Function RelayButtons() As Button()
        Return {btnSW1, btnSW2, btnSW3, btnSW4, btnSW5, btnSW6, btnSW7, btnSW8}
    End Function

    Private Sub btnSW1_Click(sender As Object, e As EventArgs) Handles _
        btnSW1.Click, btnSW2.Click, btnSW3.Click, btnSW4.Click, btnSW5.Click, btnSW6.Click, btnSW7.Click, btnSW8.Click
        ' A button's index plus one, as text, names the relay: btnSW3 gives "3", which is sent as
        ' "R3".
        SW_On = CStr(Array.IndexOf(RelayButtons(), sender) + 1)
        SendSerialData("R" & SW_On)
        MarkRelayButton()
        ' Saves the relay file straight away, so the active relay survives a restart.
        WriteRelayButton()
    End Sub

    ''' <summary>
    ''' Colours the button of the relay that is on (SW_On) and clears the others.
    ''' </summary>
    Private Sub MarkRelayButton()
        Dim Relays As Button() = RelayButtons()
        For Index As Integer = 0 To 7
            ' The comparison is on text. An SW_On that is not "1" to "8", such as "", leaves every
            ' button cleared.
            If SW_On = CStr(Index + 1) Then
                Relays(Index).BackColor = Color.LightGreen
            Else
                Relays(Index).BackColor = SystemColors.Control
                ' Setting BackColor alone would leave a flat grey button; this restores the themed
                ' look.
                Relays(Index).UseVisualStyleBackColor = True
            End If
        Next
    End Sub

    Private Sub mnuRotatorSetUp_Click(sender As Object, e As EventArgs) Handles mnuRotatorSetUp.Click
        frmSetUp.Show()
    End Sub

    Private Sub mnuAzimuthSetUp_Click(sender As Object, e As EventArgs) Handles mnuAzimuthSetUp.Click
        frmAzimuthSetUp.Show()
    End Sub

    Private Sub mnuDXButton_Click(sender As Object, e As EventArgs) Handles mnuDXButton.Click
        frmDXButton.Show()
    End Sub

    Private Sub mnuRelayButton_Click(sender As Object, e As EventArgs) Handles mnuRelayButton.Click
        frmRelayButton.Show()
    End Sub

    Private Sub mnuAzimuth_Click(sender As Object, e As EventArgs) Handles mnuAzimuth.Click
        frmAzimuth.Show()
    End Sub

    Private Sub frmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        MainLeft = Me.Left
        MainTop = Me.Top
        ' Runs after MainLeft and MainTop are updated, so the saved file holds the current window
        ' position.
        WriteINIFile()
        SerialPort1.Close()
    End Sub

End Class
