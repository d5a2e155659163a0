Imports ObleRa.My

Public Class JudgesTests

    <Fact>
    Public Sub JudgesAreAddedEditedAndHidden()
        Court.Run(Sub()
                      MyProject.Forms.menuform.Configurarjueces_btn.PerformClick()
                      Dim jueces = MyProject.Forms.cargarjueces
                      ' Adding takes two presses of Agregar with the fields filled between them;
                      ' after a refused add, a single press checks the fields again, as the end of
                      ' the test shows.
                      Dim add = Sub(code As String, name As String)
                                    jueces.Agregar_btn.PerformClick()
                                    jueces.Rut_txt.Text = code
                                    jueces.Nombre_txt.Text = name
                                    jueces.Agregar_btn.PerformClick()
                                End Sub
                      ' Names come from the third column, leaving out the grid's blank new row.
                      Dim listed = Function() jueces.DataGridView1.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(2).Value)).ToArray()
                      ' Selects only the given row, then raises the grid's Click, which loads that
                      ' row into the fields (code 11 for row 0 below).
                      Dim pick = Sub(row As Integer)
                                     jueces.DataGridView1.ClearSelection()
                                     jueces.DataGridView1.Rows(row).Selected = True
                                     Court.Click(jueces.DataGridView1)
                                 End Sub
                      add("11", "Ana")
                      add("12", "Beto")
                      Assert.Equal({"Ana", "Beto"}, listed())

                      pick(0)
                      Assert.Equal("11", jueces.Rut_txt.Text)
                      ' The blank row at the end clears the fields and leaves only adding.
                      jueces.DataGridView1.CurrentCell = jueces.DataGridView1.Rows(2).Cells(1)
                      Court.Click(jueces.DataGridView1)
                      Assert.Equal({"", "False", "False", "True"}, {jueces.Rut_txt.Text, CStr(jueces.Editar_btn.Enabled), CStr(jueces.Eliminar_btn.Enabled), CStr(jueces.Agregar_btn.Enabled)})
                      jueces.Close()
                      MyProject.Forms.menuform.Configurarjueces_btn.PerformClick()
                      ' add, listed and pick capture the variable jueces, so reassigning it points
                      ' them at the reopened window.
                      jueces = MyProject.Forms.cargarjueces
                      pick(0)
                      jueces.Nombre_txt.Text = "Ana Maria"
                      ' Yes for the message box the edit raises; with nothing queued
                      ' AnswerMessageBox answers No.
                      Court.Answer(DialogResult.Yes)
                      jueces.Editar_btn.PerformClick()
                      Assert.Equal({"Ana Maria", "Beto"}, listed())

                      pick(1)
                      Court.Answer(DialogResult.Yes)
                      jueces.Eliminar_btn.PerformClick()
                      Assert.Equal({"Ana Maria"}, listed())
                      ' Eliminar hides the judge: the row stays in the table with Visible set to
                      ' no and drops out of the grid.
                      Assert.Equal({"no"}, Court.Column("select Visible from jueces where Nombre = 'Beto'"))

                      ' Cleared so that only the two refusals below remain.
                      Court.Messages.Clear()
                      ' An empty code is refused with the first error; the fields stay, so the
                      ' single press below checks again, now with an empty name.
                      add("", "Carla")
                      jueces.Rut_txt.Text = "13"
                      jueces.Nombre_txt.Text = ""
                      jueces.Agregar_btn.PerformClick()
                      Assert.Equal({"Error: Debe indicar el codigo de Juez", "Error: Debe indicar el nombre del Juez"}, Court.Messages)
                      ' Ana Maria and the hidden Beto; neither refused add stored a row.
                      Assert.Equal(2, Court.Rows("select * from jueces").Rows.Count)
                  End Sub)
    End Sub
End Class

Public Class ParametersTests

    <Fact>
    Public Sub ParametersShowStoreAndRefuseNonNumericSeconds()
        Court.Run(Sub()
                      MyProject.Forms.menuform.Parametros_btn.PerformClick()
                      Dim p = MyProject.Forms.parametrosform
                      ' The values bd.sql puts in the configuration row, shown as the window
                      ' opens.
                      Assert.Equal({"3", "120", "60", "4", "2", "30"}, {p.Ncombates_txt.Text, p.Segundos_txt.Text, p.Segundosdescanso_txt.Text, p.Arbitros.Text, p.Coincidencia_txt.Text, p.Potminpetos_txt.Text})

                      p.Segundos_txt.Text = "dos"
                      ' One non-numeric field refuses the whole save: the global and the stored
                      ' row both keep 120.
                      p.Grabar.PerformClick()
                      Assert.Equal({"Error de validacion: Error, los segundos de combate debe indicarse solo numericamente"}, Court.Messages)
                      Assert.Equal("120", Duracion_rounds)
                      Assert.Equal({"120"}, Court.Column("select segundosround from configuracion"))

                      p.Ncombates_txt.Text = "2"
                      p.Segundos_txt.Text = "90"
                      p.Segundosdescanso_txt.Text = "30"
                      p.Arbitros.Text = "10"
                      p.Coincidencia_txt.Text = "3"
                      ' coincidencias_txt and Coincidencia_txt are separate fields: this one is
                      ' saved as tiempocoincidencia, the other as Coincidencia.
                      p.coincidencias_txt.Text = "900"
                      p.Potminpetos_txt.Text = "40"
                      p.Grabar.PerformClick()
                      Assert.Equal("Parametros: Cambios aplicados", Court.Messages.Last())
                      Assert.Equal({"2", "90", "30", "10", "3", "900", "40"}, {Nrounds, CStr(Duracion_rounds), CStr(Segundosdescanso), CStr(Arbitros), CStr(Coincidencia), CStr(Tiempocoincidencia), Minpetos})
                      Dim row = Court.Rows("select nround, segundosround, Segundosdescanso, narbitro, Coincidencia, tiempocoincidencia, minpetos from configuracion").Rows(0)
                      Assert.Equal({"2", "90", "30", "10", "3", "900", "40"}, row.ItemArray.Select(Function(v) CStr(v)))

                      p.TabControl1.SelectedTab = p.Coneccion
                      p.Coneccion_btn.PerformClick()
                      ' Red shows the server fields in GroupBox3; a second click goes back to
                      ' Local and hides them, so the button alternates between the two modes.
                      Assert.Equal({"Red", "True"}, {p.Coneccion_btn.Text, CStr(p.GroupBox3.Visible)})
                      p.Coneccion_btn.PerformClick()
                      Assert.Equal({"Local", "False"}, {p.Coneccion_btn.Text, CStr(p.GroupBox3.Visible)})
                  End Sub)
    End Sub
End Class

Public Class ResultsTests

    <Fact>
    Public Sub ResultsListSearchAndShowABoutsDetailOfficialsAndPointLog()
        Court.Run(Sub()
                      ' A started bout numbered 31 with one blue point, closed before the results
                      ' window opens.
                      Dim combate = Bout.Start("31")
                      combate.Masazul_btn.PerformClick()
                      Dim codigo = combate.Codigocombate
                      combate.Close()
                      ' An older bout under another date, so the date search below has a row to
                      ' leave out.
                      Court.Exec("insert into combate (num_combate, codigo, fecha) values ('30', 'antiguo', '01/02/2020')")
                      MyProject.Forms.menuform.Resultados_btn.PerformClick()
                      Dim results = MyProject.Forms.verresultados
                      Dim column = Function(grid As DataGridView, name As String) grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(name).Value)).ToArray()
                      ' Before any search both bouts are listed, 31 first.
                      Assert.Equal({"31", "30"}, column(results.DataGridView2, "Numero"))

                      ' Searching by today's date keeps only the bout started above.
                      results.Fechatxt.Value = Now.Date
                      results.Buscar_btn.PerformClick()
                      Assert.Equal({"31"}, column(results.DataGridView2, "Numero"))

                      results.DataGridView2.Rows(0).Selected = True
                      ' Selecting the row and raising Click loads that bout's point log into
                      ' DataGridView1.
                      Court.Click(results.DataGridView2)
                      Assert.Equal({"Punto"}, column(results.DataGridView1, "accion"))
                      results.Arbitroscombate_btn.PerformClick()
                      Dim officials = MyProject.Forms.Juecescombate.DataGridView1.Rows(0)
                      ' The six officials in the order Bout.PickOfficials chose them: timekeeper,
                      ' judges 1 to 4, central judge.
                      Assert.Equal({"Cronos", "Ana", "Beto", "Carla", "Dario", "Elena"}, officials.Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value)))
                      results.Puntuacionesjueces_btn.PerformClick()
                      ' The judges' scoring window names the side that got the point, where the
                      ' detail grid shows only Punto.
                      Assert.Equal({"Punto azul"}, column(MyProject.Forms.Puntuacionarbitros.DataGridView2, "accion"))
                  End Sub)
    End Sub
End Class
