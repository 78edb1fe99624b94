''' <summary>
''' The setup dialogs that frmMain opens, and what they show and save.
''' </summary>
<Collection("UI")>
Public Class EditorTests

    <Fact>
    Public Sub DXButtonEditorClosingRelabelsTheMainWindowAndSaves()
        StartMain()
        OnUI(Sub()
                 Main.mnuDXButton.PerformClick()
                 ' This is the instance the menu item just showed, so the test edits the same
                 ' window the user would.
                 Dim Editor As frmDXButton = My.MyProject.Forms.frmDXButton
                 ' "VK" comes from the default DX button file that StartMain wrote.
                 Assert.Equal("VK", Editor.txtDX2.Text)
                 Editor.txtDX2.Text = "ZS"
                 Editor.txtSP2.Text = "160"
                 Editor.txtLP2.Text = "340"
                 ' The editor is closed without pressing any button. Closing alone must both
                 ' relabel frmMain and write the file.
                 Editor.Close()
             End Sub)
        Assert.Equal({"ZS", "160"}, OnUI(Function() {Main.btnDX2.Text, Main.txtDX2.Text}))
        Assert.Equal({"ZS", "160", "340"}, {Setting("DXButton.text", 2), Setting("DXButton.text", 8), Setting("DXButton.text", 14)})
    End Sub

    <Fact>
    Public Sub RelayEditorOkRelabelsAndClosingSaves()
        StartMain()
        OnUI(Sub()
                 Main.mnuRelayButton.PerformClick()
                 My.MyProject.Forms.frmRelayButton.txtSW4.Text = "TOWER"
                 My.MyProject.Forms.frmRelayButton.btnOk.PerformClick()
             End Sub)
        Assert.Equal("TOWER", OnUI(Function() Main.btnSW4.Text))
        ' OK relabels the main window at once, but the file still holds the default "SW4" until
        ' the editor closes.
        Assert.Equal("SW4", Setting("RelayButton.text", 4))

        OnUI(Sub()
                 My.MyProject.Forms.frmRelayButton.txtSW5.Text = "LOOP"
                 My.MyProject.Forms.frmRelayButton.Close()
             End Sub)
        Assert.Equal("LOOP", OnUI(Function() Main.btnSW5.Text))
        ' Closing writes both edits, the one confirmed with OK and the one made after it.
        Assert.Equal({"TOWER", "LOOP"}, {Setting("RelayButton.text", 4), Setting("RelayButton.text", 5)})
    End Sub

    <Fact>
    Public Sub AzimuthSetUpShowsOnTheDisplayAndIsSaved()
        StartMain()
        OnUI(Sub()
                 Main.mnuAzimuth.PerformClick()
                 Main.mnuAzimuthSetUp.PerformClick()
                 Dim SetUp As frmAzimuthSetUp = My.MyProject.Forms.frmAzimuthSetUp
                 SetUp.txtCallSign.Text = "DL1ABC"
                 SetUp.rbtShowCall.Checked = True
                 SetUp.scrX.Value = 30
                 ' Setting Value does not raise Scroll, so the handler is called directly, as a
                 ' finished drag would call it.
                 CallProtected(SetUp.scrX, "OnScroll", New ScrollEventArgs(ScrollEventType.EndScroll, 30))
                 SetUp.scrY.Value = 20
                 CallProtected(SetUp.scrY, "OnScroll", New ScrollEventArgs(ScrollEventType.EndScroll, 20))
                 SetUp.rbtCompass.Checked = True
             End Sub)
        Assert.True(ShowCall)
        ' The stored coordinates are not the bar values: bars at 30 and 20 give Call_X 120 and
        ' Call_Y 100.
        Assert.Equal({120, 100}, {Call_X, Call_Y})
        Assert.True(OnUI(Function() My.MyProject.Forms.frmAzimuth.Visible))
        Assert.Equal("COMPASS", OnUI(Function() Main.lblLastHaed.Text))

        OnUI(Sub() My.MyProject.Forms.frmAzimuthSetUp.Close())
        ' These lines are FlagAzimuthShow, ShowLastHead, Call_X, Call_Y, Callsign and ShowCall in
        ' RotatorINI.text.
        Assert.Equal({"True", "False", "120", "100", "DL1ABC", "True"},
                     {10, 15, 16, 17, 18, 23}.Select(Function(Line) Setting("RotatorINI.text", Line)))

        ' Set directly so that switching to last-head mode has a value to put into lblLastHeading.
        LastPreSet = "275"
        OnUI(Sub()
                 Main.mnuAzimuthSetUp.PerformClick()
                 My.MyProject.Forms.frmAzimuthSetUp.rbtHideCall.Checked = True
                 My.MyProject.Forms.frmAzimuthSetUp.rbtLastHead.Checked = True
             End Sub)
        Assert.False(ShowCall)
        Assert.Equal({"LAST HEAD.", "275"}, OnUI(Function() {Main.lblLastHaed.Text, Main.lblLastHeading.Text}))

        ' A map file that is not an image is reported; the shown map and its path stay.
        ImagePath = IO.Path.Combine(DirINI, "shown.jpg")
        Dim NotAnImage As String = IO.Path.Combine(DirINI, "map.jpg")
        IO.File.WriteAllText(NotAnImage, "not an image")
        Dim Shown As Image = OnUI(Function() My.MyProject.Forms.frmAzimuth.objImageCircle.BackgroundImage)
        ' Answering types map.jpg into the file dialog, presses Open and collects the single error
        ' box text.
        Assert.Equal({"Could not load Image File for Azimuth Display!"},
                     Answering(Sub() My.MyProject.Forms.frmAzimuthSetUp.btnImage.PerformClick(), FileName:=NotAnImage))
        ' Checks by reference that the image object shown before the failed load is still the one
        ' on the display.
        Assert.Same(Shown, OnUI(Function() My.MyProject.Forms.frmAzimuth.objImageCircle.BackgroundImage))
        Assert.True(WMASS_Map)
        Assert.Equal(IO.Path.Combine(DirINI, "shown.jpg"), ImagePath)
    End Sub
End Class
