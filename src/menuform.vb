Imports System.Data.OleDb
Imports System.IO.Ports
''' <summary>
''' Main menu form. It owns UserPort1 and the port settings dialog, routes serial data from the
''' shared ComPorts events to combateform and Diagnostico, and logs each recognised signal in
''' ejercicio_arbitros. Closing it ends the whole process.
''' </summary>
Public Class menuform

    Dim i As Integer
    Const ButtonTextOpenPort As String = "Combate"
    Const ButtonTextClosePort As String = "Desconectar"
    ''' <summary>
    ''' Passed to DisplayException as the module part of the message.
    ''' </summary>
    Const ModuleName As String = "Diagnostico"

    ' Declare forms.
    Friend MyMainForm As menuform
    Friend MyPortSettingsDialog As PortSettingsDialog

    ' Declare objects.
    Friend UserPort1 As ComPorts
    ''' <summary>
    ''' colorReceive marks text appended from the port; colorTransmit is the selection color left in
    ''' place afterwards.
    ''' </summary>
    Private colorReceive As Color = Color.Green
    Private colorTransmit As Color = Color.Red
    Private maximumTextBoxLength As Integer
    Private receiveBuffer As String
    Private savedOpenPortOnStartup As Boolean
    Private userInputIndex As Integer
    ''' <summary>
    ''' Gates all signal handling in AccessForm. Only the exact value "iniciado" is tested, and in
    ''' this form only Diagnosticos_btn sets it.
    ''' </summary>
    Public Estadocombate As String
    'todas las funciones del programa quieren acceder a una parte compartida de la interfase de usuario con el timer, y esto se tomo como un error de seguridad por
    'accederse no via un thread principal, ahora en cada evento que use la interfase grafica, se hace a travez de eventos AccessFormMarshal y DisplayExeption, etc. 
    Private AccessFormMarshalDelegate1 As AccessFormMarshalDelegate
    Private Fecha_now As String
    Private Hora_now As String
    ''' <summary>
    ''' End stops the whole process at once. Code in the other forms, including hidden ones, does
    ''' not run after this, and neither do their closing handlers. MainForm_FormClosing runs before
    ''' this handler, so the port close there must stay in FormClosing.
    ''' </summary>
    Private Sub menuform_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'esto cierra todas las ventanas de la aplicación, a excepción que en una de ellas se haya cancelado el cierre

        End

    End Sub

    Private Sub menuform_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        ' Clears the hint label whenever the pointer is over the form itself; each button's
        ' MouseMove sets its own hint text.
        Mensaje_txt.Text = ""


    End Sub
    Private Sub menuform_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Reads C:\solrafen\bd.mdb through the Jet 4.0 OLE DB provider, which is available only to
        ' 32-bit processes. A missing file or table throws here, during Load.
        Cargarparametros()
        res.Mostrar_resolucion()

    End Sub
    ''' <summary>
    ''' Copies the configuration row into the global settings each time the menu loads. It always
    ''' returns Nothing; callers use it only for its side effects.
    ''' </summary>
    Function Cargarparametros() As String
        'CARGA LOS VALORES DE PARAMETROS PARA EL TIEMPO QUE SE QUIERA UTILIZAR SOLRAFEN PLUS O A EXCEPCION DE QUE EXISTIERA UN CAMBIO EN LOS EXPONENTES
        'ACTUALIZACION HECHA DIRECTAMENTE DESDE EL SERVIDOR VIA ALGUNA EMERGENCIA
        Dim conn As OleDbConnection
        Dim comm As OleDbDataAdapter
        Dim ds As DataSet
        conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")

        comm = New OleDbDataAdapter("SELECT * FROM configuracion", conn)
        ds = New DataSet
        comm.Fill(ds)

        ' The grid holds the configuration row for the reads below, and the binding must come
        ' first. It sits at y 204, below the 201-pixel-high client area, so it is not visible on
        ' the menu.
        DataGridView1.DataSource = ds.Tables(0)

        ' Values are read by column index, so the column order of the configuracion table decides
        ' what each variable receives, and the table needs at least 21 columns. A null field
        ' becomes "" through DBNull's ToString. With no data row in configuracion, these reads
        ' throw during Load.
        idconfiguracion = DataGridView1.SelectedRows(0).Cells(0).Value.ToString
        Hacersonaraiiniciar = DataGridView1.SelectedRows(0).Cells(1).Value.ToString
        Sonaraiiniciar = DataGridView1.SelectedRows(0).Cells(2).Value.ToString
        Hacersonidopunto = DataGridView1.SelectedRows(0).Cells(3).Value.ToString
        Sonido_punto = DataGridView1.SelectedRows(0).Cells(4).Value.ToString
        Nrounds = DataGridView1.SelectedRows(0).Cells(5).Value.ToString
        Duracion_rounds = DataGridView1.SelectedRows(0).Cells(6).Value.ToString
        Segundosdescanso = DataGridView1.SelectedRows(0).Cells(7).Value.ToString
        Arbitros = DataGridView1.SelectedRows(0).Cells(8).Value.ToString
        Coincidencia = DataGridView1.SelectedRows(0).Cells(9).Value.ToString
        Puntoorovar = DataGridView1.SelectedRows(0).Cells(10).Value.ToString
        Preinfantilesvas = DataGridView1.SelectedRows(0).Cells(11).Value.ToString
        Coneccionvar = DataGridView1.SelectedRows(0).Cells(12).Value.ToString
        ncanchas_var = DataGridView1.SelectedRows(0).Cells(13).Value.ToString
        Urlserver = DataGridView1.SelectedRows(0).Cells(14).Value.ToString
        Tiempocoincidencia = DataGridView1.SelectedRows(0).Cells(15).Value.ToString
        Puertocomvar = DataGridView1.SelectedRows(0).Cells(16).Value.ToString
        Minpetos = DataGridView1.SelectedRows(0).Cells(17).Value.ToString
        ipservidor = DataGridView1.SelectedRows(0).Cells(18).Value.ToString
        userservidor = DataGridView1.SelectedRows(0).Cells(19).Value.ToString
        passwordservidor = DataGridView1.SelectedRows(0).Cells(20).Value.ToString

    End Function
    Private Function AdaptadorEjercicioArbitros(ByVal conn As OleDbConnection, ByVal juez As String, ByVal accion As String) As OleDbDataAdapter
        'registra el pulso en ejercicio_arbitros con parametros
        Dim comm As New OleDbDataAdapter("insert into ejercicio_arbitros (numcombate,fecha,hora,juez,accion,tiempocombate,round) values (?,?,?,?,?,?,?)", conn)
        ' OLE DB binds the "?" markers by position, not by name, so these seven parameters must
        ' stay in the same order as the column list. The If(x, "") guards turn Nothing into an
        ' empty string, because a parameter whose value is Nothing is sent with no value and the
        ' insert fails.
        comm.SelectCommand.Parameters.AddWithValue("numcombate", If(numCombate_var, ""))
        comm.SelectCommand.Parameters.AddWithValue("fecha", If(Fecha_now, ""))
        comm.SelectCommand.Parameters.AddWithValue("hora", If(Hora_now, ""))
        comm.SelectCommand.Parameters.AddWithValue("juez", If(juez, ""))
        comm.SelectCommand.Parameters.AddWithValue("accion", If(accion, ""))
        ' The combat time and round come from combateform's labels at the moment of the signal and
        ' are stored as their displayed text.
        comm.SelectCommand.Parameters.AddWithValue("tiempocombate", If(combateform.Tiempocombatetotal.Text, ""))
        comm.SelectCommand.Parameters.AddWithValue("round", If(combateform.Round_lbl.Text, ""))
        Return comm
    End Function
    ''' <summary>
    ''' Dispatches UI work by action name and must run on the UI thread, so port events reach it
    ''' through AccessFormMarshal. Names are compared exactly; an unknown or misspelled action falls
    ''' into Case Else and nothing happens.
    ''' </summary>
    Private Sub AccessForm(ByVal action As String, ByVal formText As String, ByVal textColor As Color)
        'include Me.Invoke if calling from a non-UI thread.
        ' A Select Case statement determines which action to take.

        Select Case action

            ' Text from the port is appended in colorReceive (green). The selection color is then
            ' set back to colorTransmit (red) for whatever is written next.
            Case "AppendToMonitorTextBox"
                'entiendo que significa que hay datos en el puerto, el color, y el color, cuales puertos que ya estan habiendo datos
                rtbMonitor.SelectionColor = colorReceive


                rtbMonitor.AppendText(formText)

                rtbMonitor.SelectionColor = colorTransmit
                'datos para ingresar a la base de datos
                Fecha_now = "" & Now.Date
                ' Hour and minute are not zero-padded, so 9:05 is stored as "9:5" and 14:30 as
                ' "14:30". Seconds are not kept, so signals within the same minute get the same
                ' hora.
                Hora_now = Now.Hour & ":" & Now.Minute
                ' Every branch in this chain searches the whole text built up in the monitor, not
                ' only the piece just appended, and only the first branch that matches runs. Each
                ' branch also needs Estadocombate to be exactly "iniciado", compared
                ' case-sensitively. In any other state nothing is scored or logged, and the text
                ' stays in the monitor.
                If InStr(rtbMonitor.Text, "J4,3") <> 0 And Estadocombate = "iniciado" Then
                    ' The monitor is cleared first so the same code is not matched again on the
                    ' next append. If the text held two codes at once, only the one tested first
                    ' in this chain is acted on; the other is thrown away by the clear.
                    rtbMonitor.Text = ""
                    ' Judge codes have the form "J<judge>,<target>". Target 1 is casco azul, 2 is
                    ' peto azul (Puntopetoazul), 3 is peto azul via Puntopetoazul_secundario, 4 is
                    ' casco rojo, 5 is peto rojo (Puntopetorojo) and 6 is peto rojo via
                    ' Puntopetorojo_secundario. Judges are tested from 4 down to 1.
                    Diagnostico.juez4_img.Visible = True
                    Diagnostico.peto2azul_img.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.juez4a.Visible = True
                    ' Each judge and target has its own flag on combateform (Petoazul1 to
                    ' Petoazul4, Cascorojo1 to Cascorojo4, and so on). The flag is set to 1 before
                    ' the point routine is called, in every judge branch.
                    combateform.Petoazul4 = 1
                    combateform.Puntopetoazul_secundario()
                    combateform.Timer1.Enabled = True
                    combateform.petoazultimer.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    ' Targets 2 and 3 both log "Pulso peto azul", so the log does not tell the two
                    ' scoring routines apart. The judge name is read from
                    ' combateform.Juez4var_combate at the time of the signal.
                    comm = AdaptadorEjercicioArbitros(conn, combateform.Juez4var_combate, "Pulso peto azul")
                    ds = New DataSet
                    comm.Fill(ds)
                ElseIf InStr(rtbMonitor.Text, "J4,2") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.juez4_img.Visible = True
                    Diagnostico.peto1azul_img.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.juez4a.Visible = True
                    combateform.Petoazul4 = 1
                    combateform.Puntopetoazul()
                    combateform.Timer1.Enabled = True
                    combateform.petoazultimer.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, combateform.Juez4var_combate, "Pulso peto azul")
                    ds = New DataSet
                    comm.Fill(ds)
                ElseIf InStr(rtbMonitor.Text, "J4,1") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.juez4_img.Visible = True
                    Diagnostico.cascoazul_img.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.juez4a.Visible = True
                    combateform.Cascoazul4 = 1
                    combateform.Puntocascoazul()
                    combateform.Timer1.Enabled = True
                    combateform.cascoazultimer.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, combateform.Juez4var_combate, "Pulso casco azul")
                    ds = New DataSet
                    comm.Fill(ds)
                ElseIf InStr(rtbMonitor.Text, "J4,4") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.juez4_img.Visible = True
                    Diagnostico.cascorojo_img.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.juez4r.Visible = True
                    combateform.Cascorojo4 = 1
                    combateform.Puntocascorojo()
                    combateform.Timer1.Enabled = True
                    combateform.cascorojotimer.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, combateform.Juez4var_combate, "Pulso casco rojo")
                    ds = New DataSet
                    comm.Fill(ds)
                ElseIf InStr(rtbMonitor.Text, "J4,5") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.juez4_img.Visible = True
                    Diagnostico.peto1rojo_img.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.juez4r.Visible = True
                    combateform.Petorojo4 = 1
                    combateform.Puntopetorojo()
                    combateform.Timer1.Enabled = True
                    combateform.petorojotimer.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, combateform.Juez4var_combate, "Pulso peto rojo")
                    ds = New DataSet
                    comm.Fill(ds)
                ElseIf InStr(rtbMonitor.Text, "J4,6") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.juez4_img.Visible = True
                    Diagnostico.peto2rojo_img.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.juez4r.Visible = True
                    combateform.Petorojo4 = 1
                    combateform.Puntopetorojo_secundario()
                    combateform.Timer1.Enabled = True
                    combateform.petorojotimer.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, combateform.Juez4var_combate, "Pulso peto rojo")
                    ds = New DataSet
                    comm.Fill(ds)

                ElseIf InStr(rtbMonitor.Text, "J3,3") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.juez3_img.Visible = True
                    Diagnostico.peto2azul_img.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.juez3a.Visible = True
                    combateform.Petoazul3 = 1
                    combateform.Puntopetoazul_secundario()
                    combateform.Timer1.Enabled = True
                    combateform.petoazultimer.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, combateform.Juez3var_combate, "Pulso peto azul")
                    ds = New DataSet
                    comm.Fill(ds)
                ElseIf InStr(rtbMonitor.Text, "J3,2") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.juez3_img.Visible = True
                    Diagnostico.peto1azul_img.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.juez3a.Visible = True
                    combateform.Petoazul3 = 1
                    combateform.Puntopetoazul()
                    combateform.Timer1.Enabled = True
                    combateform.petoazultimer.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, combateform.Juez3var_combate, "Pulso peto azul")
                    ds = New DataSet
                    comm.Fill(ds)
                ElseIf InStr(rtbMonitor.Text, "J3,1") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.juez3_img.Visible = True
                    Diagnostico.cascoazul_img.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.juez3a.Visible = True
                    combateform.Cascoazul3 = 1
                    combateform.Puntocascoazul()
                    combateform.Timer1.Enabled = True
                    combateform.cascoazultimer.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, combateform.Juez3var_combate, "Pulso casco azul")
                    ds = New DataSet
                    comm.Fill(ds)
                ElseIf InStr(rtbMonitor.Text, "J3,4") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.juez3_img.Visible = True
                    Diagnostico.cascorojo_img.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.juez3r.Visible = True
                    combateform.Cascorojo3 = 1
                    combateform.Puntocascorojo()
                    combateform.Timer1.Enabled = True
                    combateform.cascorojotimer.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, combateform.Juez3var_combate, "Pulso casco rojo")
                    ds = New DataSet
                    comm.Fill(ds)
                ElseIf InStr(rtbMonitor.Text, "J3,5") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.juez3_img.Visible = True
                    Diagnostico.peto1rojo_img.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.juez3r.Visible = True
                    combateform.Petorojo3 = 1
                    combateform.Puntopetorojo()
                    combateform.Timer1.Enabled = True
                    combateform.petorojotimer.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, combateform.Juez3var_combate, "Pulso peto rojo")
                    ds = New DataSet
                    comm.Fill(ds)
                ElseIf InStr(rtbMonitor.Text, "J3,6") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.juez3_img.Visible = True
                    Diagnostico.peto2rojo_img.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.juez3r.Visible = True
                    combateform.Petorojo3 = 1
                    combateform.Puntopetorojo_secundario()
                    combateform.Timer1.Enabled = True
                    combateform.petorojotimer.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, combateform.Juez3var_combate, "Pulso peto rojo")
                    ds = New DataSet
                    comm.Fill(ds)

                ElseIf InStr(rtbMonitor.Text, "J2,3") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.juez2_img.Visible = True
                    Diagnostico.peto2azul_img.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.juez2a.Visible = True
                    combateform.Petoazul2 = 1
                    combateform.Puntopetoazul_secundario()
                    combateform.Timer1.Enabled = True
                    combateform.petoazultimer.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, combateform.Juez2var_combate, "Pulso peto azul")
                    ds = New DataSet
                    comm.Fill(ds)

                ElseIf InStr(rtbMonitor.Text, "J2,2") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.juez2_img.Visible = True
                    Diagnostico.peto1azul_img.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.juez2a.Visible = True
                    combateform.Petoazul2 = 1
                    combateform.Puntopetoazul()
                    combateform.Timer1.Enabled = True
                    combateform.petoazultimer.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, combateform.Juez2var_combate, "Pulso peto azul")
                    ds = New DataSet
                    comm.Fill(ds)
                ElseIf InStr(rtbMonitor.Text, "J2,1") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.juez2_img.Visible = True
                    Diagnostico.cascoazul_img.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.juez2a.Visible = True
                    combateform.Cascoazul2 = 1
                    combateform.Puntocascoazul()
                    combateform.Timer1.Enabled = True
                    combateform.cascoazultimer.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, combateform.Juez2var_combate, "Pulso casco azul")
                    ds = New DataSet
                    comm.Fill(ds)

                ElseIf InStr(rtbMonitor.Text, "J2,4") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.juez2_img.Visible = True
                    Diagnostico.cascorojo_img.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.juez2r.Visible = True
                    combateform.Cascorojo2 = 1
                    combateform.Puntocascorojo()
                    combateform.Timer1.Enabled = True
                    combateform.cascorojotimer.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, combateform.Juez2var_combate, "Pulso casco rojo")
                    ds = New DataSet
                    comm.Fill(ds)
                ElseIf InStr(rtbMonitor.Text, "J2,5") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.juez2_img.Visible = True
                    Diagnostico.peto1rojo_img.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.juez2r.Visible = True
                    combateform.Petorojo2 = 1
                    combateform.Puntopetorojo()
                    combateform.Timer1.Enabled = True
                    combateform.petorojotimer.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, combateform.Juez2var_combate, "Pulso peto rojo")
                    ds = New DataSet
                    comm.Fill(ds)
                ElseIf InStr(rtbMonitor.Text, "J2,6") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.juez2_img.Visible = True
                    Diagnostico.peto2rojo_img.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.juez2r.Visible = True
                    combateform.Petorojo2 = 1
                    combateform.Puntopetorojo_secundario()
                    combateform.Timer1.Enabled = True
                    combateform.petorojotimer.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, combateform.Juez2var_combate, "Pulso peto rojo")
                    ds = New DataSet
                    comm.Fill(ds)
                ElseIf InStr(rtbMonitor.Text, "J1,3") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.juez1_img.Visible = True
                    Diagnostico.peto2azul_img.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.juez1a.Visible = True
                    combateform.Petoazul1 = 1
                    combateform.Puntopetoazul_secundario()
                    combateform.Timer1.Enabled = True
                    combateform.petoazultimer.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, combateform.Juez1var_combate, "Pulso peto azul")
                    ds = New DataSet
                    comm.Fill(ds)
                ElseIf InStr(rtbMonitor.Text, "J1,2") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.juez1_img.Visible = True
                    Diagnostico.peto1azul_img.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.juez1a.Visible = True
                    combateform.Petoazul1 = 1
                    combateform.Puntopetoazul()
                    combateform.Timer1.Enabled = True
                    combateform.petoazultimer.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, combateform.Juez1var_combate, "Pulso peto azul")
                    ds = New DataSet
                    comm.Fill(ds)
                ElseIf InStr(rtbMonitor.Text, "J1,1") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.juez1_img.Visible = True
                    Diagnostico.cascoazul_img.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.juez1a.Visible = True
                    combateform.Cascoazul1 = 1
                    combateform.Puntocascoazul()
                    combateform.Timer1.Enabled = True
                    combateform.cascoazultimer.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, combateform.Juez1var_combate, "Pulso casco azul")
                    ds = New DataSet
                    comm.Fill(ds)
                ElseIf InStr(rtbMonitor.Text, "J1,4") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.juez1_img.Visible = True
                    Diagnostico.cascorojo_img.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.juez1r.Visible = True
                    combateform.Cascorojo1 = 1
                    combateform.Puntocascorojo()
                    combateform.Timer1.Enabled = True
                    combateform.cascorojotimer.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, combateform.Juez1var_combate, "Pulso casco rojo")
                    ds = New DataSet
                    comm.Fill(ds)
                ElseIf InStr(rtbMonitor.Text, "J1,5") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.juez1_img.Visible = True
                    Diagnostico.peto1rojo_img.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.juez1r.Visible = True
                    combateform.Petorojo1 = 1
                    combateform.Puntopetorojo()
                    combateform.Timer1.Enabled = True
                    combateform.petorojotimer.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, combateform.Juez1var_combate, "Pulso peto rojo")
                    ds = New DataSet
                    comm.Fill(ds)
                ElseIf InStr(rtbMonitor.Text, "J1,6") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.juez1_img.Visible = True
                    Diagnostico.peto2rojo_img.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.juez1r.Visible = True
                    combateform.Petorojo1 = 1
                    combateform.Puntopetorojo_secundario()
                    combateform.Timer1.Enabled = True
                    combateform.petorojotimer.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, combateform.Juez1var_combate, "Pulso peto rojo")
                    ds = New DataSet
                    comm.Fill(ds)
                ElseIf InStr(rtbMonitor.Text, "A,10") <> 0 And InStr(rtbMonitor.Text, "A,100") = 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    ' The "A," codes light a cumulative bar: "A,10" shows Disazul1, "A,50" shows
                    ' Disazul1 to Disazul5, and "A,100" shows all ten. Lights are only switched on
                    ' here, never off, on both Diagnostico and combateform.
                    Diagnostico.Disazul1.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.Disazul1.Visible = True
                    ' CUInt converts the configured Minpetos text on every signal. An empty or
                    ' non-numeric value throws InvalidCastException and a negative one throws
                    ' OverflowException. That happens after the monitor is cleared and the lights
                    ' are shown, but before the point and the log entry. Maspuntoazul runs only
                    ' when this branch's power, here 10, reaches Minpetos.
                    If 10 >= CUInt(Minpetos) Then
                        combateform.Maspuntoazul()
                    End If
                    combateform.Timer1.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    ' Electronic chest-protector signals are logged under the fixed judge name
                    ' "Peto electronico" rather than a configured judge.
                    comm = AdaptadorEjercicioArbitros(conn, "Peto electronico", "Pulso peto azul")
                    ds = New DataSet
                    comm.Fill(ds)
                ElseIf InStr(rtbMonitor.Text, "A,20") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.Disazul1.Visible = True
                    Diagnostico.Disazul2.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.Disazul1.Visible = True
                    combateform.Disazul2.Visible = True
                    If 20 >= CUInt(Minpetos) Then
                        combateform.Maspuntoazul()
                    End If
                    combateform.Timer1.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, "Peto electronico", "Pulso peto azul")

                    ds = New DataSet
                    comm.Fill(ds)
                ElseIf InStr(rtbMonitor.Text, "A,30") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.Disazul1.Visible = True
                    Diagnostico.Disazul2.Visible = True
                    Diagnostico.Disazul3.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.Disazul1.Visible = True
                    combateform.Disazul2.Visible = True
                    combateform.Disazul3.Visible = True
                    If 30 >= CUInt(Minpetos) Then
                        combateform.Maspuntoazul()
                    End If
                    combateform.Timer1.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, "Peto electronico", "Pulso peto azul")

                    ds = New DataSet
                    comm.Fill(ds)

                ElseIf InStr(rtbMonitor.Text, "A,40") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.Disazul1.Visible = True
                    Diagnostico.Disazul2.Visible = True
                    Diagnostico.Disazul3.Visible = True
                    Diagnostico.Disazul4.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.Disazul1.Visible = True
                    combateform.Disazul2.Visible = True
                    combateform.Disazul3.Visible = True
                    combateform.Disazul4.Visible = True
                    If 40 >= CUInt(Minpetos) Then
                        combateform.Maspuntoazul()
                    End If
                    combateform.Timer1.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, "Peto electronico", "Pulso peto azul")

                    ds = New DataSet
                    comm.Fill(ds)

                ElseIf InStr(rtbMonitor.Text, "A,50") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.Disazul1.Visible = True
                    Diagnostico.Disazul2.Visible = True
                    Diagnostico.Disazul3.Visible = True
                    Diagnostico.Disazul4.Visible = True
                    Diagnostico.Disazul5.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.Disazul1.Visible = True
                    combateform.Disazul2.Visible = True
                    combateform.Disazul3.Visible = True
                    combateform.Disazul4.Visible = True
                    combateform.Disazul5.Visible = True
                    If 50 >= CUInt(Minpetos) Then
                        combateform.Maspuntoazul()
                    End If
                    combateform.Timer1.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, "Peto electronico", "Pulso peto azul")
                    ds = New DataSet
                    comm.Fill(ds)

                ElseIf InStr(rtbMonitor.Text, "A,60") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.Disazul1.Visible = True
                    Diagnostico.Disazul2.Visible = True
                    Diagnostico.Disazul3.Visible = True
                    Diagnostico.Disazul4.Visible = True
                    Diagnostico.Disazul5.Visible = True
                    Diagnostico.Disazul6.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.Disazul1.Visible = True
                    combateform.Disazul2.Visible = True
                    combateform.Disazul3.Visible = True
                    combateform.Disazul4.Visible = True
                    combateform.Disazul5.Visible = True
                    combateform.Disazul6.Visible = True
                    If 60 >= CUInt(Minpetos) Then
                        combateform.Maspuntoazul()
                    End If
                    combateform.Timer1.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, "Peto electronico", "Pulso peto azul")
                    ds = New DataSet
                    comm.Fill(ds)

                ElseIf InStr(rtbMonitor.Text, "A,70") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.Disazul1.Visible = True
                    Diagnostico.Disazul2.Visible = True
                    Diagnostico.Disazul3.Visible = True
                    Diagnostico.Disazul4.Visible = True
                    Diagnostico.Disazul5.Visible = True
                    Diagnostico.Disazul6.Visible = True
                    Diagnostico.Disazul7.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.Disazul1.Visible = True
                    combateform.Disazul2.Visible = True
                    combateform.Disazul3.Visible = True
                    combateform.Disazul4.Visible = True
                    combateform.Disazul5.Visible = True
                    combateform.Disazul6.Visible = True
                    combateform.Disazul7.Visible = True
                    If 70 >= CUInt(Minpetos) Then
                        combateform.Maspuntoazul()
                    End If
                    combateform.Timer1.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, "Peto electronico", "Pulso peto azul")
                    ds = New DataSet
                    comm.Fill(ds)
                ElseIf InStr(rtbMonitor.Text, "A,80") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.Disazul1.Visible = True
                    Diagnostico.Disazul2.Visible = True
                    Diagnostico.Disazul3.Visible = True
                    Diagnostico.Disazul4.Visible = True
                    Diagnostico.Disazul5.Visible = True
                    Diagnostico.Disazul6.Visible = True
                    Diagnostico.Disazul7.Visible = True
                    Diagnostico.Disazul8.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.Disazul1.Visible = True
                    combateform.Disazul2.Visible = True
                    combateform.Disazul3.Visible = True
                    combateform.Disazul4.Visible = True
                    combateform.Disazul5.Visible = True
                    combateform.Disazul6.Visible = True
                    combateform.Disazul7.Visible = True
                    combateform.Disazul8.Visible = True
                    If 80 >= CUInt(Minpetos) Then
                        combateform.Maspuntoazul()
                    End If
                    combateform.Timer1.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, "Peto electronico", "Pulso peto azul")
                    ds = New DataSet
                    comm.Fill(ds)

                ElseIf InStr(rtbMonitor.Text, "A,90") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.Disazul1.Visible = True
                    Diagnostico.Disazul2.Visible = True
                    Diagnostico.Disazul3.Visible = True
                    Diagnostico.Disazul4.Visible = True
                    Diagnostico.Disazul5.Visible = True
                    Diagnostico.Disazul6.Visible = True
                    Diagnostico.Disazul7.Visible = True
                    Diagnostico.Disazul8.Visible = True
                    Diagnostico.Disazul9.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.Disazul1.Visible = True
                    combateform.Disazul2.Visible = True
                    combateform.Disazul3.Visible = True
                    combateform.Disazul4.Visible = True
                    combateform.Disazul5.Visible = True
                    combateform.Disazul6.Visible = True
                    combateform.Disazul7.Visible = True
                    combateform.Disazul8.Visible = True
                    combateform.Disazul9.Visible = True
                    If 90 >= CUInt(Minpetos) Then
                        combateform.Maspuntoazul()
                    End If
                    combateform.Timer1.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, "Peto electronico", "Pulso peto azul")
                    ds = New DataSet
                    comm.Fill(ds)
                ElseIf InStr(rtbMonitor.Text, "A,100") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.Disazul1.Visible = True
                    Diagnostico.Disazul2.Visible = True
                    Diagnostico.Disazul3.Visible = True
                    Diagnostico.Disazul4.Visible = True
                    Diagnostico.Disazul5.Visible = True
                    Diagnostico.Disazul6.Visible = True
                    Diagnostico.Disazul7.Visible = True
                    Diagnostico.Disazul8.Visible = True
                    Diagnostico.Disazul9.Visible = True
                    Diagnostico.Disazul10.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.Disazul1.Visible = True
                    combateform.Disazul2.Visible = True
                    combateform.Disazul3.Visible = True
                    combateform.Disazul4.Visible = True
                    combateform.Disazul5.Visible = True
                    combateform.Disazul6.Visible = True
                    combateform.Disazul7.Visible = True
                    combateform.Disazul8.Visible = True
                    combateform.Disazul9.Visible = True
                    combateform.Disazul10.Visible = True
                    If 100 >= CUInt(Minpetos) Then
                        combateform.Maspuntoazul()
                    End If
                    combateform.Timer1.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, "Peto electronico", "Pulso peto azul")
                    ds = New DataSet
                    comm.Fill(ds)
                ElseIf InStr(rtbMonitor.Text, "R,10") <> 0 And InStr(rtbMonitor.Text, "R,100") = 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.Disred1.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.Disred1.Visible = True
                    If 10 >= CUInt(Minpetos) Then
                        combateform.Maspuntorojo()
                    End If
                    combateform.Timer1.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, "Peto electronico", "Pulso peto rojo")
                    ds = New DataSet
                    comm.Fill(ds)
                ElseIf InStr(rtbMonitor.Text, "R,20") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.Disred1.Visible = True
                    Diagnostico.Disred2.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.Disred1.Visible = True
                    combateform.Disred2.Visible = True
                    If 20 >= CUInt(Minpetos) Then
                        combateform.Maspuntorojo()
                    End If
                    combateform.Timer1.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, "Peto electronico", "Pulso peto rojo")
                    ds = New DataSet
                    comm.Fill(ds)
                ElseIf InStr(rtbMonitor.Text, "R,30") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.Disred1.Visible = True
                    Diagnostico.Disred2.Visible = True
                    Diagnostico.Disred3.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.Disred1.Visible = True
                    combateform.Disred2.Visible = True
                    combateform.Disred3.Visible = True
                    If 30 >= CUInt(Minpetos) Then
                        combateform.Maspuntorojo()
                    End If
                    combateform.Timer1.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, "Peto electronico", "Pulso peto rojo")
                    ds = New DataSet
                    comm.Fill(ds)
                ElseIf InStr(rtbMonitor.Text, "R,40") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.Disred1.Visible = True
                    Diagnostico.Disred2.Visible = True
                    Diagnostico.Disred3.Visible = True
                    Diagnostico.Disred4.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.Disred1.Visible = True
                    combateform.Disred2.Visible = True
                    combateform.Disred3.Visible = True
                    combateform.Disred4.Visible = True
                    If 40 >= CUInt(Minpetos) Then
                        combateform.Maspuntorojo()
                    End If
                    combateform.Timer1.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, "Peto electronico", "Pulso peto rojo")
                    ds = New DataSet
                    comm.Fill(ds)
                ElseIf InStr(rtbMonitor.Text, "R,50") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.Disred1.Visible = True
                    Diagnostico.Disred2.Visible = True
                    Diagnostico.Disred3.Visible = True
                    Diagnostico.Disred4.Visible = True
                    Diagnostico.Disred5.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.Disred1.Visible = True
                    combateform.Disred2.Visible = True
                    combateform.Disred3.Visible = True
                    combateform.Disred4.Visible = True
                    combateform.Disred5.Visible = True
                    If 50 >= CUInt(Minpetos) Then
                        combateform.Maspuntorojo()
                    End If
                    combateform.Timer1.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, "Peto electronico", "Pulso peto rojo")
                    ds = New DataSet
                    comm.Fill(ds)
                ElseIf InStr(rtbMonitor.Text, "R,60") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.Disred1.Visible = True
                    Diagnostico.Disred2.Visible = True
                    Diagnostico.Disred3.Visible = True
                    Diagnostico.Disred4.Visible = True
                    Diagnostico.Disred5.Visible = True
                    Diagnostico.Disred6.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.Disred1.Visible = True
                    combateform.Disred2.Visible = True
                    combateform.Disred3.Visible = True
                    combateform.Disred4.Visible = True
                    combateform.Disred5.Visible = True
                    combateform.Disred6.Visible = True
                    If 60 >= CUInt(Minpetos) Then
                        combateform.Maspuntorojo()
                    End If
                    combateform.Timer1.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, "Peto electronico", "Pulso peto rojo")
                    ds = New DataSet
                    comm.Fill(ds)
                ElseIf InStr(rtbMonitor.Text, "R,70") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.Disred1.Visible = True
                    Diagnostico.Disred2.Visible = True
                    Diagnostico.Disred3.Visible = True
                    Diagnostico.Disred4.Visible = True
                    Diagnostico.Disred5.Visible = True
                    Diagnostico.Disred6.Visible = True
                    Diagnostico.Disred7.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.Disred1.Visible = True
                    combateform.Disred2.Visible = True
                    combateform.Disred3.Visible = True
                    combateform.Disred4.Visible = True
                    combateform.Disred5.Visible = True
                    combateform.Disred6.Visible = True
                    combateform.Disred7.Visible = True
                    If 70 >= CUInt(Minpetos) Then
                        combateform.Maspuntorojo()
                    End If
                    combateform.Timer1.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, "Peto electronico", "Pulso peto rojo")
                    ds = New DataSet
                    comm.Fill(ds)
                ElseIf InStr(rtbMonitor.Text, "R,80") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.Disred1.Visible = True
                    Diagnostico.Disred2.Visible = True
                    Diagnostico.Disred3.Visible = True
                    Diagnostico.Disred4.Visible = True
                    Diagnostico.Disred5.Visible = True
                    Diagnostico.Disred6.Visible = True
                    Diagnostico.Disred7.Visible = True
                    Diagnostico.Disred8.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.Disred1.Visible = True
                    combateform.Disred2.Visible = True
                    combateform.Disred3.Visible = True
                    combateform.Disred4.Visible = True
                    combateform.Disred5.Visible = True
                    combateform.Disred6.Visible = True
                    combateform.Disred7.Visible = True
                    combateform.Disred8.Visible = True
                    If 80 >= CUInt(Minpetos) Then
                        combateform.Maspuntorojo()
                    End If
                    combateform.Timer1.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, "Peto electronico", "Pulso peto rojo")
                    ds = New DataSet
                    comm.Fill(ds)
                ElseIf InStr(rtbMonitor.Text, "R,90") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.Disred1.Visible = True
                    Diagnostico.Disred2.Visible = True
                    Diagnostico.Disred3.Visible = True
                    Diagnostico.Disred4.Visible = True
                    Diagnostico.Disred5.Visible = True
                    Diagnostico.Disred6.Visible = True
                    Diagnostico.Disred7.Visible = True
                    Diagnostico.Disred8.Visible = True
                    Diagnostico.Disred9.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.Disred1.Visible = True
                    combateform.Disred2.Visible = True
                    combateform.Disred3.Visible = True
                    combateform.Disred4.Visible = True
                    combateform.Disred5.Visible = True
                    combateform.Disred6.Visible = True
                    combateform.Disred7.Visible = True
                    combateform.Disred8.Visible = True
                    combateform.Disred9.Visible = True
                    If 90 >= CUInt(Minpetos) Then
                        combateform.Maspuntorojo()
                    End If
                    combateform.Timer1.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, "Peto electronico", "Pulso peto rojo")
                    ds = New DataSet
                    comm.Fill(ds)
                ElseIf InStr(rtbMonitor.Text, "R,100") <> 0 And Estadocombate = "iniciado" Then
                    rtbMonitor.Text = ""
                    Diagnostico.Disred1.Visible = True
                    Diagnostico.Disred2.Visible = True
                    Diagnostico.Disred3.Visible = True
                    Diagnostico.Disred4.Visible = True
                    Diagnostico.Disred5.Visible = True
                    Diagnostico.Disred6.Visible = True
                    Diagnostico.Disred7.Visible = True
                    Diagnostico.Disred8.Visible = True
                    Diagnostico.Disred9.Visible = True
                    Diagnostico.Disred10.Visible = True
                    Diagnostico.Timer1.Enabled = True
                    combateform.Disred1.Visible = True
                    combateform.Disred2.Visible = True
                    combateform.Disred3.Visible = True
                    combateform.Disred4.Visible = True
                    combateform.Disred5.Visible = True
                    combateform.Disred6.Visible = True
                    combateform.Disred7.Visible = True
                    combateform.Disred8.Visible = True
                    combateform.Disred9.Visible = True
                    combateform.Disred10.Visible = True
                    If 100 >= CUInt(Minpetos) Then
                        combateform.Maspuntorojo()
                    End If

                    combateform.Timer1.Enabled = True
                    Dim conn As OleDbConnection
                    Dim comm As OleDbDataAdapter
                    Dim ds As DataSet
                    conn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                    comm = AdaptadorEjercicioArbitros(conn, "Peto electronico", "Pulso peto rojo")
                    ds = New DataSet
                    comm.Fill(ds)
                End If

            Case "DisplayStatus"
                Exit Sub

            ' This action arrives both from port events through AccessFormMarshal and directly
            ' from Form1_Load.
            Case "DisplayCurrentSettings"
                'this is just to generate a call to the User Interface via an event to display the stream. 
                'muestra en el display la cadena de parámetros del puerto está configurado
                DisplayCurrentSettings()

            Case Else

        End Select

    End Sub
    ''' <summary>
    ''' Entry point for the ComPorts and PortSettingsDialog events, which can be raised off the UI
    ''' thread. The delegate is reassigned on every call but always points to AccessForm.
    ''' </summary>
    Private Sub AccessFormMarshal(ByVal action As String, ByVal formText As String, ByVal textColor As Color)

        ' Marshal to the GUI thread if necessary.
        ' When this module started the Sub that creates the form objects ran on a thread
        ' originaing in the COM ports module. If code in this class needs to touch those objects,
        ' it must do so through the GUI thread. Touching the objects directly would risk
        ' disrupting the GUI.

        AccessFormMarshalDelegate1 = AddressOf AccessForm
        ' New Object(2) has an upper bound of 2, so it holds three elements. Their order must
        ' match AccessFormMarshalDelegate's parameters: action, text, color.
        Dim myParams() As Object = New Object(2) {action, formText, textColor}
        ' Me.Invoke is synchronous: the thread raising the port event waits until AccessForm,
        ' including any database insert, has finished on the UI thread. Invoke throws if the
        ' form's handle does not exist. The handlers are attached at the end of Form1_Load, after
        ' Me.Show has made the form visible.
        Me.Invoke(AccessFormMarshalDelegate1, myParams)
    End Sub
    Private Sub DisplayCurrentSettings()
        ' Display in the StatusStrip the current selected port and its settings.
        ' DisplayCurrentSettings()
        ' Parameters: None
        ' Returns: Nothing

        Dim Status As String = ""
        ' When a port exists, cmbHandshaking must have a selected item, because ToString on
        ' Nothing throws. The port and bit-rate items are joined with &, so a missing selection
        ' just shows as empty. Status stays "" when SelectedPort is Nothing. "N 8 1" is fixed
        ' text, not read from the port.
        If ComPorts.comPortExists Then
            ' The user port exists. Display the current settings.
            If Not UserPort1.SelectedPort Is Nothing Then
                If (UserPort1.SelectedPort.IsOpen) Then
                    Status = "OPEN"
                Else
                    Status = "CLOSED"
                End If
            End If
            ' Show the currently selected port and its current settings.
            ' Any Handshaking options other than None will be displayed as Hardware.
            UpdateStatusLabel(MyPortSettingsDialog.cmbPort.SelectedItem & "   " & MyPortSettingsDialog.cmbBitRate.SelectedItem & "   N 8 1   Handshake: " & MyPortSettingsDialog.cmbHandshaking.SelectedItem.ToString & "   " & Status)
        Else
            ' Erase the Status Label.
            UpdateStatusLabel("")
        End If

    End Sub
    Private Sub DisplayException(ByVal moduleName As String, ByVal ex As Exception)

        ' Display the exception in monitor as data originating from the application rather than from the COM port..
        ' The Message Property of the exception class contains the description of the error.
        ' The TargetSite.Name property contains the procedure name in which the exception occurred.
        ' For example: DisplayException("Text1_Change", ex)

        Dim ErrorMessage As String = "Exception: " & ex.Message & " Module: " & moduleName & ". Method: " & ex.TargetSite.Name & "."

    End Sub 
    ''' <summary>
    ''' Must run before text is checked against the limit: until then maximumTextBoxLength is 0, and
    ''' ProcessTextboxInput would trim on every call.
    ''' </summary>
    Private Sub InitializeDisplayElements()
        ' The amount of memory used by .NET for a form and the associated controls grows as their methods repaint 
        ' them in response to incoming serial port data. .NET is designed with this 'feature' in order to improve 
        ' performance. Unfortunately, this quickly consumes all of a computer's resources in Windows 2000 and XP whenever 
        ' a richtextbox receives ongoing data. 
        ' The solution is to periodically limit the amount of text within the textbox. 
        ' First, the TextLength property is tested to see if it has exceeded a predetermined arbitrary number. If it has, 
        ' the contents of the textbox is copied to a temporary richtextbox. Half of the contents of the temporary richtextbox are then discarded, and the 
        ' remainder are copied back to the original textbox. The cleanup function also includes a call to localgc.collect, which invokes .NET's garbage collection routine.
        ' InitializeDisplayElements()
        ' Parameters: None
        ' Returns: Nothing
        maximumTextBoxLength = 10000
        ' Set text transmit font color to Red.
        rtbMonitor.SelectionColor = colorTransmit
    End Sub

    Private Sub ProcessTextboxInput()
        ' When data is entered into the textbox that emulates a terminal, Ascii-encoded bytes
        ' are sent out the COM port and displayed on the screen.
        ' The Keydown/KeyPress event is used instead of the textbox's text_changed event or keypress 
        ' event because it is triggered only by actual keystrokes and not by programmatic changes 
        ' to the textbox contents.
        ' ProcessTextBoxInput()
        ' Parameters: None
        ' Returns: nothing

        ' Trim the textbox text if it is getting too long.
        If rtbMonitor.TextLength > maximumTextBoxLength Then
            ' Trimming starts once the text passes the 10000 characters set in
            ' InitializeDisplayElements. userInputIndex is read afterwards, so it points at the
            ' end of the text that remains.
            TrimTextBoxContents()
        End If

        ' Set the index to the last position in the textbox. The stream will be displayed
        ' starting with this index as the text is added. The index will have to be recomputed
        ' after new text is added,
        userInputIndex = rtbMonitor.Text.Length

    End Sub

    Private Sub SavePreferences()
        ' The SavePortParameters method in the PortSettings module are executed
        ' after every change so that the settings are always preserved. Just the
        ' open port on startup option must be saved here.
        If MyPortSettingsDialog.cmbPort.SelectedIndex > -1 Then
            SaveSetting(ComPorts.RegistryApp, ComPorts.RegistrySection, "OpenComPortOnStartup", CStr(MyPortSettingsDialog.chkOpenComPortOnStartup.Checked))
        End If
    End Sub

    ''' <summary>
    ''' Needs UserPort1 and MyPortSettingsDialog already created. It ends with
    ''' UserPort1.ParameterChanged False on both paths.
    ''' </summary>
    Private Sub SetInitialPortParameters()
        ' Setting the initial default parameters into memory is handled 
        ' in the ComPort class module, so the port is not opened here. The statement is 
        ' conditional on a comm port having been found.
        If ComPorts.comPortExists Then 
            UsePreferencesToSelectParameters()
            MyPortSettingsDialog.SavePortParameters()
        Else
            ' With no port found, the one-second poll starts. tmrLookForPortChanges_Tick stops it
            ' once a port appears.
            tmrLookForPortChanges.Start()
        End If
        ' Initialize ParameterChanged as False. The reason for doing this is so that a subsequent attempt to close/reopen an already-open port with the same parameters
        ' won't be erroneously suppressed. Until the user takes some action that actually changes a parameter, it is necessary to reset ParameterChanged here.
        UserPort1.ParameterChanged = False
    End Sub

    Private Sub SetPortParameters(ByVal userPort As String, ByVal userBitRate As Integer, ByVal userHandshake As Handshake)
        ' The port settings Dialog Form (which is a separate instance) has just closed. 
        ' This form contains a User Parameters collection in which the details of the current port are maintained. 
        ' If the user changed the port parameter from within the Settings Dialog Form, its respective change has already 
        ' been made to the module-level SerialPort Object in the Port Settings Dialog Form. 
        ' However, this setting doesn't automatically update the values in the MySerialPortSettings collection within the System.IO.Ports.SerialPort Object. 
        ' This is just part of what is done here: 
        ' 
        ' 1. If none of the parameters changed (because either the Cancel button was clicked or the OK button was clicked, but nothing changed),
        ' close the Dialog. The Dialog Form itself doesn't expose the DialogResult values; this is done via the Getter/Setter methods.
        Try
            ' The port exists. Change the settings.

            ' If any parameter was changed, save it to the registry.
            If ComPorts.comPortExists Then
                ' This is the dialog's own change flag; UserPort1.ParameterChanged is set from it
                ' below. When no port exists, neither flag is touched and nothing is saved.
                If MyPortSettingsDialog.ParameterChanged() Then
                    ' First check whether the port exists and can be opened. If not, throw an exception.
                    ' Second, the port exists and can be opened.
                    If String.Compare(MyPortSettingsDialog.oldPortName, userPort, True) <> 0 Then
                        ' SerialPort.PortName cannot be changed while the port is open (that
                        ' throws InvalidOperationException), so the old port object is kept in
                        ' PreviousPort and the port is closed before renaming. The compare ignores
                        ' case, so "com3" and "COM3" count as the same port and nothing is closed.
                        UserPort1.PreviousPort = UserPort1.SelectedPort
                        UserPort1.CloseComPort(UserPort1.SelectedPort)
                        UserPort1.SelectedPort.PortName = userPort
                        UserPort1.PortChanged = True
                    End If
                    ' The bit rate and handshake are written to the port object whether or not the
                    ' name changed.
                    UserPort1.SelectedPort.BaudRate = userBitRate
                    UserPort1.SelectedPort.Handshake = userHandshake
                    MyPortSettingsDialog.SavePortParameters()
                    UserPort1.ParameterChanged = True
                Else
                    UserPort1.ParameterChanged = False
                End If
            End If
        Catch ioEx As InvalidOperationException

            ' Every failure path leaves UserPort1.ParameterChanged True, the same state as a
            ' successful change.
            UserPort1.ParameterChanged = True
            DisplayException(ModuleName, ioEx)

            'This exception occurs when the PortName does not exist
        Catch accessEx As UnauthorizedAccessException

            UserPort1.ParameterChanged = True
            DisplayException(ModuleName, accessEx)
            ' Only this failure also closes the port; the other two catches leave it as it was.
            UserPort1.CloseComPort(UserPort1.SelectedPort)
            'This exception occurs when the port is already open.


        Catch argEx As IO.IOException
            ' The following are possible and have been encountered when some other type of serial device
            ' (such as a USB port) is selected. 
            UserPort1.ParameterChanged = True
            DisplayException(ModuleName, argEx)
            Exit Try
        End Try

    End Sub

    Private Sub TrimTextBoxContents()
        ' TrimTextBoxContents()
        ' Parameters: None.
        Dim workingRichTextBox As New RichTextBox
        Dim centerPoint As Integer = maximumTextBoxLength \ 2

        ' First copy the selection to the working textbox.
        workingRichTextBox.Rtf = rtbMonitor.SelectedRtf
        rtbMonitor.Clear()
        rtbMonitor.Rtf = workingRichTextBox.Rtf

        ' Cleanup
        workingRichTextBox = Nothing

        ' Put the cursor back to its last place.
        rtbMonitor.SelectionStart = rtbMonitor.TextLength
    End Sub

''' <summary>
''' Must run on the UI thread. StatusStrip1.Update repaints the invalidated area at once instead of
''' waiting for the message loop.
''' </summary>
Private Sub UpdateStatusLabel(ByVal status As String)
        ' The received methods raise an event when incoming non-serial port data is received.
        ' That event updates the User Interface through a marshalling function that calls this method.
        ' The purpose of this method is to update the status label 
        ' The ToolStripStatusLabel does not get repainted automatically in response to having its text property changed. 
        ' This is easy to see if a file is being received. As a result, the repainting is forced using the toolstripstatusLabel
        ' Parameters: Status message string
        ' Returns: nothing

        ToolStripStatusLabel1.Text = status

        ' Repaint the status strip so the updated status message will appear immediately.
        StatusStrip1.Update()
    End Sub

    Private Sub UsePreferencesToSelectParameters()
        ' Restore the port parameters and update the objects.
        ' UsePreferencesToSelectParameters()
        ' Parameters: None
        ' Returns: Nothing

        ' Select the parameters as they were saved in SavePortParameters.
        MyPortSettingsDialog.SelectComPort(UserPort1.SavedPortName)
        MyPortSettingsDialog.SelectBitRate(UserPort1.SavedBitRate)
        ' The saved bit rate and handshake go to both the dialog and the live port. The saved port
        ' name goes only to the dialog, and Form1_Load later copies it to SelectedPort through the
        ' dialog's selected index.
        UserPort1.SelectedPort.BaudRate = UserPort1.SavedBitRate
        MyPortSettingsDialog.SelectHandshaking(UserPort1.SavedHandshake)
        ' The open-on-startup checkbox is restored here, and Form1_Load reads it right after
        ' SetInitialPortParameters returns.
        UserPort1.SelectedPort.Handshake = UserPort1.SavedHandshake

        ' Restore the Open Port on Startup field.
        MyPortSettingsDialog.chkOpenComPortOnStartup.Checked = savedOpenPortOnStartup

    End Sub
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Initialize the Main form and find any available com ports.
        ' The first options settings found are selected. Note that they are not opened here.

        i = 0
        ' Showing the form here makes it visible before the port setup below runs; Load continues
        ' afterwards.
        Me.Show()

        ' Initialize the Port module.
        ' The module will determine if any ports exist and if so, will set the comPort object to the 
        ' first port found and place the parameters into memory.
        UserPort1 = New ComPorts
        MyPortSettingsDialog = New PortSettingsDialog


        ' The timer is used to check if ports are present. When a change is detected, the interface is updated.
        ' Set to check every second.
        tmrLookForPortChanges.Interval = 1000

        ' Initially turn it off.
        tmrLookForPortChanges.Stop()

        ' Initialize display elements to empty.
        InitializeDisplayElements()
        ' Set the initial port parameters. SetInitialPortParameters checks for presence of a port.
        savedOpenPortOnStartup = CBool(GetSetting(ComPorts.RegistryApp, ComPorts.RegistrySection, "OpenComPortOnStartup", "False"))
        SetInitialPortParameters()

        ' Open the port automatically if the "Open Port On Startup" option is chosen.
        ' This section is executed only at application startup.
        If ComPorts.comPortExists Then
            ' The port name is taken from the dialog's selected index, so SetInitialPortParameters
            ' must already have selected a port; an index of -1 would throw.
            ' UsePreferencesToSelectParameters sets the saved name only in the dialog, so this
            ' line is where SelectedPort actually receives it.
            UserPort1.SelectedPort.PortName = ComPorts.myPortNames(MyPortSettingsDialog.cmbPort.SelectedIndex)

            ' Load already runs on the UI thread, so AccessForm and DisplayCurrentSettings are
            ' called directly instead of through AccessFormMarshal.
            If MyPortSettingsDialog.chkOpenComPortOnStartup.Checked Then
                'call the openport function. It will return True if successful. The PortOpen Property
                'will be set within the function.
                UserPort1.PortOpen = UserPort1.OpenComPort()

                'display the current port parameters
                AccessForm("DisplayCurrentSettings", "", Color.Black)

                ' If the port is opened or closed from the File menu, the port names are displayed
                ' on the status strip and the CurrentSettings are shown on the RichTextBox and
                ' in the Port Settings dialog.
                ' The port was successfully opened. Update the status strip to reflect the port's settings and its new status.
                AccessForm("DisplayStatus", "", Color.Black)
            Else
                DisplayCurrentSettings()
            End If
        End If
        ' These are shared events. They are attached once here and never removed, so every raise
        ' from ComPorts or PortSettingsDialog reaches this form for the rest of the process. They
        ' are attached after the startup open above, so anything raised during that open is not
        ' routed to AccessForm.
        AddHandler ComPorts.UserInterfaceData, AddressOf AccessFormMarshal
        AddHandler PortSettingsDialog.UserInterfaceData, AddressOf AccessFormMarshal
        ' SetPortParameters is called with the port name, bit rate and handshake passed by the
        ' dialog's port-settings event.
        AddHandler PortSettingsDialog.UserInterfacePortSettings, AddressOf SetPortParameters

    End Sub

    ''' <summary>
    ''' This is the last handler of this form that runs before End, so every exit step that must
    ''' happen belongs here.
    ''' </summary>
    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Since this form is the main Form owner for the DataTerminal class, it must handle the 
        ' close operation in the Formclosing event if the port must be closed.
        '
        ' Warn the user if the port is open and a received file save is occurring. Such a save may not be complete.

        ' close the port if not already closed. Note that the closeport procedure raises an event 
        ' (to display the close) that automatically stops the receiving timer and ends any file save. 
        ' If the port is closed by the user within the Chat form, the Chat Form must notify this form that 
        ' the chatting is complete.
        UserPort1.CloseComPort(UserPort1.SelectedPort)
        UserPort1.CloseComPort(UserPort1.SelectedPort)
        SavePreferences()

    End Sub
    Private Sub rtbMonitor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Each time the user enters something into the Terminal RichTextBox, send it out the COM port.
        ProcessTextboxInput()
    End Sub
    Private Sub tmrLookForPortChanges_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrLookForPortChanges.Tick
        ' Following is the routine that executes when the look-for-new port tick event occurs.
        ' If ports are plugged in during operation, they will be detected and shown in the source CheckedListBox.

        ' Turn off the timer so the CheckPort routine can create a new port object if the port didn't exist before.
        ' Otherwise, the port search could in theory run in parallel with itself.
        ComPorts.FindComPorts()
        'The value of ComPortExists is set within the FindComPorts method.
        If ComPorts.comPortExists Then
            ' Polling ends as soon as any port exists. In this form only SetInitialPortParameters
            ' starts it again.
            tmrLookForPortChanges.Stop()

            '  Display any available ports on the form status strip.
            MyPortSettingsDialog.DisplayComPorts()

            ' Set the comPortObject to be the same as the first available port.
            ' Restore the port selection and parameter settings.
            MyPortSettingsDialog.SelectComPort(UserPort1.SavedPortName)
            ' The saved values are restored in the dialog before SetPortParameters runs. At the
            ' end of this handler ParameterChanged is forced True, whatever SetPortParameters left
            ' it as.
            MyPortSettingsDialog.SelectBitRate(UserPort1.SavedBitRate)
            MyPortSettingsDialog.SelectHandshaking(UserPort1.SavedHandshake)

            ' Save the parameters because a change in one or more of them is being reported.
            SetPortParameters(UserPort1.SavedPortName, UserPort1.SavedBitRate, UserPort1.SavedHandshake)

            ' This updates the displayed current settings on the default display for a new port.
            DisplayCurrentSettings()

            ' Port setting parameters changed.
            UserPort1.ParameterChanged = True
        Else
            ' No change. Do nothing; just exit the timertick.
        End If

    End Sub

    ''' <summary>
    ''' One-shot: the tick clears the monitor and disables the timer, so it must be enabled again
    ''' for the next clear. Text cleared here is lost even if it held a code that AccessForm had not
    ''' yet acted on.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        rtbMonitor.Text = ""
        Timer1.Enabled = False

    End Sub


    Private Sub btnPort_MouseMove1(ByVal sender As Object, ByVal e As MouseEventArgs) Handles btnPort.MouseMove
        Mensaje_txt.Text = "PUERTO DE COMUNICACION"

    End Sub

    Private Sub Resultados_btn_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Resultados_btn.MouseMove
        Mensaje_txt.Text = "VER RESULTADOS DE COMBATES PASADOS"
    End Sub

    

    Private Sub Configurarjueces_btn_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Configurarjueces_btn.Click
        cargarjueces.Show()
        ' The menu is hidden rather than closed, because closing it runs End and exits the
        ' application. The results and parameters buttons follow the same rule.
        Me.Hide()

    End Sub

    Private Sub Parametros_btn_MouseMove1(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Parametros_btn.MouseMove
        Mensaje_txt.Text = "CONFIGURACIONES DEL SISTEMA"

    End Sub

    Private Sub btnPort_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPort.Click

      

        ' find the current ports
        ComPorts.FindComPorts()

        ' show the available ports
        MyPortSettingsDialog.DisplayComPorts()

        ' Set the comPort programmatically.
        MyPortSettingsDialog.SelectComPort(UserPort1.SelectedPort.PortName)

        ' Restore other parameters and set the selected port to be the same as displayed.
        MyPortSettingsDialog.SelectBitRate(UserPort1.SelectedPort.BaudRate)
        ' The dialog opens with the live port's current values, not the saved ones, so
        ' SelectedPort must not be Nothing here. ParameterChanged is cleared before ShowDialog,
        ' which blocks until the dialog closes. Any accepted change arrives through
        ' UserInterfacePortSettings into SetPortParameters.
        MyPortSettingsDialog.SelectHandshaking(UserPort1.SelectedPort.Handshake)

        ' flag the port parameters as unchanged in case the User simply cancels
        UserPort1.ParameterChanged = False
        ' Show the Port Settings dialog.
        MyPortSettingsDialog.ShowDialog()

    End Sub
    ''' <summary>
    ''' Declared as returning System.Action but returns Nothing; callers use it only to open the
    ''' port. The result of OpenComPort is not kept, so this method does not report whether the open
    ''' worked.
    ''' </summary>
    Public Function Conectar() As System.Action
        UserPort1.OpenComPort()

    End Function

    ''' <summary>
    ''' Returns Nothing like Conectar; it only closes SelectedPort.
    ''' </summary>
    Public Function Desconectar() As System.Action
        UserPort1.CloseComPort(UserPort1.SelectedPort)

    End Function

    Private Sub Resultados_btn_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Resultados_btn.Click
        verresultados.Show()
        Me.Hide()
    End Sub

    Private Sub Configurarjueces_btn_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Configurarjueces_btn.MouseMove
        Mensaje_txt.Text = "CONFIGURAR JUECES"
    End Sub

    Private Sub Parametros_btn_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Parametros_btn.Click
        parametrosform.Show()
        ' Setting Visible to False hides the form the same way Hide does, keeping it alive.
        Me.Visible = False
    End Sub

    Private Sub Diagnosticos_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Diagnosticos_btn.Click
        ' The port is opened and Estadocombate set so signals are processed while Diagnostico is
        ' shown, and the menu stays visible. Every branch in AccessForm also updates combateform,
        ' so that form changes during diagnostics as well.
        Conectar()
        Estadocombate = "iniciado"
        Diagnostico.Show()


    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)

        Mensaje_txt.Text = ""
    End Sub

    Private Sub Diagnosticos_btn_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Diagnosticos_btn.MouseMove
        Mensaje_txt.Text = "DIAGNOSTICO DE PULSADORES"
    End Sub

    Private Sub Combate_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combate_btn.Click
        ' The port is opened before combateform is shown. Estadocombate is not set here, so
        ' signals are acted on only once it holds "iniciado".
        Conectar()
        combateform.Show()
        Me.Visible = False
        ' bits_var, Ejex_var and Ejey_var are set before Cambia_reso.Cambiar_reso is called: 32
        ' bits at 1024 by 768.
        bits_var = 32
        Ejex_var = 1024
        Ejey_var = 768
        Cambia_reso.Cambiar_reso()

    End Sub

    Private Sub Combate_btn_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Combate_btn.MouseMove
        Mensaje_txt.Text = "SOLRAFEN PLUS - MARCADOR DE PUNTOS"
    End Sub

    Private Sub menuform_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.HelpButtonClicked
        ' Opens the help file named in HelpProvider1.HelpNamespace. e.Cancel stays False, so the
        ' form still enters its help-cursor mode afterwards. The form's help button appears only
        ' because MaximizeBox and MinimizeBox are both False.
        System.Windows.Forms.Help.ShowHelp(Me, HelpProvider1.HelpNamespace)
    End Sub

    ''' <summary>
    ''' Must keep the same parameter list as AccessForm and the same order as the array built in
    ''' AccessFormMarshal: action, text, color.
    ''' </summary>
    Private Delegate Sub AccessFormMarshalDelegate(ByVal action As String, ByVal textToAdd As String, ByVal textColor As Color)

End Class
