Imports System.IO.Ports
Imports System.Threading
''' <summary>
''' Serial port of the scoring box. Creating it finds the ports and prepares SelectedPort with the
''' port, bit rate and handshake saved by PortSettingsDialog.SavePortParameters (by default the port
''' of configuracion.puertocom at 9600 bit/s with no handshake). Text arriving on the open port is
''' raised as UserInterfaceData("AppendToMonitorTextBox", text, color).
''' </summary>
Public Class ComPorts

    ' Where SaveSetting keeps the port settings and the open-on-startup option.
    Friend Const RegistryApp As String = "ObleRa"
    Friend Const RegistrySection As String = "PortSettings"

    Public Shared comPortExists As Boolean
    Public Shared myPortNames() As String

    Public Shared Event UserInterfaceData(ByVal action As String, ByVal formText As String, ByVal textColor As Color)

    Public SelectedPort As SerialPort
    Public PreviousPort As SerialPort
    Public PortOpen As Boolean
    Public PortChanged As Boolean
    Public ParameterChanged As Boolean

    Private colorReceive As Color = Color.Green

    Public Sub New()
        FindComPorts()
        SelectedPort = New SerialPort(SavedPortName, SavedBitRate)
        SelectedPort.Handshake = SavedHandshake
    End Sub

    Public Shared Sub FindComPorts()
        myPortNames = SerialPort.GetPortNames()
        comPortExists = myPortNames.Length > 0
    End Sub

    Public ReadOnly Property SavedPortName() As String
        Get
            Return GetSetting(RegistryApp, RegistrySection, "PortName", If(Puertocomvar, ""))
        End Get
    End Property

    Public ReadOnly Property SavedBitRate() As Integer
        Get
            Return CInt(GetSetting(RegistryApp, RegistrySection, "BitRate", "9600"))
        End Get
    End Property

    Public ReadOnly Property SavedHandshake() As Handshake
        Get
            Return CType(CInt(GetSetting(RegistryApp, RegistrySection, "Handshake", CStr(CInt(Handshake.None)))), Handshake)
        End Get
    End Property

    ''' <summary>
    ''' Opens SelectedPort and starts reading it. Returns False, without failing, when there is no
    ''' port or it won't open; an already open port counts as opened.
    ''' </summary>
    Public Function OpenComPort() As Boolean
        If SelectedPort Is Nothing Then Return False
        If SelectedPort.IsOpen Then Return True
        Try
            SelectedPort.Open()
        Catch ex As Exception
            Return False
        End Try
        ' SerialPort.DataReceived is never raised under Mono, so the port is read from a loop.
        Dim reader As New Thread(AddressOf ReadPort)
        reader.IsBackground = True
        reader.Start(SelectedPort)
        Return True
    End Function

    Public Sub CloseComPort(ByVal port As SerialPort)
        If port IsNot Nothing AndAlso port.IsOpen Then
            port.Close()
        End If
        PortOpen = False
    End Sub

    Private Sub ReadPort(ByVal state As Object)
        Dim port As SerialPort = CType(state, SerialPort)
        Try
            While port.IsOpen
                If port.BytesToRead > 0 Then
                    RaiseEvent UserInterfaceData("AppendToMonitorTextBox", port.ReadExisting(), colorReceive)
                Else
                    Thread.Sleep(20)
                End If
            End While
        Catch ex As Exception
            ' The port was closed or removed while it was being read.
        End Try
    End Sub
End Class
