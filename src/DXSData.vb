' Saves and restores the program's settings in three line-per-value text files in the DirINI
' folder: the rotator settings, the six DX preset buttons, and the eight relay button labels. Each
' group has a Retrieve routine that reads the file line by line into shared module-level
' variables. If the read fails, it falls back to a Default routine, which assigns fixed values and
' calls the matching Write routine. Each Write routine writes the lines back in the same order, so
' the read and write sequences must stay aligned line for line. With Option Strict Off, each
' string read is converted to its target variable's type on assignment.
Option Strict Off
Option Explicit On
Module DXSData
    ''' <summary>
    ''' Holds the four reserved lines at the end of the rotator file; each read overwrites it, so
    ''' only the last one survives, and WriteINIFile writes that one value four times to keep the
    ''' file at 39 lines.
    ''' </summary>
    Dim Spare As String

    ''' <summary>
    ''' Any exception from opening the file or from converting a line, not just a missing file,
    ''' sends control to the catch block, which replaces every setting with defaults.
    ''' </summary>
    Public Sub RetrieveINI()
        Dim tmpFile As System.IO.StreamReader = Nothing
        Try
            tmpFile = New System.IO.StreamReader(DirINI + "\RotatorINI.text")

            ' Values are positional: the Nth line always lands in the Nth variable, so inserting a
            ' setting anywhere but in a Spare slot shifts every later value.
            ComPort = tmpFile.ReadLine
            OffsetCW = tmpFile.ReadLine
            OffsetCCW = tmpFile.ReadLine
            ScaleFactor = tmpFile.ReadLine
            Overlap = tmpFile.ReadLine
            MainLeft = tmpFile.ReadLine
            MainTop = tmpFile.ReadLine
            AzimuthLeft = tmpFile.ReadLine
            AzimuthTop = tmpFile.ReadLine
            FlagAzimuthShow = tmpFile.ReadLine
            ImagePath = tmpFile.ReadLine
            WMASS_Map = tmpFile.ReadLine
            NeedleColor = tmpFile.ReadLine
            DefaultColor = tmpFile.ReadLine
            ShowLastHead = tmpFile.ReadLine
            Call_X = tmpFile.ReadLine
            Call_Y = tmpFile.ReadLine
            Callsign = tmpFile.ReadLine
            CallFont = tmpFile.ReadLine
            CallColor = tmpFile.ReadLine
            CallSize = tmpFile.ReadLine
            CallStyle = tmpFile.ReadLine
            ShowCall = tmpFile.ReadLine
            Lock = tmpFile.ReadLine
            Brake = tmpFile.ReadLine
            OnDelay = tmpFile.ReadLine
            OffDelay = tmpFile.ReadLine
            RunSpeed = tmpFile.ReadLine
            StallSpeed = tmpFile.ReadLine
            ManualSpeed = tmpFile.ReadLine
            RampDeg = tmpFile.ReadLine
            ComPortV = tmpFile.ReadLine
            VirtualPort = tmpFile.ReadLine
            Heading_0V = tmpFile.ReadLine
            ReverseDelay = tmpFile.ReadLine
            ' If the file has fewer lines than expected, ReadLine returns Nothing for each
            ' remaining read.
            Spare = tmpFile.ReadLine
            Spare = tmpFile.ReadLine
            Spare = tmpFile.ReadLine
            Spare = tmpFile.ReadLine

            tmpFile.Close()

        Catch ex As Exception
            ' A bad value leaves the file open; it is closed so that the defaults can be written.
            If tmpFile IsNot Nothing Then tmpFile.Close()
            MessageBox.Show("Cannot find INI File. Loading default Settings!")
            ' DefaultINI overwrites any values already read from the partly parsed file and
            ' recreates the file.
            DefaultINI()
        End Try
    End Sub

    ''' <summary>
    ''' Called when RetrieveINI fails; it also persists the defaults so the next start finds a
    ''' readable file.
    ''' </summary>
    Public Sub DefaultINI()
        ComPort = "COM1"
        OffsetCW = 2
        OffsetCCW = 2
        ScaleFactor = 1.95
        Overlap = 90
        MainLeft = 0
        MainTop = 0
        AzimuthLeft = 0
        AzimuthTop = 0
        FlagAzimuthShow = False
        ImagePath = ""
        WMASS_Map = True
        NeedleColor = "-32513"
        DefaultColor = True
        ShowLastHead = True
        Call_X = 184
        Call_Y = 155
        Callsign = "Callsign"
        CallFont = "Arial"
        CallColor = "-6155774"
        CallSize = 26
        CallStyle = Drawing.FontStyle.Bold
        ShowCall = False
        Lock = False
        Brake = False
        OnDelay = 0
        OffDelay = 0
        RunSpeed = 100
        StallSpeed = 30
        ManualSpeed = 50
        RampDeg = 30
        ComPortV = "COM20"
        VirtualPort = False
        Heading_0V = "South_O"
        ReverseDelay = 2000
        Spare = ""
        Spare = ""
        Spare = ""
        Spare = ""

        WriteINIFile()
    End Sub

    ''' <summary>
    ''' StreamWriter opened on a path replaces the existing file, so the whole file is rewritten
    ''' each time; the write order here mirrors RetrieveINI exactly.
    ''' </summary>
    Public Sub WriteINIFile()
        Dim tmpFile As New System.IO.StreamWriter(DirINI + "\RotatorINI.text")

        tmpFile.WriteLine(ComPort)
        tmpFile.WriteLine(OffsetCW)
        tmpFile.WriteLine(OffsetCCW)
        tmpFile.WriteLine(ScaleFactor)
        tmpFile.WriteLine(Overlap)
        tmpFile.WriteLine(MainLeft)
        tmpFile.WriteLine(MainTop)
        tmpFile.WriteLine(AzimuthLeft)
        tmpFile.WriteLine(AzimuthTop)
        tmpFile.WriteLine(FlagAzimuthShow)
        tmpFile.WriteLine(ImagePath)
        tmpFile.WriteLine(WMASS_Map)
        tmpFile.WriteLine(NeedleColor)
        tmpFile.WriteLine(DefaultColor)
        tmpFile.WriteLine(ShowLastHead)
        tmpFile.WriteLine(Call_X)
        tmpFile.WriteLine(Call_Y)
        tmpFile.WriteLine(Callsign)
        tmpFile.WriteLine(CallFont)
        tmpFile.WriteLine(CallColor)
        tmpFile.WriteLine(CallSize)
        tmpFile.WriteLine(CallStyle)
        tmpFile.WriteLine(ShowCall)
        tmpFile.WriteLine(Lock)
        tmpFile.WriteLine(Brake)
        tmpFile.WriteLine(OnDelay)
        tmpFile.WriteLine(OffDelay)
        tmpFile.WriteLine(RunSpeed)
        tmpFile.WriteLine(StallSpeed)
        tmpFile.WriteLine(ManualSpeed)
        tmpFile.WriteLine(RampDeg)
        tmpFile.WriteLine(ComPortV)
        tmpFile.WriteLine(VirtualPort)
        tmpFile.WriteLine(Heading_0V)
        tmpFile.WriteLine(ReverseDelay)
        tmpFile.WriteLine(Spare)
        tmpFile.WriteLine(Spare)
        tmpFile.WriteLine(Spare)
        tmpFile.WriteLine(Spare)

        tmpFile.Close()
    End Sub

    ''' <summary>
    ''' Reads 18 lines: six labels, then the six SP values, then the six LP values.
    ''' </summary>
    Public Sub RetrieveDXButton()
        Try
            ' tmpFile is scoped to the Try, so the catch block cannot reach it.
            Dim tmpFile As New System.IO.StreamReader(DirINI + "\DXButton.text")
            DX1 = tmpFile.ReadLine
            DX2 = tmpFile.ReadLine
            DX3 = tmpFile.ReadLine
            DX4 = tmpFile.ReadLine
            DX5 = tmpFile.ReadLine
            DX6 = tmpFile.ReadLine
            SP1 = tmpFile.ReadLine()
            SP2 = tmpFile.ReadLine()
            SP3 = tmpFile.ReadLine()
            SP4 = tmpFile.ReadLine()
            SP5 = tmpFile.ReadLine()
            SP6 = tmpFile.ReadLine()
            LP1 = tmpFile.ReadLine()
            LP2 = tmpFile.ReadLine()
            LP3 = tmpFile.ReadLine()
            LP4 = tmpFile.ReadLine()
            LP5 = tmpFile.ReadLine()
            LP6 = tmpFile.ReadLine()
            tmpFile.Close()
        Catch ex As Exception
            MessageBox.Show("Cannot find DX Button File. Loading default Settings!")
            DefaultDXButton()
            ' DefaultDXButton has already updated the form and written the file, so Return skips
            ' the copy-to-form and rewrite below.
            Return
        End Try


        ' Only the labels and SP values reach controls on frmMain; the LP values stay in their
        ' variables.
        frmMain.btnDX1.Text = DX1
        frmMain.btnDX2.Text = DX2
        frmMain.btnDX3.Text = DX3
        frmMain.btnDX4.Text = DX4
        frmMain.btnDX5.Text = DX5
        frmMain.btnDX6.Text = DX6

        frmMain.txtDX1.Text = SP1
        frmMain.txtDX2.Text = SP2
        frmMain.txtDX3.Text = SP3
        frmMain.txtDX4.Text = SP4
        frmMain.txtDX5.Text = SP5
        frmMain.txtDX6.Text = SP6

        ' Writes back the values just read, so the file keeps all 18 lines in the same order.
        WriteDXButton()
    End Sub

    Public Sub DefaultDXButton()
        DX1 = "DL"
        DX2 = "VK"
        DX3 = "JA"
        DX4 = "CE"
        DX5 = "KH6"
        DX6 = "VP8-S"

        ' Stored as strings because they are shown directly in the text boxes.
        SP1 = "50"
        SP2 = "280"
        SP3 = "335"
        SP4 = "178"
        SP5 = "283"
        SP6 = "175"

        ' In the first five pairs, the LP value equals the SP value plus 180, wrapped past 360;
        ' for example, 280 + 180 = 460, and 460 - 360 = 100.
        LP1 = "230"
        LP2 = "100"
        LP3 = "155"
        LP4 = "358"
        LP5 = "103"
        LP6 = "337"


        frmMain.btnDX1.Text = DX1
        frmMain.btnDX2.Text = DX2
        frmMain.btnDX3.Text = DX3
        frmMain.btnDX4.Text = DX4
        frmMain.btnDX5.Text = DX5
        frmMain.btnDX6.Text = DX6

        frmMain.txtDX1.Text = SP1
        frmMain.txtDX2.Text = SP2
        frmMain.txtDX3.Text = SP3
        frmMain.txtDX4.Text = SP4
        frmMain.txtDX5.Text = SP5
        frmMain.txtDX6.Text = SP6

        WriteDXButton()
    End Sub

    ''' <summary>
    ''' Line order must match RetrieveDXButton: labels, then SP values, then LP values.
    ''' </summary>
    Public Sub WriteDXButton()
        Dim tmpFile As New System.IO.StreamWriter(DirINI + "\DXButton.text")
        tmpFile.WriteLine(DX1)
        tmpFile.WriteLine(DX2)
        tmpFile.WriteLine(DX3)
        tmpFile.WriteLine(DX4)
        tmpFile.WriteLine(DX5)
        tmpFile.WriteLine(DX6)
        tmpFile.WriteLine(SP1)
        tmpFile.WriteLine(SP2)
        tmpFile.WriteLine(SP3)
        tmpFile.WriteLine(SP4)
        tmpFile.WriteLine(SP5)
        tmpFile.WriteLine(SP6)
        tmpFile.WriteLine(LP1)
        tmpFile.WriteLine(LP2)
        tmpFile.WriteLine(LP3)
        tmpFile.WriteLine(LP4)
        tmpFile.WriteLine(LP5)
        tmpFile.WriteLine(LP6)
        tmpFile.Close()
    End Sub

    ''' <summary>
    ''' Unlike RetrieveDXButton, the success path only sets the button labels and does not rewrite
    ''' the file.
    ''' </summary>
    Public Sub RetrieveRelayButton()
        Dim tmpFile As System.IO.StreamReader = Nothing
        Try
            tmpFile = New System.IO.StreamReader(DirINI + "\RelayButton.text")

            SW1 = tmpFile.ReadLine
            SW2 = tmpFile.ReadLine
            SW3 = tmpFile.ReadLine
            SW4 = tmpFile.ReadLine
            SW5 = tmpFile.ReadLine
            SW6 = tmpFile.ReadLine
            SW7 = tmpFile.ReadLine
            SW8 = tmpFile.ReadLine
            ' These three values follow the eight labels and are not shown on the form here.
            SW_On = tmpFile.ReadLine
            ToggleSW_On = tmpFile.ReadLine
            FlagSWShow = tmpFile.ReadLine

            tmpFile.Close()

        Catch ex As Exception
            If tmpFile IsNot Nothing Then tmpFile.Close()
            MessageBox.Show("Cannot find Relay Button File. Loading default Settings!")
            DefaultRelayButton()
            ' DefaultRelayButton has already set the labels, so the label copy below is skipped.
            Return
        End Try

        frmMain.btnSW1.Text = SW1
        frmMain.btnSW2.Text = SW2
        frmMain.btnSW3.Text = SW3
        frmMain.btnSW4.Text = SW4
        frmMain.btnSW5.Text = SW5
        frmMain.btnSW6.Text = SW6
        frmMain.btnSW7.Text = SW7
        frmMain.btnSW8.Text = SW8
    End Sub

    ''' <summary>
    ''' Only the eight labels are reset; SW_On, ToggleSW_On and FlagSWShow keep whatever values they
    ''' already hold.
    ''' </summary>
    Public Sub DefaultRelayButton()
        SW1 = "BEAM"
        SW2 = "DIP. 80m"
        SW3 = "SW3"
        SW4 = "SW4"
        SW5 = "SW5"
        SW6 = "SW6"
        SW7 = "SW7"
        SW8 = "SW8"

        frmMain.btnSW1.Text = SW1
        frmMain.btnSW2.Text = SW2
        frmMain.btnSW3.Text = SW3
        frmMain.btnSW4.Text = SW4
        frmMain.btnSW5.Text = SW5
        frmMain.btnSW6.Text = SW6
        frmMain.btnSW7.Text = SW7
        frmMain.btnSW8.Text = SW8

        ' Writes the reset labels together with the current SW_On, ToggleSW_On and FlagSWShow
        ' values, which may be partly read values from a failed retrieve.
        WriteRelayButton()
    End Sub

    ''' <summary>
    ''' Writes 11 lines in the order RetrieveRelayButton reads them: eight labels, then SW_On,
    ''' ToggleSW_On and FlagSWShow.
    ''' </summary>
    Public Sub WriteRelayButton()
        Dim tmpFile As New System.IO.StreamWriter(DirINI + "\RelayButton.text")
        tmpFile.WriteLine(SW1)
        tmpFile.WriteLine(SW2)
        tmpFile.WriteLine(SW3)
        tmpFile.WriteLine(SW4)
        tmpFile.WriteLine(SW5)
        tmpFile.WriteLine(SW6)
        tmpFile.WriteLine(SW7)
        tmpFile.WriteLine(SW8)
        tmpFile.WriteLine(SW_On)
        tmpFile.WriteLine(ToggleSW_On)
        tmpFile.WriteLine(FlagSWShow)
        tmpFile.Close()
    End Sub

End Module
