''' <summary>
''' Holds the program's shared state as public module fields that forms and classes read and write
''' directly. Settings such as scale, offsets and delays sit beside run-time values such as the raw
''' position, the pending preset and direction flags, and PresetHaeding works through them.
''' </summary>
Module PubVer

    Public DirINI As String = CurDir()
    Public ComPort As String
    Public ComPortV As String

    ''' <summary>
    ''' Converts degrees to RawPotiData units; PresetCalc applies it to the target and to both
    ''' offsets.
    ''' </summary>
    Public ScaleFactor As Single

    Public OffsetCW As Integer
    Public OffsetCCW As Integer
    Public Overlap As Integer
    Public OverlapBase0V As Integer
    Public Azimuth As Integer
    Public LastPreSet As String
    Public KLastPreset As String
    ''' <summary>
    ''' Current raw position; PresetCalc compares the scaled target with it to choose CW or CCW.
    ''' </summary>
    Public RawPotiData As Integer
    Public WMASS_Map As Boolean = True
    Public DefaultColor As Boolean = True

    'Frmain Position on Desktop
    Public AzimuthTop As Integer
    Public AzimuthLeft As Integer
    Public MainTop As Integer
    Public MainLeft As Integer


    ''' <summary>
    ''' Target heading kept as text; PresetCalc uses it in arithmetic and comparisons through
    ''' implicit conversion.
    ''' </summary>
    Public Preset As String = ""
    Public EnableMoveLine As Boolean = False
    Public FlagShowLine As Boolean = False
    Public ReadComPort As Boolean = True
    Public ReadComPortV As Boolean = True
    Public ClearPreset As Boolean = False
    ''' <summary>
    ''' FlagCW and FlagCCW both True marks a reversal, and PresetCalc then sends a stop first.
    ''' </summary>
    Public FlagCW As Boolean
    Public FlagCCW As Boolean
    Public FlagCWtemp As Boolean
    Public FlagCCWtemp As Boolean

    Public SW1 As String
    Public SW2 As String
    Public SW3 As String
    Public SW4 As String
    Public SW5 As String
    Public SW6 As String
    Public SW7 As String
    Public SW8 As String
    Public DX1 As String
    Public DX2 As String
    Public DX3 As String
    Public DX4 As String
    Public DX5 As String
    Public DX6 As String
    Public SP1 As String
    Public SP2 As String
    Public SP3 As String
    Public SP4 As String
    Public SP5 As String
    Public SP6 As String
    Public LP1 As String
    Public LP2 As String
    Public LP3 As String
    Public LP4 As String
    Public LP5 As String
    Public LP6 As String
    Public Callsign As String = ""
    Public CallSize As Integer = 8
    Public SW_On As String
    Public ToggleSW_On As String
    ''' <summary>
    ''' Untyped, so it holds the mapped number, then the formatted scaled value, then that value
    ''' plus the offset.
    ''' </summary>
    Public PreSetOut
    Public DegreesFrom0V As Integer
    Public DataOut As String
    Public ImagePath As String
    Public NeedleColor As String
    Public ShowNeedleCenter As Boolean = True
    Public Call_X As Integer
    Public Call_Y As Integer
    Public CallFont As String
    Public CallColor As String
    Public CallStyle As Drawing.FontStyle
    Public Test As Single
    Public FlagSWShow As Boolean = False
    Public FlagAzimuthShow As Boolean = False
    Public Lock As Boolean
    Public CursorPreSet As Integer
    Public OnDelay As Integer
    Public OffDelay As Integer
    Public RunSpeed As Integer
    Public StallSpeed As Integer
    Public ManualSpeed As Integer
    Public RampDeg As Integer
    Public FlagPreset As Boolean = False
    Public NewSetUpData As String
    Public ShowCall As Boolean = False
    Public ShowLastHead As Boolean = True
    Public Brake As Boolean = False
    Public ReverseDelay As Integer
    Public Rotation As String
    ''' <summary>
    ''' Selects the mapping in PresetCalc; any other value leaves the target at 0.
    ''' </summary>
    Public Heading_0V As String
    Public SetupDataReceived As Boolean = False
    Public VirtualPort As Boolean = False

    Public FlagPortError As Boolean = False

End Module
