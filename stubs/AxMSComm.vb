' Stand-in for the MSComm ActiveX serial control (there is no COM here). Port N is the file COMN
' in the working folder: a plain file, or a link to a real serial device. Errors are raised as
' MSComm raises them, as a COMException with its HRESULT.
Imports System.IO
Imports System.Runtime.InteropServices

Namespace AxMSCommLib
    Public Class AxMSComm
        Inherits System.Windows.Forms.Control
        Implements System.ComponentModel.ISupportInitialize

        Private Port As FileStream

        Public Property OcxState As System.Windows.Forms.AxHost.State
        Public Property CommPort As Short
        Public Property Settings As String

        Public Property PortOpen As Boolean
            Get
                Return Port IsNot Nothing
            End Get
            Set(ByVal value As Boolean)
                If value Then
                    If Not File.Exists("COM" & CommPort) Then Fail(&H800A1F42)
                    Port = New FileStream("COM" & CommPort, FileMode.Open, FileAccess.Write, FileShare.Read)
                    If Port.CanSeek Then Port.Seek(0, SeekOrigin.End)
                Else
                    If Port Is Nothing Then Fail(&H800A1F4C)
                    Port.Close()
                    Port = Nothing
                End If
            End Set
        End Property

        Public WriteOnly Property Output As Object
            Set(ByVal value As Object)
                If Port Is Nothing Then Fail(&H800A1F52)
                Dim Message As Byte() = value
                Port.Write(Message, 0, Message.Length)
                Port.Flush()
            End Set
        End Property

        Private Sub Fail(ByVal HResult As Integer)
            Throw New COMException("Exception from HRESULT: 0x" & Hex(HResult), HResult)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
