''' <summary>
''' Shows the judges' actions for one combat. Consultaarbitro reads date, time, action, combat time,
''' round and judge from a local Access database, filters the rows by the code in
''' Combateconsultaarbitros, and binds the result to DataGridView2, so callers set that field first.
''' </summary>
Public Class Puntuacionarbitros

    ''' <summary>
    ''' Combat code used as the query filter.
    ''' </summary>
    Public Combateconsultaarbitros As String

    Private Sub Puntuacionarbitros_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Help.ShowHelp(Me, HelpProvider1.HelpNamespace)
    End Sub

    Private Sub Puntuacionarbitros_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    Function Consultaarbitro()
        Dim Conexion As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
        ' Fill opens and closes the connection itself.
        Dim adaptador As New OleDb.OleDbDataAdapter("SELECT fecha,hora,accion,tiempocombate,round,juez FROM ejercicio_arbitros where codigo = ? ", Conexion)
        ' OleDb matches parameters by position, not name; a Nothing code is sent as an empty
        ' string.
        adaptador.SelectCommand.Parameters.AddWithValue("?", If(Combateconsultaarbitros, ""))
        'Creamos un DataSet.
        Dim dtsDatos As New DataSet
        'Rellenamos el dataset con el resultado del adaptador.
        adaptador.Fill(dtsDatos)
        'Asignamos el origen de datos de nuestro DataGridView.
        DataGridView2.DataSource = dtsDatos.Tables(0)
    End Function

End Class
