<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parametrosform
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parametrosform))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.General = New System.Windows.Forms.TabPage()
        Me.Sonaralpunto_check = New System.Windows.Forms.CheckBox()
        Me.Sonaraiiniciar_chek = New System.Windows.Forms.CheckBox()
        Me.Sonido_punto_txt = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Sonido_round_txt = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Combate = New System.Windows.Forms.TabPage()
        Me.Cuentaregresiva_check = New System.Windows.Forms.CheckBox()
        Me.preinfantilecheck = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Segundosdescanso_txt = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Puntooro_check = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Segundos_txt = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Ncombates_txt = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Arbitraje = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Potminpetos_txt = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.coincidencias_txt = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Coincidencia_txt = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Arbitros = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Coneccion = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Test_btn = New System.Windows.Forms.Button()
        Me.Coneccion_btn = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Cerrar_btn = New System.Windows.Forms.Button()
        Me.Grabar = New System.Windows.Forms.Button()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Numcanchas_txt = New System.Windows.Forms.ComboBox()
        Me.TabControl1.SuspendLayout()
        Me.General.SuspendLayout()
        Me.Combate.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Arbitraje.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Coneccion.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.AllowDrop = True
        Me.TabControl1.Controls.Add(Me.General)
        Me.TabControl1.Controls.Add(Me.Combate)
        Me.TabControl1.Controls.Add(Me.Arbitraje)
        Me.TabControl1.Controls.Add(Me.Coneccion)
        Me.TabControl1.Location = New System.Drawing.Point(15, 126)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(555, 286)
        Me.TabControl1.TabIndex = 3
        '
        'General
        '
        Me.General.Controls.Add(Me.Sonaralpunto_check)
        Me.General.Controls.Add(Me.Sonaraiiniciar_chek)
        Me.General.Controls.Add(Me.Sonido_punto_txt)
        Me.General.Controls.Add(Me.Label2)
        Me.General.Controls.Add(Me.Sonido_round_txt)
        Me.General.Controls.Add(Me.Label1)
        Me.General.Location = New System.Drawing.Point(4, 22)
        Me.General.Name = "General"
        Me.General.Padding = New System.Windows.Forms.Padding(3)
        Me.General.Size = New System.Drawing.Size(547, 260)
        Me.General.TabIndex = 0
        Me.General.Text = "General"
        Me.General.UseVisualStyleBackColor = True
        '
        'Sonaralpunto_check
        '
        Me.Sonaralpunto_check.AutoSize = True
        Me.Sonaralpunto_check.Location = New System.Drawing.Point(9, 123)
        Me.Sonaralpunto_check.Name = "Sonaralpunto_check"
        Me.Sonaralpunto_check.Size = New System.Drawing.Size(194, 17)
        Me.Sonaralpunto_check.TabIndex = 10
        Me.Sonaralpunto_check.Text = "Hacer sonar cuando haya un punto"
        Me.Sonaralpunto_check.UseVisualStyleBackColor = True
        '
        'Sonaraiiniciar_chek
        '
        Me.Sonaraiiniciar_chek.AutoSize = True
        Me.Sonaraiiniciar_chek.Location = New System.Drawing.Point(9, 53)
        Me.Sonaraiiniciar_chek.Name = "Sonaraiiniciar_chek"
        Me.Sonaraiiniciar_chek.Size = New System.Drawing.Size(210, 17)
        Me.Sonaraiiniciar_chek.TabIndex = 9
        Me.Sonaraiiniciar_chek.Text = "Hacer sonar al inicio y al final del round"
        Me.Sonaraiiniciar_chek.UseVisualStyleBackColor = True
        '
        'Sonido_punto_txt
        '
        Me.Sonido_punto_txt.Location = New System.Drawing.Point(9, 97)
        Me.Sonido_punto_txt.Name = "Sonido_punto_txt"
        Me.Sonido_punto_txt.Size = New System.Drawing.Size(356, 20)
        Me.Sonido_punto_txt.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Sonido de punto"
        '
        'Sonido_round_txt
        '
        Me.Sonido_round_txt.AcceptsReturn = True
        Me.Sonido_round_txt.Location = New System.Drawing.Point(9, 27)
        Me.Sonido_round_txt.Name = "Sonido_round_txt"
        Me.Sonido_round_txt.Size = New System.Drawing.Size(356, 20)
        Me.Sonido_round_txt.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Sonido de inicio round"
        '
        'Combate
        '
        Me.Combate.Controls.Add(Me.Cuentaregresiva_check)
        Me.Combate.Controls.Add(Me.preinfantilecheck)
        Me.Combate.Controls.Add(Me.Label9)
        Me.Combate.Controls.Add(Me.Segundosdescanso_txt)
        Me.Combate.Controls.Add(Me.Label8)
        Me.Combate.Controls.Add(Me.GroupBox1)
        Me.Combate.Controls.Add(Me.Label6)
        Me.Combate.Controls.Add(Me.Segundos_txt)
        Me.Combate.Controls.Add(Me.Label4)
        Me.Combate.Controls.Add(Me.Ncombates_txt)
        Me.Combate.Controls.Add(Me.Label3)
        Me.Combate.Location = New System.Drawing.Point(4, 22)
        Me.Combate.Name = "Combate"
        Me.Combate.Padding = New System.Windows.Forms.Padding(3)
        Me.Combate.Size = New System.Drawing.Size(547, 260)
        Me.Combate.TabIndex = 1
        Me.Combate.Text = "Combate"
        Me.Combate.UseVisualStyleBackColor = True
        '
        'Cuentaregresiva_check
        '
        Me.Cuentaregresiva_check.AutoSize = True
        Me.Cuentaregresiva_check.Location = New System.Drawing.Point(39, 209)
        Me.Cuentaregresiva_check.Name = "Cuentaregresiva_check"
        Me.Cuentaregresiva_check.Size = New System.Drawing.Size(106, 17)
        Me.Cuentaregresiva_check.TabIndex = 13
        Me.Cuentaregresiva_check.Text = "Cuenta regresiva"
        Me.Cuentaregresiva_check.UseVisualStyleBackColor = True
        '
        'preinfantilecheck
        '
        Me.preinfantilecheck.AutoSize = True
        Me.preinfantilecheck.Location = New System.Drawing.Point(39, 173)
        Me.preinfantilecheck.Name = "preinfantilecheck"
        Me.preinfantilecheck.Size = New System.Drawing.Size(171, 17)
        Me.preinfantilecheck.TabIndex = 12
        Me.preinfantilecheck.Text = "Combates categoria pre infantil"
        Me.preinfantilecheck.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(177, 47)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 13)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "segundos."
        '
        'Segundosdescanso_txt
        '
        Me.Segundosdescanso_txt.Location = New System.Drawing.Point(122, 44)
        Me.Segundosdescanso_txt.Name = "Segundosdescanso_txt"
        Me.Segundosdescanso_txt.Size = New System.Drawing.Size(41, 20)
        Me.Segundosdescanso_txt.TabIndex = 9
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(25, 46)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 13)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Descanso de"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Puntooro_check)
        Me.GroupBox1.Location = New System.Drawing.Point(33, 81)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(481, 70)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Desempate"
        '
        'Puntooro_check
        '
        Me.Puntooro_check.AutoSize = True
        Me.Puntooro_check.Location = New System.Drawing.Point(6, 30)
        Me.Puntooro_check.Name = "Puntooro_check"
        Me.Puntooro_check.Size = New System.Drawing.Size(113, 17)
        Me.Puntooro_check.TabIndex = 13
        Me.Puntooro_check.Text = "Ir a punto de ORO"
        Me.Puntooro_check.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(286, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "segundos."
        '
        'Segundos_txt
        '
        Me.Segundos_txt.Location = New System.Drawing.Point(239, 18)
        Me.Segundos_txt.Name = "Segundos_txt"
        Me.Segundos_txt.Size = New System.Drawing.Size(41, 20)
        Me.Segundos_txt.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(174, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Rounds de"
        '
        'Ncombates_txt
        '
        Me.Ncombates_txt.FormattingEnabled = True
        Me.Ncombates_txt.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8"})
        Me.Ncombates_txt.Location = New System.Drawing.Point(122, 17)
        Me.Ncombates_txt.Name = "Ncombates_txt"
        Me.Ncombates_txt.Size = New System.Drawing.Size(46, 21)
        Me.Ncombates_txt.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(25, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Un combate tiene"
        '
        'Arbitraje
        '
        Me.Arbitraje.Controls.Add(Me.GroupBox2)
        Me.Arbitraje.Location = New System.Drawing.Point(4, 22)
        Me.Arbitraje.Name = "Arbitraje"
        Me.Arbitraje.Padding = New System.Windows.Forms.Padding(3)
        Me.Arbitraje.Size = New System.Drawing.Size(547, 260)
        Me.Arbitraje.TabIndex = 3
        Me.Arbitraje.Text = "Arbitraje"
        Me.Arbitraje.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Potminpetos_txt)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.coincidencias_txt)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Coincidencia_txt)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Arbitros)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Location = New System.Drawing.Point(25, 36)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(481, 191)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Arbitraje"
        '
        'Potminpetos_txt
        '
        Me.Potminpetos_txt.FormattingEnabled = True
        Me.Potminpetos_txt.Items.AddRange(New Object() {"20", "30", "40", "50", "60", "70", "80", "90", "100"})
        Me.Potminpetos_txt.Location = New System.Drawing.Point(200, 88)
        Me.Potminpetos_txt.Name = "Potminpetos_txt"
        Me.Potminpetos_txt.Size = New System.Drawing.Size(63, 21)
        Me.Potminpetos_txt.TabIndex = 18
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(57, 91)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(137, 13)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "Potencia minima para petos"
        '
        'coincidencias_txt
        '
        Me.coincidencias_txt.Location = New System.Drawing.Point(200, 62)
        Me.coincidencias_txt.Name = "coincidencias_txt"
        Me.coincidencias_txt.Size = New System.Drawing.Size(63, 20)
        Me.coincidencias_txt.TabIndex = 16
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(13, 65)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(181, 13)
        Me.Label16.TabIndex = 15
        Me.Label16.Text = "Tiempo para coincidencia de arbitros"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(314, 25)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(42, 13)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "Arbitros"
        '
        'Coincidencia_txt
        '
        Me.Coincidencia_txt.Location = New System.Drawing.Point(267, 22)
        Me.Coincidencia_txt.Name = "Coincidencia_txt"
        Me.Coincidencia_txt.Size = New System.Drawing.Size(41, 20)
        Me.Coincidencia_txt.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(178, 25)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(83, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Coincidencia de"
        '
        'Arbitros
        '
        Me.Arbitros.Location = New System.Drawing.Point(115, 22)
        Me.Arbitros.Name = "Arbitros"
        Me.Arbitros.Size = New System.Drawing.Size(41, 20)
        Me.Arbitros.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(13, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Numero de arbitros"
        '
        'Coneccion
        '
        Me.Coneccion.Controls.Add(Me.GroupBox3)
        Me.Coneccion.Controls.Add(Me.Coneccion_btn)
        Me.Coneccion.Controls.Add(Me.Label13)
        Me.Coneccion.Controls.Add(Me.Label12)
        Me.Coneccion.Controls.Add(Me.Label11)
        Me.Coneccion.Location = New System.Drawing.Point(4, 22)
        Me.Coneccion.Name = "Coneccion"
        Me.Coneccion.Padding = New System.Windows.Forms.Padding(3)
        Me.Coneccion.Size = New System.Drawing.Size(547, 260)
        Me.Coneccion.TabIndex = 2
        Me.Coneccion.Text = "Coneccion de datos"
        Me.Coneccion.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Test_btn)
        Me.GroupBox3.Controls.Add(Me.Numcanchas_txt)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Location = New System.Drawing.Point(111, 110)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(325, 133)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Datos Cliente servidor"
        '
        'Test_btn
        '
        Me.Test_btn.Location = New System.Drawing.Point(125, 85)
        Me.Test_btn.Name = "Test_btn"
        Me.Test_btn.Size = New System.Drawing.Size(75, 23)
        Me.Test_btn.TabIndex = 18
        Me.Test_btn.Text = "Test"
        Me.Test_btn.UseVisualStyleBackColor = True
        '
        'Coneccion_btn
        '
        Me.Coneccion_btn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Coneccion_btn.ForeColor = System.Drawing.Color.Black
        Me.Coneccion_btn.Location = New System.Drawing.Point(236, 81)
        Me.Coneccion_btn.Name = "Coneccion_btn"
        Me.Coneccion_btn.Size = New System.Drawing.Size(75, 23)
        Me.Coneccion_btn.TabIndex = 3
        Me.Coneccion_btn.UseVisualStyleBackColor = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(18, 55)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(239, 13)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "los llamados a cancha y los resultados generales."
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(18, 42)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(473, 13)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "La opción de conexión a mesa central habilita el registro de datos en un servidor " & _
            "donde se controla"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(18, 21)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(136, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Tipo de conexión de datos."
        '
        'Cerrar_btn
        '
        Me.Cerrar_btn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Cerrar_btn.Location = New System.Drawing.Point(477, 429)
        Me.Cerrar_btn.Name = "Cerrar_btn"
        Me.Cerrar_btn.Size = New System.Drawing.Size(89, 28)
        Me.Cerrar_btn.TabIndex = 5
        Me.Cerrar_btn.Text = "Cerrar"
        Me.Cerrar_btn.UseVisualStyleBackColor = False
        '
        'Grabar
        '
        Me.Grabar.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Grabar.Location = New System.Drawing.Point(347, 429)
        Me.Grabar.Name = "Grabar"
        Me.Grabar.Size = New System.Drawing.Size(124, 28)
        Me.Grabar.TabIndex = 7
        Me.Grabar.Text = "Grabar configuracion"
        Me.Grabar.UseVisualStyleBackColor = False
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "C:\solrafen\Parametros.CHM"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Black
        Me.Panel3.Controls.Add(Me.PictureBox1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(584, 99)
        Me.Panel3.TabIndex = 40
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.logo1
        Me.PictureBox1.Location = New System.Drawing.Point(22, 2)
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
        Me.Panel2.Size = New System.Drawing.Size(584, 5)
        Me.Panel2.TabIndex = 42
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(55, 43)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(101, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Numero de cancha:"
        '
        'Numcanchas_txt
        '
        Me.Numcanchas_txt.FormattingEnabled = True
        Me.Numcanchas_txt.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.Numcanchas_txt.Location = New System.Drawing.Point(165, 40)
        Me.Numcanchas_txt.Name = "Numcanchas_txt"
        Me.Numcanchas_txt.Size = New System.Drawing.Size(105, 21)
        Me.Numcanchas_txt.TabIndex = 3
        '
        'parametrosform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(584, 487)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Grabar)
        Me.Controls.Add(Me.Cerrar_btn)
        Me.Controls.Add(Me.TabControl1)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "parametrosform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Parametros"
        Me.TabControl1.ResumeLayout(False)
        Me.General.ResumeLayout(False)
        Me.General.PerformLayout()
        Me.Combate.ResumeLayout(False)
        Me.Combate.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Arbitraje.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Coneccion.ResumeLayout(False)
        Me.Coneccion.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents General As System.Windows.Forms.TabPage
    Friend WithEvents Combate As System.Windows.Forms.TabPage
    Friend WithEvents Sonido_round_txt As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Sonaraiiniciar_chek As System.Windows.Forms.CheckBox
    Friend WithEvents Sonido_punto_txt As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Sonaralpunto_check As System.Windows.Forms.CheckBox
    Friend WithEvents Cerrar_btn As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Ncombates_txt As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Segundos_txt As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Puntooro_check As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Segundosdescanso_txt As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Grabar As System.Windows.Forms.Button
    Friend WithEvents preinfantilecheck As System.Windows.Forms.CheckBox
    Friend WithEvents Coneccion As System.Windows.Forms.TabPage
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Coneccion_btn As System.Windows.Forms.Button
    Friend WithEvents Arbitraje As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Coincidencia_txt As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Arbitros As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents coincidencias_txt As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Cuentaregresiva_check As System.Windows.Forms.CheckBox
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Potminpetos_txt As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Test_btn As System.Windows.Forms.Button
    Friend WithEvents Numcanchas_txt As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label

End Class
