Imports ObleRa.My

' Codes from the scoring-box stand-in, read by the program through the real serial port.
Public Class ScoringBoxTests

    ''' <summary>
    ''' Records a control's name each time it turns visible, through a VisibleChanged handler on
    ''' each control; the list fills later as codes arrive, and a control shown twice is listed
    ''' twice.
    ''' </summary>
    Private Shared Function Lit(ByVal controls As IEnumerable(Of Control)) As List(Of String)
        Dim names As New List(Of String)
        For Each c In controls
            ' A local copy so that each handler tests and names its own control.
            Dim control = c
            AddHandler control.VisibleChanged, Sub() If control.Visible Then names.Add(control.Name)
        Next
        Return names
    End Function

    <Fact>
    Public Sub DiagnosticsLightsTheJudgeTargetAndPowerBars()
        Court.Run(Sub()
                      Dim menu = MyProject.Forms.menuform
                      menu.Diagnosticos_btn.PerformClick()
                      Dim diagnostico = MyProject.Forms.Diagnostico
                      Assert.True(menu.UserPort1.SelectedPort.IsOpen)
                      Dim lights = Lit(diagnostico.Controls.Cast(Of Control)())
                      Court.Send("J3,5")
                      ' Sorted because the order in which the two lights turn visible is not part
                      ' of the check.
                      Assert.Equal({"juez3_img", "peto1rojo_img"}, lights.OrderBy(Function(n) n))
                      lights.Clear()
                      Court.Send("A,40")
                      ' A,40 lights four blue bars here; in the bout test A,100 lights ten.
                      Assert.Equal({"Disazul1", "Disazul2", "Disazul3", "Disazul4"}, lights.OrderBy(Function(n) n))
                      diagnostico.Close()
                      Assert.False(menu.UserPort1.SelectedPort.IsOpen)
                      Assert.True(menu.Visible)
                  End Sub)
    End Sub

    <Fact>
    Public Sub JudgesAgreementAndChestProtectorPowerScore()
        Court.Run(Sub()
                      Dim combate = Bout.Open()
                      ' Before INICIAR nothing is scored or logged.
                      Court.Send("J1,2")
                      Court.Send("J2,2")
                      Assert.Equal(0, combate.Punto_azul)
                      Assert.Empty(Court.Rows("select * from ejercicio_arbitros").Rows)
                      combate.Close()
                      ' The unread codes stay in the monitor; cleared so that the bout reads its own.
                      MyProject.Forms.menuform.rtbMonitor.Text = ""

                      ' Bout number 7 is what the log query at the end filters on.
                      combate = Bout.Start("7")
                      Dim azul = combate.Azulpunto_lbl, rojo = combate.Rojopunto_lbl
                      ' Each turn holds the codes from judges 1 and 2, then the blue and red
                      ' scores expected after both. Code 2 adds one to blue (00 to 01), 1 adds
                      ' three (to 04), 3 adds two (to 06); on red, 5 adds one (01) and 4 adds
                      ' three (04).
                      For Each turn In {({"J1,2", "J2,2"}, "01", "00"), ({"J1,1", "J2,1"}, "04", "00"), ({"J1,3", "J2,3"}, "06", "00"),
                                        ({"J1,5", "J2,5"}, "06", "01"), ({"J1,4", "J2,4"}, "06", "04")}
                          Court.Send(turn.Item1(0))
                          Court.Send(turn.Item1(1))
                          Assert.Equal(turn.Item2, azul.Text)
                          Assert.Equal(turn.Item3, rojo.Text)
                      Next
                      ' A lone judge is forgotten when the judges' window runs out.
                      Court.Send("J3,2")
                      ' Raising the tick ends the judges' window at once, so J3 is dropped before
                      ' J4 arrives and the two never agree.
                      Court.Tick(combate.petoazultimer)
                      Court.Send("J4,2")
                      Assert.Equal("06", azul.Text)
                      ' Minpetos 30: a hit scores when its power reaches it.
                      Court.Send("A,30")
                      Assert.Equal("07", azul.Text)
                      ' 20 is under Minpetos, so no point is given, though the hit is still
                      ' logged.
                      Court.Send("A,20")
                      Assert.Equal("07", azul.Text)
                      ' Ticked before the bars are watched; Lit records only bars turning visible,
                      ' so the ten counted below are those A,100 lights.
                      Court.Tick(combate.Timer1)
                      Dim bars = Lit(combate.Controls.Cast(Of Control)().Where(Function(c) c.Name.StartsWith("Disazul")))
                      Court.Send("A,100")
                      Assert.Equal("08", azul.Text)
                      ' Distinct because a bar may turn visible more than once.
                      Assert.Equal(10, bars.Distinct().Count())
                      Court.Send("R,50")
                      Assert.Equal("05", rojo.Text)
                      Court.Tick(combate.Timer1)
                      bars = Lit(combate.Controls.Cast(Of Control)().Where(Function(c) c.Name.StartsWith("Disred")))
                      Court.Send("R,100")
                      Assert.Equal("06", rojo.Text)
                      Assert.Equal(10, bars.Distinct().Count())

                      Dim judge = Function(n As Integer) Bout.Officials(n)
                      ' Officials(0) is the timekeeper, so judge(1) to judge(4) are the four
                      ' judges. This query has a row for every judge code and every
                      ' chest-protector hit, scored or not: ten for the five agreed turns, the
                      ' lone judges 3 and 4, then five hits including A,20, seventeen in all.
                      Assert.Equal({judge(1), judge(2), judge(1), judge(2), judge(1), judge(2), judge(1), judge(2), judge(1), judge(2),
                                    judge(3), judge(4), "Peto electronico", "Peto electronico", "Peto electronico", "Peto electronico", "Peto electronico"},
                                   Court.Column("select juez from ejercicio_arbitros where numcombate = '7' order by rowid"))
                      ' Selected by the bout's code instead, this log has one row per point given:
                      ' the five agreed turns, then the four hits that reached Minpetos.
                      Assert.Equal({"Punto azul", "Triple punto azul", "Doble punto azul", "Punto rojo", "Triple punto rojo", "Punto azul", "Punto azul", "Punto rojo", "Punto rojo"},
                                   Court.Column("select accion from ejercicio_arbitros where codigo = ? order by rowid", combate.Codigocombate))
                  End Sub)
    End Sub
End Class

''' <summary>
''' Changes the serial settings through the port dialog, then checks them in the menu, in the saved
''' settings and in a second run of the program.
''' </summary>
Public Class PortSettingsTests

    ' Whether the process has the file open.
    Private Shared Function Holds(ByVal program As Process, ByVal file As String) As Boolean
        Try
            ' Each entry under /proc/<pid>/fd is a link to a file the process has open, compared
            ' here by its target.
            Return Directory.GetFiles("/proc/" & program.Id & "/fd").Any(Function(fd) New Mono.Unix.UnixSymbolicLinkInfo(fd).ContentsPath = file)
        Catch ex As IOException
            Return False
        End Try
    End Function

    <Fact>
    Public Sub ThePortChosenIsAppliedShownAndOpenedAtTheNextStart()
        Court.Run(Sub()
                      Dim menu = MyProject.Forms.menuform
                      Dim dialog = menu.MyPortSettingsDialog
                      Dim ports As String() = Nothing, current As String() = Nothing
                      ' Set before the click, which returns only once btnOK closes the dialog.
                      Court.WhileModal(dialog, Sub()
                                                ports = dialog.cmbPort.Items.Cast(Of String)().ToArray()
                                                current = {CStr(dialog.cmbPort.SelectedItem), CStr(dialog.cmbBitRate.SelectedItem), CStr(dialog.cmbHandshaking.SelectedItem)}
                                                dialog.cmbPort.SelectedItem = "/dev/ttyUSB0"
                                                dialog.cmbBitRate.SelectedItem = "19200"
                                                dialog.chkOpenComPortOnStartup.Checked = True
                                                dialog.btnOK.PerformClick()
                                            End Sub)
                      menu.btnPort.PerformClick()
                      Assert.Equal(IO.Ports.SerialPort.GetPortNames(), ports)
                      Assert.Equal({"/dev/ttyUSB0", "9600", "None"}, current)
                      ' Runs the message loop briefly before the applied baud rate and the status
                      ' label are checked.
                      Court.Pump(Function() False, 100)
                      Assert.Equal(19200, menu.UserPort1.SelectedPort.BaudRate)
                      Assert.StartsWith("/dev/ttyUSB0   19200   N 8 1   Handshake: None", menu.ToolStripStatusLabel1.Text)

                      ' Closing the menu keeps the open-on-startup choice; the next start reads them.
                      menu.GetType().GetMethod("MainForm_FormClosing", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(menu, {menu, New FormClosingEventArgs(CloseReason.UserClosing, False)})
                      ' A new ComPorts reads back the settings the handler saved.
                      Dim saved = New ObleRa.ComPorts().SelectedPort
                      Assert.Equal({"/dev/ttyUSB0", "19200"}, {saved.PortName, CStr(saved.BaudRate)})
                      ' /dev/ttyUSB0 is resolved first because the descriptors under /proc show
                      ' the link's target, not the link.
                      Dim cable = New Mono.Unix.UnixSymbolicLinkInfo("/dev/ttyUSB0").ContentsPath
                      ' A separate run of the program, started in Court.Folder, where
                      ' solrafen/bd.mdb lies.
                      Using program = Process.Start(New ProcessStartInfo("mono", GetType(ObleRa.ComPorts).Assembly.Location) With {.UseShellExecute = False, .WorkingDirectory = Court.Folder})
                          Try
                              Assert.True(Court.Pump(Function() Holds(program, cable), 20000), "the port was not opened at the next start")
                          Finally
                              ' Killed whether or not the port was seen open.
                              program.Kill()
                          End Try
                      End Using
                  End Sub)
    End Sub
End Class
