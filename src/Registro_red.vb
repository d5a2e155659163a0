' Keeps a fight's record in the MySQL table combate up to date. iniciacombate inserts the row and
' stores its key in codigocombate. The later update methods find that same row by the key and
' write the scores currently shown on combateform's labels. iniciacombate must therefore run first
' on the same instance, or the updates match no row. Each method builds its own connection from
' ipservidor, userservidor and passwordservidor. testconexion is a separate check that reads the
' test table.
Imports MySql.Data.MySqlClient

Public Class Registro_red
    ''' <summary>
    ''' Key of the current fight row. Only iniciacombate sets it, and every update method filters on
    ''' it.
    ''' </summary>
    Dim codigocombate As String
    Dim Fecha_hoy As String
    Dim Hora_hoy As String
    Function Ganarojored()
        Dim cn As New MySqlConnection("data source='" & ipservidor & "';user id='" & userservidor & "'; password='" & passwordservidor & "'; database='solrafen'")
        Dim QUERY = "update combate set azul = @azul, rojo = @rojo, comentario = 'Gana rojo' , gana ='Rojo' , estado = 'Terminado' where codigo = @codigo "
        Dim da As New MySqlDataAdapter(QUERY, cn)
        ' Scores are sent as the label text at the moment of the call, so the labels must already
        ' show the final points.
        da.SelectCommand.Parameters.AddWithValue("@azul", combateform.Azulpunto_lbl.Text)
        da.SelectCommand.Parameters.AddWithValue("@rojo", combateform.Rojopunto_lbl.Text)
        da.SelectCommand.Parameters.AddWithValue("@codigo", codigocombate)
        Dim dt As New DataTable()
        ' Fill opens and closes cn itself because it starts closed; the UPDATE returns no rows,
        ' so dt stays empty.
        da.Fill(dt)




    End Function

    ''' <summary>
    ''' Same as Ganarojored, but it marks blue as the winner and closes the fight as 'Terminado'.
    ''' </summary>
    Function Ganaazulred()
        Dim cn As New MySqlConnection("data source='" & ipservidor & "';user id='" & userservidor & "'; password='" & passwordservidor & "'; database='solrafen'")
        Dim QUERY = "update combate set azul = @azul, rojo = @rojo, comentario = 'Gana azul' , gana ='Azul' , estado = 'Terminado' where codigo = @codigo "
        Dim da As New MySqlDataAdapter(QUERY, cn)
        da.SelectCommand.Parameters.AddWithValue("@azul", combateform.Azulpunto_lbl.Text)
        da.SelectCommand.Parameters.AddWithValue("@rojo", combateform.Rojopunto_lbl.Text)
        da.SelectCommand.Parameters.AddWithValue("@codigo", codigocombate)
        Dim dt As New DataTable()
        da.Fill(dt)

    End Function

    ''' <summary>
    ''' Saves the running scores with a round-end comment, leaving estado and gana unchanged so the
    ''' fight stays open. actualizaround runs the identical statement.
    ''' </summary>
    Function finround()
        Dim cn As New MySqlConnection("data source='" & ipservidor & "';user id='" & userservidor & "'; password='" & passwordservidor & "'; database='solrafen'")
        Dim QUERY = "update combate set azul = @azul, rojo = @rojo, comentario = 'termino de roun' where codigo = @codigo "
        Dim da As New MySqlDataAdapter(QUERY, cn)
        da.SelectCommand.Parameters.AddWithValue("@azul", combateform.Azulpunto_lbl.Text)
        da.SelectCommand.Parameters.AddWithValue("@rojo", combateform.Rojopunto_lbl.Text)
        da.SelectCommand.Parameters.AddWithValue("@codigo", codigocombate)
        Dim dt As New DataTable()
        da.Fill(dt)
    End Function
    Function actualizaround()
        Dim cn As New MySqlConnection("data source='" & ipservidor & "';user id='" & userservidor & "'; password='" & passwordservidor & "'; database='solrafen'")
        Dim QUERY = "update combate set azul = @azul, rojo = @rojo, comentario = 'termino de roun' where codigo = @codigo "
        Dim da As New MySqlDataAdapter(QUERY, cn)
        da.SelectCommand.Parameters.AddWithValue("@azul", combateform.Azulpunto_lbl.Text)
        da.SelectCommand.Parameters.AddWithValue("@rojo", combateform.Rojopunto_lbl.Text)
        da.SelectCommand.Parameters.AddWithValue("@codigo", codigocombate)
        Dim dt As New DataTable()
        da.Fill(dt)
    End Function

    Function iniciacombate()
        Dim cn As New MySqlConnection("data source='" & ipservidor & "';user id='" & userservidor & "'; password='" & passwordservidor & "'; database='solrafen'")
        Fecha_hoy = Format(Now.Date, "yyyy-MM-dd")
        ' Hour and minute are not zero-padded, so 9:05 becomes "9:5".
        Hora_hoy = (Now.Hour & ":" & Now.Minute)
        ' For fight 3 started at 9:05, the key is the yyyy-MM-dd date followed by "-9:5-3". Two
        ' fights with the same number started in the same minute get the same key, so later
        ' updates hit both rows.
        codigocombate = Fecha_hoy & "-" & Hora_hoy & "-" & numCombate_var
        ' Both combate and num_combate receive numCombate_var. The row starts as 'Ejecucion' until
        ' a Gana method marks it 'Terminado'.
        Dim QUERY = "insert into combate (combate, num_combate,cancha,estado,fecha,hora,comentario,codigo) values (@combate ,@num_combate ,@cancha,'Ejecucion',@fecha,@hora,'Inicio',@codigo )  "
        Dim da As New MySqlDataAdapter(QUERY, cn)
        da.SelectCommand.Parameters.AddWithValue("@combate", numCombate_var)
        da.SelectCommand.Parameters.AddWithValue("@num_combate", numCombate_var)
        da.SelectCommand.Parameters.AddWithValue("@cancha", ncanchas_var)
        da.SelectCommand.Parameters.AddWithValue("@fecha", Fecha_hoy)
        da.SelectCommand.Parameters.AddWithValue("@hora", Hora_hoy)
        da.SelectCommand.Parameters.AddWithValue("@codigo", codigocombate)
        Dim dt As New DataTable()
        da.Fill(dt)
    End Function

    Function testconexion()
        Dim cn As New MySqlConnection("data source='" & ipservidor & "';user id='" & userservidor & "'; password='" & passwordservidor & "'; database='solrafen'")
        Dim QUERY = "SELECT * FROM test  "
        Dim da As New MySqlDataAdapter(QUERY, cn)
        Dim dt As New DataTable()
        da.Fill(dt)
        ' The table is bound to DataGridView1 so that its current row, normally the first, can be
        ' read back for the check below.
        DataGridView1.DataSource = dt
        Dim FilaActual As DataGridViewRow = DataGridView1.CurrentRow
        ' Only this exact first-cell value counts as success; any other value, or none when no
        ' row came back, is shown as the error text.
        If CStr(FilaActual?.Cells(0).Value) = "asinoma" Then
            MsgBox("Conexión ok", MsgBoxStyle.Information, "Conexion OK")
        Else
            MsgBox(CStr(FilaActual?.Cells(0).Value), MsgBoxStyle.Information, "Error de conexion")
        End If
    End Function

    Private Sub Registro_red_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
