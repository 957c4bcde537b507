''' <summary>The rules that the jobs rest on.</summary>
Public Class RuleTests
    <Fact>
    Sub FuzzyMembershipsAndMotorSpeedFollowTheDriveDistance()
        Dim Form = StartForm()
        Dim Shown = Function(Distance As Integer)
                        ' DriveDistance is set directly, and RefreshOutput is invoked so the fuzzy
                        ' labels show it.
                        SetMember(Form, "DriveDistance", Distance)
                        Run(Form, "RefreshOutput")
                        Return String.Join(" ", {"DistClose", "DistMed", "DistFar", "SpdSlow", "SpdMed", "SpdFast", "ShowMotorSpeed"}.Select(Function(n) Control(Form, n).Text))
                    End Function
        ' Distance 1 is fully close and slow with speed 0. Distance 3 is half close, half medium,
        ' giving speed 7. Distance 7 is half medium, half far, giving 27. Distance 9 is fully far
        ' and fast, giving 40. Distance 0 reads like 1.
        Assert.Equal("1 0 0 1 0 0 0", Shown(1))
        Assert.Equal("0.5 0.5 0 0.5 0.5 0 7", Shown(3))
        Assert.Equal("0 0.5 0.5 0 0.5 0.5 27", Shown(7))
        Assert.Equal("0 0 1 0 0 1 40", Shown(9))
        Assert.Equal("1 0 0 1 0 0 0", Shown(0))
    End Sub

    <Fact>
    Sub SafetyCheckAllowsOnlyPositionsStrictlyInsideTheLimits()
        Dim Form = StartForm()
        Dim Safe = Function(Motor As Integer, Position As Integer)
                       Run(Form, "SafetyCheck", Motor, Position)
                       Return CBool(Member(Form, "SafeDecision"))
                   End Function
        ' The limits are exclusive. Motor 0 refuses 100 but takes 101, motor 6 takes 252 but
        ' refuses 253, motor 2 refuses 0, and motor 7 is refused outright.
        Assert.False(Safe(0, 100))
        Assert.True(Safe(0, 101))
        Assert.True(Safe(6, 252))
        Assert.False(Safe(6, 253))
        Assert.False(Safe(2, 0))
        Assert.False(Safe(7, 50))
    End Sub

    <Fact>
    Sub RefreshRobotPositionSnapsWithinTheTolerance()
        Dim Form = StartForm()
        Dim Place = Sub(Name As String, Current As Integer, Intended As Integer, Stride As Integer)
                        ' Each motor is a value type. Its fields are set on one boxed copy, and
                        ' SetMember then stores that box back into the form.
                        Dim Motor As ValueType = Member(Form, Name)
                        For Each Pair In {("CurrentPosition", Current), ("IntendedPosition", Intended), ("MovementsPerSample", Stride)}
                            Motor.GetType().GetField(Pair.Item1).SetValue(Motor, Pair.Item2)
                        Next
                        SetMember(Form, Name, Motor)
                    End Sub
        ' A gap of 9 (51 to 60) snaps straight to the target. A gap of 10 (50 to 60) moves one
        ' stride of 3, to 53. Motor5 steps down by 3, from 70 to 67.
        Place("Motor3", 51, 60, 3)
        Place("Motor4", 50, 60, 3)
        Place("Motor5", 70, 60, -3)
        Run(Form, "RefreshRobotPosition")
        ' CurrentPosition is read by late binding on the returned Object.
        Dim Position = Function(Name As String) Member(Form, Name).CurrentPosition
        Assert.Equal({60, 53, 67}, {Position("Motor3"), Position("Motor4"), Position("Motor5")})
    End Sub

    <Fact>
    Sub CarIsDrivenOnOneTickInThree()
        Dim Form = StartForm()
        Form.MoveCar(2, "Forwards")
        ' Over seven ticks, channel 1 is given 210 on the first and fourth and 0 otherwise. The
        ' trailing space in the filter keeps other channels out.
        Assert.Equal({"210", "0", "0", "210", "0", "0", "0"}, Told("OutputAnalogChannel 1 ").Select(Function(l) l.Split(" "c).Last()))
    End Sub

    <Fact>
    Sub AlarmSoundsOnlyWhileTheBaseRotates()
        Dim Form = StartForm()
        Click(Form, "Button10")
        Click(Form, "Button11")
        ' The test waits until the robot's timer has stopped, then counts the channel 7 lines.
        Pump(Function() Not Member(Form, "RobotTimer").Enabled)
        Dim Sounded = Told("DigitalChannel 7").Length
        Dim Quiet = Now.AddSeconds(1.5)
        Pump(Function() Now > Quiet)
        Dim Alarm = Told("DigitalChannel 7")
        ' No channel 7 line appears in the 1.5 seconds after the timer stops. The alarm pulses
        ' more than three times and ends cleared.
        Assert.Equal(Sounded, Alarm.Length)
        Assert.True(Alarm.Count(Function(l) l.Contains("SetDigitalChannel 7")) > 3)
        Assert.Contains("ClearDigitalChannel 7", Alarm.Last())
    End Sub
End Class
