Imports MySql.Data.MySqlClient
Imports ObleRa.My

' Network mode against the MariaDB that the test command starts on 127.0.0.1 (src/solrafen.sql).
Public Class NetworkTests

    Private Shared Function Server(ByVal sql As String, Optional ByVal numero As String = "") As DataTable
        Using cn As New MySqlConnection("server=" & ipservidor & ";user id=" & userservidor & ";password=" & passwordservidor & ";database=solrafen")
            Dim table As New DataTable
            Using da As New MySqlDataAdapter(sql, cn)
                da.SelectCommand.Parameters.AddWithValue("@n", numero)
                da.Fill(table)
            End Using
            Return table
        End Using
    End Function

    Private Shared Function ServerRow(ByVal numero As String) As String()
        Dim table = Server("select estado, cancha, azul, rojo, gana, comentario from combate where num_combate = @n", numero)
        ' Single throws unless the bout number has exactly one row; nulls become empty strings so
        ' columns not yet set compare as "".
        Return table.Rows.Cast(Of DataRow)().Single().ItemArray.Select(Function(v) If(IsDBNull(v), "", CStr(v))).ToArray()
    End Function

    <Fact>
    Public Sub TestAnswersConexionOkAndRedIsStored()
        Court.Run(Sub()
                      MyProject.Forms.menuform.Parametros_btn.PerformClick()
                      Dim p = MyProject.Forms.parametrosform
                      p.TabControl1.SelectedTab = p.Coneccion
                      ' One click switches the mode from Local to Red, as ParametersTests also
                      ' checks.
                      p.Coneccion_btn.PerformClick()
                      p.Test_btn.PerformClick()
                      Assert.Equal({"Conexion OK: Conexión ok"}, Court.Messages)
                      p.Grabar.PerformClick()
                      ' Saving in Red mode shows the connection message a second time before the
                      ' confirmation, so three messages have now been recorded.
                      Assert.Equal({"Conexion OK: Conexión ok", "Conexion OK: Conexión ok", "Parametros: Cambios aplicados"}, Court.Messages)
                      Assert.Equal("si", Coneccionvar)
                      Assert.Equal({"si"}, Court.Column("select coneccion from configuracion"))

                      ' With no row to read, the test reports an error instead of failing.
                      Server("delete from test")
                      Try
                          p.Test_btn.PerformClick()
                          Assert.Equal("Error de conexion: ", Court.Messages.Last())
                      Finally
                          ' The row is put back whether or not the assert holds, since Fresh
                          ' rebuilds only the local file and the server keeps its rows between
                          ' tests.
                          Server("insert into test (valor) values ('asinoma')")
                      End Try
                  End Sub)
    End Sub

    <Fact>
    Public Sub ABoutIsReportedToTheServerAndNotStoredLocally()
        Court.Run(Sub()
                      ' Globals are set directly, not through Parametros: two rounds of one second
                      ' and no rest keep the bout short.
                      Coneccionvar = "si" : Nrounds = "2" : Duracion_rounds = "1" : Segundosdescanso = "0"
                      ' The server is not reset between runs, so each run takes a new bout number
                      ' from the time of day.
                      Dim numero = Now.ToString("HHmmssfff")
                      MyProject.Forms.menuform.Combate_btn.PerformClick()
                      Dim combate = MyProject.Forms.combateform
                      combate.Iniciar_btn.PerformClick()
                      combate.COMBATE_txt.Text = numero
                      ' After CARGAR the officials are typed in rather than picked, as this test
                      ' adds no judges to the list.
                      For Each combo In {combate.Crono_txt, combate.Juez1_txt, combate.Juez2_txt, combate.Juez3_txt, combate.Juez4_txt, combate.Juezcentral_txt}
                          combo.Text = "Ana"
                      Next
                      ' PREPARAR, then INICIAR, the same two clicks Bout.Prepare and Bout.Start
                      ' make.
                      combate.Iniciar_btn.PerformClick()
                      combate.Iniciar_btn.PerformClick()
                      Assert.Equal({"Ejecucion", "1", "", "", "", "Inicio"}, ServerRow(numero))

                      combate.Masazul_btn.PerformClick()
                      combate.Masazul_btn.PerformClick()
                      combate.Masrojo_btn.PerformClick()
                      Assert.Equal({"Ejecucion", "1", "2", "1", "", "termino de roun"}, ServerRow(numero))
                      ' The end of the round and its rest; then blue wins.
                      Court.Tick(combate.Tiempocombate)
                      ' The ticks are raised by hand, so the test never waits for the one-second
                      ' round itself.
                      Court.Tick(combate.Tiempocombate)
                      ' Queued for the continue question asserted below; with an empty queue
                      ' AnswerMessageBox would also answer No.
                      Court.Answer(DialogResult.No)
                      Court.Tick(combate.timedescanso)
                      Assert.Equal("Combate: ¿Desea continuar con el combate?", Court.Messages.Last())
                      combate.Iniciar_btn.PerformClick()
                      combate.Masazul_btn.PerformClick()
                      combate.Winazul_btn.PerformClick()
                      Assert.Equal({"Terminado", "1", "3", "1", "Azul", "Gana azul"}, ServerRow(numero))
                      ' In Red mode the bout reaches only the server: the local combate and
                      ' detalle_combate tables stay empty.
                      Assert.Empty(Court.Rows("select * from combate").Rows)
                      Assert.Empty(Court.Rows("select * from detalle_combate").Rows)
                  End Sub)
    End Sub
End Class
