' Edits the program's match, sound and connection settings. Load calls Mostrar, which copies the
' shared Variables_publicas values into the controls. Grabar validates the edits, writes them back
' to those shared values and saves them with one parameterized UPDATE to a Jet database. The
' connection mode is held in Tipoconeccionvar until a save succeeds. Sound previews and file
' browsing use winmm and comdlg32 calls, and closing the form shows menuform again.
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.Compatibility.VB6
Public Class parametrosform
    ''' <summary>
    ''' ANSI entry point of the winmm sound call; it takes a file path plus flag bits and returns
    ''' nonzero when the sound starts.
    ''' </summary>
    Private Declare Function sndPlaySound Lib "winmm.dll" Alias "sndPlaySoundA" ( _
    ByVal lpszSoundName As String, _
    ByVal uFlags As Integer) As Integer
        ''' <summary>
        ''' Flag bits for sndPlaySound; the previews pass SND_ASYNC, so the call returns at once
        ''' while the sound keeps playing.
        ''' </summary>
        Private Const SND_APPLICATION As Integer = &H80
        Private Const SND_ALIAS As Integer = &H10000
        Private Const SND_ALIAS_ID As Integer = &H110000
        Private Const SND_ASYNC As Integer = &H1
        Private Const SND_SYNC As Integer = &H0
        Private Const SND_FILENAME As Integer = &H20000
        Private Const SND_LOOP As Integer = &H8
        Private Const SND_MEMORY As Integer = &H4
        Private Const SND_NODEFAULT As Integer = &H2
        Private Const SND_NOSTOP As Integer = &H10
        Private Const SND_NOWAIT As Integer = &H2000
        Private Const SND_PURGE As Integer = &H40
        Private Const SND_RESOURCE As Integer = &H40004
        ''' <summary>
        ''' Open-dialog flag bits; OFN_READONLY is the value the browse handlers put in the flags
        ''' field.
        ''' </summary>
        Private Const OFN_FILEMUSTEXIST = &H1000
        Private Const OFN_READONLY = &H4

        ''' <summary>
        ''' The structure is passed ByRef so the dialog can write the chosen path back into its
        ''' lpstrFile buffer.
        ''' </summary>
        Private Declare Function GetOpenFileName Lib "comdlg32.dll" Alias "GetOpenFileNameA" (ByRef pOpenfilename As OPENFILENAME) As Integer

        ''' <summary>
        ''' Mirrors the Win32 open-file structure field by field, so the marshalled layout depends
        ''' on this order; window and instance handles are held as 32-bit Integers.
        ''' </summary>
        Private Structure OPENFILENAME
            Public lStructSize As Integer
            Public hwndOwner As Integer
            Public hInstance As Integer
            Public lpstrFilter As String
            Public lpstrCustomFilter As String
            Public nMaxCustFilter As Integer
            Public nFilterIndex As Integer
            Public lpstrFile As String
            Public nMaxFile As Integer
            Public lpstrFileTitle As String
            Public nMaxFileTitle As Integer
            Public lpstrInitialDir As String
            Public lpstrTitle As String
            Public flags As Integer
            Public nFileOffset As Short
            Public nFileExtension As Short
            Public lpstrDefExt As String
            Public lCustData As Integer
            Public lpfnHook As Integer
            Public lpTemplateName As String
        End Structure
        Dim DialogCaption As String
        Dim Filename As String
        ''' <summary>
        ''' Receives the dialog's integer result as Object; it is tested as a Boolean, so nonzero
        ''' means a file was chosen.
        ''' </summary>
        Dim Temp As Object
        ''' <summary>
        ''' Pending connection mode: "si" means network and any other value means local. Mostrar
        ''' sets it, Coneccion_btn flips it, and it reaches Variables_publicas only when Grabar
        ''' saves.
        ''' </summary>
        Public Tipoconeccionvar As String
    Private Sub parametrosform_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        menuform.Show()
    End Sub
    ''' <summary>
    ''' Copies shared settings into controls. Each yes/no flag checks its box only when the stored
    ''' string is exactly "si", so any other value, including empty, leaves the box unchecked.
    ''' </summary>
    Function Mostrar()
        Tipoconeccionvar = Variables_publicas.Coneccionvar
        Me.Potminpetos_txt.Text = Variables_publicas.Minpetos
        If Variables_publicas.Hacersonaraiiniciar = "si" Then
            Me.Sonaraiiniciar_chek.Checked = True
        Else
            Me.Sonaraiiniciar_chek.Checked = False
        End If
        Me.Sonido_round_txt.Text = Variables_publicas.Sonaraiiniciar
        If Variables_publicas.Hacersonidopunto = "si" Then
            Me.Sonaralpunto_check.Checked = True
        Else
            Me.Sonaralpunto_check.Checked = False
        End If

        Me.Sonido_punto_txt.Text = Variables_publicas.Sonido_punto
        Me.Ncombates_txt.Text = Variables_publicas.Nrounds
        Me.Segundos_txt.Text = Variables_publicas.Duracion_rounds
        Me.Segundosdescanso_txt.Text = Variables_publicas.Segundosdescanso
        Me.Arbitros.Text = Variables_publicas.Arbitros
        Me.Coincidencia_txt.Text = Variables_publicas.Coincidencia
        If Variables_publicas.Puntoorovar = "si" Then
            Me.Puntooro_check.Checked = True
        Else
            Me.Puntooro_check.Checked = False
        End If
        If Variables_publicas.Preinfantilesvas = "si" Then
            Me.preinfantilecheck.Checked = True
        Else
            Me.preinfantilecheck.Checked = False
        End If
        ' The connection flag sets both the button caption and the GroupBox3 visibility, using the
        ' same mapping that Coneccion_btn_Click toggles.
        If Variables_publicas.Coneccionvar = "si" Then
            Me.Coneccion_btn.Text = "Red"
            Me.GroupBox3.Visible = True
        Else
            Me.Coneccion_btn.Text = "Local"
            Me.GroupBox3.Visible = False
        End If
        Me.Numcanchas_txt.Text = Variables_publicas.ncanchas_var
        Me.coincidencias_txt.Text = Variables_publicas.Tiempocoincidencia
        If Variables_publicas.Cuentaregresivavar = "si" Then
            Me.Cuentaregresiva_check.Checked = True
        Else
            Me.Cuentaregresiva_check.Checked = False
        End If
    End Function
    Private Sub Cerrar_btn_Click(sender As System.Object, e As System.EventArgs) Handles Cerrar_btn.Click
        Me.Close()
    End Sub

    Private Sub Play1_Click(sender As System.Object, e As System.EventArgs)
        ' Dir returns an empty string when no matching file exists, so a wrong path shows a
        ' message and returns focus to the text box instead of playing.
        If Dir(Sonido_round_txt.Text, FileAttribute.Archive) <> "" Then
            sndPlaySound(Sonido_round_txt.Text, SND_ASYNC)
        Else
            MsgBox("Error de ruta, el archivo no existe")
            Sonido_round_txt.Focus()
        End If
    End Sub

    Private Sub Play2_Click(sender As System.Object, e As System.EventArgs)
        If Dir(Sonido_punto_txt.Text, FileAttribute.Archive) <> "" Then
            sndPlaySound(Sonido_punto_txt.Text, SND_ASYNC)
        Else
            MsgBox("Error de ruta, el archivo no existe")
            Sonido_punto_txt.Focus()
        End If
    End Sub

    Private Sub Red_btn_Click(sender As System.Object, e As System.EventArgs)
        MsgBox("Este modulo aun no es programado para trabajar en red", MsgBoxStyle.Information, "Coneccion")
    End Sub
    Private Sub Grabar_Click(sender As System.Object, e As System.EventArgs) Handles Grabar.Click
        ' The first check that fails shows its message and saves nothing. The sound paths are
        ' checked only when their checkbox is ticked; And does not short-circuit, so Dir still
        ' runs either way.
        If Dir(Sonido_punto_txt.Text, FileAttribute.Archive) = "" And Sonaralpunto_check.Checked = True Then
            MsgBox("Error en la ruta de sonido de punto, el arvivo no existe y no puede grabar la configuracion", MsgBoxStyle.Critical, "Error de validacion")
            Sonido_punto_txt.Focus()
        ElseIf Dir(Sonido_round_txt.Text, FileAttribute.Archive) = "" And Sonaraiiniciar_chek.Checked = True Then
            MsgBox("Error en la ruta de sonido de punto, el arvivo no existe y no puede grabar la configuracion", MsgBoxStyle.Critical, "Error de validacion")
            Sonido_round_txt.Focus()
        ElseIf IsNumeric(Segundos_txt.Text) = False Then
            MsgBox("Error, los segundos de combate debe indicarse solo numericamente", MsgBoxStyle.Critical, "Error de validacion")
        ElseIf IsNumeric(Segundosdescanso_txt.Text) = False Then
            MsgBox("Error, los segundos de descanso debe indicarse solo numericamente", MsgBoxStyle.Critical, "Error de validacion")
        ElseIf IsNumeric(Arbitros.Text) = False Then
            MsgBox("Error, la cantidad de arbitros debe indicarse solo numericamente", MsgBoxStyle.Critical, "Error de validacion")
        ElseIf IsNumeric(Coincidencia_txt.Text) = False Then
            MsgBox("Error, la coincidencia de arbitros debe indicarse solo numericamente", MsgBoxStyle.Critical, "Error de validacion")
        ElseIf IsNumeric(coincidencias_txt.Text) = False Then
            MsgBox("Error, los milisegundos de coincidencia debe indicarse solo numericamente", MsgBoxStyle.Critical, "Error de validacion")
        ElseIf Val(Arbitros.Text) < Val(Coincidencia_txt.Text) Then
            MsgBox("Error, las coincidencias no pueden superar la cantidad de arbitros", MsgBoxStyle.Critical, "Error de validacion")
            'Potencia petos
        ElseIf Potminpetos_txt.Text = "" Then
            MsgBox("Error, debe indicar una potencia minima", MsgBoxStyle.Critical, "Error de validacion")
        Else
            ' In network mode, Show followed by Hide makes sure the Registro_red default instance
            ' is created and loaded before testconexion runs, without leaving it on screen.
            If Tipoconeccionvar = "si" Then
                Registro_red.Show()
                Registro_red.Hide()
                Registro_red.testconexion()
                End If
                ' The shared values are overwritten before the database write. If the UPDATE
                ' throws, the in-memory settings have already changed.
                Variables_publicas.Sonaraiiniciar = Me.Sonido_round_txt.Text
                If Sonaraiiniciar_chek.Checked = True Then
                    Variables_publicas.Hacersonaraiiniciar = "si"
                Else
                    Variables_publicas.Hacersonaraiiniciar = "no"
                End If
            Variables_publicas.Sonido_punto = Me.Sonido_punto_txt.Text
            Variables_publicas.Nrounds = Me.Ncombates_txt.Text
            Variables_publicas.Duracion_rounds = Me.Segundos_txt.Text
            Variables_publicas.Segundosdescanso = Me.Segundosdescanso_txt.Text
            Variables_publicas.Arbitros = Me.Arbitros.Text
            Variables_publicas.Coincidencia = Me.Coincidencia_txt.Text
            If Sonaralpunto_check.Checked = True Then
                Variables_publicas.Hacersonidopunto = "si"
            Else
                Variables_publicas.Hacersonidopunto = "no"
            End If

            If Puntooro_check.Checked = True Then
                Variables_publicas.Puntoorovar = "si"
            Else
                Variables_publicas.Puntoorovar = "no"
            End If
            If preinfantilecheck.Checked = True Then
                Variables_publicas.Preinfantilesvas = "si"
            Else
                Variables_publicas.Preinfantilesvas = "no"
            End If
            If Cuentaregresiva_check.Checked = True Then
                Variables_publicas.Cuentaregresivavar = "si"
            Else
                Variables_publicas.Cuentaregresivavar = "no"
            End If
            ' Only at this point does the toggled connection mode become the shared setting.
            Variables_publicas.Coneccionvar = Tipoconeccionvar
            Variables_publicas.ncanchas_var = Numcanchas_txt.Text
            Variables_publicas.Tiempocoincidencia = coincidencias_txt.Text
            Variables_publicas.Minpetos = Potminpetos_txt.Text
            If Val(Arbitros.Text) < Val(Coincidencia_txt.Text) Then
                MsgBox("Las coincidencias deben ser igual o menores a la cantidad de arbitros del combate", MsgBoxStyle.Critical, "Error")
                Coincidencia_txt.Text = Val(Arbitros.Text - 1)
            Else
                ' Jet OLE DB connection to a fixed database path; Fill opens and closes it because
                ' it starts closed.
                Dim oleDbConec As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=C:\solrafen\bd.mdb; " & "User Id=admin;" & "Password=;")
                ' The UPDATE is run through the adapter's SelectCommand. OleDb binds ?
                ' placeholders by position, not by name, so the AddWithValue calls below must keep
                ' exactly this column order.
                Dim adaptador = New OleDbDataAdapter("UPDATE configuracion set  hacersonidoiniciar=?,sonidoiniciar=?,Hacersonidopunto=?,sonidopunto=?,nround=?,segundosround=?,Segundosdescanso=?,narbitro=?,Coincidencia=?,Puntooro= ?,preinfantiles = ?, coneccion= ?,ncanchas=?,tiempocoincidencia=?,puertocom = ?,cuentaregresiva = ?,minpetos = ?  where id_configuracion = ? ", oleDbConec)
                With adaptador.SelectCommand.Parameters
                    ' Concatenating with "" turns each value into a string, and a Nothing value
                    ' becomes an empty string.
                    .AddWithValue("hacersonidoiniciar", "" & Variables_publicas.Hacersonaraiiniciar)
                    .AddWithValue("sonidoiniciar", "" & Variables_publicas.Sonaraiiniciar)
                    .AddWithValue("Hacersonidopunto", "" & Variables_publicas.Hacersonidopunto)
                    .AddWithValue("sonidopunto", "" & Variables_publicas.Sonido_punto)
                    .AddWithValue("nround", "" & Variables_publicas.Nrounds)
                    .AddWithValue("segundosround", "" & Variables_publicas.Duracion_rounds)
                    .AddWithValue("Segundosdescanso", "" & Variables_publicas.Segundosdescanso)
                    .AddWithValue("narbitro", "" & Variables_publicas.Arbitros)
                    .AddWithValue("Coincidencia", "" & Variables_publicas.Coincidencia)
                    .AddWithValue("Puntooro", "" & Variables_publicas.Puntoorovar)
                    .AddWithValue("preinfantiles", "" & Variables_publicas.Preinfantilesvas)
                    .AddWithValue("coneccion", "" & Tipoconeccionvar)
                    ' These two are read from the text boxes, which already hold the values just
                    ' copied to the shared variables.
                    .AddWithValue("ncanchas", "" & Me.Numcanchas_txt.Text)
                    .AddWithValue("tiempocoincidencia", "" & Me.coincidencias_txt.Text)
                    ' The port is not edited on this form; its current shared value is written
                    ' back unchanged.
                    .AddWithValue("puertocom", "" & Variables_publicas.Puertocomvar)
                    .AddWithValue("cuentaregresiva", "" & Variables_publicas.Cuentaregresivavar)
                    .AddWithValue("minpetos", "" & Variables_publicas.Minpetos)
                    ' The row key goes through Val, so a non-numeric id becomes 0. If no row
                    ' matches, nothing is updated and the success message still appears.
                    .AddWithValue("id_configuracion", Val(Variables_publicas.idconfiguracion))
                End With
                Dim myDataSet As New DataSet
                ' Fill executes the UPDATE; it returns no rows, so the DataSet stays empty.
                adaptador.Fill(myDataSet)
                MsgBox("Cambios aplicados", MsgBoxStyle.Information, "Parametros")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The current caption, not Tipoconeccionvar, decides which way the mode flips.
    ''' </summary>
    Private Sub Coneccion_btn_Click(sender As System.Object, e As System.EventArgs) Handles Coneccion_btn.Click
        If Coneccion_btn.Text = "Red" Then
            Coneccion_btn.Text = "Local"
            Tipoconeccionvar = "no"
            GroupBox3.Visible = False
        Else
            Tipoconeccionvar = "si"
            Coneccion_btn.Text = "Red"
            GroupBox3.Visible = True
        End If


    End Sub

    Private Sub Buscar_btn1_Click(sender As System.Object, e As System.EventArgs)
        Dim archivo As String
        Dim ofn As OPENFILENAME
        ' The structure size is filled in with Len before the dialog is called.
        ofn.lStructSize = Len(ofn)
        ofn.hwndOwner = Me.Handle.ToInt32()
        ofn.hInstance = GetHInstance().ToInt32()
        ofn.lpstrFilter = "Archivos wav" & vbNullChar & "*.wav" & vbNullChar
        ' The space-filled buffer gives the dialog room for the chosen path, and nMaxFile tells it
        ' the capacity; Trim later strips the leftover padding spaces.
        ofn.lpstrFile = Space(254)
        ofn.nMaxFile = 255
        ofn.lpstrFileTitle = Space(254)
        ofn.nMaxFileTitle = 255
        ofn.lpstrInitialDir = CurDir()
        ofn.flags = OFN_READONLY
        ofn.lpstrTitle = " Seleccionar archivo de audio"
        Temp = GetOpenFileName(ofn)
        ' A cancelled dialog returns zero, which leaves the text box unchanged.
        If Temp Then
            archivo = Trim(ofn.lpstrFile)
            Sonido_round_txt.Text = archivo
        End If
    End Sub

    ''' <summary>
    ''' Same dialog setup as Buscar_btn1_Click, but the chosen file goes to the point-sound path.
    ''' </summary>
    Private Sub Buscar_btn2_Click(sender As System.Object, e As System.EventArgs)
        Dim archivo As String
        Dim ofn As OPENFILENAME
        ofn.lStructSize = Len(ofn)
        ofn.hwndOwner = Me.Handle.ToInt32()
        ofn.hInstance = GetHInstance().ToInt32()
        ofn.lpstrFilter = "Archivos wav" & vbNullChar & "*.wav" & vbNullChar
        ofn.lpstrFile = Space(254)
        ofn.nMaxFile = 255
        ofn.lpstrFileTitle = Space(254)
        ofn.nMaxFileTitle = 255
        ofn.lpstrInitialDir = CurDir()
        ofn.flags = OFN_READONLY
        ofn.lpstrTitle = " Seleccionar archivo de audio"
        Temp = GetOpenFileName(ofn)
        If Temp Then
            archivo = Trim(ofn.lpstrFile)
            Sonido_punto_txt.Text = archivo
        End If
    End Sub


    ''' <summary>
    ''' Moves the form on every resize. The gap between screen and form size is converted to twips,
    ''' integer-divided by 29, then converted back to pixels. Example at 15 twips per pixel: screen
    ''' width 1920 px and form width 800 px gives 28800 - 12000 = 16800, 16800 \ 29 = 579 twips, and
    ''' about 39 px. The width and height arguments are ignored because only Location is specified,
    ''' and On Error Resume Next discards any failure.
    ''' </summary>
    Private Sub parametrosform_Resize(sender As System.Object, e As System.EventArgs) Handles Me.Resize
        On Error Resume Next
        Me.SetBounds(CInt(TwipsToPixelsX((PixelsToTwipsX(Screen.PrimaryScreen.Bounds().Width) - PixelsToTwipsX(Me.Width)) \ 29)), CInt(TwipsToPixelsY((PixelsToTwipsY(Screen.PrimaryScreen.Bounds().Height) - PixelsToTwipsY(Me.Height)) \ 29)), 0, 0, BoundsSpecified.Location)
    End Sub

    ''' <summary>
    ''' Fills the controls from the shared settings before the form is shown.
    ''' </summary>
    Private Sub parametrosform_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Mostrar()
    End Sub

    ''' <summary>
    ''' Opens the help file named by HelpProvider1 for this form.
    ''' </summary>
    Private Sub parametrosform_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Help.ShowHelp(Me, HelpProvider1.HelpNamespace)
    End Sub

    ''' <summary>
    ''' Runs the same load-hide-test sequence as a network save, whatever connection mode is
    ''' currently selected.
    ''' </summary>
    Private Sub Test_Click(sender As System.Object, e As System.EventArgs) Handles Test_btn.Click
        Registro_red.Show()
        Registro_red.Hide()
        Registro_red.testconexion()
    End Sub
End Class
