' Runs the scoring side of a red-versus-blue bout form. It covers fault counters that also call
' the other side's point routines, manual and computed wins, flashing panels, medical and
' one-minute waiting countdowns, round and clock adjustment, and saving the bout and its events.
' Most actions set the shared Eventoejecuto and Competidorevento fields and then call
' Grabar_detalle, which writes them to a local OleDb database along with the current clock and
' round label. When Coneccionvar is "si", nothing is written locally and the Registro_red calls
' are made instead. The fault and win handlers act only while Estado is "Iniciado", and Ganarojo
' or Ganaazul set it to "Detenido", which stops them from acting.
Imports System.Data.OleDb
Partial Public Class combateform

    ''' <summary>
    ''' Removes one blue fault, then calls Menospuntorojo and re-checks the result with
    ''' Determinarwin. The event row is written before the counter drops. At zero faults the handler
    ''' does nothing, so the count stays at 0 or above.
    ''' </summary>
    Private Sub Menosunafaltaazul_txt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menosunafaltaazul_txt.Click

        If (Estado = "Iniciado") Then


            If (Faltaazulvar > 0) Then
                Eventoejecuto = "- Camchon"
                Competidorevento = "Azul"
                Grabar_detalle()
                Faltaazulvar = Faltaazulvar - 1
                Faltasazul.Text = "" + CStr(Faltaazulvar)

                Menospuntorojo()


                Determinarwin()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds a red fault. Outside the Estamosenoro case, each fault also calls Maspuntoazul, flashes
    ''' the red panel and refreshes red's score label.
    ''' </summary>
    Private Sub Masunafaltarojo_txt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Masunafaltarojo_txt.Click
        If (Estado = "Iniciado") Then


            Faltarojovar = (Faltarojovar + 1)
            Faltasrojo.Text = "" + CStr(Faltarojovar)
            ' When Estamosenoro is "si", this fault is counted but only clears the flag: no point,
            ' flash, event row or ten-fault check happens, and the next fault takes the normal
            ' path.
            If (Estamosenoro = "si") Then
                Estamosenoro = ""
            Else
                Maspuntoazul()

                Puntorojoefecto.Enabled = True
                ' Red's score is shown with two characters from 0 to 9 and as is otherwise: 7
                ' becomes "07", 12 stays "12", and -2 stays "-2" without a leading zero.
                If (Punto_rojo < 10) Then
                    If (Punto_rojo < 0) Then
                        Rojopunto_lbl.Text = "" + CStr(Punto_rojo)
                    Else

                        Rojopunto_lbl.Text = "0" + CStr(Punto_rojo)
                    End If
                Else
                    Rojopunto_lbl.Text = "" + CStr(Punto_rojo)
                End If

                ' Determinarwin runs before this fault's row is written, so if it declares a
                ' winner, the "Ganador" row is stored ahead of the fault row.
                Determinarwin()
                Eventoejecuto = "Camchon"
                Competidorevento = "Rojo"
                Grabar_detalle()


                ' Reaching ten faults, for example going from 9 to 10, hands the bout to blue
                ' through Ganaazul, after this fault's row has been written.
                If (Faltarojovar >= 10) Then
                    Ganaazul()

                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Red counterpart of the blue fault removal, except that the "Menos Camchon" row is written
    ''' after the decrement, not before. Then Menospuntoazul and Determinarwin run. At zero faults
    ''' nothing changes.
    ''' </summary>
    Private Sub Menosunafaltarojo_txt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menosunafaltarojo_txt.Click
        If (Estado = "Iniciado") Then


            If (Faltarojovar > 0) Then
                Faltarojovar = Faltarojovar - 1
                Faltasrojo.Text = "" + CStr(Faltarojovar)

                Eventoejecuto = "Menos Camchon"
                Competidorevento = "Rojo"
                Grabar_detalle()

                Menospuntoazul()
                Determinarwin()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Once a win has set Estado to "Detenido", these clicks are ignored until Estado returns to
    ''' "Iniciado".
    ''' </summary>
    Private Sub Winrojo_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Winrojo_btn.Click
        If (Estado = "Iniciado") Then
            Ganarojo()

        End If
    End Sub

    Private Sub Winazul_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Winazul_btn.Click
        If (Estado = "Iniciado") Then
            Ganaazul()

        End If
    End Sub

    ''' <summary>
    ''' Ends the bout for red. It starts the blinking timer, stops the combat and rest timers, and
    ''' sets Estado to "Detenido" so the Estado-gated handlers stop acting. When connected, it
    ''' closes the round and reports the winner through Registro_red. Grabar_detalle then writes the
    ''' "Ganador"/"Rojo" row only when not connected.
    ''' </summary>
    Public Function Ganarojo() As Action
        rojowinstimer.Enabled = True
        Tiempocombate.Enabled = False
        timedescanso.Enabled = False
        Estado = "Detenido"
        Eventoejecuto = "Ganador"
        Competidorevento = "Rojo"
        If (Coneccionvar = "si") Then
            Registro_red.finround()
            Registro_red.Ganarojored()
        End If
        Grabar_detalle()

    End Function

    ''' <summary>
    ''' Blue counterpart of Ganarojo, with the same order of steps, the blue blink timer and the
    ''' blue network call.
    ''' </summary>
    Public Function Ganaazul() As Action
        azulwinstimer.Enabled = True
        Tiempocombate.Enabled = False
        timedescanso.Enabled = False
        Estado = "Detenido"
        Eventoejecuto = "Ganador"
        Competidorevento = "Azul"
        If (Coneccionvar = "si") Then
            Registro_red.finround()
            Registro_red.Ganaazulred()
        End If

        Grabar_detalle()

    End Function

    ''' <summary>
    ''' Blinks the red panel by swapping red and white on every tick of the win timer. It also
    ''' disables Tiempomedico_btn and Adelantar_btn on each tick, so enabling them elsewhere lasts
    ''' only until the next tick.
    ''' </summary>
    Private Sub rojowinstimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rojowinstimer.Tick
        If (efectoredpanel.BackColor = Color.Red) Then
            efectoredpanel.BackColor = Color.White
        Else
            efectoredpanel.BackColor = Color.Red

        End If
        Tiempomedico_btn.Enabled = False
        Adelantar_btn.Enabled = False
    End Sub

    ''' <summary>
    ''' Blue version of the red win blink, with the same white alternation and the same button lock.
    ''' </summary>
    Private Sub azulwinstimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles azulwinstimer.Tick
        If (efectobluepanel.BackColor = Color.Blue) Then
            efectobluepanel.BackColor = Color.White
        Else
            efectobluepanel.BackColor = Color.Blue

        End If
        Tiempomedico_btn.Enabled = False
        Adelantar_btn.Enabled = False
    End Sub

    ''' <summary>
    ''' Short flash after a red point. The panel toggles on six ticks, then the seventh tick stops
    ''' the timer and resets the counter for the next flash. Six toggles leave the panel at its
    ''' starting colour (red, white, … ending red) unless another timer changes it in the meantime.
    ''' </summary>
    Private Sub Puntorojoefecto_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Puntorojoefecto.Tick
        If (Contadorefectosrojo < 6) Then
            Contadorefectosrojo = Contadorefectosrojo + 1
            If (efectoredpanel.BackColor = Color.Red) Then
                efectoredpanel.BackColor = Color.White
            Else
                efectoredpanel.BackColor = Color.Red

            End If
        Else
            Puntorojoefecto.Enabled = False
            Contadorefectosrojo = 0

        End If


    End Sub

    ''' <summary>
    ''' Blue copy of the point flash. Its own counter lets it run alongside the red one.
    ''' </summary>
    Private Sub Puntoazulefecto_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Puntoazulefecto.Tick
        If (Contadorefectosazul < 6) Then
            Contadorefectosazul = Contadorefectosazul + 1
            If (efectobluepanel.BackColor = Color.Blue) Then
                efectobluepanel.BackColor = Color.White
            Else
                efectobluepanel.BackColor = Color.Blue

            End If
        Else
            Puntoazulefecto.Enabled = False
            Contadorefectosazul = 0

        End If
    End Sub
    ''' <summary>
    ''' Sends a round update to the network when connected, then decides the bout only if
    ''' Determinarwinsinpara is "si". Each deciding branch clears that flag, so one arming gives at
    ''' most one decision. When the flag is not set, the call only does the network update, so
    ''' handlers can call it after every score change.
    ''' </summary>
    Public Function Determinarwin() As Action

        If (Coneccionvar = "si") Then
            Registro_red.actualizaround()
        End If
        ' A tie opens definicionform. Roundadicional_btn appears only when Numeroround is not
        ' greater than Nrounds: with Nrounds 3, a Numeroround of 3 shows it and 4 hides it.
        If (Determinarwinsinpara = "si" And Punto_rojo = Punto_azul) Then

            definicionform.Visible = True
            If (Nrounds < Numeroround) Then

                Roundadicional_btn.Visible = False
            Else
                Roundadicional_btn.Visible = True

            End If

            Determinarwinsinpara = ""
        Else


            ' Red ahead, for example 5 to 3, runs Ganarojo. When connected, finround is called
            ' here again after the call inside Ganarojo.
            If (Determinarwinsinpara = "si" And Punto_rojo > Punto_azul) Then

                Call Ganarojo()
                If (Coneccionvar = "si") Then
                    Registro_red.finround()

                End If
                ' With Preinfantilesvas set to "si", Ganaazul runs straight after Ganarojo. Both
                ' blink timers end up running and, when not connected, a blue "Ganador" row
                ' follows the red one.
                If (Preinfantilesvas = "si") Then
                    Call Ganaazul()
                End If

                Determinarwinsinpara = ""

            Else

                ' Blue ahead mirrors the red case, including the extra finround and the
                ' Preinfantilesvas call to the opposite win.
                If (Determinarwinsinpara = "si" And Punto_rojo < Punto_azul) Then
                    Call Ganaazul()

                    If (Coneccionvar = "si") Then
                        Registro_red.finround()

                    End If
                    If (Preinfantilesvas = "si") Then
                        Call Ganarojo()
                    End If
                    Determinarwinsinpara = ""


                End If

            End If
        End If
    End Function

    ''' <summary>
    ''' Starts medical time only when the button reads "Tiempo medico" and the combat clock is
    ''' running. The counter restarts at 0, the combat clock pauses and Iniciar_btn is locked. Any
    ''' other click, including one made while the combat clock is stopped, takes the resume branch
    ''' and turns the combat clock on.
    ''' </summary>
    Private Sub Tiempomedico_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tiempomedico_btn.Click
        If (Tiempomedico_btn.Text = "Tiempo medico" And Tiempocombate.Enabled = True) Then
            Tiempomedicovar = 0
            Tiempomedico.Enabled = True
            Tiempocombate.Enabled = False
            Tiempomedico_btn.Text = "Reanudar"
            Eventoejecuto = "Tiempo espera"
            Competidorevento = "Rojo - Azul"
            Grabar_detalle()
            Iniciar_btn.Enabled = False
        Else

            ' Resuming hides Panel2, sets Adelantar_btn back to "Ajustar tiempo" and stops the
            ' medical countdown before restarting the combat clock.
            Panel2.Visible = False
            Adelantar_btn.Text = "Ajustar tiempo"
            Iniciar_btn.Enabled = True
            Tiempomedicovar = 0
            Tiempomedico.Enabled = False
            Tiempocombate.Enabled = True
            Tiempomedico_btn.Text = "Tiempo medico"
            Eventoejecuto = "Reanudar tiempo medico"
            Competidorevento = "Rojo - Azul"
            Grabar_detalle()
            Iniciar_btn.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Counts medical seconds up to 60 in descansolabel, padded to two digits: 9 shows "09" and 10
    ''' shows "10". The tick after the counter reaches 60 stops the timer and asks whether to
    ''' resume.
    ''' </summary>
    Private Sub Tiempomedico_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tiempomedico.Tick
        If (Tiempomedicovar < 60) Then
            Tiempomedicovar = Tiempomedicovar + 1

            If (Tiempomedicovar < 10) Then
                descansolabel.Text = "0" + CStr(Tiempomedicovar)

            Else
                descansolabel.Text = "" + CStr(Tiempomedicovar)

            End If

        Else
            Tiempomedico.Enabled = False
            ' Yes restarts the combat clock and sets Estado back to "Iniciado". No leaves both
            ' timers off and the button still reading "Reanudar", so its next click takes the
            ' resume branch. Neither answer writes an event row.
            If (MsgBox("Se acabo el tiempo medico, ¿quiere reanudar?", MsgBoxStyle.YesNo, "Tiempo medico") = MsgBoxResult.Yes) Then
                Tiempomedicovar = 0
                Tiempomedico.Enabled = False
                Tiempocombate.Enabled = True
                Estado = "Iniciado"
                Tiempomedico_btn.Text = "Tiempo medico"


            End If
        End If

    End Sub

    ''' <summary>
    ''' Same two-digit count as the medical timer, sharing descansolabel; at 60 it shows Panel5 and
    ''' stops. The counter is not reset here: the resume branch of Tiempoespera_btn sets it back to
    ''' 0, and the next start depends on that.
    ''' </summary>
    Private Sub Tiempoespera_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tiempoespera.Tick
        If (Tiempoesperavar < 60) Then
            Tiempoesperavar = Tiempoesperavar + 1
            If (Tiempoesperavar < 10) Then
                descansolabel.Text = "0" + CStr(Tiempoesperavar)

            Else
                descansolabel.Text = "" + CStr(Tiempoesperavar)

            End If
        Else
            Panel5.Visible = True
            Tiempoespera.Enabled = False

        End If


    End Sub

    ''' <summary>
    ''' Switches on the button caption. Starting also disables Tiempomedico_btn. Resuming hides
    ''' Panel5 and clears the counter and label, but leaves Tiempomedico_btn disabled until
    ''' something such as Habilitadescanso enables it.
    ''' </summary>
    Private Sub Tiempoespera_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tiempoespera_btn.Click
        If (Tiempoespera_btn.Text = "1 Minuto espera") Then

            Tiempoespera_btn.Text = "Reanudar"
            Tiempoespera.Enabled = True
            Tiempomedico_btn.Enabled = False
            Eventoejecuto = "Tiempo espera"
            Competidorevento = "Rojo - Azul"
            Grabar_detalle()
        Else
            Panel5.Visible = False

            Tiempoespera_btn.Text = "1 Minuto espera"
            Tiempoespera.Enabled = False
            Tiempoesperavar = 0
            descansolabel.Text = "00"


            Eventoejecuto = "Reanuda tiempo espera"
            Competidorevento = "Rojo - Azul"
            Grabar_detalle()

        End If
    End Sub

    ''' <summary>
    ''' Locks the scoring, win, tie, timing, adjust and restart controls and sets
    ''' Imposiblehacerpunto to "si".
    ''' </summary>
    Public Function Desabilitadescanso() As Action

        Winrojo_btn.Enabled = False
        Masunafaltarojo_txt.Enabled = False
        Masrojo_btn.Enabled = False
        Menosunafaltarojo_txt.Enabled = False
        Menosrojo_btn.Enabled = False
        ' Tiempoespera_btn is disabled here, but Habilitadescanso does not enable it again.
        Tiempoespera_btn.Enabled = False
        Empate_btn.Enabled = False
        Tiempomedico_btn.Enabled = False
        Masazul_btn.Enabled = False
        Menosazul_btn.Enabled = False
        Masunafaltaazul_txt.Enabled = False
        Menosunafaltaazul_txt.Enabled = False
        Winazul_btn.Enabled = False
        Imposiblehacerpunto = "si"
        Adelantar_btn.Enabled = False
        Reiniciarcombate_btn.Enabled = False
    End Function
    ''' <summary>
    ''' Enables again each control that Desabilitadescanso locks, except Tiempoespera_btn, and
    ''' clears Imposiblehacerpunto. Keep both lists in step when adding a control.
    ''' </summary>
    Public Function Habilitadescanso() As Action

        Winrojo_btn.Enabled = True
        Masunafaltarojo_txt.Enabled = True
        Masrojo_btn.Enabled = True
        Menosunafaltarojo_txt.Enabled = True
        Menosrojo_btn.Enabled = True
        Empate_btn.Enabled = True
        Tiempomedico_btn.Enabled = True
        Masazul_btn.Enabled = True
        Menosazul_btn.Enabled = True
        Masunafaltaazul_txt.Enabled = True
        Menosunafaltaazul_txt.Enabled = True
        Winazul_btn.Enabled = True
        Imposiblehacerpunto = ""
        Adelantar_btn.Enabled = True
        Reiniciarcombate_btn.Enabled = True

    End Function

    ''' <summary>
    ''' Clears the bout header fields to empty strings, which Grabar_combate stores as is.
    ''' Codigocombate and ncanchas_var are left unchanged.
    ''' </summary>
    Public Function Reestablecertxts() As Action

        numCombate_var = ""
        Fecha_var = ""
        Hora_var = ""
        Cronometrista = ""
        Juez1_var = ""
        Juez2_var = ""
        Juez3_var = ""
        Juez4_var = ""
        Juezcentral_var = ""

    End Function

    ''' <summary>
    ''' Inserts one combate row from the header fields, only when not connected. The insert runs as
    ''' the adapter's SelectCommand: Fill executes it, opens and closes the connection itself, and
    ''' leaves ds without rows.
    ''' </summary>
    Public Function Grabar_combate() As Action


        If (Coneccionvar <> "si") Then
            Dim Conexion As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
            Dim adaptador As New OleDbDataAdapter("insert into combate (num_combate,codigo,fecha,horainicio,cronometrista,juez1,juez2,juez3,juez4,juezcentro,cancha) values (?,?,?,?,?,?,?,?,?,?,?) ", Conexion)
            ' OleDb binds ? placeholders by position, not by name, so these AddWithValue calls
            ' must stay in the same order as the column list. If(x, "") turns a Nothing field into
            ' an empty string.
            adaptador.SelectCommand.Parameters.AddWithValue("num_combate", If(numCombate_var, ""))
            adaptador.SelectCommand.Parameters.AddWithValue("codigo", If(Codigocombate, ""))
            adaptador.SelectCommand.Parameters.AddWithValue("fecha", If(Fecha_var, ""))
            adaptador.SelectCommand.Parameters.AddWithValue("horainicio", If(Hora_var, ""))
            adaptador.SelectCommand.Parameters.AddWithValue("cronometrista", If(Cronometrista, ""))
            adaptador.SelectCommand.Parameters.AddWithValue("juez1", If(Juez1_var, ""))
            adaptador.SelectCommand.Parameters.AddWithValue("juez2", If(Juez2_var, ""))
            adaptador.SelectCommand.Parameters.AddWithValue("juez3", If(Juez3_var, ""))
            adaptador.SelectCommand.Parameters.AddWithValue("juez4", If(Juez4_var, ""))
            adaptador.SelectCommand.Parameters.AddWithValue("juezcentro", If(Juezcentral_var, ""))
            adaptador.SelectCommand.Parameters.AddWithValue("cancha", If(ncanchas_var, ""))
            Dim ds As New DataSet()
            adaptador.Fill(ds)

        End If
    End Function
    ''' <summary>
    ''' Writes one detalle_combate row from the shared Eventoejecuto and Competidorevento, so
    ''' callers must set both first. The time and round come from the Tiempocombatetotal and
    ''' Round_lbl captions at the moment of the call, for example "Ganador", "Rojo", the clock text
    ''' and "R2".
    ''' </summary>
    Public Function Grabar_detalle() As Action
        If (Coneccionvar <> "si") Then

            Dim Conexion As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
            Dim adaptador As New OleDbDataAdapter("insert into detalle_combate (codigo,accion,competidor,tiempo,round) values (?,?,?,?,?) ", Conexion)
            adaptador.SelectCommand.Parameters.AddWithValue("codigo", If(Codigocombate, ""))
            adaptador.SelectCommand.Parameters.AddWithValue("accion", If(Eventoejecuto, ""))
            adaptador.SelectCommand.Parameters.AddWithValue("competidor", If(Competidorevento, ""))
            adaptador.SelectCommand.Parameters.AddWithValue("tiempo", If(Tiempocombatetotal.Text, ""))
            adaptador.SelectCommand.Parameters.AddWithValue("round", If(Round_lbl.Text, ""))
            Dim ds As New DataSet()
            adaptador.Fill(ds)
        End If
    End Function

    ''' <summary>
    ''' Fills Crono_txt with the whole jueces table and shows its Nombre column. The five Cargarjuez
    ''' methods below repeat this for their own box, each with a fresh query, and none of them loads
    ''' anything when connected.
    ''' </summary>
    Public Function Cargarjuezcronometrista() As Action
        If (Coneccionvar <> "si") Then
            Dim Conexion As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
            Dim adaptador As New OleDbDataAdapter("SELECT * FROM jueces", Conexion)
            Dim ds As New DataSet()
            adaptador.Fill(ds)
            Crono_txt.DataSource = ds.Tables(0)
            Crono_txt.DisplayMember = "Nombre"

        End If
    End Function
    Public Function Cargarjuez1() As Action
        If (Coneccionvar <> "si") Then
            Dim Conexion As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
            Dim adaptador As New OleDbDataAdapter("SELECT * FROM jueces", Conexion)
            Dim ds As New DataSet()
            adaptador.Fill(ds)
            Juez1_txt.DataSource = ds.Tables(0)
            Juez1_txt.DisplayMember = "Nombre"

        End If
    End Function
    Public Function Cargarjuez2() As Action

        If (Coneccionvar <> "si") Then
            Dim Conexion As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
            Dim adaptador As New OleDbDataAdapter("SELECT * FROM jueces", Conexion)
            Dim ds As New DataSet()
            adaptador.Fill(ds)
            Juez2_txt.DataSource = ds.Tables(0)
            Juez2_txt.DisplayMember = "Nombre"

        End If
    End Function

    Public Function Cargarjuez3() As Action

        If (Coneccionvar <> "si") Then
            Dim Conexion As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
            Dim adaptador As New OleDbDataAdapter("SELECT * FROM jueces", Conexion)
            Dim ds As New DataSet()
            adaptador.Fill(ds)
            Juez3_txt.DataSource = ds.Tables(0)
            Juez3_txt.DisplayMember = "Nombre"

        End If
    End Function


    Public Function Cargarjuez4() As Action

        If (Coneccionvar <> "si") Then
            Dim Conexion As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
            Dim adaptador As New OleDbDataAdapter("SELECT * FROM jueces", Conexion)
            Dim ds As New DataSet()
            adaptador.Fill(ds)
            Juez4_txt.DataSource = ds.Tables(0)
            Juez4_txt.DisplayMember = "Nombre"

        End If
    End Function
    Public Function Cargarjuezcentral() As Action

        If (Coneccionvar <> "si") Then
            Dim Conexion As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
            Dim adaptador As New OleDbDataAdapter("SELECT * FROM jueces", Conexion)
            Dim ds As New DataSet()
            adaptador.Fill(ds)
            Juezcentral_txt.DataSource = ds.Tables(0)
            Juezcentral_txt.DisplayMember = "Nombre"

        End If
    End Function

    ''' <summary>
    ''' Raises the local round while it is below Nrounds, compared as numbers through Val. With
    ''' Nrounds 3, round 2 becomes 3 and Round_lbl reads "R3", the text Grabar_detalle stores. At
    ''' Nrounds the click does nothing.
    ''' </summary>
    Private Sub Up_round_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Up_round.Click
        If ((Val(Roundolocal) < Val(Nrounds))) Then

            Roundolocal = Roundolocal + 1

            Label11.Text = "" + CStr(Roundolocal)
            Round_lbl.Text = "R" + CStr(Roundolocal)

        End If
    End Sub

    ''' <summary>
    ''' Adds a minute only while ai plus 60 stays strictly below Val(Duracion_rounds). With "120",
    ''' ai 50 becomes 110, while ai 60 is refused because 120 is not below 120. Label12 is rewritten
    ''' as m:ss only while minutes are below 10.
    ''' </summary>
    Private Sub Up_unidadmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Up_unidadmin.Click

        If ((ai + 60) < Val(Duracion_rounds)) Then
            ai = ai + 60
            Minutoscombate = Minutoscombate + 1
            If (Minutoscombate < 10) Then


                If (Segundoscombate < 10) Then

                    Label12.Text = "" + CStr(Minutoscombate) + ":0" + CStr(Segundoscombate)

                Else
                    Label12.Text = "" + CStr(Minutoscombate) + ":" + CStr(Segundoscombate)

                End If

            End If
        Else
            MsgBox("No puede agregar 1 minuto mas de combate ya que este tiene configuracion de " + CStr(Val(Duracion_rounds)) + " segundos", MsgBoxStyle.Critical, "Segundos adicionales")
        End If

    End Sub

    ''' <summary>
    ''' Adds ten seconds only if the seconds are below 50: 45 becomes 55, but 50 or more is ignored
    ''' with no message. The Duracion_rounds bound works as for the minute button.
    ''' </summary>
    Private Sub Up_decenaseg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Up_decenaseg.Click
        If ((ai + 10) < Val(Duracion_rounds)) Then


            If (Segundoscombate < 50) Then

                ai = ai + 10
                Segundoscombate = Segundoscombate + 10
                If (Minutoscombate < 10) Then

                    If (Segundoscombate < 10) Then

                        Label12.Text = "" + CStr(Minutoscombate) + ":0" + CStr(Segundoscombate)

                    Else
                        Label12.Text = "" + CStr(Minutoscombate) + ":" + CStr(Segundoscombate)

                    End If

                End If
            End If
        Else
            MsgBox("No puede agregar 10 segundo mas de combate ya que este tiene configuracion de " + CStr(Val(Duracion_rounds)) + " segundos", MsgBoxStyle.Critical, "Segundos adicionales")
        End If

    End Sub
    ''' <summary>
    ''' Uses the same Duracion_rounds bound with a step of one.
    ''' </summary>
    Private Sub Up_unidadseg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Up_unidadseg.Click
        If ((ai + 1) < Val(Duracion_rounds)) Then

            If (Segundoscombate < 59) Then

                ai = ai + 1
                Segundoscombate = Segundoscombate + 1
                If (Minutoscombate < 10) Then

                    If (Segundoscombate < 10) Then

                        Label12.Text = "" + CStr(Minutoscombate) + ":0" + CStr(Segundoscombate)

                    Else
                        Label12.Text = "" + CStr(Minutoscombate) + ":" + CStr(Segundoscombate)

                    End If

                End If
            Else
                ' At 59 seconds the step rolls into the minute: 1:59 becomes 2:00, while ai still
                ' rises by exactly one.
                ai = ai + 1
                Minutoscombate = Minutoscombate + 1
                Segundoscombate = 0
                If (Minutoscombate < 10) Then

                    If (Segundoscombate < 10) Then

                        Label12.Text = "" + CStr(Minutoscombate) + ":0" + CStr(Segundoscombate)

                    Else
                        Label12.Text = "" + CStr(Minutoscombate) + ":" + CStr(Segundoscombate)

                    End If

                End If

            End If
        Else
            MsgBox("No puede agregar 1 segundo mas de combate ya que este tiene configuracion de " + CStr(Val(Duracion_rounds)) + " segundos", MsgBoxStyle.Critical, "Segundos adicionales")
        End If

    End Sub

    Private Sub Down_unidadmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Down_unidadmin.Click
        ' The guard checks only that ai stays at or above zero.
        If (((ai - 60) >= 0) And (Minutoscombate >= 0)) Then
            ' Only the minutes change and the seconds keep their value, so 2:30 becomes 1:30.
            Minutoscombate = Minutoscombate - 1
            ai = ai - 60
            If (Minutoscombate < 10) Then

                If (Segundoscombate < 10) Then

                    Label12.Text = "" + CStr(Minutoscombate) + ":0" + CStr(Segundoscombate)

                Else
                    Label12.Text = "" + CStr(Minutoscombate) + ":" + CStr(Segundoscombate)

                End If

            End If
        Else
            MsgBox("No puede descontar 1 segundo por que seria menor a 0")
        End If
    End Sub
    Private Sub Down_decenaseg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Down_decenaseg.Click
        If (((ai - 10) >= 0) And (Minutoscombate >= 0)) Then
            Segundoscombate = Segundoscombate - 10
            ai = ai - 10
            ' Borrows a minute when the seconds go negative: 1:05 gives -5, which becomes 55 with
            ' the minute down to 0, shown as 0:55.
            If (Segundoscombate < 0) Then
                Segundoscombate = Segundoscombate + 60
                Minutoscombate = Minutoscombate - 1
            End If
            If (Minutoscombate < 10) Then

                If (Segundoscombate < 10) Then

                    Label12.Text = "" + CStr(Minutoscombate) + ":0" + CStr(Segundoscombate)

                Else
                    Label12.Text = "" + CStr(Minutoscombate) + ":" + CStr(Segundoscombate)

                End If

            End If

        Else
            MsgBox("No puede descontar 1 segundo por que seria menor a 0")
        End If
    End Sub
    Private Sub Down_unidadseg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Down_unidadseg.Click
        If (((ai - 1) >= 0) And (Minutoscombate >= 0)) Then
            Segundoscombate = Segundoscombate - 1
            ai = ai - 1
            ' Borrow case for one second: 2:00 becomes 1:59.
            If (Segundoscombate < 0) Then
                Segundoscombate = Segundoscombate + 60
                Minutoscombate = Minutoscombate - 1
            End If
            If (Minutoscombate < 10) Then

                If (Segundoscombate < 10) Then

                    Label12.Text = "" + CStr(Minutoscombate) + ":0" + CStr(Segundoscombate)

                Else
                    Label12.Text = "" + CStr(Minutoscombate) + ":" + CStr(Segundoscombate)

                End If

            End If

        Else
            MsgBox("No puede descontar 1 segundo por que seria menor a 0")
        End If
    End Sub

    Private Sub COMBATE_txt_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles COMBATE_txt.KeyPress
        ' Enter prepares the bout and moves focus to the start button. The header
        ' shows numCombate_var as it stands after Preparar.
        If e.KeyChar = ControlChars.Cr Then
            Preparar()
            Iniciar_btn.Focus()
            Numcom_lbl.Text = "COMBATE N° " + numCombate_var
            Numcom_lbl.Visible = True
            ' Enables Reiniciarcombate_btn once a bout is prepared. Desabilitadescanso and
            ' Habilitadescanso also switch this button.
            Reiniciarcombate_btn.Enabled = True


        End If
    End Sub
End Class
