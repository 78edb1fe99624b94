''' <summary>
''' PresetHaeding.PresetCalc: the target for each 0V mode, its overlap branches, ScaleFactor and
''' the direction offsets.
''' </summary>
<Collection("UI")>
Public Class PresetCalcTests

    ''' <summary>
    ''' Both direction flags are cleared on every call, so no direction is carried over from the
    ''' previous calculation. The result is read from txtPresetBase0V, the target in degrees from
    ''' the 0V point.
    ''' </summary>
    Private Shared Function Calculate(Mode As String, Target As String) As String
        Heading_0V = Mode
        Preset = Target
        FlagCW = False : FlagCCW = False
        Return OnUI(Function()
                        My.MyProject.Forms.PresetHaeding.PresetCalc()
                        Return Main.txtPresetBase0V.Text
                    End Function)
    End Function

    ''' <summary>
    ''' Worked rows: in North_O, a target of 30 with 250 degrees past zero becomes 390 when the
    ''' heading is 250, but stays 30 when the heading is 200 or the rotator is only 100 past zero.
    ''' In South, 90 becomes 270, 180 becomes 360 (not 0) and 270 becomes 90. In South_O, a target
    ''' of 200 becomes 380 at heading 100 but 20 at heading 10. The unknown mode "East" gives "0".
    ''' </summary>
    <Theory>
    <InlineData("North", "100", 0, 0, "100")>
    <InlineData("North_O", "30", 250, 250, "390")>
    <InlineData("North_O", "30", 250, 200, "30")>
    <InlineData("North_O", "30", 100, 100, "30")>
    <InlineData("South", "90", 0, 0, "270")>
    <InlineData("South", "180", 0, 0, "360")>
    <InlineData("South", "270", 0, 0, "90")>
    <InlineData("South_O", "200", 250, 100, "380")>
    <InlineData("South_O", "200", 250, 10, "20")>
    <InlineData("South_O", "90", 250, 100, "270")>
    <InlineData("East", "90", 0, 0, "0")>
    Public Sub TargetFollowsTheZeroPointAndOverlap(Mode As String, Target As String, FromZero As Integer, Heading As Integer, Expected As String)
        ' NewFolder closes every form and clears the shared values, so no earlier test's state
        ' takes part.
        NewFolder()
        ' A factor of 1 makes rotator units and degrees equal, so the expected values can be
        ' written in degrees.
        ScaleFactor = 1
        DegreesFrom0V = FromZero
        Azimuth = Heading
        Assert.Equal(Expected, Calculate(Mode, Target))
    End Sub

    <Fact>
    Public Sub OffsetFollowsTheDirectionAndAnEqualPositionKeepsTheLastOne()
        NewFolder()
        ' With factor 2, each degree is two units, and the offsets are scaled by it too.
        ScaleFactor = 2
        OffsetCW = 3
        OffsetCCW = 5
        Dim Out As Func(Of String) = Function() Main.txtPresetOut.Text

        RawPotiData = 0
        Calculate("North", "100")
        ' Worked example: 100 degrees is 200 units. Moving up from 0 is clockwise and adds
        ' OffsetCW × 2 = 6, giving 206.
        Assert.Equal("206", OnUI(Out))
        Assert.True(FlagCW)

        RawPotiData = 1000
        Calculate("North", "100")
        ' Coming down from 1000 is counter-clockwise and adds OffsetCCW × 2 = 10, giving 210.
        Assert.Equal("210", OnUI(Out))
        Assert.True(FlagCCW)

        RawPotiData = 200
        Calculate("North", "100")
        ' A position equal to the 200-unit target picks no direction, and the output box keeps its
        ' previous 210.
        Assert.Equal("210", OnUI(Out))
    End Sub
End Class

''' <summary>
''' The three settings files: every value in its place, read back as written, and the defaults
''' for a file that cannot be read.
''' </summary>
<Collection("UI")>
Public Class SettingsFileTests

    <Fact>
    Public Sub RotatorINIRoundTripKeepsEveryValueInItsPlace()
        Dim Folder As String = NewFolder()
        ' One entry per line of RotatorINI.text in file order, 39 lines with the last four blank.
        ' CallStyle Italic is written as "2", its FontStyle number.
        Dim Expected As String() = {"/dev/ttyS3", "3", "4", "2.5", "80", "11", "12", "13", "14", "True", "map.jpg",
            "False", "-65536", "False", "True", "88", "99", "DL1ABC", "Courier", "-256", "20", "2", "True", "False",
            "True", "300", "400", "90", "20", "60", "45", "COM9", "False", "North", "1500", "", "", "", ""}
        OnUI(Sub()
                 ComPort = "/dev/ttyS3" : OffsetCW = 3 : OffsetCCW = 4 : ScaleFactor = 2.5 : Overlap = 80
                 MainLeft = 11 : MainTop = 12 : AzimuthLeft = 13 : AzimuthTop = 14 : FlagAzimuthShow = True
                 ImagePath = "map.jpg" : WMASS_Map = False : NeedleColor = "-65536" : DefaultColor = False
                 ShowLastHead = True : Call_X = 88 : Call_Y = 99 : Callsign = "DL1ABC" : CallFont = "Courier"
                 CallColor = "-256" : CallSize = 20 : CallStyle = FontStyle.Italic : ShowCall = True : Lock = False
                 Brake = True : OnDelay = 300 : OffDelay = 400 : RunSpeed = 90 : StallSpeed = 20 : ManualSpeed = 60
                 RampDeg = 45 : ComPortV = "COM9" : VirtualPort = False : Heading_0V = "North" : ReverseDelay = 1500
                 WriteINIFile()
             End Sub)
        Assert.Equal(Expected, IO.File.ReadAllLines(IO.Path.Combine(Folder, "RotatorINI.text")))

        ' Defaults written elsewhere change every value, then the first file is read back.
        NewFolder()
        ' DefaultINI changes every value in memory. Reading the first file back and writing it
        ' again elsewhere must then reproduce every line, which shows each line is read into its
        ' own variable.
        OnUI(Sub() DefaultINI())
        DirINI = Folder
        OnUI(Sub() RetrieveINI())
        NewFolder()
        OnUI(Sub() WriteINIFile())
        Assert.Equal(Expected, IO.File.ReadAllLines(IO.Path.Combine(DirINI, "RotatorINI.text")))
    End Sub

    <Fact>
    Public Sub ButtonFilesAreReadOntoTheMainWindow()
        Dim Folder As String = NewFolder()
        ' DXButton.text holds 18 lines: six labels, six bearings and six values that end up in LP1
        ' to LP6.
        IO.File.WriteAllLines(IO.Path.Combine(Folder, "DXButton.text"),
            {"A1", "A2", "A3", "A4", "A5", "A6", "11", "12", "13", "14", "15", "16", "21", "22", "23", "24", "25", "26"})
        ' RelayButton.text holds eight labels, followed by SW_On, ToggleSW_On and FlagSWShow.
        IO.File.WriteAllLines(IO.Path.Combine(Folder, "RelayButton.text"),
            {"R1", "R2", "R3", "R4", "R5", "R6", "R7", "R8", "6", "1", "True"})
        ' Reading well-formed files must show no message box.
        Assert.Empty(Answering(Sub()
                                   RetrieveDXButton()
                                   RetrieveRelayButton()
                               End Sub))

        Assert.Equal({"A1", "A6", "11", "16", "R1", "R8"},
                     OnUI(Function() {Main.btnDX1.Text, Main.btnDX6.Text, Main.txtDX1.Text, Main.txtDX6.Text, Main.btnSW1.Text, Main.btnSW8.Text}))
        Assert.Equal({"21", "26", "6", "1"}, {LP1, LP6, SW_On, ToggleSW_On})
        Assert.True(FlagSWShow)
    End Sub

    <Fact>
    Public Sub UnreadableINIFallsBackToDefaultsAndIsWrittenAgain()
        Dim Folder As String = NewFolder()
        ' The file has only three lines and a non-numeric second value, so it cannot be read.
        IO.File.WriteAllLines(IO.Path.Combine(Folder, "RotatorINI.text"), {"/dev/ttyS3", "abc", "4"})
        ' Set away from its default, so the assertion below proves that the defaults replaced it.
        OffsetCCW = 9
        Assert.Equal({"Cannot find INI File. Loading default Settings!"}, Answering(Sub() RetrieveINI()))
        Assert.Equal({"COM1", 2, 2}, {ComPort, OffsetCW, OffsetCCW})
        ' The defaults are written back as a complete 39-line file.
        Assert.Equal(39, IO.File.ReadAllLines(IO.Path.Combine(Folder, "RotatorINI.text")).Length)
        Assert.Equal("2", Setting("RotatorINI.text", 2))
    End Sub
End Class

''' <summary>
''' frmSetUp's range checks and the brake check box.
''' </summary>
<Collection("UI")>
Public Class SetUpTests

    Private Shared Function OpenSetUp() As frmSetUp
        StartMain()
        Return OnUI(Function()
                        Main.mnuRotatorSetUp.PerformClick()
                        Return My.MyProject.Forms.frmSetUp
                    End Function)
    End Function

    <Fact>
    Public Sub OutOfRangeEntryStopsTheSaveAndResetsItsBox()
        Dim SetUp As frmSetUp = OpenSetUp()
        OnUI(Sub() SetUp.txtRunSpeed.Text = "120")
        Assert.Equal({"Run Speed must be between 50% and 100% !"}, Answering(Sub() SetUp.btnClose.PerformClick()))
        ' The rejected box is set back to the lower limit, and the dialog stays open.
        Assert.Equal("50", OnUI(Function() SetUp.txtRunSpeed.Text))
        Assert.True(OnUI(Function() SetUp.Visible))
        Assert.Equal("100", Setting("RotatorINI.text", 28))
    End Sub

    <Fact>
    Public Sub OnDelayOutOfRangeAnsweredNoIsSavedAsEntered()
        Dim SetUp As frmSetUp = OpenSetUp()
        OnUI(Sub()
                 SetUp.cbxBrake.Checked = True
                 SetUp.txtOnDelay.Text = "50"
                 SetUp.txtOffDelay.Text = "200"
             End Sub)
        ' Answering No to the range question saves the delays exactly as entered.
        Dim Texts As List(Of String) = Answering(Sub() SetUp.btnClose.PerformClick(), DialogResult.No)
        Assert.Single(Texts)
        Assert.StartsWith("On-Delay must be between 100 and 5000 milliseconds!", Texts(0))
        Assert.Equal({"True", "50", "200"}, {Setting("RotatorINI.text", 25), Setting("RotatorINI.text", 26), Setting("RotatorINI.text", 27)})
    End Sub

    <Fact>
    Public Sub BrakeOffZeroesBothDelaysAndCancelPutsThemBack()
        StartMain(Change:=Sub()
                              Brake = True
                              OnDelay = 300
                              OffDelay = 400
                          End Sub)
        OnUI(Sub()
                 Main.mnuRotatorSetUp.PerformClick()
                 Dim SetUp As frmSetUp = My.MyProject.Forms.frmSetUp
                 Assert.Equal("300", SetUp.txtOnDelay.Text)
                 SetUp.cbxBrake.Checked = False
                 ' Unchecking the brake zeroes and disables the delay boxes and also the shared
                 ' values, before anything is saved.
                 Assert.Equal({"0", "0"}, {SetUp.txtOnDelay.Text, SetUp.txtOffDelay.Text})
                 Assert.False(SetUp.txtOnDelay.Enabled)
             End Sub)
        Assert.Equal({0, 0}, {OnDelay, OffDelay})
        Assert.False(Brake)

        ' CANCEL puts back the brake, its delays and a factor that the slider stored.
        OnUI(Sub()
                 Dim SetUp As frmSetUp = My.MyProject.Forms.frmSetUp
                 SetUp.HScroll1.Value = 222
                 ' A slider position of 222 is stored straight away as a ScaleFactor of 2.22.
                 CallProtected(SetUp.HScroll1, "OnScroll", New ScrollEventArgs(ScrollEventType.EndScroll, 222))
                 Assert.Equal(2.22F, ScaleFactor)
                 SetUp.btnCancel.PerformClick()
             End Sub)
        Assert.Equal({300, 400}, {OnDelay, OffDelay})
        Assert.True(Brake)
        ' Cancel restores the default factor of 1.95 that StartMain wrote, along with the brake
        ' and both delays.
        Assert.Equal(1.95F, ScaleFactor)
    End Sub
End Class

''' <summary>
''' frmAzimuth's cursor bearing and cursor preset for the four 0V modes.
''' </summary>
<Collection("UI")>
Public Class AzimuthCursorTests

    ''' <summary>
    ''' Rows: in North_O at 250 degrees past zero, pointing at 30 offers the preset 390 and turns
    ''' the label red. In South_O, pointing at 90 from zero offers 270, and pointing at 210 from 250
    ''' past zero at heading 100 offers 390.
    ''' </summary>
    <Theory>
    <InlineData("North", "lbl30", 0, 0, "30", "30", "")>
    <InlineData("North_O", "lbl30", 250, 250, "30", "390", "lbl30")>
    <InlineData("North_O", "lbl30", 250, 200, "30", "30", "")>
    <InlineData("South", "lbl90", 0, 0, "90", "90", "")>
    <InlineData("South_O", "lbl210", 250, 100, "210", "390", "lbl210")>
    <InlineData("South_O", "lbl90", 0, 0, "90", "270", "")>
    Public Sub CursorPresetFollowsTheZeroPoint(Mode As String, Label As String, FromZero As Integer, Heading As Integer,
                                               Cursor As String, CursorPreset As String, RedLabel As String)
        StartMain(Change:=Sub() Heading_0V = Mode)
        OnUI(Sub() Main.mnuAzimuth.PerformClick())
        DegreesFrom0V = FromZero
        Azimuth = Heading
        ' Hovering changes the cursor boxes only while EnableMoveLine is True.
        EnableMoveLine = True
        Dim Display As frmAzimuth = OnUI(Function() My.MyProject.Forms.frmAzimuth)
        ' The bearing label is found by name among the display's controls, and its hover handler
        ' is called as the windowing system would call it.
        OnUI(Sub() CallProtected(Display.Controls(Label), "OnMouseHover", EventArgs.Empty))

        Assert.Equal({Cursor, CursorPreset}, OnUI(Function() {Main.txtCursor.Text, Main.txtCursorPreset.Text}))
        If RedLabel <> "" Then Assert.Equal(Color.Red, OnUI(Function() Display.Controls(RedLabel).ForeColor))
    End Sub
End Class
