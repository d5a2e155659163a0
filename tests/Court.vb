Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports Mono.Data.Sqlite
Imports ObleRa.My

' Runs the program's forms for the tests: on one thread (My.Forms keeps a default instance per
' thread), in a working directory with a fresh solrafen/bd.mdb, with the main menu shown as the
' program shows it, message boxes answered and codes sent through the scoring-box stand-in.
Public Module Court
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private uiThread As Thread
    Private menuShown As Boolean
    Private ReadOnly answers As New Queue(Of DialogResult)
    Private watcher As System.Windows.Forms.Timer
    Private shownFailure As ExceptionDispatchInfo

    ' The globals as menuform's Load left them, before any test changed them.
    Public LoadedNrounds, LoadedCoincidencia, LoadedMinpetos, LoadedPuerto As String

    ' Message boxes seen in this test: caption, then text.
    Public ReadOnly Messages As New List(Of String)

    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "obleRa-tests")
    Public ReadOnly DatabaseFile As String = Path.Combine(Folder, "solrafen", "bd.mdb")
    Public ReadOnly BoxEnd As String = If(Environment.GetEnvironmentVariable("BOX"), "/tmp/obleRa-box")

    ''' <summary>Runs body on the forms' thread with a fresh database and the menu shown.</summary>
    Public Sub Run(ByVal body As Action)
        SyncLock work
            If uiThread Is Nothing Then
                uiThread = New Thread(Sub()
                                          For Each job In work.GetConsumingEnumerable()
                                              job()
                                          Next
                                      End Sub)
                uiThread.SetApartmentState(ApartmentState.STA)
                uiThread.IsBackground = True
                uiThread.Start()
            End If
        End SyncLock
        Dim failure As ExceptionDispatchInfo = Nothing
        Using done As New ManualResetEventSlim
            work.Add(Sub()
                         Try
                             Fresh()
                             body()
                             If shownFailure IsNot Nothing Then shownFailure.Throw()
                         Catch ex As Exception
                             failure = ExceptionDispatchInfo.Capture(ex)
                         Finally
                             shownFailure = Nothing
                             Try
                                 CloseAllButMenu()
                             Catch ex As Exception
                                 If failure Is Nothing Then failure = ExceptionDispatchInfo.Capture(ex)
                             End Try
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    Private Sub Fresh()
        Directory.CreateDirectory(Path.GetDirectoryName(DatabaseFile))
        Environment.CurrentDirectory = Folder
        If File.Exists(DatabaseFile) Then File.Delete(DatabaseFile)
        SqliteConnection.CreateFile(DatabaseFile)
        Exec(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "bd.sql")))
        Messages.Clear()
        answers.Clear()
        If watcher Is Nothing Then
            watcher = New System.Windows.Forms.Timer With {.Interval = 50}
            AddHandler watcher.Tick, AddressOf AnswerMessageBox
            watcher.Start()
        End If
        If Not menuShown Then
            ' Without the stand-in the menu would fall back to the machine's own first port.
            If Not File.Exists(BoxEnd) Then Throw New InvalidOperationException("The scoring-box stand-in is not running; scripts/test.sh starts it.")
            ' As My.Application does: the default instance of menuform, shown.
            MyProject.Forms.menuform.Show()
            menuShown = True
            LoadedNrounds = Nrounds : LoadedCoincidencia = Coincidencia
            LoadedMinpetos = Minpetos : LoadedPuerto = Puertocomvar
        Else
            MyProject.Forms.menuform.Cargarparametros()
        End If
        MyProject.Forms.menuform.Estadocombate = ""
        MyProject.Forms.menuform.rtbMonitor.Text = ""
    End Sub

    Private Sub CloseAllButMenu()
        Dim menu = MyProject.Forms.menuform
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            If f IsNot menu AndAlso Not f.IsDisposed Then f.Close()
        Next
        ' AccessForm also lights the hidden default instances; the next test starts with new ones.
        MyProject.Forms.combateform = Nothing
        MyProject.Forms.Diagnostico = Nothing
        menu.Desconectar()
        menu.Show()
    End Sub

    ''' <summary>The answers, in order, for the message boxes that come next.</summary>
    Public Sub Answer(ByVal ParamArray results() As DialogResult)
        For Each r In results
            answers.Enqueue(r)
        Next
    End Sub

    Private Sub AnswerMessageBox(ByVal sender As Object, ByVal e As EventArgs)
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible AndAlso f.DialogResult = DialogResult.None Then
                Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Messages.Add(f.Text & ": " & CStr(text.GetValue(f)))
                f.DialogResult = If(answers.Count > 0, answers.Dequeue(), DialogResult.No)
            End If
        Next
    End Sub

    ''' <summary>Runs action once from the message loop, so inside the modal dialog opened next.</summary>
    Public Sub WhileModal(ByVal dialog As Form, ByVal action As Action)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   timer.Dispose()
                                   Try
                                       action()
                                   Catch ex As Exception
                                       ' Seen by Run once the dialog has closed.
                                       shownFailure = ExceptionDispatchInfo.Capture(ex)
                                       dialog.Close()
                                   End Try
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>Lets the forms run until done() holds or the time runs out.</summary>
    Public Function Pump(ByVal done As Func(Of Boolean), Optional ByVal milliseconds As Integer = 3000) As Boolean
        Dim until = DateTime.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            If done() Then Return True
            Thread.Sleep(5)
        Loop While DateTime.Now < until
        Return False
    End Function

    ''' <summary>Sends a code from the scoring box and waits until menuform has taken it.</summary>
    Public Sub Send(ByVal code As String)
        Dim monitor = MyProject.Forms.menuform.rtbMonitor
        Dim seen As Boolean = False
        Dim handler As EventHandler = Sub() seen = True
        AddHandler monitor.TextChanged, handler
        Using box As New FileStream(BoxEnd, FileMode.Open, FileAccess.Write)
            Dim bytes = System.Text.Encoding.ASCII.GetBytes(code)
            box.Write(bytes, 0, bytes.Length)
        End Using
        Dim arrived = Pump(Function() seen)
        RemoveHandler monitor.TextChanged, handler
        Assert.True(arrived, "the program did not read " & code)
    End Sub

    ''' <summary>A click on a control that is not a button (a grid, say).</summary>
    Public Sub Click(ByVal control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Raises a timer's Tick as its own interval would.</summary>
    Public Sub Tick(ByVal timer As System.Windows.Forms.Timer)
        GetType(System.Windows.Forms.Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(timer, New Object() {EventArgs.Empty})
    End Sub

    Public Sub Exec(ByVal sql As String, ByVal ParamArray values() As Object)
        Rows(sql, values)
    End Sub

    Public Function Rows(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Using c As New SqliteConnection("Data Source=" & DatabaseFile)
            Using cmd As New SqliteCommand(sql, c)
                For Each v In values
                    cmd.Parameters.Add(New SqliteParameter With {.Value = v})
                Next
                Dim table As New DataTable
                Using adapter As New SqliteDataAdapter(cmd)
                    adapter.Fill(table)
                End Using
                Return table
            End Using
        End Using
    End Function

    Public Function Column(ByVal sql As String, ByVal ParamArray values() As Object) As String()
        Return Rows(sql, values).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray()
    End Function
End Module

' The bout setup as the operator does it: Combate from the menu, CARGAR, the bout number and the
' officials picked from the judges list, PREPARAR, INICIAR.
Public Module Bout
    Public ReadOnly Officials() As String = {"Cronos", "Ana", "Beto", "Carla", "Dario", "Elena"}

    Public Function Open() As ObleRa.combateform
        For i = 0 To Officials.Length - 1
            Court.Exec("insert into jueces (Rut, Nombre, Visible) values (?, ?, 'si')", CStr(i + 1), Officials(i))
        Next
        MyProject.Forms.menuform.Combate_btn.PerformClick()
        Return MyProject.Forms.combateform
    End Function

    Public Function Start(ByVal numero As String) As ObleRa.combateform
        Dim combate = Open()
        Prepare(combate, numero)
        combate.Iniciar_btn.PerformClick()
        Return combate
    End Function

    ' The timekeeper, the four judges and the central judge, in that order from the judges list.
    Public Sub PickOfficials(ByVal combate As ObleRa.combateform)
        Dim combos = {combate.Crono_txt, combate.Juez1_txt, combate.Juez2_txt, combate.Juez3_txt, combate.Juez4_txt, combate.Juezcentral_txt}
        For i = 0 To combos.Length - 1
            combos(i).SelectedIndex = -1
            combos(i).SelectedIndex = i
        Next
    End Sub

    ' CARGAR, the bout number and officials, PREPARAR: INICIAR comes next.
    Public Sub Prepare(ByVal combate As ObleRa.combateform, ByVal numero As String)
        combate.Iniciar_btn.PerformClick()
        combate.COMBATE_txt.Text = numero
        PickOfficials(combate)
        combate.Iniciar_btn.PerformClick()
        Assert.Equal("INICIAR", combate.Iniciar_btn.Text)
    End Sub
End Module
