Imports System.IO.Ports
''' <summary>
''' Port settings of the scoring box. OK raises UserInterfacePortSettings with the chosen port, bit
''' rate and handshake (menuform.SetPortParameters applies them), then asks menuform to show the
''' current settings.
''' </summary>
Public Class PortSettingsDialog

    Public Shared Event UserInterfaceData(ByVal action As String, ByVal formText As String, ByVal textColor As Color)
    Public Shared Event UserInterfacePortSettings(ByVal userPort As String, ByVal userBitRate As Integer, ByVal userHandshake As Handshake)

    ' The values selected before the dialog is shown; ParameterChanged compares against them.
    Public oldPortName As String
    Private oldBitRate As Integer
    Private oldHandshake As Handshake

    Public Sub DisplayComPorts()
        cmbPort.Items.Clear()
        cmbPort.Items.AddRange(ComPorts.myPortNames)
    End Sub

    ''' <summary>
    ''' Selects the named port, or the first port found when that one is not present.
    ''' </summary>
    Public Sub SelectComPort(ByVal portName As String)
        If cmbPort.Items.Count = 0 Then DisplayComPorts()
        cmbPort.SelectedIndex = Math.Min(Math.Max(cmbPort.Items.IndexOf(portName), 0), cmbPort.Items.Count - 1)
        oldPortName = portName
    End Sub

    Public Sub SelectBitRate(ByVal bitRate As Integer)
        cmbBitRate.SelectedItem = CStr(bitRate)
        oldBitRate = bitRate
    End Sub

    ''' <summary>
    ''' Any handshake other than None is shown as Hardware.
    ''' </summary>
    Public Sub SelectHandshaking(ByVal handshake As Handshake)
        cmbHandshaking.SelectedIndex = If(handshake = Handshake.None, 0, 1)
        oldHandshake = handshake
    End Sub

    Private ReadOnly Property SelectedHandshake() As Handshake
        Get
            Return If(cmbHandshaking.SelectedIndex = 1, Handshake.RequestToSend, Handshake.None)
        End Get
    End Property

    Public Function ParameterChanged() As Boolean
        Return String.Compare(oldPortName, CStr(cmbPort.SelectedItem), True) <> 0 OrElse oldBitRate <> Val(cmbBitRate.SelectedItem) OrElse oldHandshake <> SelectedHandshake
    End Function

    Public Sub SavePortParameters()
        SaveSetting(ComPorts.RegistryApp, ComPorts.RegistrySection, "PortName", CStr(cmbPort.SelectedItem))
        SaveSetting(ComPorts.RegistryApp, ComPorts.RegistrySection, "BitRate", CStr(Val(cmbBitRate.SelectedItem)))
        SaveSetting(ComPorts.RegistryApp, ComPorts.RegistrySection, "Handshake", CStr(CInt(SelectedHandshake)))
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        RaiseEvent UserInterfacePortSettings(CStr(cmbPort.SelectedItem), CInt(Val(cmbBitRate.SelectedItem)), SelectedHandshake)
        RaiseEvent UserInterfaceData("DisplayCurrentSettings", "", Color.Black)
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub
End Class
