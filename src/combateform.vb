
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class combateform
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is disposed only when disposing is True, meaning Dispose was
        ' called from code rather than from the finalizer, where other managed objects must not be
        ' touched. The Nothing check covers a form whose designer code created no container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so the form's own handle and child controls are
        ' released even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring controls WithEvents lets handler methods attach with Handles clauses, and
    ''' assigning a new control to a field moves those handlers to it. Friend access lets other
    ''' forms in the same assembly reach these controls directly.
    ''' </summary>
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Down_unidadseg As System.Windows.Forms.Button
    Friend WithEvents Up_unidadseg As System.Windows.Forms.Button
    Friend WithEvents Down_decenaseg As System.Windows.Forms.Button
    Friend WithEvents Up_decenaseg As System.Windows.Forms.Button
    Friend WithEvents Down_unidadmin As System.Windows.Forms.Button
    Friend WithEvents Up_unidadmin As System.Windows.Forms.Button
    Friend WithEvents Down_round As System.Windows.Forms.Button
    Friend WithEvents Up_round As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents definicionform As System.Windows.Forms.Panel
    Friend WithEvents Roundadicional_btn As System.Windows.Forms.Button
    Friend WithEvents Punto_oro_btn As System.Windows.Forms.Button
    Friend WithEvents azul As System.Windows.Forms.Button
    Friend WithEvents rojo As System.Windows.Forms.Button
    Friend WithEvents Empate_btn2 As System.Windows.Forms.Button
    Friend WithEvents efectoredpanel As System.Windows.Forms.Panel
    Friend WithEvents Rojopunto_lbl As System.Windows.Forms.Label
    Friend WithEvents efectobluepanel As System.Windows.Forms.Panel
    Friend WithEvents Azulpunto_lbl As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents azul2 As System.Windows.Forms.Button
    Friend WithEvents rojo2 As System.Windows.Forms.Button
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Empate_btn As System.Windows.Forms.Button
    Friend WithEvents Numcom_lbl As System.Windows.Forms.Label
    Friend WithEvents Reiniciarcombate_btn As System.Windows.Forms.Button
    Friend WithEvents Adelantar_btn As System.Windows.Forms.Button
    Friend WithEvents Cerrar_btn As System.Windows.Forms.Button
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The red panels are ten separate fields, numbered 10 down to 1, not an array. Any code that
    ''' updates them as a group must name each one, and adding an eleventh means adding a field and
    ''' every place that lists them.
    ''' </summary>
    Friend WithEvents Disred10 As System.Windows.Forms.Panel
    Friend WithEvents Disred9 As System.Windows.Forms.Panel
    Friend WithEvents Disred8 As System.Windows.Forms.Panel
    Friend WithEvents Disred7 As System.Windows.Forms.Panel
    Friend WithEvents Disred6 As System.Windows.Forms.Panel
    Friend WithEvents Disred5 As System.Windows.Forms.Panel
    Friend WithEvents Disred4 As System.Windows.Forms.Panel
    Friend WithEvents Disred3 As System.Windows.Forms.Panel
    Friend WithEvents Disred2 As System.Windows.Forms.Panel
    Friend WithEvents Disred1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The blue panels mirror the red set one for one, so a change to one colour's panels needs the
    ''' same change to the other's.
    ''' </summary>
    Friend WithEvents Disazul10 As System.Windows.Forms.Panel
    Friend WithEvents Disazul9 As System.Windows.Forms.Panel
    Friend WithEvents Disazul8 As System.Windows.Forms.Panel
    Friend WithEvents Disazul7 As System.Windows.Forms.Panel
    Friend WithEvents Disazul6 As System.Windows.Forms.Panel
    Friend WithEvents Disazul5 As System.Windows.Forms.Panel
    Friend WithEvents Disazul4 As System.Windows.Forms.Panel
    Friend WithEvents Disazul3 As System.Windows.Forms.Panel
    Friend WithEvents Disazul2 As System.Windows.Forms.Panel
    Friend WithEvents Disazul1 As System.Windows.Forms.Panel

    '****************************************************************se define las variables publicas****************************************
    Public Numeroround As String
    '****************************************************************fin de variables**********************************************************

    Dim i As Integer
    Dim ai As Integer
    Dim ad As Integer

    ''' <summary>
    ''' New assigns none of these three references, so each stays Nothing until code outside this
    ''' constructor sets it. Anything that uses them before that point fails with a null reference.
    ''' </summary>
    Friend MyMainForm As menuform
    Friend MyPortSettingsDialog As PortSettingsDialog
    Friend UserPort1 As ComPorts

    Private AccessFormMarshalDelegate1 As AccessFormMarshalDelegate

    ''' <summary>
    ''' A Const with no modifier at class level is Private. Its value is fixed when the code is
    ''' compiled.
    ''' </summary>
    Const ModuleName As String = "Diagnostico"
    Const ButtonTextClosePort As String = "DETENER"

    '==============================================================================
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Field initializers run before the body of New, so both colours are already set when
    ''' InitializeComponent runs.
    ''' </summary>
    Private colorReceive As Color = Color.Green
    Private colorTransmit As Color = Color.Red

    ''' <summary>
    ''' It is zero until assigned, so any length limit that depends on it has no effect before then.
    ''' </summary>
    Private maximumTextBoxLength As Integer

    ''' <summary>
    ''' It starts as Nothing, not an empty string. Code that reads its Length before anything is
    ''' appended must allow for that.
    ''' </summary>
    Private receiveBuffer As String
    Private savedOpenPortOnStartup As Boolean
    Private userInputIndex As Integer
    '========================================================================================

    Public Estado As String

    ''' <summary>
    ''' These Public counters start at zero and are writable from any form holding this instance, so
    ''' no single method here guards their range.
    ''' </summary>
    Public Punto_rojo As Integer
    Public Punto_azul As Integer
    Public Segundoscombate As Integer
    ''' <summary>
    ''' Minutes and seconds are kept in separate fields. A time of 2 and 30 held here is 150 seconds
    ''' only if both fields are read together.
    ''' </summary>
    Public Minutoscombate As Integer

    Public Roundolocal As Integer
    Public contadordescanso As Integer 'segundos de descanso contados
    Public Segundothiempo As Integer 'segundos del round en curso
    Public Contadorcascoazul As Integer

    ''' <summary>
    ''' A Dim at class level is Private. Unlike the Public score fields, the foul counts cannot be
    ''' read or reset from another form.
    ''' </summary>
    Dim Faltaazulvar As Integer

    Dim Faltarojovar As Integer

    ''' <summary>
    ''' There is one counter per judge slot, 1 to 4, for each colour and target. Adding a judge
    ''' means adding a field to each of the four sets and to the four juez PictureBoxes per colour.
    ''' </summary>
    Public Cascoazul1 As Integer
    Public Cascoazul2 As Integer
    Public Cascoazul3 As Integer
    Public Cascoazul4 As Integer

    ''' <summary>
    ''' The red helmet set mirrors the blue one. With four sets of four, a reset must assign all
    ''' sixteen fields by name.
    ''' </summary>
    Public Cascorojo1 As Integer
    Public Cascorojo2 As Integer
    Public Cascorojo3 As Integer
    Public Cascorojo4 As Integer

    Public Petorojo1 As Integer
    Public Petorojo2 As Integer
    Public Petorojo3 As Integer
    Public Petorojo4 As Integer

    Public Petoazul1 As Integer
    Public Petoazul2 As Integer
    Public Petoazul3 As Integer
    Public Petoazul4 As Integer

    ''' <summary>
    ''' These two counters are kept apart from the per-judge fields and also start at zero.
    ''' </summary>
    Public Contadorefectosrojo As Integer
    Public Contadorefectosazul As Integer

    ''' <summary>
    ''' Both start at zero. Nothing in this class counts them up or down.
    ''' </summary>
    Public Tiempomedicovar As Integer
    Public Tiempoesperavar As Integer


    ' guardado de datos al finalizar un combate

    Public Determinarwinsinpara As String
    ''' <summary>
    ''' These strings hold the data saved when a combat ends. They stay Nothing until assigned, so a
    ''' save that runs early writes whatever the target makes of Nothing.
    ''' </summary>
    Public Puntoorodetermina As String
    Public Imposiblehacerpunto As String
    ''' <summary>
    ''' Both dates are strings rather than Date values. Their format is whatever the code that fills
    ''' them writes, and it need not be the same for the two.
    ''' </summary>
    Public Fecha_var As String
    Public Fecha_varmysql As String
    Public Hora_var As String
    Public Eventoejecuto As String
    Public Competidorevento As String
    ''' <summary>
    ''' The four judge fields line up with the four numbered slots of the score counters above.
    ''' </summary>
    Public Juez1var_combate As String
    Public Juez2var_combate As String

    Public Juez3var_combate As String
    Public Juez4var_combate As String

    Public Codigocombate As String
    Public Horadetermino As String


    ''' <summary>
    ''' This is a String, not a Boolean, so any test against it compares text and must match the
    ''' exact value that the code setting it writes.
    ''' </summary>
    Public Estamosenoro As String

End Class
