Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ResetToDefaultsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SpeedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VerySlowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SlowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MediumToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FastToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VeryFastToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ControllerBoardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ComPortToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.DefaultToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem
        Me.RoboticArmToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ComPortToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DefaultToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem
        Me.ConnectionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RobotArmToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ConnectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DisconnectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InterfaceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ConnectToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.DisconnectToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutThisProgramToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MyCarreerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ControllerBoardTimer = New System.Windows.Forms.Timer(Me.components)
        Me.MSComm1 = New AxMSCommLib.AxMSComm
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.FeedbackBox = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.ShowDistance = New System.Windows.Forms.Label
        Me.ShowMotorSpeed = New System.Windows.Forms.Label
        Me.DistMed = New System.Windows.Forms.Label
        Me.DistClose = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.SpdSlow = New System.Windows.Forms.Label
        Me.DistFar = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.SpdFast = New System.Windows.Forms.Label
        Me.SpdMed = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label17 = New System.Windows.Forms.Label
        Me.TrackSensorStatus = New System.Windows.Forms.Label
        Me.FrontCollisionStatus = New System.Windows.Forms.Label
        Me.RearCollisionStatus = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.ReloadButton = New System.Windows.Forms.Button
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.MovementStatus = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Advice = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.RoboticArmStatus = New System.Windows.Forms.Label
        Me.ControllerBoardStatus = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.MotorSpeedTimer = New System.Windows.Forms.Timer(Me.components)
        Me.AlarmTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label44 = New System.Windows.Forms.Label
        Me.Progress2 = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Button4 = New System.Windows.Forms.Button
        Me.Progress = New System.Windows.Forms.TextBox
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Button17 = New System.Windows.Forms.Button
        Me.Button16 = New System.Windows.Forms.Button
        Me.Button15 = New System.Windows.Forms.Button
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Label37 = New System.Windows.Forms.Label
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.ReverseMotor = New System.Windows.Forms.Button
        Me.StopMotor = New System.Windows.Forms.Button
        Me.ForwardsMotor = New System.Windows.Forms.Button
        Me.RobotTimer = New System.Windows.Forms.Timer(Me.components)
        Me.RobotWaiting = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        CType(Me.MSComm1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.SettingsToolStripMenuItem, Me.ConnectionsToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(736, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ResetToDefaultsToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.FileToolStripMenuItem.Text = "Program"
        '
        'ResetToDefaultsToolStripMenuItem
        '
        Me.ResetToDefaultsToolStripMenuItem.Name = "ResetToDefaultsToolStripMenuItem"
        Me.ResetToDefaultsToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.ResetToDefaultsToolStripMenuItem.Text = "Reset"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SpeedToolStripMenuItem, Me.ControllerBoardToolStripMenuItem, Me.RoboticArmToolStripMenuItem})
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'SpeedToolStripMenuItem
        '
        Me.SpeedToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VerySlowToolStripMenuItem, Me.SlowToolStripMenuItem, Me.MediumToolStripMenuItem, Me.FastToolStripMenuItem, Me.VeryFastToolStripMenuItem})
        Me.SpeedToolStripMenuItem.Name = "SpeedToolStripMenuItem"
        Me.SpeedToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SpeedToolStripMenuItem.Text = "Speed"
        '
        'VerySlowToolStripMenuItem
        '
        Me.VerySlowToolStripMenuItem.Name = "VerySlowToolStripMenuItem"
        Me.VerySlowToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.VerySlowToolStripMenuItem.Text = "Very Slow"
        '
        'SlowToolStripMenuItem
        '
        Me.SlowToolStripMenuItem.Name = "SlowToolStripMenuItem"
        Me.SlowToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.SlowToolStripMenuItem.Text = "Slow"
        '
        'MediumToolStripMenuItem
        '
        Me.MediumToolStripMenuItem.Name = "MediumToolStripMenuItem"
        Me.MediumToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.MediumToolStripMenuItem.Text = "Medium"
        '
        'FastToolStripMenuItem
        '
        Me.FastToolStripMenuItem.Name = "FastToolStripMenuItem"
        Me.FastToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.FastToolStripMenuItem.Text = "Fast"
        '
        'VeryFastToolStripMenuItem
        '
        Me.VeryFastToolStripMenuItem.Name = "VeryFastToolStripMenuItem"
        Me.VeryFastToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.VeryFastToolStripMenuItem.Text = "Very Fast"
        '
        'ControllerBoardToolStripMenuItem
        '
        Me.ControllerBoardToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ComPortToolStripMenuItem1})
        Me.ControllerBoardToolStripMenuItem.Name = "ControllerBoardToolStripMenuItem"
        Me.ControllerBoardToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ControllerBoardToolStripMenuItem.Text = "Controller Board"
        '
        'ComPortToolStripMenuItem1
        '
        Me.ComPortToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DefaultToolStripMenuItem2, Me.ToolStripMenuItem2, Me.ToolStripMenuItem12, Me.ToolStripMenuItem13, Me.ToolStripMenuItem14, Me.ToolStripMenuItem15})
        Me.ComPortToolStripMenuItem1.Name = "ComPortToolStripMenuItem1"
        Me.ComPortToolStripMenuItem1.Size = New System.Drawing.Size(118, 22)
        Me.ComPortToolStripMenuItem1.Text = "Com Port"
        '
        'DefaultToolStripMenuItem2
        '
        Me.DefaultToolStripMenuItem2.Name = "DefaultToolStripMenuItem2"
        Me.DefaultToolStripMenuItem2.Size = New System.Drawing.Size(109, 22)
        Me.DefaultToolStripMenuItem2.Text = "Default"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(109, 22)
        Me.ToolStripMenuItem2.Text = "0"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(109, 22)
        Me.ToolStripMenuItem12.Text = "1"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(109, 22)
        Me.ToolStripMenuItem13.Text = "2"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(109, 22)
        Me.ToolStripMenuItem14.Text = "3"
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(109, 22)
        Me.ToolStripMenuItem15.Text = "4"
        '
        'RoboticArmToolStripMenuItem
        '
        Me.RoboticArmToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ComPortToolStripMenuItem})
        Me.RoboticArmToolStripMenuItem.Name = "RoboticArmToolStripMenuItem"
        Me.RoboticArmToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.RoboticArmToolStripMenuItem.Text = "Robotic Arm"
        '
        'ComPortToolStripMenuItem
        '
        Me.ComPortToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DefaultToolStripMenuItem1, Me.ToolStripMenuItem8, Me.ToolStripMenuItem9, Me.ToolStripMenuItem10, Me.ToolStripMenuItem11})
        Me.ComPortToolStripMenuItem.Name = "ComPortToolStripMenuItem"
        Me.ComPortToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.ComPortToolStripMenuItem.Text = "Com Port"
        '
        'DefaultToolStripMenuItem1
        '
        Me.DefaultToolStripMenuItem1.Name = "DefaultToolStripMenuItem1"
        Me.DefaultToolStripMenuItem1.Size = New System.Drawing.Size(109, 22)
        Me.DefaultToolStripMenuItem1.Text = "Default"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(109, 22)
        Me.ToolStripMenuItem8.Text = "1"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(109, 22)
        Me.ToolStripMenuItem9.Text = "2"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(109, 22)
        Me.ToolStripMenuItem10.Text = "3"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(109, 22)
        Me.ToolStripMenuItem11.Text = "4"
        '
        'ConnectionsToolStripMenuItem
        '
        Me.ConnectionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RobotArmToolStripMenuItem, Me.InterfaceToolStripMenuItem})
        Me.ConnectionsToolStripMenuItem.Name = "ConnectionsToolStripMenuItem"
        Me.ConnectionsToolStripMenuItem.Size = New System.Drawing.Size(78, 20)
        Me.ConnectionsToolStripMenuItem.Text = "Connections"
        '
        'RobotArmToolStripMenuItem
        '
        Me.RobotArmToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConnectToolStripMenuItem, Me.DisconnectToolStripMenuItem})
        Me.RobotArmToolStripMenuItem.Name = "RobotArmToolStripMenuItem"
        Me.RobotArmToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.RobotArmToolStripMenuItem.Text = "Robot Arm"
        '
        'ConnectToolStripMenuItem
        '
        Me.ConnectToolStripMenuItem.Name = "ConnectToolStripMenuItem"
        Me.ConnectToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.ConnectToolStripMenuItem.Text = "Connect"
        '
        'DisconnectToolStripMenuItem
        '
        Me.DisconnectToolStripMenuItem.Name = "DisconnectToolStripMenuItem"
        Me.DisconnectToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.DisconnectToolStripMenuItem.Text = "Disconnect"
        '
        'InterfaceToolStripMenuItem
        '
        Me.InterfaceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConnectToolStripMenuItem1, Me.DisconnectToolStripMenuItem1})
        Me.InterfaceToolStripMenuItem.Name = "InterfaceToolStripMenuItem"
        Me.InterfaceToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.InterfaceToolStripMenuItem.Text = "Controller Board"
        '
        'ConnectToolStripMenuItem1
        '
        Me.ConnectToolStripMenuItem1.Name = "ConnectToolStripMenuItem1"
        Me.ConnectToolStripMenuItem1.Size = New System.Drawing.Size(126, 22)
        Me.ConnectToolStripMenuItem1.Text = "Connect"
        '
        'DisconnectToolStripMenuItem1
        '
        Me.DisconnectToolStripMenuItem1.Name = "DisconnectToolStripMenuItem1"
        Me.DisconnectToolStripMenuItem1.Size = New System.Drawing.Size(126, 22)
        Me.DisconnectToolStripMenuItem1.Text = "Disconnect"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem, Me.AboutThisProgramToolStripMenuItem, Me.MyCarreerToolStripMenuItem})
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutThisProgramToolStripMenuItem
        '
        Me.AboutThisProgramToolStripMenuItem.Name = "AboutThisProgramToolStripMenuItem"
        Me.AboutThisProgramToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.AboutThisProgramToolStripMenuItem.Text = "About"
        '
        'MyCarreerToolStripMenuItem
        '
        Me.MyCarreerToolStripMenuItem.Name = "MyCarreerToolStripMenuItem"
        Me.MyCarreerToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.MyCarreerToolStripMenuItem.Text = "My Carreer"
        '
        'ControllerBoardTimer
        '
        Me.ControllerBoardTimer.Enabled = True
        Me.ControllerBoardTimer.Interval = 350
        '
        'MSComm1
        '
        Me.MSComm1.Enabled = True
        Me.MSComm1.Location = New System.Drawing.Point(682, 344)
        Me.MSComm1.Name = "MSComm1"
        Me.MSComm1.OcxState = CType(resources.GetObject("MSComm1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.MSComm1.Size = New System.Drawing.Size(38, 38)
        Me.MSComm1.TabIndex = 22
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(140, 27)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(29, 20)
        Me.TextBox1.TabIndex = 23
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(18, 34)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(51, 13)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "Grabber :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(18, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 13)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "Rotate Wrist :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(18, 94)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 13)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "Top Lift :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(18, 184)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 13)
        Me.Label8.TabIndex = 29
        Me.Label8.Text = "Turn :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(18, 154)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(59, 13)
        Me.Label9.TabIndex = 28
        Me.Label9.Text = "Lower Lift :"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(18, 124)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(61, 13)
        Me.Label13.TabIndex = 27
        Me.Label13.Text = "Middle Lift :"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(140, 57)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(29, 20)
        Me.TextBox2.TabIndex = 30
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(140, 117)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(29, 20)
        Me.TextBox3.TabIndex = 32
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(140, 87)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(29, 20)
        Me.TextBox4.TabIndex = 31
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(140, 175)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(29, 20)
        Me.TextBox5.TabIndex = 34
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(140, 145)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(29, 20)
        Me.TextBox6.TabIndex = 33
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.TextBox7)
        Me.Panel1.Controls.Add(Me.TextBox8)
        Me.Panel1.Controls.Add(Me.TextBox9)
        Me.Panel1.Controls.Add(Me.TextBox10)
        Me.Panel1.Controls.Add(Me.TextBox11)
        Me.Panel1.Controls.Add(Me.TextBox12)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.TextBox5)
        Me.Panel1.Controls.Add(Me.FeedbackBox)
        Me.Panel1.Controls.Add(Me.TextBox6)
        Me.Panel1.Controls.Add(Me.TextBox3)
        Me.Panel1.Controls.Add(Me.TextBox4)
        Me.Panel1.Controls.Add(Me.TextBox2)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Location = New System.Drawing.Point(489, 188)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(231, 256)
        Me.Panel1.TabIndex = 35
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(175, 175)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(29, 20)
        Me.TextBox7.TabIndex = 42
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(175, 145)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(29, 20)
        Me.TextBox8.TabIndex = 41
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(175, 117)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(29, 20)
        Me.TextBox9.TabIndex = 40
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(175, 87)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(29, 20)
        Me.TextBox10.TabIndex = 39
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(175, 57)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(29, 20)
        Me.TextBox11.TabIndex = 38
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(175, 27)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(29, 20)
        Me.TextBox12.TabIndex = 37
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(81, 8)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(69, 13)
        Me.Label16.TabIndex = 36
        Me.Label16.Text = "Robot Status"
        '
        'FeedbackBox
        '
        Me.FeedbackBox.Location = New System.Drawing.Point(21, 205)
        Me.FeedbackBox.Name = "FeedbackBox"
        Me.FeedbackBox.Size = New System.Drawing.Size(183, 20)
        Me.FeedbackBox.TabIndex = 35
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(18, 33)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(133, 13)
        Me.Label14.TabIndex = 35
        Me.Label14.Text = "Distance From Stop Point :"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(18, 59)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(74, 13)
        Me.Label15.TabIndex = 37
        Me.Label15.Text = "Motor Speed :"
        '
        'ShowDistance
        '
        Me.ShowDistance.AutoSize = True
        Me.ShowDistance.Location = New System.Drawing.Point(157, 33)
        Me.ShowDistance.Name = "ShowDistance"
        Me.ShowDistance.Size = New System.Drawing.Size(53, 13)
        Me.ShowDistance.TabIndex = 20
        Me.ShowDistance.Text = "Unknown"
        '
        'ShowMotorSpeed
        '
        Me.ShowMotorSpeed.AutoSize = True
        Me.ShowMotorSpeed.Location = New System.Drawing.Point(157, 59)
        Me.ShowMotorSpeed.Name = "ShowMotorSpeed"
        Me.ShowMotorSpeed.Size = New System.Drawing.Size(13, 13)
        Me.ShowMotorSpeed.TabIndex = 38
        Me.ShowMotorSpeed.Text = "0"
        '
        'DistMed
        '
        Me.DistMed.AutoSize = True
        Me.DistMed.Location = New System.Drawing.Point(159, 112)
        Me.DistMed.Name = "DistMed"
        Me.DistMed.Size = New System.Drawing.Size(53, 13)
        Me.DistMed.TabIndex = 42
        Me.DistMed.Text = "Unknown"
        '
        'DistClose
        '
        Me.DistClose.AutoSize = True
        Me.DistClose.Location = New System.Drawing.Point(159, 86)
        Me.DistClose.Name = "DistClose"
        Me.DistClose.Size = New System.Drawing.Size(53, 13)
        Me.DistClose.TabIndex = 39
        Me.DistClose.Text = "Unknown"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(20, 112)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(105, 13)
        Me.Label18.TabIndex = 41
        Me.Label18.Text = "Distance is Medium :"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(20, 86)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(94, 13)
        Me.Label19.TabIndex = 40
        Me.Label19.Text = "Distance is Close :"
        '
        'SpdSlow
        '
        Me.SpdSlow.AutoSize = True
        Me.SpdSlow.Location = New System.Drawing.Point(159, 164)
        Me.SpdSlow.Name = "SpdSlow"
        Me.SpdSlow.Size = New System.Drawing.Size(53, 13)
        Me.SpdSlow.TabIndex = 46
        Me.SpdSlow.Text = "Unknown"
        '
        'DistFar
        '
        Me.DistFar.AutoSize = True
        Me.DistFar.Location = New System.Drawing.Point(159, 138)
        Me.DistFar.Name = "DistFar"
        Me.DistFar.Size = New System.Drawing.Size(53, 13)
        Me.DistFar.TabIndex = 43
        Me.DistFar.Text = "Unknown"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(20, 164)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(80, 13)
        Me.Label22.TabIndex = 45
        Me.Label22.Text = "Speed is Slow :"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(20, 138)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(83, 13)
        Me.Label23.TabIndex = 44
        Me.Label23.Text = "Distance is Far :"
        '
        'SpdFast
        '
        Me.SpdFast.AutoSize = True
        Me.SpdFast.Location = New System.Drawing.Point(157, 218)
        Me.SpdFast.Name = "SpdFast"
        Me.SpdFast.Size = New System.Drawing.Size(53, 13)
        Me.SpdFast.TabIndex = 50
        Me.SpdFast.Text = "Unknown"
        '
        'SpdMed
        '
        Me.SpdMed.AutoSize = True
        Me.SpdMed.Location = New System.Drawing.Point(157, 192)
        Me.SpdMed.Name = "SpdMed"
        Me.SpdMed.Size = New System.Drawing.Size(53, 13)
        Me.SpdMed.TabIndex = 47
        Me.SpdMed.Text = "Unknown"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(18, 218)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(77, 13)
        Me.Label26.TabIndex = 49
        Me.Label26.Text = "Speed is Fast :"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(18, 192)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(94, 13)
        Me.Label27.TabIndex = 48
        Me.Label27.Text = "Speed is Medium :"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.SpdFast)
        Me.Panel3.Controls.Add(Me.SpdMed)
        Me.Panel3.Controls.Add(Me.Label26)
        Me.Panel3.Controls.Add(Me.Label27)
        Me.Panel3.Controls.Add(Me.SpdSlow)
        Me.Panel3.Controls.Add(Me.DistFar)
        Me.Panel3.Controls.Add(Me.Label22)
        Me.Panel3.Controls.Add(Me.Label23)
        Me.Panel3.Controls.Add(Me.DistMed)
        Me.Panel3.Controls.Add(Me.DistClose)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.ShowMotorSpeed)
        Me.Panel3.Controls.Add(Me.ShowDistance)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Location = New System.Drawing.Point(250, 189)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(231, 255)
        Me.Panel3.TabIndex = 51
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(43, 7)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(133, 13)
        Me.Label17.TabIndex = 37
        Me.Label17.Text = "Fuzzy Motor Control Status"
        '
        'TrackSensorStatus
        '
        Me.TrackSensorStatus.AutoSize = True
        Me.TrackSensorStatus.Location = New System.Drawing.Point(158, 75)
        Me.TrackSensorStatus.Name = "TrackSensorStatus"
        Me.TrackSensorStatus.Size = New System.Drawing.Size(53, 13)
        Me.TrackSensorStatus.TabIndex = 42
        Me.TrackSensorStatus.Text = "Unknown"
        '
        'FrontCollisionStatus
        '
        Me.FrontCollisionStatus.AutoSize = True
        Me.FrontCollisionStatus.Location = New System.Drawing.Point(158, 56)
        Me.FrontCollisionStatus.Name = "FrontCollisionStatus"
        Me.FrontCollisionStatus.Size = New System.Drawing.Size(53, 13)
        Me.FrontCollisionStatus.TabIndex = 41
        Me.FrontCollisionStatus.Text = "Unknown"
        '
        'RearCollisionStatus
        '
        Me.RearCollisionStatus.AutoSize = True
        Me.RearCollisionStatus.Location = New System.Drawing.Point(158, 37)
        Me.RearCollisionStatus.Name = "RearCollisionStatus"
        Me.RearCollisionStatus.Size = New System.Drawing.Size(53, 13)
        Me.RearCollisionStatus.TabIndex = 40
        Me.RearCollisionStatus.Text = "Unknown"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(18, 75)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 13)
        Me.Label5.TabIndex = 39
        Me.Label5.Text = "Track Sensor :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(18, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 13)
        Me.Label4.TabIndex = 38
        Me.Label4.Text = "Front Collision :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(19, 37)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 13)
        Me.Label3.TabIndex = 37
        Me.Label3.Text = "Rear Collision :"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.Label39)
        Me.Panel4.Controls.Add(Me.Label40)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.Label38)
        Me.Panel4.Controls.Add(Me.Label20)
        Me.Panel4.Controls.Add(Me.TrackSensorStatus)
        Me.Panel4.Controls.Add(Me.FrontCollisionStatus)
        Me.Panel4.Controls.Add(Me.RearCollisionStatus)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Location = New System.Drawing.Point(489, 45)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(231, 137)
        Me.Panel4.TabIndex = 52
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(158, 114)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(53, 13)
        Me.Label39.TabIndex = 47
        Me.Label39.Text = "Unknown"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(18, 114)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(81, 13)
        Me.Label40.TabIndex = 46
        Me.Label40.Text = "Reload Button :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(158, 94)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 13)
        Me.Label10.TabIndex = 45
        Me.Label10.Text = "Unknown"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(18, 94)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(91, 13)
        Me.Label38.TabIndex = 44
        Me.Label38.Text = "Emergency Stop :"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(81, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(70, 13)
        Me.Label20.TabIndex = 43
        Me.Label20.Text = "Input Status :"
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.ReloadButton)
        Me.Panel5.Controls.Add(Me.Label41)
        Me.Panel5.Controls.Add(Me.Label42)
        Me.Panel5.Controls.Add(Me.Label24)
        Me.Panel5.Controls.Add(Me.Label25)
        Me.Panel5.Controls.Add(Me.Label21)
        Me.Panel5.Controls.Add(Me.MovementStatus)
        Me.Panel5.Controls.Add(Me.Label12)
        Me.Panel5.Location = New System.Drawing.Point(250, 45)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(231, 137)
        Me.Panel5.TabIndex = 53
        '
        'ReloadButton
        '
        Me.ReloadButton.Location = New System.Drawing.Point(23, 100)
        Me.ReloadButton.Name = "ReloadButton"
        Me.ReloadButton.Size = New System.Drawing.Size(187, 24)
        Me.ReloadButton.TabIndex = 57
        Me.ReloadButton.Text = "Reload"
        Me.ReloadButton.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(157, 75)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(53, 13)
        Me.Label41.TabIndex = 48
        Me.Label41.Text = "Unknown"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(20, 75)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(89, 13)
        Me.Label42.TabIndex = 47
        Me.Label42.Text = "Bricks on Robot :"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(157, 56)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(53, 13)
        Me.Label24.TabIndex = 46
        Me.Label24.Text = "Unknown"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(20, 56)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(63, 13)
        Me.Label25.TabIndex = 45
        Me.Label25.Text = "Robot Arm :"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(73, 16)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(78, 13)
        Me.Label21.TabIndex = 44
        Me.Label21.Text = "Output Status :"
        '
        'MovementStatus
        '
        Me.MovementStatus.AutoSize = True
        Me.MovementStatus.Location = New System.Drawing.Point(157, 36)
        Me.MovementStatus.Name = "MovementStatus"
        Me.MovementStatus.Size = New System.Drawing.Size(53, 13)
        Me.MovementStatus.TabIndex = 18
        Me.MovementStatus.Text = "Unknown"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(20, 36)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(63, 13)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "Movement :"
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel7.Controls.Add(Me.Advice)
        Me.Panel7.Controls.Add(Me.Label28)
        Me.Panel7.Controls.Add(Me.RoboticArmStatus)
        Me.Panel7.Controls.Add(Me.ControllerBoardStatus)
        Me.Panel7.Controls.Add(Me.Label2)
        Me.Panel7.Controls.Add(Me.Label1)
        Me.Panel7.Controls.Add(Me.Label31)
        Me.Panel7.Location = New System.Drawing.Point(12, 45)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(231, 137)
        Me.Panel7.TabIndex = 55
        '
        'Advice
        '
        Me.Advice.Location = New System.Drawing.Point(13, 75)
        Me.Advice.Multiline = True
        Me.Advice.Name = "Advice"
        Me.Advice.ReadOnly = True
        Me.Advice.Size = New System.Drawing.Size(203, 47)
        Me.Advice.TabIndex = 50
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(10, 100)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(10, 13)
        Me.Label28.TabIndex = 49
        Me.Label28.Text = " "
        '
        'RoboticArmStatus
        '
        Me.RoboticArmStatus.AutoSize = True
        Me.RoboticArmStatus.Location = New System.Drawing.Point(137, 55)
        Me.RoboticArmStatus.Name = "RoboticArmStatus"
        Me.RoboticArmStatus.Size = New System.Drawing.Size(79, 13)
        Me.RoboticArmStatus.TabIndex = 48
        Me.RoboticArmStatus.Text = "Not Connected"
        '
        'ControllerBoardStatus
        '
        Me.ControllerBoardStatus.AutoSize = True
        Me.ControllerBoardStatus.Location = New System.Drawing.Point(137, 35)
        Me.ControllerBoardStatus.Name = "ControllerBoardStatus"
        Me.ControllerBoardStatus.Size = New System.Drawing.Size(79, 13)
        Me.ControllerBoardStatus.TabIndex = 47
        Me.ControllerBoardStatus.Text = "Not Connected"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 13)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "Robotic Arm Status :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(121, 13)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "Controller Board Status :"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(57, 16)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(100, 13)
        Me.Label31.TabIndex = 44
        Me.Label31.Text = "Connection Status :"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(3, 34)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(221, 24)
        Me.Button2.TabIndex = 51
        Me.Button2.Text = "Move Car and Arm to Origin"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Label44)
        Me.Panel2.Controls.Add(Me.Progress2)
        Me.Panel2.Controls.Add(Me.Label43)
        Me.Panel2.Controls.Add(Me.Label34)
        Me.Panel2.Controls.Add(Me.Label29)
        Me.Panel2.Controls.Add(Me.Button4)
        Me.Panel2.Controls.Add(Me.Progress)
        Me.Panel2.Controls.Add(Me.TextBox14)
        Me.Panel2.Controls.Add(Me.TextBox13)
        Me.Panel2.Controls.Add(Me.Label30)
        Me.Panel2.Controls.Add(Me.Label32)
        Me.Panel2.Controls.Add(Me.Label33)
        Me.Panel2.Controls.Add(Me.Label35)
        Me.Panel2.Controls.Add(Me.Label36)
        Me.Panel2.Location = New System.Drawing.Point(16, 450)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(704, 97)
        Me.Panel2.TabIndex = 54
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(466, 68)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(74, 13)
        Me.Label44.TabIndex = 74
        Me.Label44.Text = "Current Brick :"
        '
        'Progress2
        '
        Me.Progress2.Location = New System.Drawing.Point(557, 65)
        Me.Progress2.Name = "Progress2"
        Me.Progress2.Size = New System.Drawing.Size(120, 20)
        Me.Progress2.TabIndex = 73
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(466, 39)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(74, 13)
        Me.Label43.TabIndex = 72
        Me.Label43.Text = "Current Brick :"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(126, 39)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(44, 13)
        Me.Label34.TabIndex = 71
        Me.Label34.Text = "Height :"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(22, 39)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(46, 13)
        Me.Label29.TabIndex = 70
        Me.Label29.Text = "Length :"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(25, 62)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(180, 24)
        Me.Button4.TabIndex = 69
        Me.Button4.Text = "Build"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Progress
        '
        Me.Progress.Location = New System.Drawing.Point(557, 36)
        Me.Progress.Name = "Progress"
        Me.Progress.Size = New System.Drawing.Size(120, 20)
        Me.Progress.TabIndex = 48
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(176, 36)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(29, 20)
        Me.TextBox14.TabIndex = 47
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(77, 36)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(29, 20)
        Me.TextBox13.TabIndex = 46
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(238, 68)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(63, 13)
        Me.Label30.TabIndex = 45
        Me.Label30.Text = "Robot Arm :"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(310, 12)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(100, 13)
        Me.Label32.TabIndex = 44
        Me.Label32.Text = "Automated Control :"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(375, 68)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(53, 13)
        Me.Label33.TabIndex = 18
        Me.Label33.Text = "Unknown"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(375, 39)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(53, 13)
        Me.Label35.TabIndex = 16
        Me.Label35.Text = "Unknown"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(238, 39)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(79, 13)
        Me.Label36.TabIndex = 15
        Me.Label36.Text = "Driving Status :"
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Controls.Add(Me.Button17)
        Me.Panel6.Controls.Add(Me.Button16)
        Me.Panel6.Controls.Add(Me.Button15)
        Me.Panel6.Controls.Add(Me.Button14)
        Me.Panel6.Controls.Add(Me.Button13)
        Me.Panel6.Controls.Add(Me.Button11)
        Me.Panel6.Controls.Add(Me.Button9)
        Me.Panel6.Controls.Add(Me.Button5)
        Me.Panel6.Controls.Add(Me.Button8)
        Me.Panel6.Controls.Add(Me.Button7)
        Me.Panel6.Controls.Add(Me.Button6)
        Me.Panel6.Controls.Add(Me.Label37)
        Me.Panel6.Controls.Add(Me.Button2)
        Me.Panel6.Controls.Add(Me.Button10)
        Me.Panel6.Controls.Add(Me.Button1)
        Me.Panel6.Controls.Add(Me.Button3)
        Me.Panel6.Controls.Add(Me.ReverseMotor)
        Me.Panel6.Controls.Add(Me.StopMotor)
        Me.Panel6.Controls.Add(Me.ForwardsMotor)
        Me.Panel6.Location = New System.Drawing.Point(12, 188)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(231, 256)
        Me.Panel6.TabIndex = 56
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(154, 213)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(70, 24)
        Me.Button17.TabIndex = 80
        Me.Button17.Text = "Safe"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(78, 213)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(70, 24)
        Me.Button16.TabIndex = 79
        Me.Button16.Text = "Over Wall"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(154, 186)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(70, 24)
        Me.Button15.TabIndex = 78
        Me.Button15.Text = "Wall H 1"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(79, 185)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(70, 24)
        Me.Button14.TabIndex = 77
        Me.Button14.Text = "Wall H 2"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(2, 185)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(70, 24)
        Me.Button13.TabIndex = 76
        Me.Button13.Text = "Wall H 3"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(78, 155)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(70, 24)
        Me.Button11.TabIndex = 74
        Me.Button11.Text = "Over Wall"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(2, 94)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(70, 24)
        Me.Button9.TabIndex = 73
        Me.Button9.Text = "Stockpile"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(154, 124)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(70, 24)
        Me.Button5.TabIndex = 72
        Me.Button5.Text = "Grab Brick"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(79, 124)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(70, 24)
        Me.Button8.TabIndex = 71
        Me.Button8.Text = "Brick 4"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(2, 124)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(70, 24)
        Me.Button7.TabIndex = 70
        Me.Button7.Text = "Brick 3"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(154, 94)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(70, 24)
        Me.Button6.TabIndex = 69
        Me.Button6.Text = "Brick 2"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(75, 10)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(84, 13)
        Me.Label37.TabIndex = 68
        Me.Label37.Text = "Manual Control :"
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(2, 155)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(70, 24)
        Me.Button10.TabIndex = 67
        Me.Button10.Text = "Safe"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(79, 94)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(70, 24)
        Me.Button1.TabIndex = 66
        Me.Button1.Text = "Brick 1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(3, 213)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(70, 24)
        Me.Button3.TabIndex = 65
        Me.Button3.Text = "Drop Brick"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'ReverseMotor
        '
        Me.ReverseMotor.Location = New System.Drawing.Point(2, 64)
        Me.ReverseMotor.Name = "ReverseMotor"
        Me.ReverseMotor.Size = New System.Drawing.Size(70, 24)
        Me.ReverseMotor.TabIndex = 64
        Me.ReverseMotor.Text = "Backwards"
        Me.ReverseMotor.UseVisualStyleBackColor = True
        '
        'StopMotor
        '
        Me.StopMotor.Location = New System.Drawing.Point(78, 64)
        Me.StopMotor.Name = "StopMotor"
        Me.StopMotor.Size = New System.Drawing.Size(70, 24)
        Me.StopMotor.TabIndex = 63
        Me.StopMotor.Text = "Stop"
        Me.StopMotor.UseVisualStyleBackColor = True
        '
        'ForwardsMotor
        '
        Me.ForwardsMotor.Location = New System.Drawing.Point(154, 64)
        Me.ForwardsMotor.Name = "ForwardsMotor"
        Me.ForwardsMotor.Size = New System.Drawing.Size(70, 24)
        Me.ForwardsMotor.TabIndex = 62
        Me.ForwardsMotor.Text = "Forwards"
        Me.ForwardsMotor.UseVisualStyleBackColor = True
        '
        'RobotTimer
        '
        Me.RobotTimer.Interval = 300
        '
        'RobotWaiting
        '
        Me.RobotWaiting.Interval = 1000
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(736, 566)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MSComm1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "Automatic Brick Laying Engine - By Jane Doe - www.jane-doe.example"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.MSComm1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
