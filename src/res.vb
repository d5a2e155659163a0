''' <summary>
''' Records the screen's current mode as the default that combateform restores when it closes.
''' </summary>
Module res
    Public Sub Mostrar_resolucion()
        bits_var_predeterminado = Screen.PrimaryScreen.BitsPerPixel
        Ejex_var_predeterminado = Screen.PrimaryScreen.Bounds.Width
        Ejey_var_predeterminado = Screen.PrimaryScreen.Bounds.Height
    End Sub
End Module
