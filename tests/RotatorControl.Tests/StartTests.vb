''' <summary>
''' The program's start with its settings files, and the main window's place.
''' </summary>
<Collection("UI")>
Public Class StartTests

    <Fact>
    Public Sub StartWithMissingFilesShowsMessagesWritesDefaultsAndShowsMain()
        ' The run starts in a fresh folder, so none of the three settings files exist yet.
        NewFolder()
        Dim Texts As List(Of String) = Answering(
            Sub()
                ' The application's own main-form creation is used here instead of StartMain, so
                ' the real loading of missing files runs.
                Dim Program As Object = My.MyProject.Application
                CallProtected(Program, "OnCreateMainForm")
                DirectCast(CallProtected(Program, "MainForm"), Form).Show()
            End Sub)

        ' One message comes for each missing file, then one for the default port COM1 failing to
        ' open.
        Assert.Equal({"Cannot find INI File. Loading default Settings!",
                      "Cannot find DX Button File. Loading default Settings!",
                      "Cannot find Relay Button File. Loading default Settings!",
                      "Cannot open serial port COM1!"}, Texts)
        Assert.True(OnUI(Function() Main.Visible))
        Assert.Equal("VP8-S", OnUI(Function() Main.btnDX6.Text))
        Assert.Equal("175", OnUI(Function() Main.txtDX6.Text))
        Assert.Equal("DIP. 80m", OnUI(Function() Main.btnSW2.Text))
        ' The default values are written back to new settings files.
        Assert.Equal("COM1", Setting("RotatorINI.text", 1))
        Assert.Equal("South_O", Setting("RotatorINI.text", 34))
        Assert.Equal("KH6", Setting("DXButton.text", 5))
        Assert.Equal("BEAM", Setting("RelayButton.text", 1))
    End Sub

    <Fact>
    Public Sub MainWindowPlaceIsSavedAndRestoredWithTheAzimuthDisplay()
        ' The saved main window place and the azimuth display flag are set before start.
        StartMain(Change:=Sub()
                              MainLeft = 120
                              MainTop = 90
                              FlagAzimuthShow = True
                          End Sub)
        Assert.Equal(New Point(120, 90), OnUI(Function() Main.Location))
        Assert.True(OnUI(Function() My.MyProject.Forms.frmAzimuth.Visible))

        OnUI(Sub()
                 Main.Location = New Point(200, 100)
                 Main.Close()
             End Sub)
        Assert.Equal({"200", "100"}, {Setting("RotatorINI.text", 6), Setting("RotatorINI.text", 7)})
        Assert.Equal("True", Setting("RotatorINI.text", 10))
    End Sub
End Class
