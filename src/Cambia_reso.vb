Imports System.Runtime.InteropServices
''' <summary>
''' Sets the display mode to bits_var x Ejex_var x Ejey_var through the Windows display-settings
''' API. Where that API is absent (not Windows) the mode stays as it is.
''' </summary>
Module Cambia_reso
    ''' <summary>
    ''' -1 asks EnumDisplaySettings for the mode now in use rather than an entry from the list of
    ''' supported modes.
    ''' </summary>
    Private Const ENUM_CURRENT_SETTINGS As Integer = -1
    ''' <summary>
    ''' These flags go into dmFields to tell ChangeDisplaySettings which fields to apply. Other
    ''' fields keep the values read from the current mode.
    ''' </summary>
    Private Const DM_BITSPERPEL As Integer = &H40000
    Private Const DM_PELSWIDTH As Integer = &H80000
    Private Const DM_PELSHEIGHT As Integer = &H100000

    ''' <summary>
    ''' The sequential ANSI layout must match the DEVMODE that the ...A functions read, so field
    ''' order and sizes must not change. Each 32-character string is stored inline.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)> _
    Private Structure DEVMODE
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=32)> Public dmDeviceName As String
        Public dmSpecVersion As Short
        Public dmDriverVersion As Short
        Public dmSize As Short
        Public dmDriverExtra As Short
        Public dmFields As Integer
        Public dmPositionX As Integer
        Public dmPositionY As Integer
        Public dmDisplayOrientation As Integer
        Public dmDisplayFixedOutput As Integer
        Public dmColor As Short
        Public dmDuplex As Short
        Public dmYResolution As Short
        Public dmTTOption As Short
        Public dmCollate As Short
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=32)> Public dmFormName As String
        Public dmLogPixels As Short
        Public dmBitsPerPel As Integer
        Public dmPelsWidth As Integer
        Public dmPelsHeight As Integer
        Public dmDisplayFlags As Integer
        Public dmDisplayFrequency As Integer
        Public dmICMMethod As Integer
        Public dmICMIntent As Integer
        Public dmMediaType As Integer
        Public dmDitherType As Integer
        Public dmReserved1 As Integer
        Public dmReserved2 As Integer
        Public dmPanningWidth As Integer
        Public dmPanningHeight As Integer
    End Structure

    Private Declare Ansi Function EnumDisplaySettings Lib "user32" Alias "EnumDisplaySettingsA" (ByVal deviceName As String, ByVal modeNum As Integer, ByRef devMode As DEVMODE) As Boolean
    Private Declare Ansi Function ChangeDisplaySettings Lib "user32" Alias "ChangeDisplaySettingsA" (ByRef devMode As DEVMODE, ByVal flags As Integer) As Integer

    Public Sub Cambiar_reso()
        ' On any platform other than Win32NT, the sub returns before any native call.
        If Environment.OSVersion.Platform <> PlatformID.Win32NT Then Exit Sub
        Dim modo As New DEVMODE
        ' dmSize must be filled before the call so the API knows how large the structure it writes
        ' into is.
        modo.dmSize = CShort(Marshal.SizeOf(GetType(DEVMODE)))
        ' If reading the current mode fails, nothing is changed.
        If EnumDisplaySettings(Nothing, ENUM_CURRENT_SETTINGS, modo) Then
            modo.dmBitsPerPel = bits_var
            modo.dmPelsWidth = Ejex_var
            modo.dmPelsHeight = Ejey_var
            ' dmFields is assigned, not combined with OR, so only depth, width and height are
            ' applied.
            modo.dmFields = DM_BITSPERPEL Or DM_PELSWIDTH Or DM_PELSHEIGHT
            ' A flags value of 0 changes the mode dynamically for the current session.
            ChangeDisplaySettings(modo, 0)
        End If
    End Sub
End Module
