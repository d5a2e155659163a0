''' <summary>
''' Form that opens a connection through menuform when it loads, and on closing sets menuform's
''' Estadocombate to "detenido", disconnects and shows menuform again. Timer1 hides every indicator
''' image and each Disazul and Disred control on each tick, so these controls return to hidden at
''' each interval.
''' </summary>
Public Class Diagnostico

    ''' <summary>
    ''' Pairs with Load: the connection opened there is closed here before menuform is shown again.
    ''' </summary>
    Private Sub Diagnostico_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        menuform.Estadocombate = "detenido"
        menuform.Desconectar()
        menuform.Show()
    End Sub


    Private Sub Diagnostico_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        ' Opens the help source named by HelpProvider1.HelpNamespace when the title-bar help
        ' button is pressed.
        Help.ShowHelp(Me, HelpProvider1.HelpNamespace)

    End Sub

    Private Sub Diagnostico_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Opens the connection once per form lifetime.
        menuform.Conectar()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Clears all four judge images, both helmet images and the two chest images per side.
        juez1_img.Visible = False
        juez2_img.Visible = False
        juez3_img.Visible = False
        juez4_img.Visible = False
        cascoazul_img.Visible = False
        cascorojo_img.Visible = False

        peto1rojo_img.Visible = False
        peto2rojo_img.Visible = False

        peto1azul_img.Visible = False
        peto2azul_img.Visible = False

        ' All ten Disazul and ten Disred controls are hidden as well.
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

    End Sub
End Class
