Imports ObleRa.My

Public Class BoutTests

    ''' <summary>
    ''' Reads back the bout's log rows for the current code in rowid order, so the array lists
    ''' actions in the order they were written, each as "accion competidor".
    ''' </summary>
    Private Shared Function Detail(ByVal combate As ObleRa.combateform) As String()
        Return Court.Rows("select accion, competidor from detalle_combate where codigo = ? order by rowid", combate.Codigocombate).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0)) & " " & CStr(r(1))).ToArray()
    End Function

    <Fact>
    Public Sub SetupRefusesABlankFieldAndIniciarWritesTheBout()
        Court.Run(Sub()
                      Dim combate = Bout.Open()
                      combate.Iniciar_btn.PerformClick()
                      ' The first click on CARGAR only shows the setup panel and relabels the
                      ' button; nothing is checked until PREPARAR is pressed.
                      Assert.Equal({"PREPARAR", "True"}, {combate.Iniciar_btn.Text, CStr(combate.Panel1.Visible)})
                      combate.Iniciar_btn.PerformClick()
                      ' With every field blank, PREPARAR shows one error message and leaves the
                      ' button as PREPARAR.
                      Assert.Equal({"Error: Error, no debe dejar datos en blanco"}, Court.Messages)
                      Assert.Equal("PREPARAR", combate.Iniciar_btn.Text)

                      combate.COMBATE_txt.Text = "12"
                      Bout.PickOfficials(combate)
                      ' Enter in the number field prepares the bout like PREPARAR.
                      GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(combate.COMBATE_txt, {New KeyPressEventArgs(ChrW(13))})
                      Assert.Equal({"INICIAR", "COMBATE N° 12"}, {combate.Iniciar_btn.Text, combate.Numcom_lbl.Text})
                      combate.Iniciar_btn.PerformClick()
                      ' Single fails unless PREPARAR and INICIAR together wrote exactly one bout
                      ' row.
                      Dim row = Court.Rows("select * from combate").Rows.Cast(Of DataRow)().Single()
                      ' Each column is passed through CStr, so the number, code, date, time, the
                      ' six names and the final flag are all compared as text in table column
                      ' order.
                      Assert.Equal({"12", combate.Codigocombate, combate.Fecha_var, combate.Hora_var, "Cronos", "Ana", "Beto", "Carla", "Dario", "Elena", "1"}, row.ItemArray.Select(Function(v) CStr(v)))
                  End Sub)
    End Sub

    <Fact>
    Public Sub PointsFoulsWinsAndTieAreScoredAndLogged()
        Court.Run(Sub()
                      Preinfantilesvas = "si"
                      Dim combate = Bout.Start("3")
                      Dim score = Function() combate.Azulpunto_lbl.Text & "-" & combate.Rojopunto_lbl.Text
                      combate.Masrojo_btn.PerformClick()
                      combate.Masazul_btn.PerformClick()
                      combate.Masazul_btn.PerformClick()
                      combate.Menosazul_btn.PerformClick()
                      ' The second Menosrojo_btn finds red at zero, so it neither lowers the score
                      ' nor writes a log row; that is why only one "- Punto Rojo" appears before
                      ' the foul entries.
                      combate.Menosrojo_btn.PerformClick()
                      combate.Menosrojo_btn.PerformClick()
                      Assert.Equal("01-00", score())
                      ' A foul gives the opponent a point and taking it back takes the point back.
                      combate.Masunafaltaazul_txt.PerformClick()
                      Assert.Equal({"01-01", "1"}, {score(), combate.Faltasazul.Text})
                      combate.Menosunafaltaazul_txt.PerformClick()
                      Assert.Equal({"01-00", "0"}, {score(), combate.Faltasazul.Text})
                      ' The tenth foul loses the bout.
                      For i = 1 To 10
                          combate.Masunafaltarojo_txt.PerformClick()
                      Next
                      ' Each red foul gives blue a point, so ten fouls take blue from 01 to 11
                      ' while red stays at 00, and the tenth stops the bout.
                      Assert.Equal({"11-00", "10", "Detenido"}, {score(), combate.Faltasrojo.Text, combate.Estado})
                      Assert.Equal({"Punto Rojo", "Punto Azul", "Punto Azul", "- Punto Azul", "- Punto Rojo", "Punto Rojo", "Camchon Azul", "- Camchon Azul", "- Punto Rojo"},
                                   Detail(combate).Take(9))
                      Assert.Equal("Ganador Azul", Detail(combate).Last())
                      Assert.Equal(14, Court.Column("select accion from ejercicio_arbitros where codigo = ?", combate.Codigocombate).Length)

                      ' The queued Yes answers the restart confirmation, so the same form is
                      ' reused for bout 4 and its log starts empty.
                      Court.Answer(DialogResult.Yes)
                      combate.Reiniciarcombate_btn.PerformClick()
                      Bout.Prepare(combate, "4")
                      combate.Iniciar_btn.PerformClick()
                      combate.Winrojo_btn.PerformClick()
                      Assert.Equal({"Ganador Rojo"}, Detail(combate))

                      ' Two Yes answers are queued for this restart-and-tie sequence; the tie
                      ' writes a win for red and then one for blue.
                      Court.Answer(DialogResult.Yes, DialogResult.Yes)
                      combate.Reiniciarcombate_btn.PerformClick()
                      Bout.Prepare(combate, "5")
                      combate.Iniciar_btn.PerformClick()
                      combate.Empate_btn.PerformClick()
                      Assert.Equal({"Ganador Rojo", "Ganador Azul"}, Detail(combate))
                  End Sub)
    End Sub

    <Fact>
    Public Sub RoundsRunToTheirLengthRestAndTheLastDecidesTheWinner()
        Court.Run(Sub()
                      ' Two rounds of two seconds with a one-second rest make each round three
                      ' ticks: two to count the time and a third that ends it.
                      Nrounds = "2" : Duracion_rounds = "2" : Segundosdescanso = "1"
                      Dim combate = Bout.Start("8")
                      ' One full round: after the third tick the round timer stops and the rest
                      ' timer starts.
                      Dim round = Sub()
                                      For i = 1 To 3
                                          Court.Tick(combate.Tiempocombate)
                                      Next
                                  End Sub
                      ' The first rest tick runs the rest with the scoring buttons disabled; the
                      ' queued Yes answers the continue question on the second tick, which resumes
                      ' the next round.
                      Dim rest = Sub()
                                     Court.Tick(combate.timedescanso)
                                     Assert.False(combate.Masazul_btn.Enabled)
                                     Court.Answer(DialogResult.Yes)
                                     Court.Tick(combate.timedescanso)
                                     Assert.Equal("Combate: ¿Desea continuar con el combate?", Court.Messages.Last())
                                 End Sub
                      Court.Tick(combate.Tiempocombate)
                      Court.Tick(combate.Tiempocombate)
                      Assert.Equal("00:02", combate.Tiempocombatetotal.Text)
                      Court.Tick(combate.Tiempocombate)
                      Assert.Equal({"False", "True"}, {CStr(combate.Tiempocombate.Enabled), CStr(combate.timedescanso.Enabled)})
                      rest()
                      Assert.Equal({"True", "R2"}, {CStr(combate.Tiempocombate.Enabled), combate.Round_lbl.Text})
                      ' A single blue point makes round 2 end with blue ahead, so the last round
                      ' stops the bout and turns on the blue win timer.
                      combate.Masazul_btn.PerformClick()
                      round()
                      Assert.Equal({"Detenido", "True"}, {combate.Estado, CStr(combate.azulwinstimer.Enabled)})

                      ' Equal points at the end open the definition; the golden point decides.
                      Court.Answer(DialogResult.Yes)
                      combate.Reiniciarcombate_btn.PerformClick()
                      Bout.Prepare(combate, "9")
                      combate.Iniciar_btn.PerformClick()
                      round()
                      ' Answering No after the rest leaves REANUDAR, which starts the next round.
                      Court.Tick(combate.timedescanso)
                      Court.Tick(combate.timedescanso)
                      combate.Iniciar_btn.PerformClick()
                      Assert.Equal({"R2", "True", "True"}, {combate.Round_lbl.Text, CStr(combate.Tiempocombate.Enabled), CStr(combate.Masazul_btn.Enabled)})
                      ' Neither side scored in bout 9, so the end of round 2 opens the definition
                      ' panel instead of naming a winner.
                      round()
                      Assert.True(combate.definicionform.Visible)
                      Assert.True({combate.Punto_oro_btn, combate.Roundadicional_btn, combate.rojo, combate.azul}.All(Function(b) b.Visible))
                      combate.Punto_oro_btn.PerformClick()
                      Assert.False(combate.definicionform.Visible)
                      ' The golden point is preceded by a rest, and the first point scored after
                      ' it, here red, ends the bout as a win.
                      rest()
                      combate.Masrojo_btn.PerformClick()
                      Assert.Equal("Ganador Rojo", Detail(combate).Last())
                  End Sub)
    End Sub

    <Fact>
    Public Sub MedicalTimeWaitAdjustRestartAndClose()
        Court.Run(Sub()
                      Dim combate = Bout.Open()
                      ' The one-minute wait for a competitor, before INICIAR.
                      Bout.Prepare(combate, "21")
                      combate.Tiempoespera_btn.PerformClick()
                      ' Sixty-one ticks count the wait up to 60 and then show the panel that asks
                      ' which competitor is present.
                      For i = 1 To 61
                          Court.Tick(combate.Tiempoespera)
                      Next
                      Assert.Equal({"60", "True"}, {combate.descansolabel.Text, CStr(combate.Panel5.Visible)})
                      combate.azul2.PerformClick()
                      ' Choosing a side on that panel hides it and sends the form back to CARGAR
                      ' without starting the bout.
                      Assert.Equal({"CARGAR", "False"}, {combate.Iniciar_btn.Text, CStr(combate.Panel5.Visible)})

                      Bout.Prepare(combate, "22")
                      combate.Iniciar_btn.PerformClick()
                      Court.Tick(combate.Tiempocombate)
                      combate.Tiempomedico_btn.PerformClick()
                      ' Medical time pauses the round clock and turns its button into a resume
                      ' button.
                      Assert.Equal({"False", "Reanudar"}, {CStr(combate.Tiempocombate.Enabled), combate.Tiempomedico_btn.Text})
                      For i = 1 To 60
                          Court.Tick(combate.Tiempomedico)
                      Next
                      Court.Answer(DialogResult.Yes)
                      ' After sixty ticks the queued Yes lets the next tick end medical time and
                      ' restart the round clock.
                      Court.Tick(combate.Tiempomedico)
                      Assert.Equal({"True", "Tiempo medico"}, {CStr(combate.Tiempocombate.Enabled), combate.Tiempomedico_btn.Text})

                      ' The adjusted time stays within the round's 120 seconds.
                      combate.Adelantar_btn.PerformClick()
                      Assert.Equal({"True", "False"}, {CStr(combate.Panel2.Visible), CStr(combate.Tiempocombate.Enabled)})
                      ' Messages are cleared so the comparison below sees only those raised while
                      ' adjusting the time.
                      Court.Messages.Clear()
                      combate.Down_unidadseg.PerformClick()
                      combate.Up_unidadmin.PerformClick()
                      combate.Up_unidadmin.PerformClick()
                      combate.Up_decenaseg.PerformClick()
                      ' Two of these four clicks are refused, one by the zero limit and one by the
                      ' 120-second limit; the steps that follow add no further messages.
                      Assert.Equal("1:11", combate.Label12.Text)
                      ' Taking seconds below zero borrows a minute.
                      combate.Down_unidadseg.PerformClick()
                      combate.Down_unidadseg.PerformClick()
                      combate.Down_decenaseg.PerformClick()
                      ' From 1:11, two single-second steps give 1:09, and taking ten seconds more
                      ' borrows a minute to give 0:59.
                      Assert.Equal("0:59", combate.Label12.Text)
                      combate.Up_unidadseg.PerformClick()
                      Assert.Equal("1:00", combate.Label12.Text)
                      combate.Down_unidadseg.PerformClick()
                      Assert.Equal("0:59", combate.Label12.Text)
                      Assert.Equal({"ObleRa: No puede descontar 1 segundo por que seria menor a 0", "Segundos adicionales: No puede agregar 1 minuto mas de combate ya que este tiene configuracion de 120 segundos"}, Court.Messages)
                      combate.Adelantar_btn.PerformClick()
                      ' A second click on the adjust button hides the panel and restarts the round
                      ' clock.
                      Assert.Equal({"False", "True"}, {CStr(combate.Panel2.Visible), CStr(combate.Tiempocombate.Enabled)})

                      combate.Masazul_btn.PerformClick()
                      Court.Answer(DialogResult.Yes)
                      combate.Reiniciarcombate_btn.PerformClick()
                      ' After a confirmed restart, both the form's state and the menu's copy of it
                      ' read stopped, and the score is back to 00.
                      Assert.Equal({"CARGAR", "00", "Detenido", "detenido"}, {combate.Iniciar_btn.Text, combate.Azulpunto_lbl.Text, combate.Estado, MyProject.Forms.menuform.Estadocombate})

                      combate.Cerrar_btn.PerformClick()
                      Assert.True(combate.IsDisposed)
                      Assert.True(MyProject.Forms.menuform.Visible)
                      ' Closing the bout disposes the form, shows the menu again and leaves the
                      ' menu's serial port closed.
                      Assert.False(MyProject.Forms.menuform.UserPort1.SelectedPort.IsOpen)
                  End Sub)
    End Sub
End Class
