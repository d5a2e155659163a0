' Holds the setup and control handlers of the combat form. Preparar checks the fight and judge
' fields and copies them into shared variables, after which the start button is relabelled and the
' waiting-time button is enabled. The winner, golden-point, extra-round and tie buttons call
' Ganarojo and Ganaazul or raise the round counter and re-enable timedescanso, then hide
' definicionform. State is shared through form fields such as Estado, Roundolocal, Numeroround and
' the point and foul counters, and through members of Variables_publicas and menuform.
' Resetcombate returns all of this to the stopped state, while Resetcombatepuntooro clears only
' points and fouls so a golden-point round can continue the same fight.
Partial Public Class combateform

    ' Declaration form variables of the applicaion. This variables are declare globally
    'to be accesed and modified in all the application.
    Private Const ButtonTextOpenPort As String = "INICIAR"

    Private Delegate Sub AccessFormMarshalDelegate(ByVal action As String, ByVal textToAdd As String, ByVal textColor As System.Drawing.Color)

    ''' <summary>
    ''' Checks the fields in a fixed order: fight number, timekeeper, judges 1 to 4, then the
    ''' central judge. The first empty one shows the error and stops, and nothing is copied. Only an
    ''' exact empty string fails, so a field holding just spaces passes.
    ''' </summary>
    Public Function Preparar() As Action
        If COMBATE_txt.Text = "" Then
            MsgBox("Error, no debe dejar datos en blanco", MsgBoxStyle.Critical, Title:="Error")
        Else
            If Crono_txt.Text = "" Then
                MsgBox("Error, no debe dejar datos en blanco", MsgBoxStyle.Critical, Title:="Error")
            Else
                If Juez1_txt.Text = "" Then
                    MsgBox("Error, no debe dejar datos en blanco", MsgBoxStyle.Critical, Title:="Error")
                Else
                    If Juez2_txt.Text = "" Then
                        MsgBox("Error, no debe dejar datos en blanco", MsgBoxStyle.Critical, Title:="Error")
                    Else
                        If Juez3_txt.Text = "" Then
                            MsgBox("Error, no debe dejar datos en blanco", MsgBoxStyle.Critical, Title:="Error")
                        Else
                            If Juez4_txt.Text = "" Then
                                MsgBox("Error, no debe dejar datos en blanco", MsgBoxStyle.Critical, Title:="Error")
                            Else
                                If Juezcentral_txt.Text = "" Then
                                    MsgBox("Error, no debe dejar datos en blanco", MsgBoxStyle.Critical, Title:="Error")
                                Else
                                    ' Reached only when all seven fields are filled. The names are
                                    ' then written to three separate sets of variables (plain,
                                    ' fight-sign and in-person), so every reader of any set sees
                                    ' the same values.
                                    Tiempoespera_btn.Enabled = True
                                    Iniciar_btn.Text = ButtonTextOpenPort
                                    Iniciar_btn.BackColor = Color.Lime
                                    Variables_publicas.Cronometrista = Crono_txt.Text
                                    Variables_publicas.Juez1_var = Juez1_txt.Text
                                    Variables_publicas.Juez2_var = Juez2_txt.Text
                                    Variables_publicas.Juez3_var = Juez3_txt.Text
                                    Variables_publicas.Juez4_var = Juez4_txt.Text
                                    Variables_publicas.Juezcentral_var = Juezcentral_txt.Text
                                    ' VARIABLES DE LETRERO SUPERIOR
                                    Variables_publicas.numCombate_var = COMBATE_txt.Text
                                    ' VARIABLES 4TA FORMA
                                    Juez1var_combate = Juez1_txt.Text
                                    Juez2var_combate = Juez2_txt.Text
                                    Juez3var_combate = Juez3_txt.Text
                                    Juez4var_combate = Juez4_txt.Text
                                    ' VARIABLES MODO PRESENCIAL VARIABLES
                                    Variables_publicas.Cronometrista_var = Crono_txt.Text
                                    Variables_publicas.Juez1_var_var = Juez1_txt.Text
                                    Variables_publicas.Juez2_var_var = Juez2_txt.Text
                                    Variables_publicas.Juez3_var_var = Juez3_txt.Text
                                    Variables_publicas.Juez4_var_var = Juez4_txt.Text
                                    Variables_publicas.Juezcentral_var_var = Juezcentral_txt.Text
                                    ' The fight number is cleared after it is copied into
                                    ' numCombate_var, so the next preparation needs a fresh
                                    ' number.
                                    Panel1.Visible = False
                                    COMBATE_txt.Text = ""

                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Function
    Private Sub rojo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rojo.Click
        ' The winner is declared before definicionform is hidden, so the decision dialog stays
        ' open until Ganarojo returns.
        Ganarojo()

        definicionform.Visible = False
    End Sub
    Private Sub azul_Click(ByVal sender As Object, ByVal e As EventArgs) Handles azul.Click
        Ganaazul()

        definicionform.Visible = False
    End Sub
    Private Sub Punto_oro_btn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Punto_oro_btn.Click
        ' Val turns the text round into a number, and concatenating with "" turns it back into
        ' text. For example "2" becomes "3", and an empty or non-numeric value gives Val 0, so the
        ' result is "1".
        Numeroround = "" & Val(Numeroround) + 1
        ' Only points and fouls are cleared here. Rounds, timers and Estado are kept, which sets
        ' golden point apart from a full Resetcombate.
        Resetcombatepuntooro()
        Estado = "Iniciado"
        ' Estamosenoro and Determinarwinsinpara are raised only in this handler, which marks the
        ' next round as golden point. The extra-round handler below leaves them unchanged.
        Estamosenoro = "si"
        Determinarwinsinpara = "si"
        timedescanso.Enabled = True
        definicionform.Visible = False
    End Sub
    Private Sub Roundadicional_btn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Roundadicional_btn.Click
        Numeroround = "" & Val(Numeroround) + 1
        Estado = "Iniciado"
        timedescanso.Enabled = True
        definicionform.Visible = False
    End Sub
    Private Sub Empate_btn2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Empate_btn2.Click
        ' Both winner routines run, so a tie credits red and blue alike, and only after the yes/no
        ' confirmation.
        If Estado = "Iniciado" And MsgBox("¿Esta seguro que desea declarar este combate como empatado?", vbYesNo, "Empate") = MsgBoxResult.Yes Then
            Ganarojo()

            Ganaazul()

            definicionform.Visible = False
        End If
    End Sub
    Private Sub Empate_btn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Empate_btn.Click
        ' Same tie logic as Empate_btn2, but it leaves definicionform as it is.
        If Estado = "Iniciado" And MsgBox("¿Esta seguro que desea declarar este combate como empatado?", vbYesNo, "Empate") = MsgBoxResult.Yes Then
            Ganarojo()
            Ganaazul()
        End If
    End Sub

    Private Sub rojo2_Click_1(sender As Object, e As EventArgs) Handles rojo2.Click
        Ganarojo()

        ' After a winner is chosen from Panel5, the start button returns to "CARGAR" in yellow,
        ' ready to load the next fight.
        Panel5.Visible = False
        Iniciar_btn.Text = "CARGAR"
        Iniciar_btn.BackColor = Color.Yellow
    End Sub

    Private Sub azul2_Click_1(sender As Object, e As EventArgs) Handles azul2.Click
        Ganaazul()

        Panel5.Visible = False
        Iniciar_btn.Text = "CARGAR"
        Iniciar_btn.BackColor = Color.Yellow
    End Sub
   
    Private Sub Adelantar_btn_Click_1(sender As Object, e As EventArgs) Handles Adelantar_btn.Click
        ' The button's own caption acts as a two-state switch. "Ajustar tiempo" pauses the fight
        ' clock, and any other caption ("Ok, Cargar") resumes it.
        If Adelantar_btn.Text = "Ajustar tiempo" Then
            Tiempomedico_btn.Enabled = False
            Reiniciarcombate_btn.Enabled = False
            Iniciar_btn.Enabled = False
            ' The medical-time counter restarts at zero while its timer runs in place of
            ' Tiempocombate, so the fight clock is paused for the adjustment.
            Tiempomedicovar = 0
            Tiempomedico.Enabled = True
            Tiempocombate.Enabled = False
            Tiempomedico_btn.Text = "Reanudar"
            Eventoejecuto = "Ajuste tiempo"
            Competidorevento = "Rojo - Azul"
            Grabar_detalle()
            Panel2.Visible = True
            Adelantar_btn.Text = "Ok, Cargar"
            Label11.Text = "" & Roundolocal
            ' Label12 is written only while fewer than 10 minutes have passed. Seconds under 10
            ' get a leading zero, so 3 minutes 7 seconds shows "3:07" and 3 minutes 42 seconds
            ' shows "3:42".
            If Minutoscombate < 10 Then
                If Segundoscombate < 10 Then
                    Label12.Text = Minutoscombate & ":0" & Segundoscombate
                Else
                    Label12.Text = Minutoscombate & ":" & Segundoscombate

                End If
            End If
        Else
            ' Reverses the first branch: buttons are re-enabled, the medical timer stops and
            ' Tiempocombate runs again, and the event is logged as a resumption.
            Tiempomedico_btn.Enabled = True
            Reiniciarcombate_btn.Enabled = True
            Iniciar_btn.Enabled = True
            Panel2.Visible = False
            Adelantar_btn.Text = "Ajustar tiempo"
            Tiempomedicovar = 0
            Tiempomedico.Enabled = False
            Tiempocombate.Enabled = True
            Tiempomedico_btn.Text = "Tiempo medico"
            Eventoejecuto = "Reanudar tiempo espera"
            Competidorevento = "Rojo - Azul"
            Grabar_detalle()
            Panel2.Visible = False
            Adelantar_btn.Text = "Ajustar tiempo"
        End If
    End Sub
    Private Sub Reiniciarcombate_btn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Reiniciarcombate_btn.Click
        ' Both branches ask for the same confirmation, so a reset always needs a yes whether or
        ' not a timer is running.
        If Tiempocombate.Enabled = True Or timedescanso.Enabled = True Then
            If MsgBox("¿Esta seguro que desea reiniciar el combate?", vbYesNo, "Reiniciar") = MsgBoxResult.Yes Then
                Resetcombate()
            End If
        Else
            If MsgBox("¿Esta seguro que desea reiniciar el combate?", vbYesNo, "Reiniciar") = MsgBoxResult.Yes Then
                Resetcombate()
            End If
        End If
    End Sub
    Private Sub Cerrar_btn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cerrar_btn.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Returns every counter, label, timer and button to the stopped state. It also sets
    ''' menuform.Estadocombate, so other forms see the fight as stopped.
    ''' </summary>
    Function Resetcombate() As Action()
        ' Tiempoespera_btn is turned off, then on, then off again below. Its final state after a
        ' reset is disabled until Preparar enables it.
        Tiempoespera_btn.Enabled = False
        efectobluepanel.BackColor = Color.Blue
        efectoredpanel.BackColor = Color.Red
        Numcom_lbl.Visible = False
        Faltarojovar = 0
        Faltaazulvar = 0
        Faltasazul.Text = "0"
        Faltasrojo.Text = "0"
        Punto_rojo = 0
        Punto_azul = 0
        Kiongorojo.Visible = False
        Kiongoazul.Visible = False
        Adelantar_btn.Enabled = False
        timedescanso.Enabled = False
        Reestablecertxts()
        ' Round resets to 0, so the label shows "R0" until a round is started.
        Roundolocal = 0
        Round_lbl.Text = "R" & Roundolocal
        Puntoorodetermina = "NO"
        Determinarwinsinpara = "no"
        Tiempoespera.Enabled = False
        Tiempomedico.Enabled = False
        descansolabel.Text = "00"
        Tiempoesperavar = 0
        Tiempomedicovar = 0
        Iniciar_btn.BackColor = Color.Gold
        menuform.Estadocombate = "detenido"
        Iniciar_btn.Text = "CARGAR"
        Estado = "Detenido"
        Tiempocombate.Enabled = False
        Tiempocombatetotal.Text = "00:00"
        Minutoscombate = 0
        Segundoscombate = 0
        Roundolocal = 0
        Azulpunto_lbl.Text = "00"
        Rojopunto_lbl.Text = "00"
        rojowinstimer.Enabled = False
        azulwinstimer.Enabled = False
        Rojopunto_lbl.ForeColor = Color.White
        Azulpunto_lbl.ForeColor = Color.White
        Tiempoespera_btn.Enabled = True
        descansolabel.Text = "00"
        Tiempoesperavar = 0

        ' Restart and medical-time buttons end disabled. They stay off until code outside this
        ' method turns them back on.
        Reiniciarcombate_btn.Enabled = False
        Tiempomedico_btn.Enabled = False
        Tiempoespera_btn.Enabled = False

    End Function

    ''' <summary>
    ''' Clears only the scoreboard (points, fouls and kiongo marks) for a golden-point round. Round
    ''' number, timers and Estado are left untouched.
    ''' </summary>
    Function Resetcombatepuntooro() As Action()
        Faltarojovar = 0
        Faltaazulvar = 0
        Faltasazul.Text = "0"
        Faltasrojo.Text = "0"
        Punto_rojo = 0
        Punto_azul = 0
        Kiongorojo.Visible = False
        Kiongoazul.Visible = False
        Azulpunto_lbl.Text = "00"
        Rojopunto_lbl.Text = "00"

    End Function
    Private Sub Down_round_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Down_round.Click
        ' The round never drops below 1: from 3 it goes to 2, and at 1 nothing changes. Label11
        ' and Round_lbl are updated together so both show the same round.
        If Roundolocal > 1 Then
            Roundolocal = Roundolocal - 1
            Label11.Text = "" & Roundolocal
            Round_lbl.Text = "R" & Roundolocal
        End If
    End Sub
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        ' Opens the help file whose path is set in HelpProvider1.HelpNamespace.
        Help.ShowHelp(Me, HelpProvider1.HelpNamespace)
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub Rojopunto_lbl_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Rojopunto_lbl.Click

    End Sub
End Class
