' Reads the timekeeper and judge columns of one combate row from a Jet database and shows them in
' the grid; callers set Idcombateconsultaarbitro before calling Consulta.
Imports System.Data.OleDb

Public Class Juecescombate
    Private Sub Juecescombate_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.HelpButtonClicked
        Help.ShowHelp(Me, HelpProvider1.HelpNamespace)
    End Sub
    Public Idcombateconsultaarbitro As String
    Function Consulta() As Action
        Dim coneccion As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
        Dim command = "SELECT cronometrista,juez1,juez2,juez3,juez4,juezcentro FROM combate where codigo = ?"
        Dim adaptador = New System.Data.OleDb.OleDbDataAdapter(command, coneccion)
        ' OleDb binds parameters by position to the ?, so the name is only a label; a Nothing id
        ' is sent as an empty string.
        adaptador.SelectCommand.Parameters.AddWithValue("@codigo", If(Idcombateconsultaarbitro, ""))
        Dim datos = New DataSet()
        adaptador.Fill(datos)
        DataGridView1.DataSource = datos.Tables(0)
        ' The result is always Nothing, so callers get no Action.
        Return Nothing
    End Function

End Class
