' Sets up and tears down the combat form. On load it resets the combat clock and creates the port
' objects, keeping the port-change timer stopped. It then sets the draw buttons and fills the
' judge name boxes. On close it returns control to menuform and restores the default bits and axis
' values. The red score buttons pass their clicks to shared scoring methods.
Partial Public Class combateform

    Private Sub combateform_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Only when Coneccionvar is "si": calling Show and then Hide makes Registro_red create
        ' itself and run its load logic without staying on screen.
        If Coneccionvar = "si" Then
            Registro_red.Show()
            Registro_red.Hide()

        End If


        ' The combat clock starts again from 0:00 each time this form loads.
        Segundoscombate = 0
        Minutoscombate = 0
        Me.Show()

        'Initialize our Objects
        UserPort1 = New ComPorts
        MyPortSettingsDialog = New PortSettingsDialog

        'Set Initial Values
        tmrLookForPortChanges.Interval = 1000 ' check for port changes every one second
        tmrLookForPortChanges.Stop() ' don't even start checking for changes until they connect to a port


        ' The draw buttons appear only when Preinfantilesvas is exactly "si". Any other value,
        ' including empty, hides them.
        If Preinfantilesvas = "si" Then

        Empate_btn.Visible = True
        Empate_btn2.Visible = True

        Else
            'no
            Empate_btn.Visible = False
            Empate_btn2.Visible = False
        End If


        Cargarjuezcronometrista()

        Cargarjuez1()
        Cargarjuez2()
        Cargarjuez3()
        Cargarjuez4()
        Cargarjuezcentral()

        ' These checks run after the loaders above. An empty name falls back to a generic label,
        ' for example "Juez 1".
        If Cronometrista_var = "" Then

            Crono_txt.Text = "Cronometrista"
        Else

            Crono_txt.Text = Cronometrista_var
        End If

        If Juez1_var_var = "" Then

            Juez1_txt.Text = "Juez 1"
        Else

            Juez1_txt.Text = Juez1_var_var
        End If

        If Juez2_var_var = "" Then

            Juez2_txt.Text = "Juez 2"
        Else

            Juez2_txt.Text = Juez2_var_var
        End If

        If Juez3_var_var = "" Then

            Juez3_txt.Text = "Juez 3"
        Else

            Juez3_txt.Text = Juez3_var_var
        End If


        If Juez4_var_var = "" Then

            Juez4_txt.Text = "Juez 4"
        Else

            Juez4_txt.Text = Juez4_var_var
        End If

        If Juezcentral_var_var = "" Then

            Juezcentral_txt.Text = "Juez central"
        Else

            Juezcentral_txt.Text = Juezcentral_var_var
        End If


    End Sub


    Private Sub combateform_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        menuform.Show()
        menuform.Desconectar()

        'anulamos la variable estado para que acceda a los if del cronometro getime y asi que halla un reinicio completo del cronometro
        Estado = "Detenido"

        ' The defaults are copied back before Cambiar_reso runs, so it works from the default
        ' values.
        bits_var = bits_var_predeterminado
        Ejex_var = Ejex_var_predeterminado
        Ejey_var = Ejey_var_predeterminado
        Cambia_reso.Cambiar_reso()

    End Sub

    ''' <summary>
    ''' Both red score buttons only forward to Maspuntorojo and Menospuntorojo. Change red scoring
    ''' there.
    ''' </summary>
    Private Sub Masrojo_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Masrojo_btn.Click
        Maspuntorojo()


    End Sub

    Private Sub Menosrojo_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Menosrojo_btn.Click
        Menospuntorojo()
    End Sub
End Class
