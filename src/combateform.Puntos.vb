' Keeps score, clock and rounds for a bout between a red and a blue competitor, driven by button
' clicks and form timers. The point methods change Punto_rojo or Punto_azul only while Estado is
' "Iniciado" and Imposiblehacerpunto isn't "si". After a change they log through Grabar_detalle,
' most insert an ejercicio_arbitros row, and each redraws a two-digit label and then calls
' Determinarwin. The judge-agreement methods compare the sum of four per-judge counters with
' Coincidencia and award 1, 2 or 3 points, while a timer per target clears the counters if
' agreement comes too late. Tiempocombate runs the round clock and hands over to timedescanso for
' the rest period, and Iniciar_btn steps the bout through its states using its own text.
Partial Public Class combateform

    ''' <summary>
    ''' The blue plus and minus buttons call the same methods that judge agreement uses, so a manual
    ''' point passes the same guards and logging.
    ''' </summary>
    Private Sub Masazul_btn_Click(sender As Object, e As EventArgs) Handles Masazul_btn.Click
        Maspuntoazul()
    End Sub

    Private Sub Menosazul_btn_Click(sender As Object, e As EventArgs) Handles Menosazul_btn.Click
        Menospuntoazul()
    End Sub


    ''' <summary>
    ''' Adds one point to red. Eventoejecuto and Competidorevento are set just before
    ''' Grabar_detalle, and any later event overwrites the same pair, so they must be set before the
    ''' call. Puntopetorojo and the blue foul handler also call this method.
    ''' </summary>
    Function Maspuntorojo() As Action

        If Imposiblehacerpunto <> "si" Then
            If Estado = "Iniciado" Then
                Punto_rojo = Punto_rojo + 1
                Puntorojoefecto.Enabled = True
                Eventoejecuto = "Punto"
                Competidorevento = "Rojo"
                Grabar_detalle()

                Dim adaptador As OleDb.OleDbDataAdapter
                Dim conexion As OleDb.OleDbConnection
                Dim dts As DataSet
                ' The connection is never opened by hand. Fill opens a closed connection itself
                ' and closes it again afterwards.
                conexion = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                ' Fill runs the SelectCommand, which here is an INSERT, so each call writes one
                ' row and dts stays empty. OleDb binds parameters by position, so the
                ' AddWithValue calls must stay in the order of the ? placeholders. Shared values
                ' that are Nothing are sent as "".
                adaptador = New OleDb.OleDbDataAdapter("insert into ejercicio_arbitros (codigo,fecha,hora,accion,tiempocombate,round,juez) values (?,?,?,'Punto rojo',?,?,?) ", conexion)
                adaptador.SelectCommand.Parameters.AddWithValue("codigo", If(Codigocombate, ""))
                adaptador.SelectCommand.Parameters.AddWithValue("fecha", If(Fecha_var, ""))
                adaptador.SelectCommand.Parameters.AddWithValue("hora", If(Hora_var, ""))
                adaptador.SelectCommand.Parameters.AddWithValue("tiempocombate", Tiempocombatetotal.Text)
                adaptador.SelectCommand.Parameters.AddWithValue("round", Round_lbl.Text)
                adaptador.SelectCommand.Parameters.AddWithValue("juez", If(Juezcentral_var, ""))
                dts = New DataSet
                adaptador.Fill(dts)

                ' Pads the score to two digits, so 7 shows as "07" and 12 as "12". The label is
                ' only redrawn inside the Iniciado branch.
                If Punto_rojo < 10 Then
                    Rojopunto_lbl.Text = "0" & Punto_rojo
                Else

                    Rojopunto_lbl.Text = "" & Punto_rojo
                End If
            End If
            ' Determinarwin sits outside the Estado check. It runs even when no point was added,
            ' as long as scoring isn't blocked.
            Determinarwin()

        End If
    End Function


    ''' <summary>
    ''' Works like Maspuntorojo but adds two points and writes the action 'Doble punto rojo'.
    ''' Puntopetorojo_secundario reaches it.
    ''' </summary>
    Function Maspuntorojodoble() As Action
        If Imposiblehacerpunto <> "si" Then
            If Estado = "Iniciado" Then
                Punto_rojo = Punto_rojo + 2
                Puntorojoefecto.Enabled = True
                Eventoejecuto = "Punto doble"
                Competidorevento = "Rojo"
                Grabar_detalle()


                Dim adaptador As OleDb.OleDbDataAdapter
                Dim conexion As OleDb.OleDbConnection
                Dim dts As DataSet
                conexion = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                adaptador = New OleDb.OleDbDataAdapter("insert into ejercicio_arbitros (codigo,fecha,hora,accion,tiempocombate,round,juez) values (?,?,?,'Doble punto rojo',?,?,?) ", conexion)
                adaptador.SelectCommand.Parameters.AddWithValue("codigo", If(Codigocombate, ""))
                adaptador.SelectCommand.Parameters.AddWithValue("fecha", If(Fecha_var, ""))
                adaptador.SelectCommand.Parameters.AddWithValue("hora", If(Hora_var, ""))
                adaptador.SelectCommand.Parameters.AddWithValue("tiempocombate", Tiempocombatetotal.Text)
                adaptador.SelectCommand.Parameters.AddWithValue("round", Round_lbl.Text)
                adaptador.SelectCommand.Parameters.AddWithValue("juez", If(Juezcentral_var, ""))
                dts = New DataSet
                adaptador.Fill(dts)

                If Punto_rojo < 10 Then
                    Rojopunto_lbl.Text = "0" & Punto_rojo
                Else

                    Rojopunto_lbl.Text = "" & Punto_rojo
                End If
            End If
            Determinarwin()
        End If
    End Function
    ''' <summary>
    ''' Adds three points to red. Puntocascorojo reaches it once head agreement is met.
    ''' </summary>
    Function Maspuntorojotriple() As Action
        If Imposiblehacerpunto <> "si" Then
            If Estado = "Iniciado" Then
                Punto_rojo = Punto_rojo + 3
                Puntorojoefecto.Enabled = True
                Eventoejecuto = "Punto triple"
                Competidorevento = "Rojo"
                Grabar_detalle()


                Dim adaptador As OleDb.OleDbDataAdapter
                Dim conexion As OleDb.OleDbConnection
                Dim dts As DataSet
                conexion = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                ' This insert names six columns and has no juez, so it takes only five
                ' placeholders and five AddWithValue calls. If a column is added, the placeholder
                ' and parameter must be added in matching positions.
                adaptador = New OleDb.OleDbDataAdapter("insert into ejercicio_arbitros (codigo,fecha,hora,accion,tiempocombate,round) values (?,?,?,'Triple punto rojo',?,?) ", conexion)
                adaptador.SelectCommand.Parameters.AddWithValue("codigo", If(Codigocombate, ""))
                adaptador.SelectCommand.Parameters.AddWithValue("fecha", If(Fecha_var, ""))
                adaptador.SelectCommand.Parameters.AddWithValue("hora", If(Hora_var, ""))
                adaptador.SelectCommand.Parameters.AddWithValue("tiempocombate", Tiempocombatetotal.Text)
                adaptador.SelectCommand.Parameters.AddWithValue("round", Round_lbl.Text)
                dts = New DataSet
                adaptador.Fill(dts)

                If Punto_rojo < 10 Then
                    Rojopunto_lbl.Text = "0" & Punto_rojo
                Else

                    Rojopunto_lbl.Text = "" & Punto_rojo
                End If
            End If
            Determinarwin()
        End If
    End Function
    ''' <summary>
    ''' Removes one red point. The Punto_rojo &gt; 0 guard keeps the score from going below zero
    ''' here, so at 0 nothing changes, but Determinarwin still runs. No ejercicio_arbitros row is
    ''' written for a removal, only the Grabar_detalle entry.
    ''' </summary>
    Function Menospuntorojo() As Action
        If Imposiblehacerpunto <> "si" Then
            If Estado = "Iniciado" And Punto_rojo > 0 Then
                Punto_rojo = Punto_rojo - 1
                Puntorojoefecto.Enabled = True
                Eventoejecuto = "- Punto"
                Competidorevento = "Rojo"
                Grabar_detalle()

                If Punto_rojo < 10 Then
                    Rojopunto_lbl.Text = "0" & Punto_rojo
                Else

                    Rojopunto_lbl.Text = "" & Punto_rojo
                End If
            End If
            Determinarwin()
        End If
    End Function


    ''' <summary>
    ''' The blue counterpart of Maspuntorojo. Its insert has no juez column, like the other blue
    ''' point methods.
    ''' </summary>
    Function Maspuntoazul() As Action
        If Imposiblehacerpunto <> "si" Then
            If Estado = "Iniciado" Then
                Punto_azul = Punto_azul + 1
                Puntoazulefecto.Enabled = True
                Eventoejecuto = "Punto"
                Competidorevento = "Azul"
                Grabar_detalle()

                Dim adaptador As OleDb.OleDbDataAdapter
                Dim conexion As OleDb.OleDbConnection
                Dim dts As DataSet
                conexion = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                adaptador = New OleDb.OleDbDataAdapter("insert into ejercicio_arbitros (codigo,fecha,hora,accion,tiempocombate,round) values (?,?,?,'Punto azul',?,?) ", conexion)
                adaptador.SelectCommand.Parameters.AddWithValue("codigo", If(Codigocombate, ""))
                adaptador.SelectCommand.Parameters.AddWithValue("fecha", If(Fecha_var, ""))
                adaptador.SelectCommand.Parameters.AddWithValue("hora", If(Hora_var, ""))
                adaptador.SelectCommand.Parameters.AddWithValue("tiempocombate", Tiempocombatetotal.Text)
                adaptador.SelectCommand.Parameters.AddWithValue("round", Round_lbl.Text)
                dts = New DataSet
                adaptador.Fill(dts)


                If Punto_azul < 10 Then
                    Azulpunto_lbl.Text = "0" & Punto_azul
                Else

                    Azulpunto_lbl.Text = "" & Punto_azul
                End If
            End If
            Determinarwin()
        End If
    End Function
    ''' <summary>
    ''' Adds two points to blue. Puntopetoazul_secundario reaches it.
    ''' </summary>
    Function Maspuntoazuldoble() As Action
        If Imposiblehacerpunto <> "si" Then
            If Estado = "Iniciado" Then
                Punto_azul = Punto_azul + 2
                Puntoazulefecto.Enabled = True
                Eventoejecuto = "Punto doble"
                Competidorevento = "Azul"
                Grabar_detalle()

                Dim adaptador As OleDb.OleDbDataAdapter
                Dim conexion As OleDb.OleDbConnection
                Dim dts As DataSet
                conexion = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                adaptador = New OleDb.OleDbDataAdapter("insert into ejercicio_arbitros (codigo,fecha,hora,accion,tiempocombate,round) values (?,?,?,'Doble punto azul',?,?) ", conexion)
                adaptador.SelectCommand.Parameters.AddWithValue("codigo", If(Codigocombate, ""))
                adaptador.SelectCommand.Parameters.AddWithValue("fecha", If(Fecha_var, ""))
                adaptador.SelectCommand.Parameters.AddWithValue("hora", If(Hora_var, ""))
                adaptador.SelectCommand.Parameters.AddWithValue("tiempocombate", Tiempocombatetotal.Text)
                adaptador.SelectCommand.Parameters.AddWithValue("round", Round_lbl.Text)
                dts = New DataSet
                adaptador.Fill(dts)


                If Punto_azul < 10 Then
                    Azulpunto_lbl.Text = "0" & Punto_azul
                Else

                    Azulpunto_lbl.Text = "" & Punto_azul
                End If
            End If
            Determinarwin()
        End If
    End Function
    ''' <summary>
    ''' Adds three points to blue. Puntocascoazul reaches it.
    ''' </summary>
    Function Maspuntoazultriple() As Action
        If Imposiblehacerpunto <> "si" Then
            If Estado = "Iniciado" Then
                Punto_azul = Punto_azul + 3
                Puntoazulefecto.Enabled = True
                Eventoejecuto = "Punto triple"
                Competidorevento = "Azul"
                Grabar_detalle()

                Dim adaptador As OleDb.OleDbDataAdapter
                Dim conexion As OleDb.OleDbConnection
                Dim dts As DataSet
                conexion = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
                adaptador = New OleDb.OleDbDataAdapter("insert into ejercicio_arbitros (codigo,fecha,hora,accion,tiempocombate,round) values (?,?,?,'Triple punto azul',?,?) ", conexion)
                adaptador.SelectCommand.Parameters.AddWithValue("codigo", If(Codigocombate, ""))
                adaptador.SelectCommand.Parameters.AddWithValue("fecha", If(Fecha_var, ""))
                adaptador.SelectCommand.Parameters.AddWithValue("hora", If(Hora_var, ""))
                adaptador.SelectCommand.Parameters.AddWithValue("tiempocombate", Tiempocombatetotal.Text)
                adaptador.SelectCommand.Parameters.AddWithValue("round", Round_lbl.Text)
                dts = New DataSet
                adaptador.Fill(dts)


                If Punto_azul < 10 Then
                    Azulpunto_lbl.Text = "0" & Punto_azul
                Else

                    Azulpunto_lbl.Text = "" & Punto_azul
                End If
            End If
            Determinarwin()
        End If
    End Function
    ''' <summary>
    ''' Removes one blue point, with the same zero floor as Menospuntorojo and likewise no database
    ''' row.
    ''' </summary>
    Function Menospuntoazul() As Action
        If Imposiblehacerpunto <> "si" Then
            If Estado = "Iniciado" And Punto_azul > 0 Then
                Punto_azul = Punto_azul - 1
                Puntoazulefecto.Enabled = True
                Eventoejecuto = "- Punto"
                Competidorevento = "Azul"
                Grabar_detalle()

                If Punto_azul < 10 Then
                    Azulpunto_lbl.Text = "0" & Punto_azul
                Else

                    Azulpunto_lbl.Text = "" & Punto_azul
                End If
            End If
            Determinarwin()
        End If
    End Function

    ''' <summary>
    ''' Runs once per timer interval while a round is live. Segundothiempo counts the seconds of the
    ''' current round against Duracion_rounds. Segundoscombate and Minutoscombate only build the
    ''' mm:ss display. Val turns the text settings into numbers, and text that isn't numeric becomes
    ''' 0.
    ''' </summary>
    Private Sub Tiempocombate_Tick(sender As Object, e As EventArgs) Handles Tiempocombate.Tick
        If Roundolocal <= Val(Numeroround) Then
            descansolabel.Text = "00"
            contadordescanso = 0
            ' The comparison is strict. With Duracion_rounds "120", ticks take Segundothiempo from
            ' 0 up to 120, and the 121st tick ends the round.
            If Val(Duracion_rounds) > (Segundothiempo) Then
                Segundothiempo = Segundothiempo + 1
                Iniciar_btn.Enabled = True
                Segundoscombate = Segundoscombate + 1
                Tiempomedico_btn.Enabled = True
                ' Seconds roll over at 60. Going past 00:59 sets seconds to 0 and adds a minute,
                ' so the display reads 01:00.
                If Segundoscombate = 60 Then
                    Segundoscombate = 0
                    Minutoscombate = Minutoscombate + 1
                End If
                ' Minutes and seconds are padded separately. Minute 1 and second 5 give "01:05",
                ' and minute 12 and second 30 give "12:30".
                If Segundoscombate < 10 Then
                    If Minutoscombate < 10 Then
                        Tiempocombatetotal.Text = "0" & Minutoscombate & ":" & "0" & Segundoscombate
                    Else
                        Tiempocombatetotal.Text = Minutoscombate & ":" & "0" & Segundoscombate
                    End If

                Else
                    If Minutoscombate < 10 Then
                        Tiempocombatetotal.Text = "0" & Minutoscombate & ":" & Segundoscombate
                    Else
                        Tiempocombatetotal.Text = Minutoscombate & ":" & Segundoscombate
                    End If
                End If
            Else
                ' The round number moves on before it is compared with Nrounds. With Nrounds "3",
                ' the end of round 3 makes Roundolocal 4, which takes the final branch.
                Roundolocal = Roundolocal + 1

                Tiempocombate.Enabled = False
                If Roundolocal <= Val(Nrounds) Then
                    timedescanso.Enabled = True

                Else
                    ' Determinarwinsinpara and Estado are set before Determinarwin runs, so it
                    ' sees a bout that ended on time. The Estado change also stops any further
                    ' scoring.
                    Determinarwinsinpara = "si"
                    Estado = "Detenido"
                    Determinarwin()


                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each tick counts one rest second up to Segundosdescanso, keeps the start and medical buttons
    ''' disabled and calls Desabilitadescanso. Once the count reaches the setting, the rest ends and
    ''' the operator is asked whether to go on.
    ''' </summary>
    Private Sub timedescanso_Tick(sender As Object, e As EventArgs) Handles timedescanso.Tick
        If Val(Segundosdescanso) > contadordescanso Then
            contadordescanso = contadordescanso + 1
            Iniciar_btn.Enabled = False
            Tiempomedico_btn.Enabled = False
            If contadordescanso < 10 Then
                descansolabel.Text = "0" & contadordescanso

            Else
                descansolabel.Text = "" & contadordescanso
            End If
            Desabilitadescanso()
        Else
            ' Segundothiempo is reset here rather than in Tiempocombate_Tick, so the next round
            ' counts its duration from zero.
            Segundothiempo = 0
            timedescanso.Enabled = False
            Iniciar_btn.Enabled = True
            ' The network is told the round ended only when Coneccionvar is "si".
            If Coneccionvar = "si" Then
                Registro_red.finround()
            End If
            ' Yes restarts the clock at once. No leaves the clock stopped with the button showing
            ' REANUDAR, and that branch of Iniciar_btn_Click does the same restart later.
            ' Roundolocal was already increased, so the label shows the new round.
            If MsgBox("¿Desea continuar con el combate?", MsgBoxStyle.YesNo, "Combate") = MsgBoxResult.Yes Then
                Tiempocombate.Enabled = True
                Round_lbl.Text = "R" & Roundolocal
                Habilitadescanso()

            Else
                Iniciar_btn.Text = "REANUDAR"
                Iniciar_btn.BackColor = Color.Lime
            End If
        End If
        ' This runs on every rest tick, the last one included. The clock therefore reads 00:00
        ' throughout the rest, and the next round's display starts from zero.
        Tiempocombatetotal.Text = "00:00"
        Minutoscombate = 0
        Segundoscombate = 0
    End Sub

    ''' <summary>
    ''' Awards three points to blue when the four head counters add up to exactly Val(Coincidencia).
    ''' With Coincidencia "3" and counters 1, 1, 0 and 1, the sum is 3, so the window timer stops,
    ''' the counters clear and Maspuntoazultriple runs. A sum below or above the threshold awards
    ''' nothing. The counters are cleared before the award, so the same agreement can't score twice.
    ''' </summary>
    Function Puntocascoazul() As Action
        If Cascoazul1 + Cascoazul2 + Cascoazul3 + Cascoazul4 = Val(Coincidencia) Then
            cascoazultimer.Enabled = False
            Cascoazul1 = 0
            Cascoazul2 = 0
            Cascoazul3 = 0
            Cascoazul4 = 0
            Maspuntoazultriple()

        End If

    End Function
    ''' <summary>
    ''' The red head counterpart. Agreement gives red three points through Maspuntorojotriple.
    ''' </summary>
    Function Puntocascorojo() As Action
        If Cascorojo1 + Cascorojo2 + Cascorojo3 + Cascorojo4 = Val(Coincidencia) Then
            cascorojotimer.Enabled = False
            Cascorojo1 = 0
            Cascorojo2 = 0
            Cascorojo3 = 0
            Cascorojo4 = 0
            Maspuntorojotriple()
        End If

    End Function
    ''' <summary>
    ''' Chest agreement for red gives one point through Maspuntorojo, using the same exact-sum rule
    ''' as the head check.
    ''' </summary>
    Function Puntopetorojo() As Action
        If Petorojo1 + Petorojo2 + Petorojo3 + Petorojo4 = Val(Coincidencia) Then
            petorojotimer.Enabled = False
            Petorojo1 = 0
            Petorojo2 = 0
            Petorojo3 = 0
            Petorojo4 = 0
            Maspuntorojo()

        End If

    End Function
    ''' <summary>
    ''' Chest agreement for blue gives one point through Maspuntoazul.
    ''' </summary>
    Function Puntopetoazul() As Action
        If Petoazul1 + Petoazul2 + Petoazul3 + Petoazul4 = Val(Coincidencia) Then
            petoazultimer.Enabled = False
            Petoazul1 = 0
            Petoazul2 = 0
            Petoazul3 = 0
            Petoazul4 = 0
            Maspuntoazul()

        End If

    End Function

    ''' <summary>
    ''' Uses the same red chest counters and timer as Puntopetorojo but awards two points. Whichever
    ''' of the two runs first on a met threshold clears the counters, so the other one then finds
    ''' nothing to award.
    ''' </summary>
    Function Puntopetorojo_secundario() As Action
        If Petorojo1 + Petorojo2 + Petorojo3 + Petorojo4 = Val(Coincidencia) Then
            petorojotimer.Enabled = False
            Petorojo1 = 0
            Petorojo2 = 0
            Petorojo3 = 0
            Petorojo4 = 0
            Maspuntorojodoble()
        End If

    End Function
    ''' <summary>
    ''' The blue version of the two-point chest check. It shares counters with Puntopetoazul.
    ''' </summary>
    Function Puntopetoazul_secundario() As Action
        If Petoazul1 + Petoazul2 + Petoazul3 + Petoazul4 = Val(Coincidencia) Then
            petoazultimer.Enabled = False
            Petoazul1 = 0
            Petoazul2 = 0
            Petoazul3 = 0
            Petoazul4 = 0
            Maspuntoazuldoble()

        End If

    End Function

    ''' <summary>
    ''' When the agreement window expires, judge marks that never reached Coincidencia are dropped.
    ''' The timer disables itself, so it fires once each time something enables it.
    ''' </summary>
    Private Sub cascoazultimer_Tick(sender As Object, e As EventArgs) Handles cascoazultimer.Tick
        Cascoazul1 = 0
        Cascoazul2 = 0
        Cascoazul3 = 0
        Cascoazul4 = 0
        cascoazultimer.Enabled = False
    End Sub

    ''' <summary>
    ''' Expires the red head window in the same way.
    ''' </summary>
    Private Sub cascorojotimer_Tick(sender As Object, e As EventArgs) Handles cascorojotimer.Tick
        Cascorojo1 = 0
        Cascorojo2 = 0
        Cascorojo3 = 0
        Cascorojo4 = 0
        cascorojotimer.Enabled = False
    End Sub

    ''' <summary>
    ''' Expires the blue chest window. Both the one-point and the two-point blue chest checks lose
    ''' their pending counts here.
    ''' </summary>
    Private Sub petoazultimer_Tick(sender As Object, e As EventArgs) Handles petoazultimer.Tick
        Petoazul1 = 0
        Petoazul2 = 0
        Petoazul3 = 0
        Petoazul4 = 0
        petoazultimer.Enabled = False
    End Sub

    ''' <summary>
    ''' Expires the red chest window and clears the counters shared by both red chest checks.
    ''' </summary>
    Private Sub petorojotimer_Tick(sender As Object, e As EventArgs) Handles petorojotimer.Tick
        Petorojo1 = 0
        Petorojo2 = 0
        Petorojo3 = 0
        Petorojo4 = 0
        petorojotimer.Enabled = False
    End Sub

    ''' <summary>
    ''' Hides every judge indicator and every Disazul and Disred control, then disables itself.
    ''' Whatever shows them stays visible for one interval only.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        juez1r.Visible = False
        juez2r.Visible = False
        juez3r.Visible = False
        juez4r.Visible = False
        juez1a.Visible = False
        juez2a.Visible = False
        juez3a.Visible = False
        juez4a.Visible = False
        Disazul1.Visible = False
        Disazul2.Visible = False
        Disazul3.Visible = False
        Disazul4.Visible = False
        Disazul5.Visible = False
        Disazul6.Visible = False
        Disazul7.Visible = False
        Disazul8.Visible = False
        Disazul9.Visible = False
        Disazul10.Visible = False
        Disred1.Visible = False
        Disred2.Visible = False
        Disred3.Visible = False
        Disred4.Visible = False
        Disred5.Visible = False
        Disred6.Visible = False
        Disred7.Visible = False
        Disred8.Visible = False
        Disred9.Visible = False
        Disred10.Visible = False
        Timer1.Enabled = False
    End Sub

    Private Sub Iniciar_btn_Click(sender As Object, e As EventArgs) Handles Iniciar_btn.Click
        ' The button text holds the state. CARGAR leads to PREPARAR, ButtonTextOpenPort starts the
        ' bout, and then PAUSE and CONTINUAR alternate. REANUDAR starts the next round after a
        ' rest, like CONTINUAR.
        If Iniciar_btn.Text = "CARGAR" Then
            ' Stamps the bout's date and time. Codigocombate joins Fecha_var, Hora_var, the second
            ' and the millisecond with no separators to tell bouts apart. Month, day, hour and
            ' minute are not zero-padded, so minute 5 of hour 14 becomes "14:5".
            Fecha_var = "" & Now.Date
            Fecha_varmysql = "" & Now.Year & "-" & Now.Month & "-" & Now.Day
            Hora_var = "" & Now.Hour & ":" & Now.Minute
            Codigocombate = Fecha_var & Hora_var & Now.Second & Now.Millisecond

            ' Shows Panel1 for data entry and puts the cursor in COMBATE_txt.
            Panel1.Visible = True
            COMBATE_txt.Focus()
            Iniciar_btn.Text = "PREPARAR"
        ElseIf Iniciar_btn.Text = "PREPARAR" Then
            ' Iniciar_btn.Text isn't changed in this branch.
            Preparar()
            Numcom_lbl.Text = "COMBATE N° " & numCombate_var

            Numcom_lbl.Visible = True

            Reiniciarcombate_btn.Enabled = True
        ElseIf Iniciar_btn.Text = "REANUDAR" Then
            ' REANUDAR and CONTINUAR do the same thing: restart the clock, redraw the round label
            ' and call Habilitadescanso.
            Tiempocombate.Enabled = True
            Round_lbl.Text = "R" & Roundolocal
            Habilitadescanso()
            Iniciar_btn.Text = "PAUSE"
        ElseIf Iniciar_btn.Text = "CONTINUAR" Then
            Tiempocombate.Enabled = True
            Round_lbl.Text = "R" & Roundolocal
            Habilitadescanso()
            Iniciar_btn.Text = "PAUSE"
        ElseIf Iniciar_btn.Text = ButtonTextOpenPort Then

            ' The first start of a bout. Numeroround is copied from Nrounds here, and
            ' Tiempocombate_Tick uses it as the outer limit on rounds.
            Adelantar_btn.Enabled = True
            Puntoorodetermina = "NO"
            Numeroround = Nrounds
            Determinarwinsinpara = "no"
            Tiempoespera.Enabled = False
            descansolabel.Text = "00"
            Tiempoesperavar = 0
            Tiempoespera_btn.Text = "1 Minuto espera"
            Iniciar_btn.BackColor = Color.Orange
            menuform.Estadocombate = "iniciado"
            ' The round, scores, labels and fouls return to their starting values before Estado
            ' becomes "Iniciado" and the clock starts. Scoring is accepted only after that.
            Roundolocal = 1
            Round_lbl.Text = "R" & Roundolocal
            Punto_rojo = 0
            Punto_azul = 0
            Rojopunto_lbl.Text = "00"
            Azulpunto_lbl.Text = "00"
            Estado = "Iniciado"
            Tiempocombate.Enabled = True
            Segundothiempo = 0
            Iniciar_btn.Text = "PAUSE"
            Contadorcascoazul = 0
            Cascoazul1 = 0
            Cascoazul2 = 0
            Cascoazul3 = 0
            Cascoazul4 = 0
            Faltaazulvar = 0
            Faltarojovar = 0
            Faltasazul.Text = "0"
            Faltasrojo.Text = "0"
            rojowinstimer.Enabled = False
            azulwinstimer.Enabled = False
            Rojopunto_lbl.ForeColor = Color.White
            Azulpunto_lbl.ForeColor = Color.White
            Tiempoespera_btn.Enabled = False
            ' Grabar_combate runs after every reset above, with Estado already set to "Iniciado".
            Grabar_combate()
            If Coneccionvar = "si" Then
                Registro_red.iniciacombate()
            End If
            Reiniciarcombate_btn.Enabled = True
        ElseIf Iniciar_btn.Text = "PAUSE" Then
            ' Pause only stops the clock. Segundothiempo and the displayed time are kept, so
            ' CONTINUAR resumes the same round where it stopped.
            Tiempocombate.Enabled = False

            Iniciar_btn.Text = "CONTINUAR"

        End If
    End Sub

    ''' <summary>
    ''' A foul against blue. It counts toward Faltaazulvar and, unless Estamosenoro is "si", gives
    ''' red one point. When Estamosenoro is "si", the foul is counted without a point, and the flag
    ''' is cleared so the next foul scores normally.
    ''' </summary>
    Private Sub Masunafaltaazul_txt_Click(sender As Object, e As EventArgs) Handles Masunafaltaazul_txt.Click
        If Estado = "Iniciado" Then


            Faltaazulvar = Faltaazulvar + 1
            Faltasazul.Text = "" & Faltaazulvar
            If Estamosenoro = "si" Then
                Estamosenoro = ""
            Else
                ' Maspuntorojo first writes its own "Punto" detail and database row. Eventoejecuto
                ' and Competidorevento are then overwritten for a second Grabar_detalle call that
                ' logs the foul against blue.
                Maspuntorojo()
                Eventoejecuto = "Camchon"
                Competidorevento = "Azul"
                Grabar_detalle()

                Puntoazulefecto.Enabled = True
                ' Punto_azul isn't changed here, but its label is redrawn anyway. A negative value
                ' is shown without padding, so -2 reads "-2".
                If Punto_azul < 10 Then
                    If Punto_azul < 0 Then
                        Azulpunto_lbl.Text = "" & Punto_azul
                    Else
                        Azulpunto_lbl.Text = "0" & Punto_azul
                    End If
                Else
                    Azulpunto_lbl.Text = "" & Punto_azul
                End If
                Determinarwin()

                ' Determinarwin runs first. From the tenth foul on, each further foul calls
                ' Ganarojo again.
                If Faltaazulvar >= 10 Then
                    Ganarojo()
                End If
            End If



        End If
    End Sub
End Class
