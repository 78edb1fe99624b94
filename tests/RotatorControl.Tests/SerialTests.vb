''' <summary>
''' Talking to the controller, through a socat pty pair opened by the program's own
''' SerialPort, with the test in the controller's place.
''' </summary>
<Collection("UI")>
Public Class SerialTests

    <Fact>
    Public Sub PortThatWillNotOpenIsNamedAndPresetsAreIgnored()
        ' With no SerialLink, StartMain gets no port, so the only message expected is the open
        ' failure for ComPort.
        Dim Texts As List(Of String) = StartMain()
        Assert.Equal({"Cannot open serial port " & ComPort & "!"}, Texts)
        Assert.True(FlagPortError)
        ' After the open failure the polling timer stays off, so no position reports are read.
        Assert.False(OnUI(Function() Main.Timer1.Enabled))
        OnUI(Sub() Main.btnDX1.PerformClick())
        ' The DX click is ignored while the port is in error: no preset text is filled in and
        ' FlagPreset stays false.
        Assert.Equal("", OnUI(Function() Main.txtPreset.Text))
        Assert.False(FlagPreset)
    End Sub

    <Fact>
    Public Sub PositionReportsSetTheHeadingForNorthAndSouth()
        Using Link As New SerialLink()
            ' The change runs before the main window starts, so the settings below apply from the
            ' first report on.
            StartMain(Link.ProgramEnd, Sub()
                                           ScaleFactor = 2
                                           Heading_0V = "North"
                                           ShowLastHead = False
                                       End Sub)
            Assert.True(OnUI(Function() Main.Timer1.Enabled))
            OnUI(Sub() Main.mnuAzimuth.PerformClick())
            Dim Azimuth As frmAzimuth = OnUI(Function() My.MyProject.Forms.frmAzimuth)

            ' A line that comes in two parts counts once it is complete.
            Link.Report("999")
            Link.Write("5")
            Threading.Thread.Sleep(300)
            Link.Report("00")
            Assert.True(WaitFor(Function() RawPotiData = 500))
            ' With ScaleFactor 2, raw 500 gives 500 / 2 = 250 degrees above the 0 V end.
            Assert.Equal(250, DegreesFrom0V)
            Assert.True(WaitFor(Function() Azimuth.lblHeading.Text = "250"))
            Assert.Equal("250", OnUI(Function() Main.lblLastHeading.Text))
            ' 250 degrees points left and down from the pivot.
            Assert.True(OnUI(Function() Azimuth.Needle.X2 < Azimuth.Needle.X1 AndAlso Azimuth.Needle.Y2 > Azimuth.Needle.Y1))

            ' With the 0 V end at South, the same 250 degrees becomes 250 + 180 = 430, which wraps
            ' to 70.
            Heading_0V = "South"
            Link.Report("500")
            Assert.True(WaitFor(Function() Azimuth.lblHeading.Text = "70"))
            ' At 70 degrees the tip lies right of and above the pivot.
            Assert.True(OnUI(Function() Azimuth.Needle.X2 > Azimuth.Needle.X1 AndAlso Azimuth.Needle.Y2 < Azimuth.Needle.Y1))
        End Using
    End Sub

    <Fact>
    Public Sub DXButtonSendsTheRawTargetAndFillsTheMainWindow()
        Using Link As New SerialLink()
            StartMain(Link.ProgramEnd)
            OnUI(Sub() Main.btnDX1.PerformClick())
            ' South_O: 50 + 180 = 230 degrees, 230 * 1.95 = 449 units, plus the CW offset 2 * 1.95.
            Assert.Equal("F453", Link.NextCommand())
            ' The three boxes show the chosen heading, the heading measured from the 0 V end, and
            ' the raw value that was sent.
            Assert.Equal({"50", "230", "453"}, OnUI(Function() {Main.txtPreset.Text, Main.txtPresetBase0V.Text, Main.txtPresetOut.Text}))
            Assert.True(OnUI(Function() Main.lblRotorTurning.Visible))

            OnUI(Sub() Main.btnDX2.PerformClick())
            Assert.Equal("F199", Link.NextCommand())
            ' The second DX button moves the earlier target of 50 into the last-heading label.
            Assert.Equal("50", OnUI(Function() Main.lblLastHeading.Text))
        End Using
    End Sub

    <Fact>
    Public Sub ReversalSendsStopThenTheTargetAfterTheDelay()
        Using Link As New SerialLink()
            ' A 600 ms ReverseDelay makes the wait between the stop and the new target measurable.
            StartMain(Link.ProgramEnd, Sub() ReverseDelay = 600)
            OnUI(Sub() Main.btnDX1.PerformClick())
            Assert.Equal("F453", Link.NextCommand())
            ' The 600 reported here puts the rotor on the clockwise side of the DX2 target, so
            ' reaching that target means reversing direction.
            Link.Report("600")
            Assert.True(WaitFor(Function() RawPotiData = 600))

            OnUI(Sub() Main.btnDX2.PerformClick())
            Dim Sent As Date = Now
            ' A reversal first stops the rotor with S and holds back the new target.
            Assert.Equal("S", Link.NextCommand())
            ' 280 - 180 = 100 degrees, 195 units, plus the CCW offset 2 * 1.95.
            Assert.Equal("F199", Link.NextCommand())
            ' The range allows for timing slack on either side of the 600 ms delay.
            Assert.InRange((Now - Sent).TotalMilliseconds, 500, 3000)
            ' The delayed move runs counterclockwise, so FlagCW is cleared.
            Assert.False(FlagCW)
        End Using
    End Sub

    <Fact>
    Public Sub AzimuthLabelClickTurnsAndStopSendsStopThenAsk()
        Using Link As New SerialLink()
            StartMain(Link.ProgramEnd, Sub()
                                           AzimuthLeft = 300
                                           AzimuthTop = 40
                                       End Sub)
            OnUI(Sub() Main.mnuAzimuth.PerformClick())
            Dim Azimuth As frmAzimuth = OnUI(Function() My.MyProject.Forms.frmAzimuth)
            ' A label has no PerformClick, so its protected OnClick is raised directly.
            OnUI(Sub() CallProtected(Azimuth.lbl90, "OnClick", EventArgs.Empty))
            ' South_O: 90 + 180 = 270 degrees, 527 units, plus the CW offset.
            Assert.Equal("F531", Link.NextCommand())
            Assert.Equal("90", OnUI(Function() Azimuth.lblPreset.Text))

            OnUI(Sub() Azimuth.btnStop.PerformClick())
            Assert.Equal("S", Link.NextCommand())
            ' After the stop, A asks the controller for its position.
            Assert.Equal("A", Link.NextCommand())
            Assert.False(OnUI(Function() Main.lblRotorTurning.Visible))

            OnUI(Sub() Azimuth.Close())
            Assert.Equal({"300", "40"}, {Setting("RotatorINI.text", 8), Setting("RotatorINI.text", 9)})
            OnUI(Sub() Main.mnuAzimuth.PerformClick())
            Assert.Equal(New Point(300, 40), OnUI(Function() My.MyProject.Forms.frmAzimuth.Location))
        End Using
    End Sub

    <Fact>
    Public Sub SetUpUpdateSendsTheSetupOnlyWhenASentValueChanged()
        Using Link As New SerialLink()
            StartMain(Link.ProgramEnd)
            OnUI(Sub()
                     Main.mnuRotatorSetUp.PerformClick()
                     My.MyProject.Forms.frmSetUp.txtRunSpeed.Text = "80"
                     My.MyProject.Forms.frmSetUp.btnClose.PerformClick()
                 End Sub)
            ' The run speed of 80 is the first of the setup values, which are sent together as one
            ' command.
            Assert.Equal("D80D30D50D30D0D0D195", Link.NextCommand())
            Assert.Equal("80", Setting("RotatorINI.text", 28))

            OnUI(Sub()
                     Main.mnuRotatorSetUp.PerformClick()
                     My.MyProject.Forms.frmSetUp.txtOffsetCW.Text = "5"
                     My.MyProject.Forms.frmSetUp.btnClose.PerformClick()
                 End Sub)
            ' Changing only the CW offset sends no setup command; NextCommand(1) returns Nothing
            ' once its short wait ends. The new offset is still saved.
            Assert.Null(Link.NextCommand(1))
            Assert.Equal("5", Setting("RotatorINI.text", 2))
        End Using
    End Sub

    <Fact>
    Public Sub RelayButtonSendsItsNumberIsMarkedAndSaved()
        Using Link As New SerialLink()
            StartMain(Link.ProgramEnd)
            OnUI(Sub() Main.btnSW3.PerformClick())
            Assert.Equal("R3", Link.NextCommand())
            ' The pressed relay number is saved, and only that button is marked light green.
            Assert.Equal("3", Setting("RelayButton.text", 9))
            Assert.Equal(Color.LightGreen, OnUI(Function() Main.btnSW3.BackColor))
            Assert.NotEqual(Color.LightGreen, OnUI(Function() Main.btnSW1.BackColor))
        End Using
    End Sub
End Class
