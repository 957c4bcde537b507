' Stand-in for the K8055 USB controller board's DLL (a device: not rebuilt). Outputs are kept
' here and written to standard output; input N is the Nth character of the file K8055.in in the
' working folder, '1' closed and '0' open. While that file is absent every input reads closed.
Imports System.IO

Module K8055D
    Public DeviceOpen As Boolean
    Public DigitalOutput(8) As Boolean
    Public AnalogOutput(2) As Integer

    Public Function OpenDevice(ByVal CardAddress As Integer) As Integer
        DeviceOpen = CardAddress >= 0 And CardAddress <= 3
        Return If(DeviceOpen, CardAddress, -1)
    End Function

    Public Sub CloseDevice()
        DeviceOpen = False
    End Sub

    Public Sub SetDigitalChannel(ByVal Channel As Integer)
        DigitalOutput(Channel) = True
        Console.WriteLine("K8055 SetDigitalChannel " & Channel)
    End Sub

    Public Sub ClearDigitalChannel(ByVal Channel As Integer)
        DigitalOutput(Channel) = False
        Console.WriteLine("K8055 ClearDigitalChannel " & Channel)
    End Sub

    Public Sub OutputAnalogChannel(ByVal Channel As Integer, ByVal Data As Integer)
        AnalogOutput(Channel) = Data
        Console.WriteLine("K8055 OutputAnalogChannel " & Channel & " " & Data)
    End Sub

    Public Function ReadDigitalChannel(ByVal Channel As Integer) As Boolean
        If Not DeviceOpen Then Return False
        If Not File.Exists("K8055.in") Then Return True
        Return Mid(File.ReadAllText("K8055.in"), Channel, 1) <> "0"
    End Function
End Module
