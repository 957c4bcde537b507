''' <summary>One test a job of ABLE, through Form1 as the program starts it.</summary>
Public Class JobTests
    ''' <summary>
    ''' The pose that Button1 must reach, in the order of the status boxes TextBox1 to TextBox6. It
    ''' is shared by ArmButtonMovesToItsPose and RobotStatusRowsFollowTheirOwnMotors.
    ''' </summary>
    Private Shared ReadOnly BrickA2Pose As String() = {"180", "58", "21", "165", "100", "69"}

    ''' <summary>
    ''' Reads the arm's six status boxes in order, so that a whole pose can be compared at once with
    ''' Assert.Equal or SequenceEqual.
    ''' </summary>
    Private Shared Function RobotStatus(ByVal Form As Form1) As String()
        Return Enumerable.Range(1, 6).Select(Function(i) Control(Form, "TextBox" & i).Text).ToArray()
    End Function

    <Fact>
    Sub StartLinksTheBoardAndTheArm()
        ' StartForm returns only once TextBox1 shows a value, so the start pose and both link
        ' statuses can be asserted without pumping.
        Dim Form = StartForm()
        Assert.Equal("Connected", Control(Form, "ControllerBoardStatus").Text)
        Assert.Equal("Conntected", Control(Form, "RoboticArmStatus").Text)
        ' Label41 holds a count that starts at 4. Button5 lowers it by one, and reset or Button10
        ' brings it back to 4.
        Assert.Equal("4", Control(Form, "Label41").Text)
        Assert.Equal({"180", "58", "51", "7", "100", "8"}, RobotStatus(Form))
    End Sub

    <Fact>
    Sub ConnectionsMenuClosesAndOpensEachLink()
        Dim Form = StartForm()
        Dim Feedback = Control(Form, "FeedbackBox")
        Click(Form, "DisconnectToolStripMenuItem")
        Assert.Equal("Not Conntected", Control(Form, "RoboticArmStatus").Text)
        ' Feedback is emptied so that the exact text of the second, refused disconnect can be
        ' matched.
        Feedback.Text = ""
        Click(Form, "DisconnectToolStripMenuItem")
        Assert.Equal("Cannot Disconnect: Port not active", Feedback.Text)
        Click(Form, "ConnectToolStripMenuItem")
        Assert.Equal("Conntected", Control(Form, "RoboticArmStatus").Text)
        Click(Form, "DisconnectToolStripMenuItem1")
        Assert.Equal("Not Connected", Control(Form, "ControllerBoardStatus").Text)
        Click(Form, "ConnectToolStripMenuItem1")
        Assert.Equal("Connected", Control(Form, "ControllerBoardStatus").Text)
        ' The arm link needs the file COM4 in the working folder. Once it is deleted, Connect
        ' reports the port as not active.
        File.Delete("COM4")
        Click(Form, "ConnectToolStripMenuItem")
        Assert.Equal("Cannot Connect: Port not active", Feedback.Text)
    End Sub

    <Fact>
    Sub ResetReopensBothLinksWithTheStartValues()
        Dim Form = StartForm()
        Click(Form, "Button5")
        Click(Form, "DisconnectToolStripMenuItem")
        Click(Form, "DisconnectToolStripMenuItem1")
        ' The count changes on a later tick, not during the click, so the test pumps until it
        ' reads 3 before resetting.
        Pump(Function() Control(Form, "Label41").Text = "3")
        Click(Form, "ResetToDefaultsToolStripMenuItem")
        Pump(Function() Control(Form, "Label41").Text = "4" AndAlso Control(Form, "TextBox1").Text = "180")
        Assert.Equal("Connected", Control(Form, "ControllerBoardStatus").Text)
        Assert.Equal("Conntected", Control(Form, "RoboticArmStatus").Text)
    End Sub

    <Fact>
    Sub SensorsShowCollisionsAndTheTrack()
        ' Input 5 reads '0' (open) and inputs 1 to 4 read closed. At the end, after K8055.in
        ' becomes "11111", the same sensor reads Black, so open shows White and closed shows
        ' Black.
        Dim Form = StartForm("11110")
        Pump(Function() Control(Form, "TrackSensorStatus").Text = "White")
        ' Opens one touch sensor, and closes it again once the car drives away from it.
        Dim Collide = Function(Sensors As String, Status As String, Away As String)
                          ' Shown stays Nothing until the queued step fires, so the Pump below
                          ' cannot end on the "Clear" shown before the collision.
                          Dim Shown As String = Nothing
                          ' The step waits for the drive command that moves away from the
                          ' obstacle: channel 2 after a front hit, channel 1 after a rear hit. It
                          ' then keeps the status seen at that moment and closes every input
                          ' again.
                          Once(Function() Board.ToString().Contains(Away),
                               Sub()
                                   Shown = Control(Form, Status).Text
                                   File.WriteAllText("K8055.in", "11111")
                               End Sub)
                          ' "11011" opens input 3, which is the front sensor, and "11101" opens
                          ' input 4, which is the rear sensor.
                          File.WriteAllText("K8055.in", Sensors)
                          Pump(Function() Shown IsNot Nothing AndAlso Control(Form, Status).Text = "Clear")
                          Return Shown
                      End Function
        Assert.Equal("Collision", Collide("11011", "FrontCollisionStatus", "OutputAnalogChannel 2 210"))
        Assert.Equal("Collision", Collide("11101", "RearCollisionStatus", "OutputAnalogChannel 1 210"))
        Assert.Equal("Black", Control(Form, "TrackSensorStatus").Text)
    End Sub

    <Fact>
    Sub ManualDriveButtonsDriveTheCar()
        Dim Form = StartForm()
        ' Each queued answer is typed into the next input box by Watch_Tick. Here the forward
        ' distance is 2.
        Answers.Enqueue("2")
        Click(Form, "ForwardsMotor")
        Assert.StartsWith("Enter Distance to travel forwards", Seen.Single())
        ' Forwards drives through analog channel 1 at 210 and must leave channel 2 untouched.
        ' Reverse uses channel 2.
        Assert.Contains("OutputAnalogChannel 1 210", Board.ToString())
        Assert.DoesNotContain("OutputAnalogChannel 2 210", Board.ToString())
        Pump(Function() Control(Form, "Label35").Text = "Stopped")
        Answers.Enqueue("1")
        Click(Form, "ReverseMotor")
        Assert.Contains("OutputAnalogChannel 2 210", Board.ToString())
        ' The board log is cleared so that only the output from the stop button is checked.
        Board.GetStringBuilder().Clear()
        Click(Form, "StopMotor")
        Assert.Contains("SetDigitalChannel 8", Board.ToString())
        ' A cancelled or unreadable distance drives nowhere.
        Board.GetStringBuilder().Clear()
        ' An empty answer and a non-numeric answer must both leave the analog channels silent.
        Answers.Enqueue("")
        Click(Form, "ForwardsMotor")
        Answers.Enqueue("far")
        Click(Form, "ReverseMotor")
        Assert.DoesNotContain("OutputAnalogChannel", Board.ToString())
    End Sub

    <Fact>
    Sub ArmButtonMovesToItsPose()
        Dim Form = StartForm()
        Click(Form, "Button1")
        Pump(Function() RobotStatus(Form).SequenceEqual(BrickA2Pose))
        ' The last seven COM4 messages set motors 0 to 6 in turn. Motors 4 and 5 both take 69 from
        ' TextBox6, motor 6 takes 100 from TextBox5, and each of the others takes the value of its
        ' matching box, as in 255 2 21 from TextBox3.
        Assert.Equal({"255 0 180", "255 1 58", "255 2 21", "255 3 165", "255 4 69", "255 5 69", "255 6 100"}, Arm().Skip(Arm().Count - 7))
    End Sub

    <Fact>
    Sub ArmButtonWithholdsAPositionOutsideTheLimits()
        Dim Form = StartForm()
        ' The list is attached before the click so that every advice text the job shows is kept.
        Dim Advice = Texts(Control(Form, "Advice"))
        Click(Form, "Button15")
        Pump(Function() Control(Form, "TextBox3").Text = "0")
        ' TextBox3 still reaches 0, yet motor 2 is never sent 0, because SafetyCheck refuses that
        ' position (see RuleTests). Motor 3's move to 66 is sent regardless.
        Assert.DoesNotContain("255 2 0", Arm())
        Assert.Contains("255 3 66", Arm())
        Assert.Contains(Advice, Function(t) t.StartsWith("This is not a wise idea!"))
    End Sub

    <Fact>
    Sub GrabAndDropMoveTheGrip()
        Dim Form = StartForm()
        Click(Form, "Button5")
        ' The grip command is in COM4 as soon as the click returns, while the status boxes and the
        ' count only follow on later ticks.
        Assert.Equal("255 0 101", Arm().Last())
        Pump(Function() Control(Form, "Label41").Text = "3" AndAlso Control(Form, "TextBox1").Text = "101")
        Click(Form, "Button3")
        Assert.Equal("255 0 180", Arm().Last())
        Pump(Function() Control(Form, "TextBox1").Text = "180")
        ' Dropping moves motor 0 back to 180 but leaves the count at 3.
        Assert.Equal("3", Control(Form, "Label41").Text)
    End Sub

    <Fact>
    Sub OriginReversesTheCarAndEndsSafe()
        Dim Form = StartForm()
        Click(Form, "Button2")
        Assert.Contains("OutputAnalogChannel 2 210", Board.ToString())
        ' The job ends with TextBox4 at 8 and TextBox6 at 7.
        Pump(Function() RobotStatus(Form).SequenceEqual({"180", "58", "51", "8", "100", "7"}))
    End Sub

    <Fact>
    Sub ReloadEndsTheWaitForBricks()
        Dim Form = StartForm()
        For Grab = 1 To 4
            Click(Form, "Button5")
        Next
        Dim Reload = CType(Control(Form, "ReloadButton"), Button)
        ' The step is queued before Button10 is clicked, so the reload button is pressed on the
        ' first tick after it turns red.
        Once(Function() Reload.BackColor = Drawing.Color.Red, Sub() Reload.PerformClick())
        Click(Form, "Button10")
        Pump(Function() Control(Form, "Label41").Text = "4")
        Assert.StartsWith("I'm not empty!", Reload.Text)
    End Sub

    <Fact>
    Sub BuildRefusesBadWallsAndLaysAOneByOneWall()
        Dim Form = StartForm()
        ' Length goes in TextBox13 and height in TextBox14. 3 by 4 is too high, 6 by 1 is too
        ' long, 2 by 3 is not longer than high, and a blank length is not a number. Each wall
        ' gives exactly one message, in that order.
        For Each Wall In {({"3", "4"}), ({"6", "1"}), ({"2", "3"}), ({"", "1"})}
            Control(Form, "TextBox13").Text = Wall(0)
            Control(Form, "TextBox14").Text = Wall(1)
            Click(Form, "Button4")
        Next
        Assert.Equal({"I cannot build a wall higher than 3 bricks", "I cant build a wall that long. Please specify a value up to 5", "The wall must be more bricks long than high", "Please enter the wall's length and height as numbers of bricks"}, Seen)
        ' None of the refused walls sends anything to the arm.
        Assert.Empty(Arm())
        Control(Form, "TextBox13").Text = "1"
        Control(Form, "TextBox14").Text = "1"
        Click(Form, "Button4")
        Assert.Equal("Construction Complete", Seen.Last())
        Assert.Equal("Row 1 Brick 1", Control(Form, "Progress").Text)
        Assert.Equal("0 Bricks remaining", Control(Form, "Progress2").Text)
        Assert.Contains("255 0 101", Arm())
        ' The 1 by 1 wall grabs with motor 0 at 101, and its last grip command releases at 180.
        Assert.Equal("255 0 180", Arm().Last(Function(m) m.StartsWith("255 0 ")))
        Pump(Function() Control(Form, "Label41").Text = "3")
    End Sub

    <Fact>
    Sub AboutMenuShowsHelpAndOpensItsForms()
        Dim Form = StartForm()
        Click(Form, "HelpToolStripMenuItem")
        ' The help text arrives through a message box that Watch_Tick catches, so the test pumps
        ' until it is seen.
        Pump(Function() Seen.Count = 1)
        Assert.StartsWith("To build a wall manually", Seen(0))
        Click(Form, "AboutThisProgramToolStripMenuItem")
        Click(Form, "MyCarreerToolStripMenuItem")
        Dim Names = Application.OpenForms.Cast(Of Form)().Select(Function(f) f.Name).ToList()
        Assert.Contains("About", Names)
        ' The two menu items open forms named About and WebBrowser.
        Assert.Contains("WebBrowser", Names)
    End Sub

    <Fact>
    Sub ExitAnsweredNoKeepsRunning()
        Dim Form = StartForm()
        ' Watch_Tick gives the exit question this answer instead of the default OK, so the form
        ' stays visible.
        Answers.Enqueue(DialogResult.No)
        Click(Form, "ExitToolStripMenuItem")
        Pump(Function() Seen.Count = 1)
        Assert.Equal("Are you sure you wish to exit the program", Seen(0))
        Assert.True(Form.Visible)
    End Sub

    <Fact>
    Sub InverseKinematicsMovesTheArmToItsSolution()
        Dim Form = StartForm()
        Form.AssignNewPosition("Drop1")
        ' The single message from AssignNewPosition carries each solved motor value after an '='.
        ' The first three values are expected in TextBox6, TextBox4 and TextBox3, in that order.
        Dim Motors = Text.RegularExpressions.Regex.Matches(Seen.Single(), "=(-?\d+)").Cast(Of Text.RegularExpressions.Match)().Select(Function(m) m.Groups(1).Value).ToArray()
        Pump(Function() Control(Form, "TextBox6").Text = Motors(0) AndAlso Control(Form, "TextBox4").Text = Motors(1) AndAlso Control(Form, "TextBox3").Text = Motors(2) AndAlso Control(Form, "TextBox1").Text = "101")
        Seen.Clear()
        Dim Bottom, Middle, Top As Integer
        ' A target 100 away along the first axis is out of reach, so the method reports it rather
        ' than moving the arm.
        Form.InverseKinematics(100, 0, Bottom, Middle, Top)
        Assert.Equal({"Impossible due to limited arm length!"}, Seen)
    End Sub

    <Fact>
    Sub TestingFormLoopEndsAfterFiftyTicks()
        Dim Form = StartForm()
        Dim Loops As New Testing
        Loops.Show()
        Click(Loops, "Button1")
        Dim Ticks = 0
        ' The handler is added only after the first run, so Ticks counts the second run alone.
        ' That run finishes within the click, and each run shows "loop ended".
        AddHandler CType(Member(Loops, "Timer1"), Timer).Tick, Sub() Ticks += 1
        Click(Loops, "Button1")
        Assert.Equal(50, Ticks)
        Assert.Equal({"loop ended", "loop ended"}, Seen)
    End Sub

    <Fact>
    Sub RobotStatusRowsFollowTheirOwnMotors()
        Dim Form = StartForm()
        Dim LowerLift As New List(Of String)
        ' Each change of TextBox6 is logged with the value of TextBox8 at that moment.
        AddHandler Control(Form, "TextBox6").TextChanged, Sub() LowerLift.Add(Control(Form, "TextBox6").Text & " " & Control(Form, "TextBox8").Text)
        Dim Turn = Texts(Control(Form, "TextBox5"))
        Click(Form, "Button10")
        Click(Form, "Button1")
        Pump(Function() RobotStatus(Form).SequenceEqual(BrickA2Pose))
        Assert.Equal({"7 0", "69 0"}, {LowerLift.First(), LowerLift.Last()})
        Assert.True(LowerLift.Count > 3)
        For Each Row In LowerLift.Skip(1).Take(LowerLift.Count - 2)
            Dim Cells = Row.Split(" "c)
            Assert.Equal("4", Cells(1))
            ' Between its first and last values, TextBox6 rises from 7 in steps of 4, with
            ' TextBox8 showing 4.
            Assert.Equal(0, (CInt(Cells(0)) - 7) Mod 4)
        Next
        ' The turn box TextBox5 must not change at all while the lift moves.
        Assert.Empty(Turn)
    End Sub
End Class
