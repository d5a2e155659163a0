<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class menuform
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(menuform))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tmrLookForPortChanges = New System.Windows.Forms.Timer(Me.components)
        Me.rtbMonitor = New System.Windows.Forms.RichTextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Mensaje_txt = New System.Windows.Forms.Label()
        Me.Diagnosticos_btn = New System.Windows.Forms.Button()
        Me.Parametros_btn = New System.Windows.Forms.Button()
        Me.btnPort = New System.Windows.Forms.Button()
        Me.Configurarjueces_btn = New System.Windows.Forms.Button()
        Me.Resultados_btn = New System.Windows.Forms.Button()
        Me.Combate_btn = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 179)
        Me.StatusStrip1.MinimumSize = New System.Drawing.Size(26, 0)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(821, 22)
        Me.StatusStrip1.TabIndex = 15
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.AutoSize = False
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripStatusLabel1.Margin = New System.Windows.Forms.Padding(5)
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Padding = New System.Windows.Forms.Padding(5)
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(948, 27)
        Me.ToolStripStatusLabel1.Spring = True
        Me.ToolStripStatusLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tmrLookForPortChanges
        '
        Me.tmrLookForPortChanges.Interval = 1000
        '
        'rtbMonitor
        '
        Me.rtbMonitor.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtbMonitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbMonitor.Location = New System.Drawing.Point(38, 110)
        Me.rtbMonitor.Name = "rtbMonitor"
        Me.rtbMonitor.Size = New System.Drawing.Size(44, 0)
        Me.rtbMonitor.TabIndex = 16
        Me.rtbMonitor.Text = ""
        Me.rtbMonitor.Visible = False
        '
        'Timer1
        '
        '
        'Mensaje_txt
        '
        Me.Mensaje_txt.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Mensaje_txt.AutoSize = True
        Me.Mensaje_txt.ForeColor = System.Drawing.Color.White
        Me.Mensaje_txt.Location = New System.Drawing.Point(176, 142)
        Me.Mensaje_txt.Name = "Mensaje_txt"
        Me.Mensaje_txt.Size = New System.Drawing.Size(0, 13)
        Me.Mensaje_txt.TabIndex = 30
        '
        'Diagnosticos_btn
        '
        Me.Diagnosticos_btn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Diagnosticos_btn.Location = New System.Drawing.Point(669, 94)
        Me.Diagnosticos_btn.Name = "Diagnosticos_btn"
        Me.Diagnosticos_btn.Size = New System.Drawing.Size(92, 45)
        Me.Diagnosticos_btn.TabIndex = 5
        Me.Diagnosticos_btn.Text = "Diagnostico"
        Me.Diagnosticos_btn.UseVisualStyleBackColor = False
        '
        'Parametros_btn
        '
        Me.Parametros_btn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Parametros_btn.Location = New System.Drawing.Point(571, 94)
        Me.Parametros_btn.Name = "Parametros_btn"
        Me.Parametros_btn.Size = New System.Drawing.Size(92, 45)
        Me.Parametros_btn.TabIndex = 4
        Me.Parametros_btn.Text = "Parametros"
        Me.Parametros_btn.UseVisualStyleBackColor = False
        '
        'btnPort
        '
        Me.btnPort.AutoSize = True
        Me.btnPort.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnPort.Location = New System.Drawing.Point(179, 94)
        Me.btnPort.Name = "btnPort"
        Me.btnPort.Size = New System.Drawing.Size(92, 45)
        Me.btnPort.TabIndex = 0
        Me.btnPort.Text = "Puerto COM"
        Me.btnPort.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnPort.UseCompatibleTextRendering = True
        Me.btnPort.UseVisualStyleBackColor = False
        '
        'Configurarjueces_btn
        '
        Me.Configurarjueces_btn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Configurarjueces_btn.Location = New System.Drawing.Point(473, 94)
        Me.Configurarjueces_btn.Name = "Configurarjueces_btn"
        Me.Configurarjueces_btn.Size = New System.Drawing.Size(92, 45)
        Me.Configurarjueces_btn.TabIndex = 3
        Me.Configurarjueces_btn.Text = "Cargar jueces"
        Me.Configurarjueces_btn.UseVisualStyleBackColor = False
        '
        'Resultados_btn
        '
        Me.Resultados_btn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Resultados_btn.Location = New System.Drawing.Point(375, 94)
        Me.Resultados_btn.Name = "Resultados_btn"
        Me.Resultados_btn.Size = New System.Drawing.Size(92, 45)
        Me.Resultados_btn.TabIndex = 2
        Me.Resultados_btn.Text = "Ver resultados"
        Me.Resultados_btn.UseVisualStyleBackColor = False
        '
        'Combate_btn
        '
        Me.Combate_btn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Combate_btn.Location = New System.Drawing.Point(277, 94)
        Me.Combate_btn.Name = "Combate_btn"
        Me.Combate_btn.Size = New System.Drawing.Size(92, 45)
        Me.Combate_btn.TabIndex = 1
        Me.Combate_btn.Text = "Combate"
        Me.Combate_btn.UseVisualStyleBackColor = False
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(269, 204)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(702, 143)
        Me.DataGridView1.TabIndex = 37
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "C:\solrafen\Ayuda general sistema.CHM"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(11, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(196, 89)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Black
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.PictureBox1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(821, 99)
        Me.Panel3.TabIndex = 38
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(271, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(261, 32)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "MODULO CANCHA"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DodgerBlue
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 99)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(821, 5)
        Me.Panel1.TabIndex = 39
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(4, 108)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(22, 13)
        Me.Label2.TabIndex = 40
        Me.Label2.Text = "v 7"
        '
        'menuform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(821, 201)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Diagnosticos_btn)
        Me.Controls.Add(Me.Parametros_btn)
        Me.Controls.Add(Me.Configurarjueces_btn)
        Me.Controls.Add(Me.Resultados_btn)
        Me.Controls.Add(Me.Combate_btn)
        Me.Controls.Add(Me.btnPort)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Mensaje_txt)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.rtbMonitor)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "menuform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Menu principal"
        Me.TransparencyKey = System.Drawing.Color.Gray
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tmrLookForPortChanges As System.Windows.Forms.Timer
    Friend WithEvents rtbMonitor As System.Windows.Forms.RichTextBox
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Mensaje_txt As System.Windows.Forms.Label
    Friend WithEvents Diagnosticos_btn As System.Windows.Forms.Button
    Friend WithEvents Parametros_btn As System.Windows.Forms.Button
    Friend WithEvents btnPort As System.Windows.Forms.Button
    Friend WithEvents Configurarjueces_btn As System.Windows.Forms.Button
    Friend WithEvents Resultados_btn As System.Windows.Forms.Button
    Friend WithEvents Combate_btn As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
