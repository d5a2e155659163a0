Imports ObleRa.My

''' <summary>
''' Each test goes through Court.Run, so it starts on the forms' thread with a database rebuilt from
''' bd.sql and the menu shown; the menu itself is one instance kept across tests.
''' </summary>
Public Class MenuTests

    <Fact>
    Public Sub MenuLoadsTheConfigurationRowIntoTheGlobals()
        Court.Run(Sub()
                      ' The Loaded values were taken only when the menu was first shown, but every
                      ' Run rebuilds the database from the same bd.sql, so this row still matches
                      ' what that first Load read.
                      Dim row = Court.Rows("SELECT nround, Coincidencia, minpetos, puertocom FROM configuracion").Rows(0)
                      Assert.Equal(CStr(row(0)), Court.LoadedNrounds)
                      Assert.Equal(CStr(row(1)), Court.LoadedCoincidencia)
                      Assert.Equal(CStr(row(2)), Court.LoadedMinpetos)
                      Assert.Equal(CStr(row(3)), Court.LoadedPuerto)
                      Assert.True(MyProject.Forms.menuform.Visible)
                  End Sub)
    End Sub

    <Fact>
    Public Sub EachMenuButtonOpensItsWindowAndClosingItBringsTheMenuBack()
        Court.Run(Sub()
                      Dim menu = MyProject.Forms.menuform
                      ' The windows are looked up through functions called after the click, so
                      ' each check reads the default instance the click opened rather than one
                      ' fetched earlier.
                      Dim windows = New Dictionary(Of Button, Func(Of Form)) From {
                          {menu.Combate_btn, Function() MyProject.Forms.combateform},
                          {menu.Resultados_btn, Function() MyProject.Forms.verresultados},
                          {menu.Configurarjueces_btn, Function() MyProject.Forms.cargarjueces},
                          {menu.Parametros_btn, Function() MyProject.Forms.parametrosform},
                          {menu.Diagnosticos_btn, Function() MyProject.Forms.Diagnostico}}
                      For Each pair In windows
                          pair.Key.PerformClick()
                          ' The condition is always false, so this just runs the message loop for
                          ' 100 ms before the window is checked.
                          Court.Pump(Function() False, 100)
                          Dim window = pair.Value.Invoke()
                          Assert.True(window.Visible, window.Name)
                          window.Close()
                          Assert.True(menu.Visible, window.Name)
                      Next
                      Dim dialogShown As Boolean
                      ' Set up before the click, because the click does not return until the port
                      ' dialog closes; the timer fires inside the dialog and presses Cancel.
                      Court.WhileModal(menu.MyPortSettingsDialog, Sub()
                                                                   dialogShown = True
                                                                   menu.MyPortSettingsDialog.btnCancel.PerformClick()
                                                               End Sub)
                      menu.btnPort.PerformClick()
                      ' Nothing is pumped after the click, so the flag can only be true if a
                      ' message loop ran while the click was still in progress.
                      Assert.True(dialogShown)
                      Assert.Empty(Court.Messages)
                  End Sub)
    End Sub

    <Fact>
    Public Sub CombateAndDiagnosticoOpenWithNoScoringBox()
        Court.Run(Sub()
                      Dim menu = MyProject.Forms.menuform
                      ' A port name with no device behind it; the Finally puts back /dev/ttyUSB0
                      ' because the menu and its port outlive this test.
                      menu.UserPort1.SelectedPort.PortName = "/dev/ttyUSB9"
                      Try
                          menu.Combate_btn.PerformClick()
                          Assert.True(MyProject.Forms.combateform.Visible)
                          MyProject.Forms.combateform.Close()
                          menu.Diagnosticos_btn.PerformClick()
                          Assert.True(MyProject.Forms.Diagnostico.Visible)
                          ' With no device the port stays closed, yet both windows still open.
                          Assert.False(menu.UserPort1.SelectedPort.IsOpen)
                          MyProject.Forms.Diagnostico.Close()
                          Assert.True(menu.Visible)
                      Finally
                          menu.UserPort1.SelectedPort.PortName = "/dev/ttyUSB0"
                      End Try
                  End Sub)
    End Sub
End Class
