Imports ObleRa.My

Public Class MenuTests

    <Fact>
    Public Sub MenuLoadsTheConfigurationRowIntoTheGlobals()
        Court.Run(Sub()
                      Dim row = Court.Rows("SELECT nround, Coincidencia, minpetos, puertocom FROM configuracion").Rows(0)
                      Assert.Equal(CStr(row(0)), Court.LoadedNrounds)
                      Assert.Equal(CStr(row(1)), Court.LoadedCoincidencia)
                      Assert.Equal(CStr(row(2)), Court.LoadedMinpetos)
                      Assert.Equal(CStr(row(3)), Court.LoadedPuerto)
                      Assert.True(MyProject.Forms.menuform.Visible)
                  End Sub)
    End Sub
End Class
