' Plain stand-in for the rotator's controller board, which is not part of this project. It opens
' its end of a serial link (e.g. a socat pty), turns a simulated rotator toward the target it is
' given and reports its raw position (rotator units) as a line every 100 ms.
' Usage: mono RotatorController.exe <port> [start position]
Module Controller
    Dim Position As Integer
    Dim Target As Integer
    Dim RunSpeed As Integer = 100
    ' The rotator stops this many units short of its target, as a real one does; the program's CW
    ' and CCW offsets make up for it.
    Const ShortFall As Integer = 4
    Dim Port As System.IO.Ports.SerialPort

    Sub Main(ByVal Args As String())
        Port = New System.IO.Ports.SerialPort(Args(0), 9600)
        If Args.Length > 1 Then Position = CInt(Args(1))
        Target = Position
        Port.Open()
        Console.WriteLine("controller on " & Args(0) & " at " & Position)
        Dim Received As String = ""
        Do
            If Port.BytesToRead > 0 Then Received &= Port.ReadExisting()
            Dim EndOfCommand As Integer = Received.IndexOfAny({ControlChars.Cr, ControlChars.Lf})
            Do While EndOfCommand >= 0
                Dim Command As String = Received.Substring(0, EndOfCommand).Trim()
                Received = Received.Substring(EndOfCommand + 1)
                If Command <> "" Then Execute(Command)
                EndOfCommand = Received.IndexOfAny({ControlChars.Cr, ControlChars.Lf})
            Loop
            ' Each report moves the rotator one step, a tenth of the run speed, toward the target.
            Dim StepSize As Integer = Math.Max(1, RunSpeed \ 10)
            If Target - ShortFall > Position Then Position = Math.Min(Target - ShortFall, Position + StepSize)
            If Target + ShortFall < Position Then Position = Math.Max(Target + ShortFall, Position - StepSize)
            Report()
            Threading.Thread.Sleep(100)
        Loop
    End Sub

    Private Sub Report()
        Port.Write(Position & vbCrLf)
    End Sub

    Private Sub Execute(ByVal Command As String)
        Console.WriteLine("got " & Command)
        Dim Value As String = Command.Substring(1)
        Select Case Command.Substring(0, 1)
            Case "F"
                Target = CInt(Value)
                Console.WriteLine("turning from " & Position & " to " & Target)
            Case "S"
                Target = Position
                Console.WriteLine("stopped at " & Position)
            Case "A"
                Report()
                Console.WriteLine("reported " & Position)
            Case "D"
                ' run, stall, manual, ramp, on-delay, off-delay, factor*100
                Dim Fields As String() = Value.Split("D"c)
                RunSpeed = CInt(Fields(0))
                Console.WriteLine("setup run " & Fields(0) & " stall " & Fields(1) & " manual " & Fields(2) &
                                  " ramp " & Fields(3) & " on " & Fields(4) & " off " & Fields(5) & " factor " & Fields(6))
            Case "R"
                Console.WriteLine("relay " & Value & " on")
            Case Else
                Console.WriteLine("unknown command")
        End Select
    End Sub
End Module
