
''' <summary>
''' Lists fights from the combate table in DataGridView2 and lets the user filter that list by a
''' typed date. Clicking a row stores its codigo in Numerocombateconsulta, loads that fight's
''' detail_combate rows into DataGridView1, then shows the two buttons and the detail grid. Both
''' buttons hand the stored code to Juecescombate or Puntuacionarbitros and then call that form's
''' query method. Closing this form closes both of those forms and shows menuform again.
''' </summary>
Public Class verresultados
    ''' <summary>
    ''' Holds the codigo of the last clicked fight row and is set only in DataGridView2_Click.
    ''' </summary>
    Private Numerocombateconsulta As String
    Private Sub verresultados_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Juecescombate.Close()
        Puntuacionarbitros.Close()
        menuform.Show()
    End Sub

    Private Sub verresultados_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Help.ShowHelp(Me, HelpProvider1.HelpNamespace)
    End Sub

    Private Sub verresultados_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim conectar As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")

        Dim adaptador As New OleDb.OleDbDataAdapter("SELECT num_combate as Numero, fecha,horainicio as hora,codigo FROM combate", conectar)

        Dim DS As New DataSet
        adaptador.Fill(DS)

        DataGridView2.DataSource = DS.Tables(0)

    End Sub

    Private Sub Arbitroscombate_btn_Click(sender As Object, e As EventArgs) Handles Arbitroscombate_btn.Click
        Juecescombate.Show()

        ' The code is assigned before Consulta is called, so that call sees the selected fight.
        Juecescombate.Idcombateconsultaarbitro = Numerocombateconsulta
        Juecescombate.Consulta()
    End Sub

    Private Sub DataGridView2_Click(sender As Object, e As EventArgs) Handles DataGridView2.Click
        If DataGridView2.SelectedRows.Count = 0 Then Exit Sub
        ' Cells(3) is codigo, the fourth column of the combate SELECT. Concatenating with "" turns
        ' the cell value into a String.
        Numerocombateconsulta = "" & DataGridView2.SelectedRows.Item(0).Cells(3).Value
        Consultardetallecombatemostrar()

        Arbitroscombate_btn.Visible = True
        Puntuacionesjueces_btn.Visible = True
        DataGridView1.Visible = True
        ' The form grows taller to make room for the detail grid that was just made visible.
        Me.Height = 632
        Me.StartPosition = FormStartPosition.CenterParent
    End Sub
    ''' <summary>
    ''' Nothing is ever returned, so callers use it only as a statement.
    ''' </summary>
    Public Function Consultardetallecombatemostrar() As Action
        Dim conectar As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")

        Dim adaptador As New OleDb.OleDbDataAdapter("SELECT accion,competidor,tiempo,round FROM detalle_combate where codigo = ? ", conectar)
        ' OleDb binds "?" placeholders by position, so this single parameter fills the codigo
        ' filter.
        adaptador.SelectCommand.Parameters.AddWithValue("?", Numerocombateconsulta)
        Dim DS As New DataSet
        adaptador.Fill(DS)

        DataGridView1.DataSource = DS.Tables(0)

    End Function

    Private Sub Puntuacionesjueces_btn_Click(sender As Object, e As EventArgs) Handles Puntuacionesjueces_btn.Click
        Puntuacionarbitros.Show()
        Puntuacionarbitros.Combateconsultaarbitros = Numerocombateconsulta
        Puntuacionarbitros.Consultaarbitro()
    End Sub

    Private Sub Buscar_btn_Click_1(sender As Object, e As EventArgs) Handles Buscar_btn.Click

            Dim conectar As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")

            Dim adaptador As New OleDb.OleDbDataAdapter("SELECT num_combate as Numero, fecha,horainicio as hora,codigo FROM combate where fecha = ? ", conectar)
            ' The typed date text fills the one positional parameter. If no fight matches,
            ' DataGridView2 is left empty.
            adaptador.SelectCommand.Parameters.AddWithValue("?", Fechatxt.Text)

            Dim DS As New DataSet
            adaptador.Fill(DS)

            DataGridView2.DataSource = DS.Tables(0)
    End Sub


End Class
