' Stand-in for the Visual Basic 6 compatibility library (Microsoft.VisualBasic.Compatibility),
' which is not to be had here: only the members that parametrosform calls. Twips convert with the
' screen's real resolution, 1440 twips an inch.
Imports System.Drawing
Imports System.Runtime.InteropServices

Namespace Global.Microsoft.VisualBasic.Compatibility.VB6

    Public Module Support

        Private Function PixelsPerInch(ByVal horizontal As Boolean) As Single
            Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
                Return If(horizontal, g.DpiX, g.DpiY)
            End Using
        End Function

        Public Function TwipsToPixelsX(ByVal twips As Double) As Double
            Return twips * PixelsPerInch(True) / 1440
        End Function

        Public Function TwipsToPixelsY(ByVal twips As Double) As Double
            Return twips * PixelsPerInch(False) / 1440
        End Function

        Public Function PixelsToTwipsX(ByVal pixels As Double) As Double
            Return pixels * 1440 / PixelsPerInch(True)
        End Function

        Public Function PixelsToTwipsY(ByVal pixels As Double) As Double
            Return pixels * 1440 / PixelsPerInch(False)
        End Function

        ' The instance handle of the program's own module.
        Public Function GetHInstance() As IntPtr
            Return Marshal.GetHINSTANCE(System.Reflection.Assembly.GetExecutingAssembly().GetModules()(0))
        End Function
    End Module
End Namespace
