Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Robot Control Variables"

    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Progress2 As System.Windows.Forms.TextBox

    Dim RobotMoving, RobotDriving, DriveDirection As String
    Dim SafeDecision, AlarmOn As Boolean
    Dim WaitingTime, BricksOnRobot, Alternator, DriveDistance, BrickInterval As Integer
    Dim MaxWallLength, MaxWallHeight As Integer
    Dim AngleToPileA, AngleToPileB, AngleToWall, TwistForWall, TwistForPileA, TwistForPileB As Integer
    Dim HoldBrick, DropBrick, CardComPort, RobotComPort As Integer
    Dim Floor1, Floor2, Floor3, Floor4, Floor5, Floor6, Brick1, Brick2, Brick3 As Integer
    Dim PileADistance, PileBDistance, WallDistance As Integer
    Dim FrontTouchSensor, RearTouchSensor, LineSensor As Integer
    Dim Motor1, Motor2, Motor3, Motor4, Motor5, Motor6, Motor7 As SharedFunctions.Motor
#End Region


#Region "Setup and run robot"

    Public Sub AssignNewPositionNoKinematics(ByVal PositionName As String)

        'Make sure robot control software has finished moving the arm before sending it the next command
        If RobotMoving <> "Stopped" Then
            Pause(1)
            wait()
        End If

        Dim HoldBrickRobot As Integer
        Dim AngleToPile As Integer
        Dim DistanceFromPile As Integer
        Dim DistanceAboveFloor As Integer
        Dim DistanceAboveFloorRear As Integer
        Dim ExtraDistanceAboveFloorRear As Integer
        Dim TwistForPile As Integer


        RobotMoving = PositionName  'This variable gets read by the robot control software to determine which position the robot should be trying to move to
        FeedbackBox.Text = RobotMoving

        Select Case PositionName
            Case "Drop1"
                ' The grip motor keeps its current value, so moving the arm never opens or closes
                ' the grip. Only grab and drop change it.
                HoldBrickRobot = Motor1.CurrentPosition
                AngleToPile = AngleToWall
                DistanceFromPile = 0
                DistanceAboveFloor = 66
                DistanceAboveFloorRear = 130
                ' The second rear lift is always given the same target as the rear lift.
                ExtraDistanceAboveFloorRear = DistanceAboveFloorRear
                TwistForPile = TwistForWall

            Case "Drop2"
                HoldBrickRobot = Motor1.CurrentPosition
                AngleToPile = AngleToWall
                DistanceFromPile = 0
                DistanceAboveFloor = 90
                DistanceAboveFloorRear = 106
                ExtraDistanceAboveFloorRear = DistanceAboveFloorRear
                TwistForPile = TwistForWall

            Case "Drop3"
                HoldBrickRobot = Motor1.CurrentPosition
                AngleToPile = AngleToWall
                DistanceFromPile = 0
                DistanceAboveFloor = 108
                DistanceAboveFloorRear = 84
                ExtraDistanceAboveFloorRear = DistanceAboveFloorRear
                TwistForPile = TwistForWall

            Case "AboveWall"
                HoldBrickRobot = Motor1.CurrentPosition
                AngleToPile = AngleToWall
                DistanceFromPile = 21
                DistanceAboveFloor = 165
                DistanceAboveFloorRear = 33
                ExtraDistanceAboveFloorRear = DistanceAboveFloorRear
                TwistForPile = TwistForWall

            Case "AboveBricksA"
                HoldBrickRobot = Motor1.CurrentPosition
                AngleToPile = AngleToPileA
                DistanceFromPile = 21
                DistanceAboveFloor = 165
                DistanceAboveFloorRear = 27
                ExtraDistanceAboveFloorRear = DistanceAboveFloorRear
                TwistForPile = TwistForPileA

            Case "AboveBricksB"

                HoldBrickRobot = Motor1.CurrentPosition
                AngleToPile = AngleToPileB
                DistanceFromPile = 21
                DistanceAboveFloor = 165
                DistanceAboveFloorRear = 27
                ExtraDistanceAboveFloorRear = DistanceAboveFloorRear
                TwistForPile = TwistForPileB


            Case "BrickA1"
                HoldBrickRobot = Motor1.CurrentPosition
                AngleToPile = AngleToPileA
                DistanceFromPile = 21
                DistanceAboveFloor = 145
                DistanceAboveFloorRear = 89
                ExtraDistanceAboveFloorRear = DistanceAboveFloorRear
                TwistForPile = TwistForPileA

            Case "BrickA2"
                HoldBrickRobot = Motor1.CurrentPosition
                AngleToPile = AngleToPileA
                DistanceFromPile = 21
                DistanceAboveFloor = 165
                DistanceAboveFloorRear = 69
                ExtraDistanceAboveFloorRear = DistanceAboveFloorRear
                TwistForPile = TwistForPileA

            Case "BrickB1"
                HoldBrickRobot = Motor1.CurrentPosition
                AngleToPile = AngleToPileB
                DistanceFromPile = 21
                DistanceAboveFloor = 139
                DistanceAboveFloorRear = 92
                ExtraDistanceAboveFloorRear = DistanceAboveFloorRear
                TwistForPile = TwistForPileB
            Case "BrickB2"
                HoldBrickRobot = Motor1.CurrentPosition
                AngleToPile = AngleToPileB
                DistanceFromPile = 21
                DistanceAboveFloor = 165
                DistanceAboveFloorRear = 65
                ExtraDistanceAboveFloorRear = DistanceAboveFloorRear
                TwistForPile = TwistForPileB

            ' Every name without its own case, such as "Safe", lands here.
            Case Else
                HoldBrickRobot = Motor1.CurrentPosition
                AngleToPile = AngleToPileA
                DistanceFromPile = 51
                DistanceAboveFloor = 8
                DistanceAboveFloorRear = 7
                ExtraDistanceAboveFloorRear = 7
                TwistForPile = TwistForPileA

        End Select

        Motor1.IntendedPosition = HoldBrickRobot
        Motor2.IntendedPosition = AngleToPile
        Motor3.IntendedPosition = DistanceFromPile
        Motor4.IntendedPosition = DistanceAboveFloor
        Motor5.IntendedPosition = DistanceAboveFloorRear
        Motor6.IntendedPosition = ExtraDistanceAboveFloorRear
        Motor7.IntendedPosition = TwistForPile

        ' Each joint moves a fifteenth of its remaining distance per timer tick, rounded by CInt.
        ' Example: current 8, target 165 gives 157 / 15 = 10.47, so 10 per tick; after 15 ticks 7
        ' remain, which is inside the tolerance and snaps to 165.
        Motor1.MovementsPerSample = CInt((Motor1.IntendedPosition - Motor1.CurrentPosition) / 15)
        Motor2.MovementsPerSample = CInt((Motor2.IntendedPosition - Motor2.CurrentPosition) / 15)
        Motor3.MovementsPerSample = CInt((Motor3.IntendedPosition - Motor3.CurrentPosition) / 15)
        Motor4.MovementsPerSample = CInt((Motor4.IntendedPosition - Motor4.CurrentPosition) / 15)
        Motor5.MovementsPerSample = CInt((Motor5.IntendedPosition - Motor5.CurrentPosition) / 15)
        Motor6.MovementsPerSample = CInt((Motor6.IntendedPosition - Motor6.CurrentPosition) / 15)
        Motor7.MovementsPerSample = CInt((Motor7.IntendedPosition - Motor7.CurrentPosition) / 15)


        ' From here RefreshRobotPosition steps the motors on each tick. wait() holds this method
        ' until the arm and any pause are finished.
        RobotTimer.Enabled = True

        wait()

    End Sub
    Public Sub AssignNewPosition(ByVal PositionName As String)

        ' This version sets RobotMoving straight away, without first waiting for an earlier move
        ' to finish.
        RobotMoving = PositionName  'This variable gets read by the robot control software to determine which position the robot should be trying to move to
        FeedbackBox.Text = RobotMoving

        Dim HoldBrickRobot As Integer
        Dim AngleToPile As Integer
        Dim DistanceFromPile As Integer
        Dim DistanceAboveFloor As Integer
        Dim DistanceAboveFloorRear As Integer
        Dim ExtraDistanceAboveFloorRear As Integer
        Dim TwistForPile As Integer

        Select Case PositionName
            Case "Drop1"
                ' Unlike the no-kinematics version, the grip is driven to HoldBrick as part of
                ' every move.
                HoldBrickRobot = HoldBrick
                AngleToPile = AngleToWall
                InverseKinematics(WallDistance, Floor1, DistanceAboveFloorRear, DistanceAboveFloor, DistanceFromPile)
                ' The second rear lift copies whatever DistanceAboveFloorRear holds after the
                ' InverseKinematics call.
                ExtraDistanceAboveFloorRear = DistanceAboveFloorRear
                TwistForPile = TwistForWall

            Case "Drop2"
                HoldBrickRobot = HoldBrick
                AngleToPile = AngleToWall
                InverseKinematics(WallDistance, Floor2, DistanceAboveFloorRear, DistanceAboveFloor, DistanceFromPile)
                ExtraDistanceAboveFloorRear = DistanceAboveFloorRear
                TwistForPile = TwistForWall

            Case "Drop3"
                HoldBrickRobot = HoldBrick
                AngleToPile = AngleToWall
                InverseKinematics(WallDistance, Floor3, DistanceAboveFloorRear, DistanceAboveFloor, DistanceFromPile)
                ExtraDistanceAboveFloorRear = DistanceAboveFloorRear
                TwistForPile = TwistForWall

            Case "AboveWall"
                HoldBrickRobot = HoldBrick
                AngleToPile = AngleToWall
                ' These are the same fixed values as the Case Else pose.
                DistanceFromPile = 51
                DistanceAboveFloor = 8
                DistanceAboveFloorRear = 7
                ExtraDistanceAboveFloorRear = 7
                TwistForPile = TwistForWall

            Case "AboveBricks"
                HoldBrickRobot = HoldBrick
                AngleToPile = AngleToPileA
                DistanceFromPile = 51
                DistanceAboveFloor = 8
                DistanceAboveFloorRear = 7
                ExtraDistanceAboveFloorRear = 7
                TwistForPile = TwistForPileA

            Case "BrickA1"
                HoldBrickRobot = HoldBrick
                AngleToPile = AngleToPileA
                InverseKinematics(WallDistance, Brick1, DistanceAboveFloorRear, DistanceAboveFloor, DistanceFromPile)
                ExtraDistanceAboveFloorRear = DistanceAboveFloorRear
                TwistForPile = TwistForPileA

            Case "BrickA2"
                HoldBrickRobot = HoldBrick
                AngleToPile = AngleToPileA
                InverseKinematics(WallDistance, Brick2, DistanceAboveFloorRear, DistanceAboveFloor, DistanceFromPile)
                ExtraDistanceAboveFloorRear = DistanceAboveFloorRear
                TwistForPile = TwistForPileA

            Case "BrickA3"
                HoldBrickRobot = HoldBrick
                AngleToPile = AngleToPileA
                InverseKinematics(WallDistance, Brick3, DistanceAboveFloorRear, DistanceAboveFloor, DistanceFromPile)
                ExtraDistanceAboveFloorRear = DistanceAboveFloorRear
                TwistForPile = TwistForPileA

            Case "BrickB1"
                HoldBrickRobot = HoldBrick
                AngleToPile = AngleToPileB
                InverseKinematics(WallDistance, Brick1, DistanceAboveFloorRear, DistanceAboveFloor, DistanceFromPile)
                ExtraDistanceAboveFloorRear = DistanceAboveFloorRear
                TwistForPile = TwistForPileB
            Case "BrickB2"
                HoldBrickRobot = HoldBrick
                AngleToPile = AngleToPileB
                InverseKinematics(WallDistance, Brick2, DistanceAboveFloorRear, DistanceAboveFloor, DistanceFromPile)
                ExtraDistanceAboveFloorRear = DistanceAboveFloorRear
                TwistForPile = TwistForPileB
            Case "BrickB3"
                HoldBrickRobot = HoldBrick
                AngleToPile = AngleToPileB
                InverseKinematics(WallDistance, Brick3, DistanceAboveFloorRear, DistanceAboveFloor, DistanceFromPile)
                ExtraDistanceAboveFloorRear = DistanceAboveFloorRear
                TwistForPile = TwistForPileB

            Case Else
                HoldBrickRobot = HoldBrick
                AngleToPile = AngleToPileA
                DistanceFromPile = 51
                DistanceAboveFloor = 8
                DistanceAboveFloorRear = 7
                ExtraDistanceAboveFloorRear = 7
                TwistForPile = TwistForPileA

        End Select

        Motor1.IntendedPosition = HoldBrickRobot
        Motor2.IntendedPosition = AngleToPile
        Motor3.IntendedPosition = DistanceFromPile
        Motor4.IntendedPosition = DistanceAboveFloor
        Motor5.IntendedPosition = DistanceAboveFloorRear
        Motor6.IntendedPosition = ExtraDistanceAboveFloorRear
        Motor7.IntendedPosition = TwistForPile

        Motor1.MovementsPerSample = CInt((Motor1.IntendedPosition - Motor1.CurrentPosition) / 15)
        Motor2.MovementsPerSample = CInt((Motor2.IntendedPosition - Motor2.CurrentPosition) / 15)
        Motor3.MovementsPerSample = CInt((Motor3.IntendedPosition - Motor3.CurrentPosition) / 15)
        Motor4.MovementsPerSample = CInt((Motor4.IntendedPosition - Motor4.CurrentPosition) / 15)
        Motor5.MovementsPerSample = CInt((Motor5.IntendedPosition - Motor5.CurrentPosition) / 15)
        Motor6.MovementsPerSample = CInt((Motor6.IntendedPosition - Motor6.CurrentPosition) / 15)
        Motor7.MovementsPerSample = CInt((Motor7.IntendedPosition - Motor7.CurrentPosition) / 15)


        RobotTimer.Enabled = True

        wait()

    End Sub
    Public Sub grab()
        ' Pause only starts the wait, and wait() is what blocks here.
        Pause(2) 'It's not possible in one timer tick to change the grab system from hold to grab that is why this place is here
        wait()
        ' CurrentPosition is set after the direct send so the next RefreshRobotPosition resends
        ' HoldBrick rather than an older grip value.
        MoveRobot("Grab", HoldBrick)
        Motor1.CurrentPosition = HoldBrick
        ' When this reaches zero, the next GetNextBrick and every wait() block until the operator
        ' reloads.
        BricksOnRobot = BricksOnRobot - 1
    End Sub
    Public Sub drop()
        MoveRobot("Grab", DropBrick)
        Motor1.CurrentPosition = DropBrick
        Pause(1)
        wait()


    End Sub

    Public Sub GetNextBrick()   '                                                                                                         GETNEXTBRICK


        ' The count runs down from 4: bricks 4 and 3 come from pile A, and bricks 2 and 1 from
        ' pile B. The top brick (A2 or B2) is taken first. The lower one is reached by passing
        ' through the top position on the way down and again on the way up.
        Select Case BricksOnRobot
            Case Is = 0
                MsgBox("Please ensure the robot is fully loaded then press the blue button")

                If BricksOnRobot = 0 Then
                    Advice.Text = "Please reload the robot then press the blue button"
                    ' DoEvents is the only way this loop can end, by letting the reload button
                    ' handler change BricksOnRobot. It also lets other handlers run in the middle.
                    Do While BricksOnRobot = 0
                        Advice.Text = "Please reload"
                        System.Windows.Forms.Application.DoEvents()
                    Loop
                    Advice.Text = ""
                    ' The recursive call picks the brick and returns to "Safe", so this call exits
                    ' to avoid a second move.
                    GetNextBrick()

                    Exit Sub
                End If

            Case 1
                AssignNewPositionNoKinematics("AboveBricksB")
                wait()
                AssignNewPositionNoKinematics("BrickB2")
                wait()
                AssignNewPositionNoKinematics("BrickB1")
                wait()
                grab()
                wait()
                AssignNewPositionNoKinematics("BrickB2")
                wait()
                AssignNewPositionNoKinematics("AboveBricksB")
            Case 2
                AssignNewPositionNoKinematics("AboveBricksB")
                wait()
                AssignNewPositionNoKinematics("BrickB2")
                wait()
                grab()
                wait()
                AssignNewPositionNoKinematics("AboveBricksB")
            Case 3
                AssignNewPositionNoKinematics("AboveBricksA")
                wait()
                AssignNewPositionNoKinematics("BrickA2")
                wait()
                AssignNewPositionNoKinematics("BrickA1")
                wait()
                grab()
                wait()
                AssignNewPositionNoKinematics("BrickA2")
                wait()
                AssignNewPositionNoKinematics("AboveBricksA")
            Case 4
                AssignNewPositionNoKinematics("AboveBricksA")
                wait()
                AssignNewPositionNoKinematics("BrickA2")
                wait()
                grab()
                wait()
                AssignNewPositionNoKinematics("AboveBricksA")
            Case Else
                ' For counts above 4 no brick is grabbed, but the arm still goes to "Safe" below.
                MsgBox("There are only 4 brick in the source pile")


        End Select
        AssignNewPositionNoKinematics("Safe")

    End Sub

    Public Sub LayBrick(ByVal Height As Integer)               '                                       LAYBRICK 

        ' Height is the wall row, from 1 to 6, and picks the drop pose with the same number.
        Select Case Height
            Case 0
                MsgBox("Cannot lay a brick at level zero")

            Case 1

                AssignNewPositionNoKinematics("Drop1")

            Case 2
                AssignNewPositionNoKinematics("Drop2")

            Case 3
                AssignNewPositionNoKinematics("Drop3")

            Case 4
                AssignNewPositionNoKinematics("Drop4")

            Case 5
                AssignNewPositionNoKinematics("Drop5")

            Case 6
                AssignNewPositionNoKinematics("Drop6")

            Case Else

                MsgBox("Cannot build higher than 6 bricks high")


        End Select

        ' The grip opens after the arm reaches the drop pose. drop() then pauses before the arm
        ' leaves.
        drop()
        AssignNewPositionNoKinematics("Safe")
    End Sub

    Private Sub RefreshOutput()
        'This subroutine updates the textboxes and status boxes
        TextBox12.Text = CStr(Motor1.MovementsPerSample)
        TextBox11.Text = CStr(Motor2.MovementsPerSample)
        TextBox9.Text = CStr(Motor3.MovementsPerSample)
        TextBox10.Text = CStr(Motor4.MovementsPerSample)
        TextBox8.Text = CStr(Motor5.MovementsPerSample)
        TextBox7.Text = CStr(Motor7.MovementsPerSample)
        Label41.Text = CStr(BricksOnRobot)
        Label35.Text = RobotDriving
        Label33.Text = RobotMoving
        ' A sensor reading of -1, the Visual Basic value of True, means clear. Any other value
        ' calls crash() on every refresh for as long as it lasts.
        If FrontTouchSensor = -1 Then
            FrontCollisionStatus.Text = "Clear"

        Else
            FrontCollisionStatus.Text = "Collision"
            crash()
        End If

        If RearTouchSensor = -1 Then
            RearCollisionStatus.Text = "Clear"

        Else
            RearCollisionStatus.Text = "Collision"
            crash()
        End If

        If LineSensor = -1 Then
            TrackSensorStatus.Text = "Black"

        Else
            TrackSensorStatus.Text = "White"

        End If

        ' Motor6 has no display box. Both position methods give it the same target as Motor5.
        TextBox1.Text = CStr(Motor1.CurrentPosition)
        TextBox2.Text = CStr(Motor2.CurrentPosition)
        TextBox3.Text = CStr(Motor3.CurrentPosition)
        TextBox4.Text = CStr(Motor4.CurrentPosition)
        TextBox5.Text = CStr(Motor7.CurrentPosition)
        TextBox6.Text = CStr(Motor5.CurrentPosition)


        CalculateFuzzyVoltage(DriveDistance * 10, ShowMotorSpeed.Text)
        MovementStatus.Text = DriveDirection


    End Sub

    Private Sub DoStartUp()

        'set the variables to their starting values

        BrickInterval = 5         'Distance car needs to drive to lay another brick
        WaitingTime = 0         'This is used to keep track of time spent waiting for a brick to be loaded
        MaxWallLength = 5       'Length of wall - this may be redundant
        MaxWallHeight = 3       'Height of wall - this may be redundant
        AngleToPileA = 58        'Angle from car to pile
        AngleToPileB = 190       'Angle from car to pile
        AngleToWall = 2           'Angle from car to wall
        TwistForWall = 197
        TwistForPileA = 100
        TwistForPileB = 50

        ' Floor1 to Floor6 are the heights passed to InverseKinematics for rows 1 to 6.
        Floor1 = -6 'These six defined relatively to floor
        Floor2 = -5
        Floor3 = -4
        Floor4 = -3
        Floor5 = -2
        Floor6 = -1
        Brick1 = 2 'These three defined relatively to pile
        Brick2 = 3
        Brick3 = 4
        PileADistance = 5 'relative distance
        PileBDistance = 5 'relative distance
        WallDistance = 5 'relative distance

        ' HoldBrick and DropBrick are the two grip positions used by grab, drop and
        ' AssignNewPosition.
        HoldBrick = 101
        DropBrick = 180

        Alternator = 0          'When laying bricks we grab from two seperate piles and for each pile keep track of whether the next grab is even or odd so we can plan the twist
        ' 4 matches the four pick cases in GetNextBrick.
        BricksOnRobot = 4

        'Declare ports
        CardComPort = 0         'computer port to which motor controller board is attached
        RobotComPort = 4        'computer port to which robot control computer is attached


        ' The motors are initialised before either link is opened, and each link is called with
        ' False before True.
        InitialiseMotors()

        ConnectToRobot(False)

        ConnectToControllerBoard(False)

        ConnectToRobot(True)
        ConnectToControllerBoard(True)

        ' wait() only returns once both of these read "Stopped", so they are set here so the first
        ' wait() does not block.
        RobotMoving = "Stopped"
        RobotDriving = "Stopped"

    End Sub

    Public Sub MoveToOrigin()
        ' This moves to a set point required for the start of the build

        'If the back of the car is not square against the wall then touch sensors will be required
        RobotDriving = "Origin"
        MoveCar(100, "Reverse")
        ' RobotMoving is no longer "Stopped", so the call below first runs its own Pause and wait.
        RobotMoving = "To Origin"
        AssignNewPositionNoKinematics("Safe")
        wait()

    End Sub


#End Region

#Region "Send commands to Robot"

    Private Sub RefreshRobotPosition()

        Dim DiffToIntendedPos As Integer
        Dim ToleranceRange As Integer

        'This sub loops through a list of all the motors (movement devices) on the robot and tells the computer that each device has reached the position that is was trying to move to


        'The computer software merely controls the interface between the robot and the operator.
        'This means that everytime a message is received from the robot control software another message needs to send back updating it on the new locations of the limbs.


        'First we loop through every limb.
        'If the motors are all still in the same place as intended then stop the timer so that no more messages are sent.

        ' The test is strict, so a motor snaps to its target once it is within 9 either side. That
        ' also covers steps that CInt rounded to zero.
        ToleranceRange = 10 'Once motor has reached this close to its destination stop driving it

        'This calculates how far motor is from intended destination

        DiffToIntendedPos = Motor1.CurrentPosition - Motor1.IntendedPosition

        If DiffToIntendedPos < ToleranceRange And DiffToIntendedPos > -ToleranceRange Then
            ' If the difference between the intended and carrent position is small

            'Change the current position of the robot to its intended position so that the command is not sent again
            Motor1.CurrentPosition = Motor1.IntendedPosition
            ' A step of zero also counts towards the stop test at the end of this method.
            Motor1.MovementsPerSample = 0 'Tell computer to stop sending messages
        Else
            'If the motor has not yet reached its destination then increase the position by the movements per sample so that the computer will send another message.
            Motor1.CurrentPosition = Motor1.CurrentPosition + Motor1.MovementsPerSample 'Updates my controlling software so we know where the robot is  motor1.movementspersample simulates a full rotation
        End If

        'Now do the same for each of the other motors
        DiffToIntendedPos = Motor2.CurrentPosition - Motor2.IntendedPosition

        If DiffToIntendedPos < ToleranceRange And DiffToIntendedPos > -ToleranceRange Then

            Motor2.CurrentPosition = Motor2.IntendedPosition
            Motor2.MovementsPerSample = 0
        Else
            Motor2.CurrentPosition = Motor2.CurrentPosition + Motor2.MovementsPerSample
        End If

        DiffToIntendedPos = Motor3.CurrentPosition - Motor3.IntendedPosition

        If DiffToIntendedPos < ToleranceRange And DiffToIntendedPos > -ToleranceRange Then

            Motor3.CurrentPosition = Motor3.IntendedPosition
            Motor3.MovementsPerSample = 0
        Else
            Motor3.CurrentPosition = Motor3.CurrentPosition + Motor3.MovementsPerSample
        End If


        DiffToIntendedPos = Motor4.CurrentPosition - Motor4.IntendedPosition

        If DiffToIntendedPos < ToleranceRange And DiffToIntendedPos > -ToleranceRange Then

            Motor4.CurrentPosition = Motor4.IntendedPosition
            Motor4.MovementsPerSample = 0
        Else
            Motor4.CurrentPosition = Motor4.CurrentPosition + Motor4.MovementsPerSample

        End If

        DiffToIntendedPos = Motor5.CurrentPosition - Motor5.IntendedPosition

        If DiffToIntendedPos < ToleranceRange And DiffToIntendedPos > -ToleranceRange Then

            Motor5.CurrentPosition = Motor5.IntendedPosition
            Motor5.MovementsPerSample = 0
        Else
            Motor5.CurrentPosition = Motor5.CurrentPosition + Motor5.MovementsPerSample

        End If

        DiffToIntendedPos = Motor6.CurrentPosition - Motor6.IntendedPosition

        If DiffToIntendedPos < ToleranceRange And DiffToIntendedPos > -ToleranceRange Then

            Motor6.CurrentPosition = Motor6.IntendedPosition
            Motor6.MovementsPerSample = 0
        Else
            Motor6.CurrentPosition = Motor6.CurrentPosition + Motor6.MovementsPerSample

        End If

        DiffToIntendedPos = Motor7.CurrentPosition - Motor7.IntendedPosition

        If DiffToIntendedPos < ToleranceRange And DiffToIntendedPos > -ToleranceRange Then

            Motor7.CurrentPosition = Motor7.IntendedPosition
            Motor7.MovementsPerSample = 0
        Else
            Motor7.CurrentPosition = Motor7.CurrentPosition + Motor7.MovementsPerSample
        End If

        If Motor7.CurrentPosition <> Motor7.IntendedPosition Then
            ' AlarmTimer runs only while the base rotation motor is away from its target. It is
            ' switched off, and digital channel 7 cleared, once the motor is there.
            AlarmTimer.Enabled = True
        Else
            AlarmTimer.Enabled = False
            ClearDigitalChannel(7)
        End If


        ' All seven positions are sent on every tick. The second rear lift is sent before the rear
        ' lift.
        MoveRobot("Grab", Motor1.CurrentPosition)   'This checks if the current position of the pressure pad has changed and if so sends a message to move it to the new position
        MoveRobot("Rotate Wrist", Motor2.CurrentPosition)
        MoveRobot("Top Lift", Motor3.CurrentPosition)
        MoveRobot("Middle Lift", Motor4.CurrentPosition)
        MoveRobot("Extra Bottom Lift", Motor6.CurrentPosition)
        MoveRobot("Bottom Lift", Motor5.CurrentPosition)
        MoveRobot("Rotate Base", Motor7.CurrentPosition)


        ' Pause(2) is started before the timer is switched off, so wait() still holds its caller
        ' through the settle time.
        If (Math.Abs(Motor1.MovementsPerSample) + Math.Abs(Motor2.MovementsPerSample) + Math.Abs(Motor3.MovementsPerSample) + Math.Abs(Motor4.MovementsPerSample) + Math.Abs(Motor5.MovementsPerSample) + Math.Abs(Motor6.MovementsPerSample) + Math.Abs(Motor7.MovementsPerSample)) = 0 Then

            Pause(2)
            RobotTimer.Enabled = False

        End If


    End Sub

    Public Sub Pause(ByVal WaitFor As Integer)
        ' This does not block by itself. The caller must follow it with wait(), which holds
        ' until RobotWaiting has counted WaitingTime down to zero and set RobotMoving to "Stopped".
        WaitingTime = WaitFor
        RobotMoving = "Waiting"
        RobotWaiting.Enabled = True

    End Sub

    ''' <summary>
    ''' WallLength and WallHeight are untyped. Each row is one brick shorter than the one below it,
    ''' so length 5 and height 3 lay 5, 4 and 3 bricks.
    ''' </summary>
    Public Sub BuildWall(ByVal WallLength, ByVal WallHeight)
        'Tell the wall the length of the wall and the number of levels it needs to have
        'It will then lay the correct number of rows with correct length horizontally and the correct number of stacks vertically

        Dim NumberOfRowsLeft As Integer   'Language unclear - each row is a different vertical layer
        Dim BricksToLayThisRow As Integer 'when called from main as brickstorecieve it is set to one less than brickinrow as the current brick is not stored and can be released straight away
        Dim BricksMoved As Integer
        Dim Row As Integer

        NumberOfRowsLeft = CInt(WallHeight)

        ' NumberOfRowsLeft is read once, when the loop starts.
        For Row = 1 To NumberOfRowsLeft

            ' Once the length reaches zero, the remaining rows are skipped.
            If WallLength > 0 Then

                ' Every row starts by reversing 100 back to the start, then drives forward
                ' BrickInterval * Row / 2 to offset that row. With BrickInterval 5 that is
                ' CInt(2.5) = 2, then 5, then CInt(7.5) = 8, because CInt rounds halves to the
                ' even number.
                MoveCar(100, "Reverse")
                MoveCar(CInt((BrickInterval * Row) / 2), "Forwards")

                BricksToLayThisRow = CInt(WallLength)
                For BricksMoved = 1 To BricksToLayThisRow

                    Progress.Text = "Row " & CStr(Row) & " Brick " & CStr(BricksMoved)
                    ' Each later row is one brick shorter than this one. Example: length 5 and
                    ' height 3 show 4 + 4 + 3 = 11 at row 1, brick 1.
                    Progress2.Text = WallLength - BricksMoved + ((WallHeight - Row) * (WallLength)) - ((WallHeight - Row) * (WallHeight - Row + 1) \ 2) & " Bricks remaining"
                    GetNextBrick()  ' Retrieves the brick and holds it for the pile, sets it down for the wall

                    ' The row number is the drop height, so rows above 6 reach LayBrick's height
                    ' message.
                    LayBrick(Row)

                    MoveCar(BrickInterval, "Forwards")               ' Moves car away from wall

                    Progress.Text = "Row " & CStr(Row) & " Brick " & CStr(BricksMoved)
                    Progress2.Text = WallLength - BricksMoved + ((WallHeight - Row) * (WallLength)) - ((WallHeight - Row) * (WallHeight - Row + 1) \ 2) & " Bricks remaining"
                Next
                ' The shorter length is used by every later row and by the remaining count.
                WallLength = WallLength - 1
            End If

        Next Row
        MoveCar(100, "Reverse")
        MsgBox("Construction Complete")
    End Sub

#End Region

#Region "Wait sub"
    Public Sub wait()
        'This sub lets the operator know what the robot is doing and makes sure commands are not disrupted before they can complete.


        Do While RobotDriving <> "Stopped"  'Robot mover sets Robot Movement status to stopped when it has moved to its intended destination
            Advice.Text = "Waiting for car to arrive at destination"
            System.Windows.Forms.Application.DoEvents()
        Loop
        Advice.Text = ""
        Do While RobotMoving <> "Stopped"   'RefreshRobot sets the robot moving status to stopped when it has finished sending commands
            Advice.Text = "Waiting for robotic arm to reach its destination"
            System.Windows.Forms.Application.DoEvents()
        Loop
        Advice.Text = ""

        Do While BricksOnRobot = 0 'Reload sub increases bricksonrobot to greater than zero.
            Advice.Text = "Waiting to reload"
            ReloadButton.BackColor = System.Drawing.Color.Red
            ReloadButton.Text = "Please reload then click this button"
            System.Windows.Forms.Application.DoEvents()
        Loop
        Advice.Text = ""
        System.Windows.Forms.Application.DoEvents()

        If WaitingTime <> 0 Then
            ' Each pass re-checks all three conditions before checking WaitingTime again.
            wait() 'If the robot has last asked for it to wait for a certain period of time it stops the write commands being executed in the robot control software and therefore waits here.
        End If

    End Sub
#End Region

End Class
