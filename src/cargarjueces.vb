''' <summary>
''' Maintains the jueces table in an Access database through a grid and an edit panel. Conectar
''' reloads the grid, and each write method (Agregar, Modificar, Eliminar) calls it afterwards so
''' the grid shows the change. The form switches between a short height with Panel2 hidden and a
''' taller one with it shown. A grid click fills the text boxes and id_var, which Modificar and
''' Eliminar then use to pick the row. Agregar_btn works in two steps: the first click opens a blank
''' panel and changes its caption to "Grabar", and the second click validates and inserts.
''' </summary>
Public Class cargarjueces
    
    ''' <summary>
    ''' Holds the id of the grid row last clicked. Modificar and Eliminar splice it into their WHERE
    ''' clause, so it stays 0 until a row has been clicked.
    ''' </summary>
    Dim id_var As Integer

    Private Sub cargarjueces_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Shows the menu form again however this form is closed.
        menuform.Show()

    End Sub

    Private Sub cargarjueces_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Help.ShowHelp(Me, HelpProvider1.HelpNamespace)
    End Sub

    Private Sub cargarjueces_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Conectar()
        ' 433 is the height used whenever Panel2 is hidden, and 531 when it is shown.
        Me.Height = 433
        Panel2.Visible = False
    End Sub

    Public Function Conectar() As Action
        Dim conexion As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
        ' Rows whose Visible is 'no' are left out, which is how Eliminar hides a judge. A NULL
        ' Visible is also left out, because the comparison is not true for NULL. The click
        ' handlers read cells by position (0 id, 1 Codigo, 2 Nombre), so reordering these columns
        ' breaks them.
        Dim da As New System.Data.OleDb.OleDbDataAdapter("SELECT id,rut as Codigo, Nombre FROM jueces where Visible <> 'no' ", conexion)
        Dim dataSet As New DataSet
        ' Fill opens and closes the connection itself, and a new DataSet is bound on every call.
        da.Fill(dataSet)
        DataGridView1.DataSource = dataSet.Tables(0)
        
    End Function

    Private Sub DataGridView1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Agregar_btn.Text = "Grabar" Then
            MsgBox("En este momento se encuentra registrando un nuevo juez, por favor complete los datos del nuevo registro y luego haga clic en el botón Grabar", MsgBoxStyle.Critical, "Error")

        Else
            Me.Height = 531
            Panel2.Visible = True
            id_var = (DataGridView1.SelectedRows(0).Cells(0).Value.ToString())
            Rut_txt.Text = DataGridView1.SelectedRows(0).Cells(1).Value.ToString
            Nombre_txt.Text = DataGridView1.SelectedRows(0).Cells(2).Value.ToString
            Agregar_btn.Enabled = False
            Rut_txt.Enabled = False
        End If
    End Sub

    Private Sub Agregar_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Agregar_btn.Click

        ' The button caption is the mode flag. "Agregar" opens an empty panel, and "Grabar" saves
        ' it.
        If Agregar_btn.Text = "Agregar" Then
            Me.Height = 531
            Panel2.Visible = True
            Agregar_btn.Text = "Grabar"
            Editar_btn.Enabled = False
            Eliminar_btn.Enabled = False
            Limpiar_txt()
            Nombre_txt.Focus()
            ' The grid stays disabled while adding, so a click cannot overwrite the boxes being
            ' typed into.
            DataGridView1.Enabled = False
            Rut_txt.Enabled = True
        Else
            ' Both fields must be non-empty before saving, and the first empty one gets focus.
            If Rut_txt.Text = "" Then
                MsgBox("Debe indicar el codigo de Juez", MsgBoxStyle.Critical, "Error")
                Rut_txt.Focus()
            ElseIf Nombre_txt.Text = "" Then
                MsgBox("Debe indicar el nombre del Juez", MsgBoxStyle.Critical, "Error")
                Nombre_txt.Focus()
            Else
                DataGridView1.Enabled = True
                Agregar()
                Me.Height = 433

                Panel2.Visible = False
                Agregar_btn.Text = "Agregar"

                Editar_btn.Enabled = True
                Eliminar_btn.Enabled = True
            End If


        End If

    End Sub

    Private Sub Editar_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Editar_btn.Click
        ' An empty Rut_txt stands for "no row selected". Limpiar_txt clears it after each write,
        ' so a new grid click is needed.
        If Rut_txt.Text = "" Then
            MsgBox("Debe seleccionar un juez de la lista para modificar", MsgBoxStyle.Critical, "Modificar")
        Else

            If MsgBox("¿Esta seguro que quiere modificar los registros de este juez?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Modificar") = MsgBoxResult.Yes Then
                If Rut_txt.Text = "" Then
                    MsgBox("Debe indicar el codigo de Juez", MsgBoxStyle.Critical, "Error")
                    Rut_txt.Focus()
                ElseIf Nombre_txt.Text = "" Then
                    MsgBox("Debe indicar el nombre del Juez", MsgBoxStyle.Critical, "Error")
                    Nombre_txt.Focus()
                Else
                    Modificar()
                    Agregar_btn.Enabled = True
                    Rut_txt.Enabled = True
                    Panel2.Visible = False
                End If
            End If
        End If
    End Sub

    Private Sub Eliminar_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Eliminar_btn.Click
        If Rut_txt.Text = "" Then
            MsgBox("Debe seleccionar un juez de la lista para eliminar", MsgBoxStyle.Critical, "Eliminar")
        Else
            If MsgBox("¿Esta seguro que quiere eliminar los registros de " + Nombre_txt.Text + "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Modificar") = MsgBoxResult.Yes Then
                Eliminar()
                Agregar_btn.Enabled = True
                Rut_txt.Enabled = True
            End If
        End If
    End Sub

    Public Function Modificar()

        Dim conexion As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
        ' Only Nombre changes, because the code box is locked while editing. OleDb parameters
        ' match the ? marks by position, so the name "@Nombre" has no effect.
        Dim da As New System.Data.OleDb.OleDbDataAdapter("UPDATE jueces set Nombre = ? where id = " & id_var & " ", conexion)
        da.SelectCommand.Parameters.AddWithValue("@Nombre", Nombre_txt.Text)
        Dim dataSet As New DataSet
        ' Fill runs the UPDATE through the SelectCommand, and no rows come back.
        da.Fill(dataSet)
        MsgBox("Registro modificado", MsgBoxStyle.Information, "Modificar")
        Conectar()
        Limpiar_txt()
        Me.Height = 433
        Panel2.Visible = False
    End Function

    Public Function Eliminar()


        Dim conexion As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
        ' This is a soft delete: the row stays in the table with Visible set to 'no', and Conectar
        ' then filters it out.
        Dim da As New System.Data.OleDb.OleDbDataAdapter("UPDATE jueces set Visible ='no' where id = " & id_var & " ", conexion)
        Dim dataSet As New DataSet
        da.Fill(dataSet)
        MsgBox("Registro eliminado", MsgBoxStyle.Information, "Eliminar")
        Conectar()
        Limpiar_txt()
        Me.Height = 433
        Panel2.Visible = False

    End Function


    Public Function Eliminar_antiguo()
        Dim conexion As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
        ' Physically deletes every row whose Rut matches the code box, hidden rows included.
        Dim da As New System.Data.OleDb.OleDbDataAdapter("delete FROM jueces where Rut = ? ", conexion)
        da.SelectCommand.Parameters.AddWithValue("@Rut", Rut_txt.Text)
        Dim dataSet As New DataSet
        da.Fill(dataSet)
    End Function

    Public Function Agregar()
        ' Running this first means adding an existing code replaces any earlier row with that
        ' code, hidden or not, instead of adding a second one.
        Eliminar_antiguo()
        Dim conexion As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=C:\solrafen\bd.mdb; User Id=admin;Password=;")
        ' The id is not supplied, and new rows start visible with 'si'. The two parameters below
        ' must stay in Rut, Nombre order to match the ? marks.
        Dim da As New System.Data.OleDb.OleDbDataAdapter("insert into jueces (Rut,Nombre,Visible) values (?,?,'si') ", conexion)
        da.SelectCommand.Parameters.AddWithValue("@Rut", Rut_txt.Text)
        da.SelectCommand.Parameters.AddWithValue("@Nombre", Nombre_txt.Text)
        Dim dataSet As New DataSet
        da.Fill(dataSet)
        MsgBox("Registro agregado", MsgBoxStyle.Information, "Agregar")
        Conectar()
        Limpiar_txt()

        Me.Height = 498
        Panel2.Visible = False

    End Function

    ''' <summary>
    ''' Clears both boxes, which also resets the "row selected" check used by Editar and Eliminar.
    ''' </summary>
    Public Function Limpiar_txt()
        Nombre_txt.Text = ""
        Rut_txt.Text = ""
    End Function

    Private Sub DataGridView1_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.Click
        ' Concatenating with "" turns a Nothing or DBNull cell into an empty string. This way the
        ' grid's blank new-row line resets the panel instead of throwing.
        If "" & DataGridView1.SelectedRows(0).Cells(0).Value = "" Then
            Rut_txt.Text = ""
            Nombre_txt.Text = ""
            Editar_btn.Enabled = False
            Eliminar_btn.Enabled = False
            Agregar_btn.Enabled = True
        Else
            ' Copies id, code and name from the clicked row and locks the code box, so only the
            ' name can be edited.
            id_var = (DataGridView1.SelectedRows(0).Cells(0).Value.ToString())
            Rut_txt.Text = DataGridView1.SelectedRows(0).Cells(1).Value.ToString
            Rut_txt.Enabled = False
            Nombre_txt.Text = DataGridView1.SelectedRows(0).Cells(2).Value.ToString
            Me.Height = 531
            Panel2.Visible = True
            Editar_btn.Enabled = True
            Eliminar_btn.Enabled = True
        End If
    End Sub
End Class
