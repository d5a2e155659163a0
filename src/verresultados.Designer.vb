<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class verresultados
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(verresultados))
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.Arbitroscombate_btn = New System.Windows.Forms.Button()
        Me.Puntuacionesjueces_btn = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Fechatxt = New System.Windows.Forms.DateTimePicker()
        Me.Buscar_btn = New System.Windows.Forms.Button()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DataGridView1.Location = New System.Drawing.Point(0, 220)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(776, 382)
        Me.DataGridView1.TabIndex = 28
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.DataGridView2)
        Me.Panel1.Location = New System.Drawing.Point(388, 87)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(384, 121)
        Me.Panel1.TabIndex = 27
        '
        'DataGridView2
        '
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView2.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.Size = New System.Drawing.Size(380, 117)
        Me.DataGridView2.TabIndex = 27
        '
        'Arbitroscombate_btn
        '
        Me.Arbitroscombate_btn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Arbitroscombate_btn.Location = New System.Drawing.Point(124, 174)
        Me.Arbitroscombate_btn.Name = "Arbitroscombate_btn"
        Me.Arbitroscombate_btn.Size = New System.Drawing.Size(88, 25)
        Me.Arbitroscombate_btn.TabIndex = 29
        Me.Arbitroscombate_btn.Text = "Arbitros"
        Me.Arbitroscombate_btn.UseVisualStyleBackColor = False
        Me.Arbitroscombate_btn.Visible = False
        '
        'Puntuacionesjueces_btn
        '
        Me.Puntuacionesjueces_btn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Puntuacionesjueces_btn.Location = New System.Drawing.Point(30, 173)
        Me.Puntuacionesjueces_btn.Name = "Puntuacionesjueces_btn"
        Me.Puntuacionesjueces_btn.Size = New System.Drawing.Size(88, 25)
        Me.Puntuacionesjueces_btn.TabIndex = 30
        Me.Puntuacionesjueces_btn.Text = "Puntuaciones"
        Me.Puntuacionesjueces_btn.UseVisualStyleBackColor = False
        Me.Puntuacionesjueces_btn.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Fechatxt)
        Me.GroupBox1.Controls.Add(Me.Buscar_btn)
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(12, 118)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(252, 49)
        Me.GroupBox1.TabIndex = 31
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Consultar por fecha"
        '
        'Fechatxt
        '
        Me.Fechatxt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Fechatxt.Location = New System.Drawing.Point(18, 19)
        Me.Fechatxt.Name = "Fechatxt"
        Me.Fechatxt.Size = New System.Drawing.Size(135, 20)
        Me.Fechatxt.TabIndex = 32
        '
        'Buscar_btn
        '
        Me.Buscar_btn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Buscar_btn.ForeColor = System.Drawing.Color.Black
        Me.Buscar_btn.Location = New System.Drawing.Point(159, 19)
        Me.Buscar_btn.Name = "Buscar_btn"
        Me.Buscar_btn.Size = New System.Drawing.Size(75, 23)
        Me.Buscar_btn.TabIndex = 1
        Me.Buscar_btn.Text = "Buscar"
        Me.Buscar_btn.UseVisualStyleBackColor = False
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "C:\solrafen\Resultados.CHM"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Black
        Me.Panel3.Controls.Add(Me.PictureBox1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(776, 99)
        Me.Panel3.TabIndex = 40
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.logo1
        Me.PictureBox1.Location = New System.Drawing.Point(19, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(285, 89)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DodgerBlue
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 99)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(776, 5)
        Me.Panel2.TabIndex = 41
        '
        'verresultados
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(776, 602)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Puntuacionesjueces_btn)
        Me.Controls.Add(Me.Arbitroscombate_btn)
        Me.Controls.Add(Me.DataGridView1)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "verresultados"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ver resultados"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents Arbitroscombate_btn As System.Windows.Forms.Button
    Friend WithEvents Puntuacionesjueces_btn As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Buscar_btn As System.Windows.Forms.Button
    Friend WithEvents Fechatxt As System.Windows.Forms.DateTimePicker
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
