Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs Form1 as My.Forms would, in a fresh working folder that holds COM4, answers its message
''' boxes and input boxes, and keeps what the K8055 board was told from its standard output. The
''' forms of the test before are disposed first, so that their timers stop.
''' </summary>
Public Module Ui
    ''' <summary>
    ''' The texts of caught message boxes and input-box prompts, in the order they are caught.
    ''' </summary>
    Public Seen As New List(Of String)
    ''' <summary>
    ''' Message boxes take a DialogResult from here, or OK when the queue is empty. Input boxes
    ''' dequeue a string and need one queued.
    ''' </summary>
    Public Answers As New Queue(Of Object)
    ''' <summary>
    ''' A new writer for each form becomes the console output, so it holds every line the K8055
    ''' module wrote since that form started.
    ''' </summary>
    Public Board As StringWriter
    ''' <summary>
    ''' Each condition and action queued by Once, checked on every tick until the condition holds.
    ''' </summary>
    Private ReadOnly Steps As New List(Of KeyValuePair(Of Func(Of Boolean), Action))
    ''' <summary>
    ''' It ticks only while a message loop runs, such as the DoEvents loop in Pump or the loop of a
    ''' modal dialog.
    ''' </summary>
    Private WithEvents Watch As New Timer With {.Interval = 50}
    Private ReadOnly AnyMember As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    Function StartForm(Optional ByVal Sensors As String = Nothing) As Form1
        For Each Earlier In Application.OpenForms.Cast(Of Form)().ToArray()
            Earlier.Dispose()
        Next
        ' A new random temporary folder keeps files such as COM4 and K8055.in from leaking between
        ' tests.
        Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        File.WriteAllBytes("COM4", New Byte() {})
        ' Without sensors no K8055.in is written, so every input reads closed.
        If Sensors IsNot Nothing Then File.WriteAllText("K8055.in", Sensors)
        ' Answers, messages and steps left over from the previous test are dropped.
        Seen.Clear() : Answers.Clear() : Steps.Clear()
        Board = New StringWriter
        Console.SetOut(Board)
        Watch.Enabled = True
        Dim Form As New Form1
        Form.Show()
        Pump(Function() Control(Form, "TextBox1").Text <> "")
        Return Form
    End Function

    Function Control(ByVal Form As Form, ByVal Name As String) As Control
        ' Nested controls are searched too.
        Return Form.Controls.Find(Name, True)(0)
    End Function

    Sub Click(ByVal Form As Form, ByVal Name As String)
        ' The field is late-bound, so buttons and menu items are clicked the same way.
        Member(Form, Name).PerformClick()
    End Sub

    ''' <summary>Every text the control takes from now on.</summary>
    Function Texts(ByVal Target As Control) As List(Of String)
        Dim All As New List(Of String)
        AddHandler Target.TextChanged, Sub() All.Add(Target.Text)
        Return All
    End Function

    ''' <summary>Runs Action once, from a timer tick, as soon as Condition holds.</summary>
    Sub Once(ByVal Condition As Func(Of Boolean), ByVal Action As Action)
        ' The action runs on a tick, after any open dialog has been answered on that same tick.
        Steps.Add(New KeyValuePair(Of Func(Of Boolean), Action)(Condition, Action))
    End Sub

    ''' <summary>
    ''' Each pass lets timers and dialogs run. The default limit of 60 seconds turns a condition
    ''' that never comes true into a TimeoutException.
    ''' </summary>
    Sub Pump(ByVal Condition As Func(Of Boolean), Optional ByVal Seconds As Integer = 60)
        Dim Deadline = Now.AddSeconds(Seconds)
        Do Until Condition()
            If Now > Deadline Then Throw New TimeoutException()
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
    End Sub

    ''' <summary>The messages COM4 received, as (255, motor, position).</summary>
    Function Arm() As List(Of String)
        ' The file is opened with shared read and write, so it can be read while the form still
        ' writes it.
        Dim Bytes(CInt(New FileInfo("COM4").Length) - 1) As Byte
        Using Port As New FileStream("COM4", FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            Port.Read(Bytes, 0, Bytes.Length)
        End Using
        Dim Messages As New List(Of String)
        ' Each 3 bytes make one message, and a trailing part shorter than 3 is left out. For 7
        ' bytes, i takes 0 and 3, giving two messages.
        For i = 0 To Bytes.Length - 3 Step 3
            Messages.Add(Bytes(i) & " " & Bytes(i + 1) & " " & Bytes(i + 2))
        Next
        Return Messages
    End Function

    ''' <summary>The lines the K8055 board was told that hold Part.</summary>
    Function Told(ByVal Part As String) As String()
        ' CR and LF both split the log, and empty pieces are dropped, so each entry is one written
        ' line.
        Return Board.ToString().Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries).Where(Function(l) l.Contains(Part)).ToArray()
    End Function

    Function Member(ByVal Target As Object, ByVal Name As String) As Object
        ' A field is looked up before a property with the same name.
        Dim Field = Target.GetType().GetField(Name, AnyMember)
        If Field IsNot Nothing Then Return Field.GetValue(Target)
        Return Target.GetType().GetProperty(Name, AnyMember).GetValue(Target)
    End Function

    Sub SetMember(ByVal Target As Object, ByVal Name As String, ByVal Value As Object)
        Target.GetType().GetField(Name, AnyMember).SetValue(Target, Value)
    End Sub

    Function Run(ByVal Target As Object, ByVal Name As String, ByVal ParamArray Arguments() As Object) As Object
        Return Target.GetType().GetMethod(Name, AnyMember).Invoke(Target, Arguments)
    End Function

    Private Sub Watch_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Watch.Tick
        For Each Open In Application.OpenForms.Cast(Of Form)().ToArray()
            ' Only message boxes have a field named msgbox_text. Its value is recorded, and the
            ' dialog result closes the box.
            Dim Text = Open.GetType().GetField("msgbox_text", AnyMember)
            If Text IsNot Nothing Then
                Seen.Add(CStr(Text.GetValue(Open)))
                Open.DialogResult = If(Answers.Count > 0, CType(Answers.Dequeue(), DialogResult), DialogResult.OK)
            ElseIf Open.GetType() Is GetType(Form) AndAlso Open.Controls.OfType(Of TextBox)().Any() Then
                Seen.Add(Open.Controls.OfType(Of Label)().First().Text)
                Open.Controls.OfType(Of TextBox)().First().Text = CStr(Answers.Dequeue())
                Open.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
            End If
        Next
        ' A copy is walked so that steps can be removed during the loop. Each step is removed
        ' before it runs, so it fires only once even if its action pumps messages.
        For Each [Step] In Steps.ToArray()
            If [Step].Key.Invoke() Then
                Steps.Remove([Step])
                [Step].Value.Invoke()
            End If
        Next
    End Sub
End Module
