' Drives a brick-laying robot made of a car, moved through a controller board's analog and digital
' channels, and a robotic arm commanded over a serial port. Menu items open or close each link;
' once the board connects, ControllerBoardTimer samples the touch and line sensors into shared
' fields that crash reads. MoveCar only records direction and distance, and MotorSpeedTimer_Tick
' then pulses the drive until DriveDistance counts down to zero. Arm commands go through
' MoveRobot, which maps a joint name to a motor number and asks SafetyCheck for a verdict left in
' the shared SafeDecision field. SafetyCheck compares against the Motor1 to Motor7 limits that
' InitialiseMotors sets.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Solves a two-link arm for a wrist held at a fixed 270 degrees, returning three servo
    ''' positions through the ByRef arguments; the outputs are left untouched when the target is out
    ''' of reach.
    ''' </summary>
    Sub InverseKinematics(ByVal DesiredDistance As Double, ByVal DesiredHeight As Double, ByRef Bottom As Integer, ByRef Middle As Integer, ByRef Top As Integer)
        Dim L1, L2, L3, theta1, theta2, T1a, K1 As Double
        Dim T2a, K2, T3a, PI, EndEffectorAngle As Double
        Dim Ang3Degree As Double
        Dim ServoRange = 255
        L1 = 5.8
        L2 = 8.5 'Bottom of arm 256 at one end and 26 at the other
        L3 = 10.2
        EndEffectorAngle = 270
        PI = 3.14159
        ' At 270 degrees the cosine is close to 0 and the sine close to -1, so K1 is close to
        ' DesiredDistance / 11.6 and K2 close to (DesiredHeight + 1.7) / 11.6. For distance 8 and
        ' height 4 this gives K1 ≈ 0.690 and K2 ≈ 0.491.
        K1 = (DesiredDistance - (L3 * Math.Cos((EndEffectorAngle * PI) / 180))) / (2 * L1)
        K2 = (DesiredHeight - L2 - (L3 * Math.Sin((EndEffectorAngle * PI) / 180))) / (2 * L1)
        ' When K1² + K2² exceeds 1, the value under the root is negative and Math.Sqrt returns
        ' NaN. Every later angle is then NaN, and only the arm-length test below stops the outputs
        ' from being set. With the example above, the sum is 0.717 and T2a ≈ 0.628.
        T2a = Math.Sqrt(1 / ((K1 ^ 2) + (K2 ^ 2)) - 1)
        ' Continuing the example, T3a = atan2(0.925, 0.381) ≈ 67.6 degrees and T1a ≈ 3.3 degrees.
        ' That gives theta1 ≈ -22.4, theta2 ≈ 25.7 and a wrist angle of about 266.7.
        T3a = ((Math.Atan2(K2 + (T2a * K1), K1 - (T2a * K2))) * 180) / PI
        T1a = ((Math.Atan2(K2 - (T2a * K1), K1 + (T2a * K2))) * 180) / PI
        theta1 = T3a - 90
        theta2 = T1a - theta1
        Ang3Degree = EndEffectorAngle - T1a
        ' VB Mod keeps the sign of the dividend, so each result lies strictly between -127 and
        ' 127. Adding 127 and truncating with Int gives 0 to 253. In the example, -22.4 becomes
        ' 104, 25.7 becomes 152 and 266.7 becomes 139.
        theta1 = Int(theta1 Mod 127 + 127)
        theta2 = Int(theta2 Mod 127 + 127)
        Ang3Degree = Int(Ang3Degree Mod 127 + 127)
        ' This test does not exit, so a range warning still lets the positions be assigned below.
        If Math.Abs(theta1) > ServoRange Or Math.Abs(theta2) > ServoRange Or Math.Abs(Ang3Degree) > ServoRange Then
            MsgBox("Impossible due to limited servo range!")
        End If
        ' This checks the same condition that made T2a NaN. Exiting here leaves Bottom, Middle and
        ' Top with the caller's values.
        If (K1 ^ 2) + (K2 ^ 2) > 1 Then
            MsgBox("Impossible due to limited arm length!")
            Exit Sub
        End If
        MsgBox("Motor 1=" & theta1 & " " & "Motor2=" & theta2 & " " & "Motor 3=" & Ang3Degree)
        Bottom = theta1
        Middle = theta2
        Top = Ang3Degree
    End Sub
    ''' <summary>
    ''' Checks are made in order: height against MaxWallHeight, then length against MaxWallLength,
    ''' then height not above length. Only input that passes all three reaches BuildWall. For
    ''' example, 5 long by 3 high builds if both maxima allow it, while 3 long by 5 high is refused.
    ''' </summary>
    Sub ValidateInput(ByVal BricksLong As Integer, ByVal BricksHigh As Integer)
        If BricksHigh > MaxWallHeight Then
            MsgBox("I cannot build a wall higher than " & MaxWallHeight & " bricks")
        Else
            If BricksLong <= MaxWallLength Then
                If BricksHigh > BricksLong Then
                    MsgBox("The wall must be more bricks long than high")
                Else
                    BuildWall(BricksLong, BricksHigh)
                End If
            Else
                MsgBox("I cant build a wall that long. Please specify a value up to " & MaxWallLength)
            End If
        End If
    End Sub
    Private Sub crash()
        ' Reacts only while the board status reads exactly "Connected", the text
        ' ConnectToControllerBoard sets on success. A front reading of 0 takes priority over the
        ' rear sensor.
        If ControllerBoardStatus.Text = "Connected" Then
            If FrontTouchSensor = 0 Then
                MoveCar(25, "Reverse")
            ElseIf RearTouchSensor = 0 Then
                MoveCar(1, "Forwards")
            Else
                MoveCar(0, "Stop")
                RobotDriving = "Stopped"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Only stores the shared drive state and starts the timer. MotorSpeedTimer_Tick does the
    ''' actual switching, so the distance is counted in timer ticks on which the motor is driven.
    ''' </summary>
    Public Sub MoveCar(ByVal Distance As Integer, ByVal Direction As String)
        RobotDriving = Direction
        DriveDirection = Direction
        DriveDistance = Distance
        MotorSpeedTimer.Enabled = True
        ' wait() runs after the timer has been started, so any ticks that occur during it see the
        ' new DriveDistance and DriveDirection.
        wait()
    End Sub
    ''' <summary>
    ''' Alternator cycles 0, 1, 2, and the motor is driven only on the 0 tick, so it is powered one
    ''' tick in three. Each driven tick consumes one interval. For MoveCar(2, "Forwards"), the
    ''' cycles starting at Alternator 0 drive twice, and the third stops the car and disables the
    ''' timer.
    ''' </summary>
    Private Sub MotorSpeedTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MotorSpeedTimer.Tick
        If Alternator = 0 Then
            ' Stopping is also tied to the 0 tick, so MoveCar(0, "Stop") may take up to two ticks
            ' to clear RobotDriving, depending on where Alternator was.
            If DriveDistance < 1 Then
                Drive("Stop")
                DriveDistance = 0
                MotorSpeedTimer.Enabled = False
                RobotDriving = "Stopped"
            Else
                Drive(DriveDirection)
                DriveDistance -= 1
            End If
        Else
            Drive("Stop")
        End If
        ' Alternator is a shared field, not reset by MoveCar, so a new move starts from wherever
        ' the previous cycle left off.
        Alternator += 1
        If Alternator > 2 Then
            Alternator = 0
        End If
    End Sub
    ''' <summary>
    ''' Sets the starting position and bounds for each arm motor. SafetyCheck uses strict
    ''' comparisons against these bounds, so Motor1 accepts only 101 to 252 and the others 1 to 252.
    ''' </summary>
    Public Sub InitialiseMotors()
        Motor1.CurrentPosition = DropBrick
        Motor1.IntendedPosition = DropBrick
        Motor1.LowerLimit = 100
        Motor1.UpperLimit = 253
        Motor1.MovementsPerSample = 0
        Motor2.CurrentPosition = AngleToPileA
        Motor2.IntendedPosition = AngleToPileA
        Motor2.LowerLimit = 0
        Motor2.UpperLimit = 253
        Motor2.MovementsPerSample = 0
        Motor3.CurrentPosition = 51
        Motor3.IntendedPosition = 51
        Motor3.LowerLimit = 0
        Motor3.UpperLimit = 253
        Motor3.MovementsPerSample = 0
        Motor4.CurrentPosition = 7
        Motor4.IntendedPosition = 7
        Motor4.LowerLimit = 0
        Motor4.UpperLimit = 253
        Motor4.MovementsPerSample = 0
        Motor5.CurrentPosition = 8
        Motor5.IntendedPosition = 8
        Motor5.LowerLimit = 0
        Motor5.UpperLimit = 253
        Motor5.MovementsPerSample = 0
        Motor6.CurrentPosition = 8
        Motor6.IntendedPosition = 8
        Motor6.LowerLimit = 0
        Motor6.UpperLimit = 253
        Motor6.MovementsPerSample = 0
        Motor7.CurrentPosition = TwistForPileA
        Motor7.IntendedPosition = TwistForPileA
        Motor7.LowerLimit = 0
        Motor7.UpperLimit = 253
        Motor7.MovementsPerSample = 0
    End Sub
    ''' <summary>
    ''' Updates MovementStatus before the Select, so any unmatched direction string still changes
    ''' the label but leaves every channel as it was.
    ''' </summary>
    Private Sub Drive(ByVal Direction As String)
        MovementStatus.Text = Direction
        ' Forwards and reverse each put level 210 on one analog channel and 0 on the other; stop
        ' zeroes both. Digital channel 8 is set only when stopping and cleared whenever driving.
        Select Case Direction
            Case "Reverse"
                OutputAnalogChannel(1, 0)
                OutputAnalogChannel(2, 210)
                ClearDigitalChannel(8)
            Case "Forwards"
                OutputAnalogChannel(1, 210)
                OutputAnalogChannel(2, 0)
                ClearDigitalChannel(8)
            Case "Stop"
                SetDigitalChannel(8)
                OutputAnalogChannel(1, 0)
                OutputAnalogChannel(2, 0)
        End Select
    End Sub
    Private Sub AlarmTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AlarmTimer.Tick
        ' Flips digital channel 7 on every tick, with AlarmOn recording which state was written
        ' last, so the output alternates at the timer's interval.
        If AlarmOn = True Then
            ClearDigitalChannel(7)
            AlarmOn = False
        Else
            SetDigitalChannel(7)
            AlarmOn = True
        End If
    End Sub
    ''' <summary>
    ''' An unrecognised joint name leaves MotorNumber at its default of 0, so it is checked and sent
    ''' as motor 0.
    ''' </summary>
    Private Sub MoveRobot(ByVal JointName As String, ByVal Position As Integer)
        'Each required movement of the robotic arm is commanded through a three byte 
        'message, comprising of an escape character (255); a byte for the motor number 
        'to which the command is directed; and a target position for the motor to move.
        'The messages are passed into the com port automatically by the software, as
        'defined here
        On Error GoTo Err_Handler2
        Dim MotorNumber As Integer
        Dim MessageOut(2) As Byte
        Select Case JointName
            'identify which motor the position is to be assigned to. Script written to 
            'offer more meaningfull names for the joints, and allow future further 
            'development to look up motor positions by name, ratherthan code
            Case "Rotate Base"
                MotorNumber = 6
            Case "Bottom Lift"
                MotorNumber = 5
            Case "Extra Bottom Lift"
                MotorNumber = 4
            Case "Middle Lift"
                MotorNumber = 3
            Case "Top Lift"
                MotorNumber = 2
            Case "Rotate Wrist"
                MotorNumber = 1
            Case "Grab"
                MotorNumber = 0
        End Select
        'Before creating a suitable message, check its safe to do so
        SafetyCheck(MotorNumber, Position)
        ' SafeDecision is written by SafetyCheck just above, so that call must stay before this
        ' test.
        If SafeDecision = True Then
            'Add the escape character to the message
            MessageOut(0) = 255
            'Add the motor number to the message
            MessageOut(1) = MotorNumber
            'Add the required position to the motor in question
            MessageOut(2) = Position
            ' Setting Output sends the whole array. Position fits in a byte here because
            ' SafetyCheck only passes values below an upper limit of 253 and above a lower limit
            ' of at least 0.
            MSComm1.Output = MessageOut
        Else
            Advice.Text = "This is not a wise idea! You will dammage the robotic arm! Please step away from the computer!"
        End If
Exit_Handler2:
        Exit Sub
Err_Handler2:
        ' One specific port error is reported as a lost connection on the arm status label; every
        ' other error text goes to FeedbackBox. In both cases the method then exits.
        If Err.Description = "Exception from HRESULT: 0x800A1F52" Then
            RoboticArmStatus.Text = "Not Connected"
        Else
            FeedbackBox.Text = Err.Description
        End If
        GoTo Exit_Handler2
    End Sub
    Private Sub SafetyCheck(ByVal MotorNumber As Integer, ByVal IntendedPosition As Integer)
        'Every request to Move must be processed through an operator safety check.
        'This procedure checks that the proposed move will not cause die to the robot.
        SafeDecision = False
        ' Motor number n is checked against the limits of Motor(n + 1), matching the mapping in
        ' MoveRobot where 0 is Grab and 6 is Rotate Base.
        Select Case MotorNumber
            Case 0
                'Grab
                If IntendedPosition > Motor1.LowerLimit And IntendedPosition < Motor1.UpperLimit Then
                    'The proposed move will not breach the smallest or largest position attainable by the motor
                    SafeDecision = True
                End If
            Case 1
                'Wrist
                If IntendedPosition > Motor2.LowerLimit And IntendedPosition < Motor2.UpperLimit Then
                    'The proposed move will not breach the smallest or largest position attainable by the motor
                    SafeDecision = True
                End If
            Case 2
                'Top Lift
                If IntendedPosition > Motor3.LowerLimit And IntendedPosition < Motor3.UpperLimit Then
                    'The proposed move will not breach the smallest or largest position attainable by the motor
                    SafeDecision = True
                End If
            Case 3
                'Mid Lift
                If IntendedPosition > Motor4.LowerLimit And IntendedPosition < Motor4.UpperLimit Then
                    'The proposed move will not breach the smallest or largest position attainable by the motor
                    SafeDecision = True
                End If
            Case 4
                'Extra Bottom Lift
                If IntendedPosition > Motor5.LowerLimit And IntendedPosition < Motor5.UpperLimit Then
                    'The proposed move will not breach the smallest or largest position attainable by the motor
                    SafeDecision = True
                End If
            Case 5
                'Bottom Lift
                If IntendedPosition > Motor6.LowerLimit And IntendedPosition < Motor6.UpperLimit Then
                    'The proposed move will not breach the smallest or largest position attainable by the motor
                    SafeDecision = True
                End If
            Case 6
                'Rotate Base
                If IntendedPosition > Motor7.LowerLimit And IntendedPosition < Motor7.UpperLimit Then
                    'The proposed move will not breach the smallest or largest position attainable by the motor
                    SafeDecision = True
                End If
        End Select
    End Sub
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' End stops the process at once, without going through the form's normal closing.
        If MsgBox("Are you sure you wish to exit the program", vbYesNo, "Exit Software") = vbYes Then
            End
        End If
    End Sub
    Private Sub ControllerBoardTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ControllerBoardTimer.Tick
        ' Runs only while the controller board is connected, because ConnectToControllerBoard
        ' enables this timer.
        TakeSample()
    End Sub
    Private Sub ResetToDefaultsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetToDefaultsToolStripMenuItem.Click
        ' Both links are closed before DoStartUp runs again, so start-up begins with no ports held
        ' open.
        ConnectToRobot(False)
        ConnectToControllerBoard(False)
        DoStartUp()
    End Sub
    Private Sub ConnectToRobot(ByVal Connection As Boolean)
        On Error GoTo Err_Handler
        Advice.Text = ""
        If Connection = True Then
            RoboticArmStatus.Text = "Attempting to connect to robotic arm"
            ' The port is closed first so the new settings and port number apply to a fresh open.
            If MSComm1.PortOpen = True Then
                MSComm1.PortOpen = False
            End If
            ' Uses 9600 baud, no parity, 8 data bits and 1 stop bit.
            MSComm1.Settings = "9600,N,8,1"
            MSComm1.CommPort = RobotComPort
            MSComm1.PortOpen = True
            RoboticArmStatus.Text = "Conntected"
        Else
            RoboticArmStatus.Text = "Attempting to disconnect from robotic arm"
            MSComm1.PortOpen = False
            RoboticArmStatus.Text = "Not Conntected"
        End If
Exit_Handler:
        Exit Sub
Err_Handler:
        ' Each recognised error text is matched exactly and mapped to its own feedback and advice;
        ' anything else is shown as raw text. Resume clears the error before leaving.
        Select Case Err.Description
            Case "Exception from HRESULT: 0x800A1F4C"
                FeedbackBox.Text = "Cannot Disconnect: Port not active"
                Advice.Text = "You should check the robotic arm has power, and a good connection to the computer"
            Case "Exception from HRESULT: 0x800A1F52"
                RoboticArmStatus.Text = "Not Connected"
                Advice.Text = "Connect the robot and re-establish the connection"
            Case "Exception from HRESULT: 0x800A1F42"
                Advice.Text = "You should check the robotic arm has power, and a good connection to the computer"
                FeedbackBox.Text = "Cannot Connect: Port not active"
            Case Else
                FeedbackBox.Text = Err.Description
        End Select
        Resume Exit_Handler
    End Sub
    Private Sub ConnectToControllerBoard(ByVal Connection As Boolean)
        On Error GoTo Err_Handler
        Dim ReturnCode As Integer
        If Connection = True Then
            ControllerBoardStatus.Text = "Attempting to connect to Controller Board"
            ReturnCode = OpenDevice(CardComPort)
            ' Return codes 0 to 3 count as connected, -1 as not connected, and -2 as a missing
            ' helper program.
            Select Case ReturnCode
                Case 0 To 3
                    ControllerBoardStatus.Text = "Connected"
                Case -1
                    ControllerBoardStatus.Text = "Not Connected"
                Case -2
                    ' Str puts a leading space before a positive number, so Mid(…, 2, 1) takes its
                    ' first digit; for CardComPort 3 this inserts "3". Only one digit is kept.
                    ControllerBoardStatus.Text = "K8055E" & Mid(Str(CardComPort), 2, 1) & ".EXE" & " not found"
            End Select
            ' Sampling starts for any non-negative return code, including codes outside 0 to 3
            ' that leave the status text unchanged.
            If ReturnCode >= 0 Then
                ControllerBoardTimer.Enabled = True
            End If
        Else
            ControllerBoardStatus.Text = "Attempting to disconnect from Controller Board"
            CloseDevice()
            ControllerBoardStatus.Text = "Not Connected"
        End If
Exit_Handler:
        Exit Sub
Err_Handler:
        MsgBox("Error Connectiong to Controller Board: " & Err.Description)
        Resume Exit_Handler
    End Sub
    Private Sub ConnectToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConnectToolStripMenuItem1.Click
        ConnectToControllerBoard(True)
    End Sub
    Private Sub DisconnectToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisconnectToolStripMenuItem1.Click
        ConnectToControllerBoard(False)
    End Sub
    Private Sub ConnectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConnectToolStripMenuItem.Click
        ConnectToRobot(True)
    End Sub
    Private Sub DisconnectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisconnectToolStripMenuItem.Click
        ConnectToRobot(False)
    End Sub
    Private Sub TakeSample()
        ' Stores the raw readings of digital channels 3, 4 and 5 in shared fields; crash tests the
        ' two touch readings against 0.
        FrontTouchSensor = ReadDigitalChannel(3)
        RearTouchSensor = ReadDigitalChannel(4)
        LineSensor = ReadDigitalChannel(5)
        RefreshOutput()
    End Sub
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        DoStartUp()
    End Sub
    ''' <summary>
    ''' Produces three memberships that always sum to 1, with linear ramps between 20 and 40 and
    ''' between 60 and 80. For example, x = 30 gives 0.5 lower and 0.5 middle, and x = 70 gives 0.5
    ''' middle and 0.5 upper. The result is written into the caller's table; x is only read.
    ''' </summary>
    Private Sub GetFuzzyValue(ByRef x As Integer, ByRef TemporaryFuzzyValue As SharedFunctions.FuzzyInputTable)
        ' This procedure passes value x (between 0 and 100) through a 
        'fuzzy logic engine, with 3 output memberships.
        'determine outcome for inputs
        If x < 20 Then
            'set lower membership to 1
            TemporaryFuzzyValue.LowerMembership = 1
            TemporaryFuzzyValue.MiddleMembership = 0
            TemporaryFuzzyValue.UpperMembership = 0
        ElseIf x < 40 Then
            ' At x = 20 this branch gives lower 1 and middle 0, matching the branch above, so the
            ' curve has no jump at the boundary.
            TemporaryFuzzyValue.LowerMembership = 1 - (0.05 * (x - 20))
            TemporaryFuzzyValue.MiddleMembership = (0.05 * (x - 20))
            TemporaryFuzzyValue.UpperMembership = 0
        ElseIf x < 60 Then
            TemporaryFuzzyValue.LowerMembership = 0
            TemporaryFuzzyValue.MiddleMembership = 1
            TemporaryFuzzyValue.UpperMembership = 0
        ElseIf x < 80 Then
            TemporaryFuzzyValue.LowerMembership = 0
            TemporaryFuzzyValue.MiddleMembership = 1 - (0.05 * (x - 60))
            TemporaryFuzzyValue.UpperMembership = (0.05 * (x - 60))
        Else
            TemporaryFuzzyValue.LowerMembership = 0
            TemporaryFuzzyValue.MiddleMembership = 0
            TemporaryFuzzyValue.UpperMembership = 1
        End If
    End Sub
    Private Sub CalculateFuzzyVoltage(ByVal DistanceRemaining As Integer, ByRef OutputVoltage As Integer)
        'function used to pass a value (between 0 and 100) through a fuzzy engine,
        'and receive a voltage in response to output at the motor
        Dim SlowDistance, MedDistance, HighDistance As Integer
        Dim NumerField, BottomNumerField As Integer
        Dim DistanceFuzzy, SpeedFuzzy As SharedFunctions.FuzzyInputTable
        ' Both tables come from the same input, so the speed and distance memberships shown on the
        ' labels are always identical.
        GetFuzzyValue(DistanceRemaining, SpeedFuzzy)
        GetFuzzyValue(DistanceRemaining, DistanceFuzzy)
        SpdSlow.Text = SpeedFuzzy.LowerMembership
        SpdMed.Text = SpeedFuzzy.MiddleMembership
        SpdFast.Text = SpeedFuzzy.UpperMembership
        DistClose.Text = DistanceFuzzy.LowerMembership
        DistMed.Text = DistanceFuzzy.MiddleMembership
        DistFar.Text = DistanceFuzzy.UpperMembership
        'determine the contribution to numerator from each fuzzy set, where the response
        'of the consequent is expressed as
        '                                      SlowSpeed=1/ VERY slow distance
        '                                       MedSpeed=50/MEDIUM distance
        '                                       FastSpeed=100/VERY close distance
        SlowDistance = 60 * SpeedFuzzy.LowerMembership
        MedDistance = 40 * SpeedFuzzy.MiddleMembership
        HighDistance = 60 * SpeedFuzzy.UpperMembership
        ' The numerator is divided by a fixed 150. Examples: 10 gives 60 / 150 → 0; 30 gives (30 +
        ' 1000) / 150 → 7; 50 gives 2000 / 150 → 13; 90 or more gives 6000 / 150 → 40.
        NumerField = (SlowDistance * 1) + (MedDistance * 50) + (HighDistance * 100)
        BottomNumerField = 150
        If DistanceRemaining = 0 Then
            'avoid dividing by zero, if already standing on axis. Do nothing.
            OutputVoltage = 0
        Else
            ' CInt rounds to the nearest whole number, with halves going to the even neighbour.
            OutputVoltage = CInt(NumerField / BottomNumerField)
        End If
    End Sub
    Private Sub MyCarreerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyCarreerToolStripMenuItem.Click
        My.Forms.WebBrowser.Show()
    End Sub
    Private Sub AboutThisProgramToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutThisProgramToolStripMenuItem.Click
        My.Forms.About.Show()
    End Sub
    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        MsgBox("To build a wall manually, " & vbCr & vbCr & _
               "      Press the buttons in the manual control box as needed" & vbCr & vbCr & _
               "To build a wall automatically," & vbCr & vbCr & _
               "      Enter the wall dimensions into the automated build box and click build")
    End Sub
    Private Sub RobotTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles RobotTimer.Tick
        ' Each tick hands position updates to RefreshRobotPosition.
        RefreshRobotPosition()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Each preset button passes a fixed position name to AssignNewPositionNoKinematics, which
        ' receives only the name.
        AssignNewPositionNoKinematics("BrickA2")
    End Sub
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        AssignNewPositionNoKinematics("Safe")
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        drop()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        MoveToOrigin()
    End Sub
    Private Sub ForwardsMotor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ForwardsMotor.Click
        ' The box opens pre-filled with BrickInterval. Cancelling returns an empty string, which
        ' fails IsNumeric, so nothing moves. CInt rounds fractional input.
        Dim Distance As String = InputBox("Enter Distance to travel forwards. Please note, this is in intervals, not bricks.", , BrickInterval)
        If IsNumeric(Distance) Then MoveCar(CInt(Distance), "Forwards")
    End Sub
    Private Sub ReverseMotor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReverseMotor.Click
        Dim Distance As String = InputBox("Enter Distance to travel backwards. Please note, this is in intervals, not bricks.", , BrickInterval)
        If IsNumeric(Distance) Then MoveCar(CInt(Distance), "Reverse")
    End Sub
    Private Sub StopMotor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopMotor.Click
        ' A zero distance makes the timer stop the car on its next driven-slot tick.
        MoveCar(0, "Stop")
    End Sub
    Private Sub ReloadButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReloadButton.Click
        ' Resets the load count to 4; Color.Empty returns the button to its default background.
        BricksOnRobot = 4
        ReloadButton.Text = "I'm not empty! If you want to load me up anyway, please click the button"
        ReloadButton.BackColor = Color.Empty
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Both boxes must hold numbers before CInt is applied, because CInt would throw on
        ' non-numeric text.
        If IsNumeric(TextBox13.Text) And IsNumeric(TextBox14.Text) Then
            ValidateInput(CInt(TextBox13.Text), CInt(TextBox14.Text))
        Else
            MsgBox("Please enter the wall's length and height as numbers of bricks")
        End If
    End Sub
    Private Sub RobotWaiting_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles RobotWaiting.Tick
        ' Counts down one unit per tick. A WaitingTime of 3 gives three "Waiting" ticks, and the
        ' fourth tick sets "Stopped" and disables the timer.
        If WaitingTime > 0 Then
            WaitingTime -= 1
            RobotMoving = "Waiting"
        Else
            RobotMoving = "Stopped"
            RobotWaiting.Enabled = False
        End If
    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        AssignNewPositionNoKinematics("BrickA1")
    End Sub
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        AssignNewPositionNoKinematics("BrickB2")
    End Sub
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        AssignNewPositionNoKinematics("BrickB1")
    End Sub
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        AssignNewPositionNoKinematics("AboveBricks")
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        grab()
    End Sub
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        AssignNewPositionNoKinematics("AboveWall")
    End Sub
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AssignNewPositionNoKinematics("Drop4")
    End Sub
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        AssignNewPositionNoKinematics("Safe")
    End Sub
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        AssignNewPositionNoKinematics("AboveWall")
    End Sub
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        AssignNewPositionNoKinematics("Drop1")
    End Sub
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        AssignNewPositionNoKinematics("Drop2")
    End Sub
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        AssignNewPositionNoKinematics("Drop3")
    End Sub
End Class
