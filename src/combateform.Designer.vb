Partial Class combateform
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(combateform))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Empate_btn = New System.Windows.Forms.Button()
        Me.Numcom_lbl = New System.Windows.Forms.Label()
        Me.Reiniciarcombate_btn = New System.Windows.Forms.Button()
        Me.Adelantar_btn = New System.Windows.Forms.Button()
        Me.Cerrar_btn = New System.Windows.Forms.Button()
        Me.Iniciar_btn = New System.Windows.Forms.Button()
        Me.Tiempoespera_btn = New System.Windows.Forms.Button()
        Me.Winazul_btn = New System.Windows.Forms.Button()
        Me.Winrojo_btn = New System.Windows.Forms.Button()
        Me.Menosunafaltaazul_txt = New System.Windows.Forms.Button()
        Me.Masunafaltaazul_txt = New System.Windows.Forms.Button()
        Me.Menosunafaltarojo_txt = New System.Windows.Forms.Button()
        Me.Masunafaltarojo_txt = New System.Windows.Forms.Button()
        Me.Menosazul_btn = New System.Windows.Forms.Button()
        Me.Masazul_btn = New System.Windows.Forms.Button()
        Me.Menosrojo_btn = New System.Windows.Forms.Button()
        Me.Masrojo_btn = New System.Windows.Forms.Button()
        Me.Tiempomedico_btn = New System.Windows.Forms.Button()
        Me.tmrLookForPortChanges = New System.Windows.Forms.Timer(Me.components)
        Me.rtbMonitor = New System.Windows.Forms.RichTextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.juez4a = New System.Windows.Forms.PictureBox()
        Me.juez3a = New System.Windows.Forms.PictureBox()
        Me.juez2a = New System.Windows.Forms.PictureBox()
        Me.juez1a = New System.Windows.Forms.PictureBox()
        Me.Tiempocombatetotal = New System.Windows.Forms.Label()
        Me.descansolabel = New System.Windows.Forms.Label()
        Me.Tiempocombate = New System.Windows.Forms.Timer(Me.components)
        Me.timedescanso = New System.Windows.Forms.Timer(Me.components)
        Me.Round_lbl = New System.Windows.Forms.Label()
        Me.cascoazultimer = New System.Windows.Forms.Timer(Me.components)
        Me.cascorojotimer = New System.Windows.Forms.Timer(Me.components)
        Me.petoazultimer = New System.Windows.Forms.Timer(Me.components)
        Me.petorojotimer = New System.Windows.Forms.Timer(Me.components)
        Me.juez1r = New System.Windows.Forms.PictureBox()
        Me.juez3r = New System.Windows.Forms.PictureBox()
        Me.juez2r = New System.Windows.Forms.PictureBox()
        Me.juez4r = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Faltasrojo = New System.Windows.Forms.Label()
        Me.Kiongoazul = New System.Windows.Forms.PictureBox()
        Me.Kiongorojo = New System.Windows.Forms.PictureBox()
        Me.rojowinstimer = New System.Windows.Forms.Timer(Me.components)
        Me.azulwinstimer = New System.Windows.Forms.Timer(Me.components)
        Me.Puntoazulefecto = New System.Windows.Forms.Timer(Me.components)
        Me.Puntorojoefecto = New System.Windows.Forms.Timer(Me.components)
        Me.Tiempomedico = New System.Windows.Forms.Timer(Me.components)
        Me.Tiempoespera = New System.Windows.Forms.Timer(Me.components)
        Me.Faltasazul = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.COMBATE_txt = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Juezcentral_txt = New System.Windows.Forms.ComboBox()
        Me.Crono_txt = New System.Windows.Forms.ComboBox()
        Me.Juez4_txt = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Juez3_txt = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Juez2_txt = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Juez1_txt = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Down_unidadseg = New System.Windows.Forms.Button()
        Me.Up_unidadseg = New System.Windows.Forms.Button()
        Me.Down_decenaseg = New System.Windows.Forms.Button()
        Me.Up_decenaseg = New System.Windows.Forms.Button()
        Me.Down_unidadmin = New System.Windows.Forms.Button()
        Me.Up_unidadmin = New System.Windows.Forms.Button()
        Me.Down_round = New System.Windows.Forms.Button()
        Me.Up_round = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.definicionform = New System.Windows.Forms.Panel()
        Me.Empate_btn2 = New System.Windows.Forms.Button()
        Me.Roundadicional_btn = New System.Windows.Forms.Button()
        Me.Punto_oro_btn = New System.Windows.Forms.Button()
        Me.azul = New System.Windows.Forms.Button()
        Me.rojo = New System.Windows.Forms.Button()
        Me.efectoredpanel = New System.Windows.Forms.Panel()
        Me.Rojopunto_lbl = New System.Windows.Forms.Label()
        Me.efectobluepanel = New System.Windows.Forms.Panel()
        Me.Azulpunto_lbl = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.azul2 = New System.Windows.Forms.Button()
        Me.rojo2 = New System.Windows.Forms.Button()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Disred10 = New System.Windows.Forms.Panel()
        Me.Disred9 = New System.Windows.Forms.Panel()
        Me.Disred8 = New System.Windows.Forms.Panel()
        Me.Disred7 = New System.Windows.Forms.Panel()
        Me.Disred6 = New System.Windows.Forms.Panel()
        Me.Disred5 = New System.Windows.Forms.Panel()
        Me.Disred4 = New System.Windows.Forms.Panel()
        Me.Disred3 = New System.Windows.Forms.Panel()
        Me.Disred2 = New System.Windows.Forms.Panel()
        Me.Disred1 = New System.Windows.Forms.Panel()
        Me.Disazul10 = New System.Windows.Forms.Panel()
        Me.Disazul9 = New System.Windows.Forms.Panel()
        Me.Disazul8 = New System.Windows.Forms.Panel()
        Me.Disazul7 = New System.Windows.Forms.Panel()
        Me.Disazul6 = New System.Windows.Forms.Panel()
        Me.Disazul5 = New System.Windows.Forms.Panel()
        Me.Disazul4 = New System.Windows.Forms.Panel()
        Me.Disazul3 = New System.Windows.Forms.Panel()
        Me.Disazul2 = New System.Windows.Forms.Panel()
        Me.Disazul1 = New System.Windows.Forms.Panel()
        Me.GroupBox1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.juez4a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.juez3a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.juez2a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.juez1a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.juez1r, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.juez3r, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.juez2r, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.juez4r, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kiongoazul, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kiongorojo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.definicionform.SuspendLayout()
        Me.efectoredpanel.SuspendLayout()
        Me.efectobluepanel.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel6)
        Me.GroupBox1.Controls.Add(Me.Iniciar_btn)
        Me.GroupBox1.Controls.Add(Me.Tiempoespera_btn)
        Me.GroupBox1.Controls.Add(Me.Winazul_btn)
        Me.GroupBox1.Controls.Add(Me.Winrojo_btn)
        Me.GroupBox1.Controls.Add(Me.Menosunafaltaazul_txt)
        Me.GroupBox1.Controls.Add(Me.Masunafaltaazul_txt)
        Me.GroupBox1.Controls.Add(Me.Menosunafaltarojo_txt)
        Me.GroupBox1.Controls.Add(Me.Masunafaltarojo_txt)
        Me.GroupBox1.Controls.Add(Me.Menosazul_btn)
        Me.GroupBox1.Controls.Add(Me.Masazul_btn)
        Me.GroupBox1.Controls.Add(Me.Menosrojo_btn)
        Me.GroupBox1.Controls.Add(Me.Masrojo_btn)
        Me.GroupBox1.Controls.Add(Me.Tiempomedico_btn)
        Me.GroupBox1.Location = New System.Drawing.Point(43, 650)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(922, 110)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Controls.Add(Me.Empate_btn)
        Me.Panel6.Controls.Add(Me.Numcom_lbl)
        Me.Panel6.Controls.Add(Me.Reiniciarcombate_btn)
        Me.Panel6.Controls.Add(Me.Adelantar_btn)
        Me.Panel6.Controls.Add(Me.Cerrar_btn)
        Me.Panel6.Location = New System.Drawing.Point(74, 66)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(772, 40)
        Me.Panel6.TabIndex = 32
        '
        'Empate_btn
        '
        Me.Empate_btn.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Empate_btn.Location = New System.Drawing.Point(533, 3)
        Me.Empate_btn.Name = "Empate_btn"
        Me.Empate_btn.Size = New System.Drawing.Size(92, 31)
        Me.Empate_btn.TabIndex = 58
        Me.Empate_btn.Text = "<< Empate >>"
        Me.Empate_btn.UseVisualStyleBackColor = False
        '
        'Numcom_lbl
        '
        Me.Numcom_lbl.AutoSize = True
        Me.Numcom_lbl.BackColor = System.Drawing.Color.Black
        Me.Numcom_lbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Numcom_lbl.ForeColor = System.Drawing.Color.White
        Me.Numcom_lbl.Location = New System.Drawing.Point(631, 12)
        Me.Numcom_lbl.Name = "Numcom_lbl"
        Me.Numcom_lbl.Size = New System.Drawing.Size(88, 13)
        Me.Numcom_lbl.TabIndex = 57
        Me.Numcom_lbl.Text = "COMBATE N° "
        Me.Numcom_lbl.Visible = False
        '
        'Reiniciarcombate_btn
        '
        Me.Reiniciarcombate_btn.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Reiniciarcombate_btn.Enabled = False
        Me.Reiniciarcombate_btn.Location = New System.Drawing.Point(115, 3)
        Me.Reiniciarcombate_btn.Name = "Reiniciarcombate_btn"
        Me.Reiniciarcombate_btn.Size = New System.Drawing.Size(103, 31)
        Me.Reiniciarcombate_btn.TabIndex = 56
        Me.Reiniciarcombate_btn.Text = "Reiniciar combate"
        Me.Reiniciarcombate_btn.UseVisualStyleBackColor = False
        '
        'Adelantar_btn
        '
        Me.Adelantar_btn.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Adelantar_btn.Enabled = False
        Me.Adelantar_btn.Location = New System.Drawing.Point(6, 3)
        Me.Adelantar_btn.Name = "Adelantar_btn"
        Me.Adelantar_btn.Size = New System.Drawing.Size(103, 31)
        Me.Adelantar_btn.TabIndex = 54
        Me.Adelantar_btn.Text = "Ajustar tiempo"
        Me.Adelantar_btn.UseVisualStyleBackColor = False
        '
        'Cerrar_btn
        '
        Me.Cerrar_btn.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Cerrar_btn.Location = New System.Drawing.Point(224, 3)
        Me.Cerrar_btn.Name = "Cerrar_btn"
        Me.Cerrar_btn.Size = New System.Drawing.Size(103, 31)
        Me.Cerrar_btn.TabIndex = 55
        Me.Cerrar_btn.Text = "Cerrar"
        Me.Cerrar_btn.UseVisualStyleBackColor = False
        '
        'Iniciar_btn
        '
        Me.Iniciar_btn.BackColor = System.Drawing.Color.Gold
        Me.Iniciar_btn.Location = New System.Drawing.Point(415, 13)
        Me.Iniciar_btn.Name = "Iniciar_btn"
        Me.Iniciar_btn.Size = New System.Drawing.Size(92, 44)
        Me.Iniciar_btn.TabIndex = 0
        Me.Iniciar_btn.Text = "CARGAR"
        Me.Iniciar_btn.UseVisualStyleBackColor = False
        '
        'Tiempoespera_btn
        '
        Me.Tiempoespera_btn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Tiempoespera_btn.Enabled = False
        Me.Tiempoespera_btn.Location = New System.Drawing.Point(317, 21)
        Me.Tiempoespera_btn.Name = "Tiempoespera_btn"
        Me.Tiempoespera_btn.Size = New System.Drawing.Size(92, 28)
        Me.Tiempoespera_btn.TabIndex = 3
        Me.Tiempoespera_btn.Text = "1 Minuto espera"
        Me.Tiempoespera_btn.UseVisualStyleBackColor = False
        '
        'Winazul_btn
        '
        Me.Winazul_btn.BackColor = System.Drawing.Color.Blue
        Me.Winazul_btn.ForeColor = System.Drawing.Color.White
        Me.Winazul_btn.Location = New System.Drawing.Point(774, 11)
        Me.Winazul_btn.Name = "Winazul_btn"
        Me.Winazul_btn.Size = New System.Drawing.Size(64, 52)
        Me.Winazul_btn.TabIndex = 31
        Me.Winazul_btn.Text = "Ganador"
        Me.Winazul_btn.UseVisualStyleBackColor = False
        '
        'Winrojo_btn
        '
        Me.Winrojo_btn.BackColor = System.Drawing.Color.Red
        Me.Winrojo_btn.ForeColor = System.Drawing.Color.White
        Me.Winrojo_btn.Location = New System.Drawing.Point(82, 11)
        Me.Winrojo_btn.Name = "Winrojo_btn"
        Me.Winrojo_btn.Size = New System.Drawing.Size(64, 52)
        Me.Winrojo_btn.TabIndex = 30
        Me.Winrojo_btn.Text = "Ganador"
        Me.Winrojo_btn.UseVisualStyleBackColor = False
        '
        'Menosunafaltaazul_txt
        '
        Me.Menosunafaltaazul_txt.BackColor = System.Drawing.Color.Blue
        Me.Menosunafaltaazul_txt.ForeColor = System.Drawing.Color.White
        Me.Menosunafaltaazul_txt.Location = New System.Drawing.Point(690, 36)
        Me.Menosunafaltaazul_txt.Name = "Menosunafaltaazul_txt"
        Me.Menosunafaltaazul_txt.Size = New System.Drawing.Size(75, 23)
        Me.Menosunafaltaazul_txt.TabIndex = 29
        Me.Menosunafaltaazul_txt.Text = "- Camchom"
        Me.Menosunafaltaazul_txt.UseVisualStyleBackColor = False
        '
        'Masunafaltaazul_txt
        '
        Me.Masunafaltaazul_txt.BackColor = System.Drawing.Color.Blue
        Me.Masunafaltaazul_txt.ForeColor = System.Drawing.Color.White
        Me.Masunafaltaazul_txt.Location = New System.Drawing.Point(690, 11)
        Me.Masunafaltaazul_txt.Name = "Masunafaltaazul_txt"
        Me.Masunafaltaazul_txt.Size = New System.Drawing.Size(75, 23)
        Me.Masunafaltaazul_txt.TabIndex = 28
        Me.Masunafaltaazul_txt.Text = "+ Camchom"
        Me.Masunafaltaazul_txt.UseVisualStyleBackColor = False
        '
        'Menosunafaltarojo_txt
        '
        Me.Menosunafaltarojo_txt.BackColor = System.Drawing.Color.Red
        Me.Menosunafaltarojo_txt.ForeColor = System.Drawing.Color.White
        Me.Menosunafaltarojo_txt.Location = New System.Drawing.Point(152, 40)
        Me.Menosunafaltarojo_txt.Name = "Menosunafaltarojo_txt"
        Me.Menosunafaltarojo_txt.Size = New System.Drawing.Size(75, 23)
        Me.Menosunafaltarojo_txt.TabIndex = 27
        Me.Menosunafaltarojo_txt.Text = "- Camchom"
        Me.Menosunafaltarojo_txt.UseVisualStyleBackColor = False
        '
        'Masunafaltarojo_txt
        '
        Me.Masunafaltarojo_txt.BackColor = System.Drawing.Color.Red
        Me.Masunafaltarojo_txt.ForeColor = System.Drawing.Color.White
        Me.Masunafaltarojo_txt.Location = New System.Drawing.Point(152, 11)
        Me.Masunafaltarojo_txt.Name = "Masunafaltarojo_txt"
        Me.Masunafaltarojo_txt.Size = New System.Drawing.Size(75, 23)
        Me.Masunafaltarojo_txt.TabIndex = 26
        Me.Masunafaltarojo_txt.Text = "+ Camchom"
        Me.Masunafaltarojo_txt.UseVisualStyleBackColor = False
        '
        'Menosazul_btn
        '
        Me.Menosazul_btn.BackColor = System.Drawing.Color.Blue
        Me.Menosazul_btn.ForeColor = System.Drawing.Color.White
        Me.Menosazul_btn.Location = New System.Drawing.Point(609, 36)
        Me.Menosazul_btn.Name = "Menosazul_btn"
        Me.Menosazul_btn.Size = New System.Drawing.Size(75, 23)
        Me.Menosazul_btn.TabIndex = 21
        Me.Menosazul_btn.Text = "- Punto"
        Me.Menosazul_btn.UseVisualStyleBackColor = False
        '
        'Masazul_btn
        '
        Me.Masazul_btn.BackColor = System.Drawing.Color.Blue
        Me.Masazul_btn.ForeColor = System.Drawing.Color.White
        Me.Masazul_btn.Location = New System.Drawing.Point(609, 11)
        Me.Masazul_btn.Name = "Masazul_btn"
        Me.Masazul_btn.Size = New System.Drawing.Size(75, 23)
        Me.Masazul_btn.TabIndex = 20
        Me.Masazul_btn.Text = "+ Punto"
        Me.Masazul_btn.UseVisualStyleBackColor = False
        '
        'Menosrojo_btn
        '
        Me.Menosrojo_btn.BackColor = System.Drawing.Color.Red
        Me.Menosrojo_btn.ForeColor = System.Drawing.Color.White
        Me.Menosrojo_btn.Location = New System.Drawing.Point(233, 40)
        Me.Menosrojo_btn.Name = "Menosrojo_btn"
        Me.Menosrojo_btn.Size = New System.Drawing.Size(75, 23)
        Me.Menosrojo_btn.TabIndex = 19
        Me.Menosrojo_btn.Text = "- Punto"
        Me.Menosrojo_btn.UseVisualStyleBackColor = False
        '
        'Masrojo_btn
        '
        Me.Masrojo_btn.BackColor = System.Drawing.Color.Red
        Me.Masrojo_btn.ForeColor = System.Drawing.Color.White
        Me.Masrojo_btn.Location = New System.Drawing.Point(233, 11)
        Me.Masrojo_btn.Name = "Masrojo_btn"
        Me.Masrojo_btn.Size = New System.Drawing.Size(75, 23)
        Me.Masrojo_btn.TabIndex = 18
        Me.Masrojo_btn.Text = "+ Punto"
        Me.Masrojo_btn.UseVisualStyleBackColor = False
        '
        'Tiempomedico_btn
        '
        Me.Tiempomedico_btn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Tiempomedico_btn.Enabled = False
        Me.Tiempomedico_btn.Location = New System.Drawing.Point(513, 21)
        Me.Tiempomedico_btn.Name = "Tiempomedico_btn"
        Me.Tiempomedico_btn.Size = New System.Drawing.Size(92, 28)
        Me.Tiempomedico_btn.TabIndex = 2
        Me.Tiempomedico_btn.Text = "Tiempo medico"
        Me.Tiempomedico_btn.UseVisualStyleBackColor = False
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
        Me.rtbMonitor.Location = New System.Drawing.Point(52, 244)
        Me.rtbMonitor.Name = "rtbMonitor"
        Me.rtbMonitor.Size = New System.Drawing.Size(0, 331)
        Me.rtbMonitor.TabIndex = 16
        Me.rtbMonitor.Text = ""
        Me.rtbMonitor.Visible = False
        '
        'juez4a
        '
        Me.juez4a.BackColor = System.Drawing.Color.Blue
        Me.juez4a.Image = CType(resources.GetObject("juez4a.Image"), System.Drawing.Image)
        Me.juez4a.Location = New System.Drawing.Point(965, 550)
        Me.juez4a.Name = "juez4a"
        Me.juez4a.Size = New System.Drawing.Size(40, 40)
        Me.juez4a.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.juez4a.TabIndex = 21
        Me.juez4a.TabStop = False
        Me.juez4a.Visible = False
        '
        'juez3a
        '
        Me.juez3a.BackColor = System.Drawing.Color.Blue
        Me.juez3a.Image = CType(resources.GetObject("juez3a.Image"), System.Drawing.Image)
        Me.juez3a.Location = New System.Drawing.Point(965, 504)
        Me.juez3a.Name = "juez3a"
        Me.juez3a.Size = New System.Drawing.Size(40, 40)
        Me.juez3a.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.juez3a.TabIndex = 26
        Me.juez3a.TabStop = False
        Me.juez3a.Visible = False
        '
        'juez2a
        '
        Me.juez2a.BackColor = System.Drawing.Color.Blue
        Me.juez2a.Image = CType(resources.GetObject("juez2a.Image"), System.Drawing.Image)
        Me.juez2a.Location = New System.Drawing.Point(964, 458)
        Me.juez2a.Name = "juez2a"
        Me.juez2a.Size = New System.Drawing.Size(40, 40)
        Me.juez2a.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.juez2a.TabIndex = 27
        Me.juez2a.TabStop = False
        Me.juez2a.Visible = False
        '
        'juez1a
        '
        Me.juez1a.BackColor = System.Drawing.Color.Blue
        Me.juez1a.Image = CType(resources.GetObject("juez1a.Image"), System.Drawing.Image)
        Me.juez1a.Location = New System.Drawing.Point(964, 412)
        Me.juez1a.Name = "juez1a"
        Me.juez1a.Size = New System.Drawing.Size(40, 40)
        Me.juez1a.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.juez1a.TabIndex = 28
        Me.juez1a.TabStop = False
        Me.juez1a.Visible = False
        '
        'Tiempocombatetotal
        '
        Me.Tiempocombatetotal.AutoSize = True
        Me.Tiempocombatetotal.BackColor = System.Drawing.Color.Gold
        Me.Tiempocombatetotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 60.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tiempocombatetotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Tiempocombatetotal.Location = New System.Drawing.Point(386, 27)
        Me.Tiempocombatetotal.Name = "Tiempocombatetotal"
        Me.Tiempocombatetotal.Size = New System.Drawing.Size(237, 91)
        Me.Tiempocombatetotal.TabIndex = 32
        Me.Tiempocombatetotal.Text = "00:00"
        '
        'descansolabel
        '
        Me.descansolabel.AutoSize = True
        Me.descansolabel.BackColor = System.Drawing.Color.Gold
        Me.descansolabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 60.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.descansolabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.descansolabel.Location = New System.Drawing.Point(528, 166)
        Me.descansolabel.Name = "descansolabel"
        Me.descansolabel.Size = New System.Drawing.Size(127, 91)
        Me.descansolabel.TabIndex = 33
        Me.descansolabel.Text = "00"
        '
        'Tiempocombate
        '
        Me.Tiempocombate.Interval = 1000
        '
        'timedescanso
        '
        Me.timedescanso.Interval = 1000
        '
        'Round_lbl
        '
        Me.Round_lbl.AutoSize = True
        Me.Round_lbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Round_lbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 60.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Round_lbl.ForeColor = System.Drawing.Color.Gold
        Me.Round_lbl.Location = New System.Drawing.Point(338, 166)
        Me.Round_lbl.Name = "Round_lbl"
        Me.Round_lbl.Size = New System.Drawing.Size(141, 91)
        Me.Round_lbl.TabIndex = 34
        Me.Round_lbl.Text = "R0"
        '
        'cascoazultimer
        '
        Me.cascoazultimer.Interval = 700
        '
        'cascorojotimer
        '
        Me.cascorojotimer.Interval = 700
        '
        'petoazultimer
        '
        Me.petoazultimer.Interval = 700
        '
        'petorojotimer
        '
        Me.petorojotimer.Interval = 700
        '
        'juez1r
        '
        Me.juez1r.BackColor = System.Drawing.Color.Red
        Me.juez1r.Image = CType(resources.GetObject("juez1r.Image"), System.Drawing.Image)
        Me.juez1r.Location = New System.Drawing.Point(3, 412)
        Me.juez1r.Name = "juez1r"
        Me.juez1r.Size = New System.Drawing.Size(40, 40)
        Me.juez1r.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.juez1r.TabIndex = 38
        Me.juez1r.TabStop = False
        Me.juez1r.Visible = False
        '
        'juez3r
        '
        Me.juez3r.BackColor = System.Drawing.Color.Red
        Me.juez3r.Image = CType(resources.GetObject("juez3r.Image"), System.Drawing.Image)
        Me.juez3r.Location = New System.Drawing.Point(3, 504)
        Me.juez3r.Name = "juez3r"
        Me.juez3r.Size = New System.Drawing.Size(40, 40)
        Me.juez3r.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.juez3r.TabIndex = 37
        Me.juez3r.TabStop = False
        Me.juez3r.Visible = False
        '
        'juez2r
        '
        Me.juez2r.BackColor = System.Drawing.Color.Red
        Me.juez2r.Image = CType(resources.GetObject("juez2r.Image"), System.Drawing.Image)
        Me.juez2r.Location = New System.Drawing.Point(3, 458)
        Me.juez2r.Name = "juez2r"
        Me.juez2r.Size = New System.Drawing.Size(40, 40)
        Me.juez2r.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.juez2r.TabIndex = 36
        Me.juez2r.TabStop = False
        Me.juez2r.Visible = False
        '
        'juez4r
        '
        Me.juez4r.BackColor = System.Drawing.Color.Red
        Me.juez4r.Image = CType(resources.GetObject("juez4r.Image"), System.Drawing.Image)
        Me.juez4r.Location = New System.Drawing.Point(3, 550)
        Me.juez4r.Name = "juez4r"
        Me.juez4r.Size = New System.Drawing.Size(40, 40)
        Me.juez4r.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.juez4r.TabIndex = 35
        Me.juez4r.TabStop = False
        Me.juez4r.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.ErrorImage = CType(resources.GetObject("PictureBox1.ErrorImage"), System.Drawing.Image)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(-8, -4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1024, 768)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 29
        Me.PictureBox1.TabStop = False
        '
        'Faltasrojo
        '
        Me.Faltasrojo.AutoSize = True
        Me.Faltasrojo.Font = New System.Drawing.Font("Microsoft Sans Serif", 50.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Faltasrojo.ForeColor = System.Drawing.Color.White
        Me.Faltasrojo.Location = New System.Drawing.Point(29, 198)
        Me.Faltasrojo.Name = "Faltasrojo"
        Me.Faltasrojo.Size = New System.Drawing.Size(71, 76)
        Me.Faltasrojo.TabIndex = 39
        Me.Faltasrojo.Text = "0"
        '
        'Kiongoazul
        '
        Me.Kiongoazul.BackColor = System.Drawing.Color.Blue
        Me.Kiongoazul.Location = New System.Drawing.Point(881, 225)
        Me.Kiongoazul.Name = "Kiongoazul"
        Me.Kiongoazul.Size = New System.Drawing.Size(25, 25)
        Me.Kiongoazul.TabIndex = 41
        Me.Kiongoazul.TabStop = False
        Me.Kiongoazul.Visible = False
        '
        'Kiongorojo
        '
        Me.Kiongorojo.BackColor = System.Drawing.Color.Red
        Me.Kiongorojo.Location = New System.Drawing.Point(84, 225)
        Me.Kiongorojo.Name = "Kiongorojo"
        Me.Kiongorojo.Size = New System.Drawing.Size(25, 25)
        Me.Kiongorojo.TabIndex = 42
        Me.Kiongorojo.TabStop = False
        Me.Kiongorojo.Visible = False
        '
        'rojowinstimer
        '
        Me.rojowinstimer.Interval = 50
        '
        'azulwinstimer
        '
        Me.azulwinstimer.Interval = 50
        '
        'Puntoazulefecto
        '
        Me.Puntoazulefecto.Interval = 50
        '
        'Puntorojoefecto
        '
        Me.Puntorojoefecto.Interval = 50
        '
        'Tiempomedico
        '
        Me.Tiempomedico.Interval = 1000
        '
        'Tiempoespera
        '
        Me.Tiempoespera.Interval = 1000
        '
        'Faltasazul
        '
        Me.Faltasazul.AutoSize = True
        Me.Faltasazul.Font = New System.Drawing.Font("Microsoft Sans Serif", 50.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Faltasazul.ForeColor = System.Drawing.Color.White
        Me.Faltasazul.Location = New System.Drawing.Point(900, 198)
        Me.Faltasazul.Name = "Faltasazul"
        Me.Faltasazul.Size = New System.Drawing.Size(71, 76)
        Me.Faltasazul.TabIndex = 40
        Me.Faltasazul.Text = "0"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightGray
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.COMBATE_txt)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.ForeColor = System.Drawing.Color.Silver
        Me.Panel1.Location = New System.Drawing.Point(318, 274)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(383, 271)
        Me.Panel1.TabIndex = 45
        Me.Panel1.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(138, 17)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(131, 16)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Numero de combate"
        '
        'COMBATE_txt
        '
        Me.COMBATE_txt.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.COMBATE_txt.Location = New System.Drawing.Point(274, 9)
        Me.COMBATE_txt.Name = "COMBATE_txt"
        Me.COMBATE_txt.Size = New System.Drawing.Size(96, 29)
        Me.COMBATE_txt.TabIndex = 17
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(47, -19)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(201, 24)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Número de combate"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Juezcentral_txt)
        Me.GroupBox2.Controls.Add(Me.Crono_txt)
        Me.GroupBox2.Controls.Add(Me.Juez4_txt)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Juez3_txt)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Juez2_txt)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Juez1_txt)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(9, 44)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(361, 215)
        Me.GroupBox2.TabIndex = 15
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Jueces"
        '
        'Juezcentral_txt
        '
        Me.Juezcentral_txt.FormattingEnabled = True
        Me.Juezcentral_txt.Location = New System.Drawing.Point(90, 156)
        Me.Juezcentral_txt.Name = "Juezcentral_txt"
        Me.Juezcentral_txt.Size = New System.Drawing.Size(244, 21)
        Me.Juezcentral_txt.TabIndex = 21
        Me.Juezcentral_txt.Text = "Juez central"
        '
        'Crono_txt
        '
        Me.Crono_txt.FormattingEnabled = True
        Me.Crono_txt.Location = New System.Drawing.Point(90, 19)
        Me.Crono_txt.Name = "Crono_txt"
        Me.Crono_txt.Size = New System.Drawing.Size(244, 21)
        Me.Crono_txt.TabIndex = 15
        Me.Crono_txt.Text = "Cronometrista"
        '
        'Juez4_txt
        '
        Me.Juez4_txt.FormattingEnabled = True
        Me.Juez4_txt.Location = New System.Drawing.Point(90, 129)
        Me.Juez4_txt.Name = "Juez4_txt"
        Me.Juez4_txt.Size = New System.Drawing.Size(244, 21)
        Me.Juez4_txt.TabIndex = 20
        Me.Juez4_txt.Text = "Juez 4"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(20, 159)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 13)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Juez central"
        '
        'Juez3_txt
        '
        Me.Juez3_txt.FormattingEnabled = True
        Me.Juez3_txt.Location = New System.Drawing.Point(90, 102)
        Me.Juez3_txt.Name = "Juez3_txt"
        Me.Juez3_txt.Size = New System.Drawing.Size(244, 21)
        Me.Juez3_txt.TabIndex = 19
        Me.Juez3_txt.Text = "Juez 3"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(46, 132)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 13)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Juez 4"
        '
        'Juez2_txt
        '
        Me.Juez2_txt.FormattingEnabled = True
        Me.Juez2_txt.Location = New System.Drawing.Point(90, 75)
        Me.Juez2_txt.Name = "Juez2_txt"
        Me.Juez2_txt.Size = New System.Drawing.Size(244, 21)
        Me.Juez2_txt.TabIndex = 18
        Me.Juez2_txt.Text = "Juez 2"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(46, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 13)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Juez 3"
        '
        'Juez1_txt
        '
        Me.Juez1_txt.FormattingEnabled = True
        Me.Juez1_txt.Location = New System.Drawing.Point(90, 48)
        Me.Juez1_txt.Name = "Juez1_txt"
        Me.Juez1_txt.Size = New System.Drawing.Size(244, 21)
        Me.Juez1_txt.TabIndex = 17
        Me.Juez1_txt.Text = "Juez 1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(46, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Juez 2"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(46, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Juez 1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(13, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Cronometrista"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LightGray
        Me.Panel2.Controls.Add(Me.Down_unidadseg)
        Me.Panel2.Controls.Add(Me.Up_unidadseg)
        Me.Panel2.Controls.Add(Me.Down_decenaseg)
        Me.Panel2.Controls.Add(Me.Up_decenaseg)
        Me.Panel2.Controls.Add(Me.Down_unidadmin)
        Me.Panel2.Controls.Add(Me.Up_unidadmin)
        Me.Panel2.Controls.Add(Me.Down_round)
        Me.Panel2.Controls.Add(Me.Up_round)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.ForeColor = System.Drawing.Color.Silver
        Me.Panel2.Location = New System.Drawing.Point(318, 217)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(383, 190)
        Me.Panel2.TabIndex = 48
        Me.Panel2.Visible = False
        '
        'Down_unidadseg
        '
        Me.Down_unidadseg.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Down_unidadseg.ForeColor = System.Drawing.Color.Black
        Me.Down_unidadseg.Location = New System.Drawing.Point(254, 152)
        Me.Down_unidadseg.Name = "Down_unidadseg"
        Me.Down_unidadseg.Size = New System.Drawing.Size(16, 23)
        Me.Down_unidadseg.TabIndex = 33
        Me.Down_unidadseg.Text = "-"
        Me.Down_unidadseg.UseVisualStyleBackColor = False
        '
        'Up_unidadseg
        '
        Me.Up_unidadseg.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Up_unidadseg.ForeColor = System.Drawing.Color.Black
        Me.Up_unidadseg.Location = New System.Drawing.Point(253, 124)
        Me.Up_unidadseg.Name = "Up_unidadseg"
        Me.Up_unidadseg.Size = New System.Drawing.Size(16, 23)
        Me.Up_unidadseg.TabIndex = 32
        Me.Up_unidadseg.Text = "+"
        Me.Up_unidadseg.UseVisualStyleBackColor = False
        '
        'Down_decenaseg
        '
        Me.Down_decenaseg.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Down_decenaseg.ForeColor = System.Drawing.Color.Black
        Me.Down_decenaseg.Location = New System.Drawing.Point(226, 152)
        Me.Down_decenaseg.Name = "Down_decenaseg"
        Me.Down_decenaseg.Size = New System.Drawing.Size(16, 23)
        Me.Down_decenaseg.TabIndex = 31
        Me.Down_decenaseg.Text = "-"
        Me.Down_decenaseg.UseVisualStyleBackColor = False
        '
        'Up_decenaseg
        '
        Me.Up_decenaseg.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Up_decenaseg.ForeColor = System.Drawing.Color.Black
        Me.Up_decenaseg.Location = New System.Drawing.Point(226, 124)
        Me.Up_decenaseg.Name = "Up_decenaseg"
        Me.Up_decenaseg.Size = New System.Drawing.Size(16, 23)
        Me.Up_decenaseg.TabIndex = 30
        Me.Up_decenaseg.Text = "+"
        Me.Up_decenaseg.UseVisualStyleBackColor = False
        '
        'Down_unidadmin
        '
        Me.Down_unidadmin.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Down_unidadmin.ForeColor = System.Drawing.Color.Black
        Me.Down_unidadmin.Location = New System.Drawing.Point(186, 152)
        Me.Down_unidadmin.Name = "Down_unidadmin"
        Me.Down_unidadmin.Size = New System.Drawing.Size(16, 23)
        Me.Down_unidadmin.TabIndex = 29
        Me.Down_unidadmin.Text = "-"
        Me.Down_unidadmin.UseVisualStyleBackColor = False
        '
        'Up_unidadmin
        '
        Me.Up_unidadmin.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Up_unidadmin.ForeColor = System.Drawing.Color.Black
        Me.Up_unidadmin.Location = New System.Drawing.Point(186, 124)
        Me.Up_unidadmin.Name = "Up_unidadmin"
        Me.Up_unidadmin.Size = New System.Drawing.Size(16, 23)
        Me.Up_unidadmin.TabIndex = 28
        Me.Up_unidadmin.Text = "+"
        Me.Up_unidadmin.UseVisualStyleBackColor = False
        '
        'Down_round
        '
        Me.Down_round.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Down_round.ForeColor = System.Drawing.Color.Black
        Me.Down_round.Location = New System.Drawing.Point(114, 152)
        Me.Down_round.Name = "Down_round"
        Me.Down_round.Size = New System.Drawing.Size(16, 23)
        Me.Down_round.TabIndex = 25
        Me.Down_round.Text = "-"
        Me.Down_round.UseVisualStyleBackColor = False
        '
        'Up_round
        '
        Me.Up_round.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Up_round.ForeColor = System.Drawing.Color.Black
        Me.Up_round.Location = New System.Drawing.Point(114, 124)
        Me.Up_round.Name = "Up_round"
        Me.Up_round.Size = New System.Drawing.Size(16, 23)
        Me.Up_round.TabIndex = 24
        Me.Up_round.Text = "+"
        Me.Up_round.UseVisualStyleBackColor = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Location = New System.Drawing.Point(162, 45)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(132, 72)
        Me.Panel4.TabIndex = 23
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(8, 9)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(118, 55)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "0:00"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(188, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(82, 24)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = "TIEMPO"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Location = New System.Drawing.Point(96, 45)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(56, 72)
        Me.Panel3.TabIndex = 21
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(3, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(51, 55)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "0"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(89, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(78, 24)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "ROUND"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(47, -19)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(201, 24)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Número de combate"
        '
        'definicionform
        '
        Me.definicionform.BackColor = System.Drawing.Color.LightGray
        Me.definicionform.Controls.Add(Me.Empate_btn2)
        Me.definicionform.Controls.Add(Me.Roundadicional_btn)
        Me.definicionform.Controls.Add(Me.Punto_oro_btn)
        Me.definicionform.Controls.Add(Me.azul)
        Me.definicionform.Controls.Add(Me.rojo)
        Me.definicionform.Location = New System.Drawing.Point(318, 218)
        Me.definicionform.Name = "definicionform"
        Me.definicionform.Size = New System.Drawing.Size(383, 185)
        Me.definicionform.TabIndex = 52
        Me.definicionform.Visible = False
        '
        'Empate_btn2
        '
        Me.Empate_btn2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Empate_btn2.Location = New System.Drawing.Point(150, 34)
        Me.Empate_btn2.Name = "Empate_btn2"
        Me.Empate_btn2.Size = New System.Drawing.Size(83, 34)
        Me.Empate_btn2.TabIndex = 8
        Me.Empate_btn2.Text = "<< Empate >>"
        Me.Empate_btn2.UseVisualStyleBackColor = False
        '
        'Roundadicional_btn
        '
        Me.Roundadicional_btn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Roundadicional_btn.Location = New System.Drawing.Point(125, 90)
        Me.Roundadicional_btn.Name = "Roundadicional_btn"
        Me.Roundadicional_btn.Size = New System.Drawing.Size(132, 34)
        Me.Roundadicional_btn.TabIndex = 7
        Me.Roundadicional_btn.Text = "Round adicional"
        Me.Roundadicional_btn.UseVisualStyleBackColor = False
        '
        'Punto_oro_btn
        '
        Me.Punto_oro_btn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Punto_oro_btn.Location = New System.Drawing.Point(125, 128)
        Me.Punto_oro_btn.Name = "Punto_oro_btn"
        Me.Punto_oro_btn.Size = New System.Drawing.Size(132, 34)
        Me.Punto_oro_btn.TabIndex = 6
        Me.Punto_oro_btn.Text = "Punto de oro"
        Me.Punto_oro_btn.UseVisualStyleBackColor = False
        '
        'azul
        '
        Me.azul.BackColor = System.Drawing.Color.Blue
        Me.azul.ForeColor = System.Drawing.Color.White
        Me.azul.Location = New System.Drawing.Point(239, 21)
        Me.azul.Name = "azul"
        Me.azul.Size = New System.Drawing.Size(132, 61)
        Me.azul.TabIndex = 5
        Me.azul.Text = "GANA AZUL"
        Me.azul.UseVisualStyleBackColor = False
        '
        'rojo
        '
        Me.rojo.BackColor = System.Drawing.Color.Red
        Me.rojo.ForeColor = System.Drawing.Color.White
        Me.rojo.Location = New System.Drawing.Point(12, 21)
        Me.rojo.Name = "rojo"
        Me.rojo.Size = New System.Drawing.Size(132, 61)
        Me.rojo.TabIndex = 4
        Me.rojo.Text = "GANA ROJO"
        Me.rojo.UseVisualStyleBackColor = False
        '
        'efectoredpanel
        '
        Me.efectoredpanel.BackColor = System.Drawing.Color.Red
        Me.efectoredpanel.Controls.Add(Me.Rojopunto_lbl)
        Me.efectoredpanel.Location = New System.Drawing.Point(153, 327)
        Me.efectoredpanel.Name = "efectoredpanel"
        Me.efectoredpanel.Size = New System.Drawing.Size(317, 299)
        Me.efectoredpanel.TabIndex = 54
        '
        'Rojopunto_lbl
        '
        Me.Rojopunto_lbl.AutoSize = True
        Me.Rojopunto_lbl.BackColor = System.Drawing.Color.Transparent
        Me.Rojopunto_lbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 165.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rojopunto_lbl.ForeColor = System.Drawing.Color.White
        Me.Rojopunto_lbl.Location = New System.Drawing.Point(-16, 25)
        Me.Rojopunto_lbl.Name = "Rojopunto_lbl"
        Me.Rojopunto_lbl.Size = New System.Drawing.Size(349, 249)
        Me.Rojopunto_lbl.TabIndex = 31
        Me.Rojopunto_lbl.Text = "00"
        '
        'efectobluepanel
        '
        Me.efectobluepanel.BackColor = System.Drawing.Color.Blue
        Me.efectobluepanel.Controls.Add(Me.Azulpunto_lbl)
        Me.efectobluepanel.Location = New System.Drawing.Point(533, 327)
        Me.efectobluepanel.Name = "efectobluepanel"
        Me.efectobluepanel.Size = New System.Drawing.Size(317, 297)
        Me.efectobluepanel.TabIndex = 55
        '
        'Azulpunto_lbl
        '
        Me.Azulpunto_lbl.AutoSize = True
        Me.Azulpunto_lbl.BackColor = System.Drawing.Color.Transparent
        Me.Azulpunto_lbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 165.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Azulpunto_lbl.ForeColor = System.Drawing.Color.White
        Me.Azulpunto_lbl.Location = New System.Drawing.Point(-16, 24)
        Me.Azulpunto_lbl.Name = "Azulpunto_lbl"
        Me.Azulpunto_lbl.Size = New System.Drawing.Size(349, 249)
        Me.Azulpunto_lbl.TabIndex = 32
        Me.Azulpunto_lbl.Text = "00"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.LightGray
        Me.Panel5.Controls.Add(Me.azul2)
        Me.Panel5.Controls.Add(Me.rojo2)
        Me.Panel5.Location = New System.Drawing.Point(317, 373)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(383, 119)
        Me.Panel5.TabIndex = 57
        Me.Panel5.Visible = False
        '
        'azul2
        '
        Me.azul2.BackColor = System.Drawing.Color.Blue
        Me.azul2.ForeColor = System.Drawing.Color.White
        Me.azul2.Location = New System.Drawing.Point(239, 29)
        Me.azul2.Name = "azul2"
        Me.azul2.Size = New System.Drawing.Size(132, 61)
        Me.azul2.TabIndex = 7
        Me.azul2.Text = "GANA AZUL"
        Me.azul2.UseVisualStyleBackColor = False
        '
        'rojo2
        '
        Me.rojo2.BackColor = System.Drawing.Color.Red
        Me.rojo2.ForeColor = System.Drawing.Color.White
        Me.rojo2.Location = New System.Drawing.Point(12, 29)
        Me.rojo2.Name = "rojo2"
        Me.rojo2.Size = New System.Drawing.Size(132, 61)
        Me.rojo2.TabIndex = 6
        Me.rojo2.Text = "GANA ROJO"
        Me.rojo2.UseVisualStyleBackColor = False
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "C:\solrafen\Reglamento.CHM"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Button1.Location = New System.Drawing.Point(13, 730)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(24, 23)
        Me.Button1.TabIndex = 58
        Me.Button1.Text = "?"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Blue
        Me.Panel7.Location = New System.Drawing.Point(929, 320)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(63, 51)
        Me.Panel7.TabIndex = 59
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Red
        Me.Panel8.Location = New System.Drawing.Point(12, 318)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(63, 51)
        Me.Panel8.TabIndex = 60
        '
        'Disred10
        '
        Me.Disred10.BackColor = System.Drawing.Color.Red
        Me.Disred10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Disred10.Location = New System.Drawing.Point(117, 320)
        Me.Disred10.Name = "Disred10"
        Me.Disred10.Size = New System.Drawing.Size(25, 25)
        Me.Disred10.TabIndex = 70
        Me.Disred10.Visible = False
        '
        'Disred9
        '
        Me.Disred9.BackColor = System.Drawing.Color.Red
        Me.Disred9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Disred9.Location = New System.Drawing.Point(117, 347)
        Me.Disred9.Name = "Disred9"
        Me.Disred9.Size = New System.Drawing.Size(25, 25)
        Me.Disred9.TabIndex = 69
        Me.Disred9.Visible = False
        '
        'Disred8
        '
        Me.Disred8.BackColor = System.Drawing.Color.Red
        Me.Disred8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Disred8.Location = New System.Drawing.Point(117, 374)
        Me.Disred8.Name = "Disred8"
        Me.Disred8.Size = New System.Drawing.Size(25, 25)
        Me.Disred8.TabIndex = 68
        Me.Disred8.Visible = False
        '
        'Disred7
        '
        Me.Disred7.BackColor = System.Drawing.Color.Red
        Me.Disred7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Disred7.Location = New System.Drawing.Point(117, 401)
        Me.Disred7.Name = "Disred7"
        Me.Disred7.Size = New System.Drawing.Size(25, 25)
        Me.Disred7.TabIndex = 67
        Me.Disred7.Visible = False
        '
        'Disred6
        '
        Me.Disred6.BackColor = System.Drawing.Color.Red
        Me.Disred6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Disred6.Location = New System.Drawing.Point(117, 428)
        Me.Disred6.Name = "Disred6"
        Me.Disred6.Size = New System.Drawing.Size(25, 25)
        Me.Disred6.TabIndex = 66
        Me.Disred6.Visible = False
        '
        'Disred5
        '
        Me.Disred5.BackColor = System.Drawing.Color.Red
        Me.Disred5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Disred5.Location = New System.Drawing.Point(117, 455)
        Me.Disred5.Name = "Disred5"
        Me.Disred5.Size = New System.Drawing.Size(25, 25)
        Me.Disred5.TabIndex = 65
        Me.Disred5.Visible = False
        '
        'Disred4
        '
        Me.Disred4.BackColor = System.Drawing.Color.Red
        Me.Disred4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Disred4.Location = New System.Drawing.Point(117, 482)
        Me.Disred4.Name = "Disred4"
        Me.Disred4.Size = New System.Drawing.Size(25, 25)
        Me.Disred4.TabIndex = 64
        Me.Disred4.Visible = False
        '
        'Disred3
        '
        Me.Disred3.BackColor = System.Drawing.Color.Red
        Me.Disred3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Disred3.Location = New System.Drawing.Point(117, 509)
        Me.Disred3.Name = "Disred3"
        Me.Disred3.Size = New System.Drawing.Size(25, 25)
        Me.Disred3.TabIndex = 63
        Me.Disred3.Visible = False
        '
        'Disred2
        '
        Me.Disred2.BackColor = System.Drawing.Color.Red
        Me.Disred2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Disred2.Location = New System.Drawing.Point(117, 536)
        Me.Disred2.Name = "Disred2"
        Me.Disred2.Size = New System.Drawing.Size(25, 25)
        Me.Disred2.TabIndex = 62
        Me.Disred2.Visible = False
        '
        'Disred1
        '
        Me.Disred1.BackColor = System.Drawing.Color.Red
        Me.Disred1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Disred1.Location = New System.Drawing.Point(117, 563)
        Me.Disred1.Name = "Disred1"
        Me.Disred1.Size = New System.Drawing.Size(25, 25)
        Me.Disred1.TabIndex = 61
        Me.Disred1.Visible = False
        '
        'Disazul10
        '
        Me.Disazul10.BackColor = System.Drawing.Color.Blue
        Me.Disazul10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Disazul10.Location = New System.Drawing.Point(864, 323)
        Me.Disazul10.Name = "Disazul10"
        Me.Disazul10.Size = New System.Drawing.Size(25, 25)
        Me.Disazul10.TabIndex = 80
        Me.Disazul10.Visible = False
        '
        'Disazul9
        '
        Me.Disazul9.BackColor = System.Drawing.Color.Blue
        Me.Disazul9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Disazul9.Location = New System.Drawing.Point(864, 350)
        Me.Disazul9.Name = "Disazul9"
        Me.Disazul9.Size = New System.Drawing.Size(25, 25)
        Me.Disazul9.TabIndex = 79
        Me.Disazul9.Visible = False
        '
        'Disazul8
        '
        Me.Disazul8.BackColor = System.Drawing.Color.Blue
        Me.Disazul8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Disazul8.Location = New System.Drawing.Point(864, 377)
        Me.Disazul8.Name = "Disazul8"
        Me.Disazul8.Size = New System.Drawing.Size(25, 25)
        Me.Disazul8.TabIndex = 78
        Me.Disazul8.Visible = False
        '
        'Disazul7
        '
        Me.Disazul7.BackColor = System.Drawing.Color.Blue
        Me.Disazul7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Disazul7.Location = New System.Drawing.Point(864, 404)
        Me.Disazul7.Name = "Disazul7"
        Me.Disazul7.Size = New System.Drawing.Size(25, 25)
        Me.Disazul7.TabIndex = 77
        Me.Disazul7.Visible = False
        '
        'Disazul6
        '
        Me.Disazul6.BackColor = System.Drawing.Color.Blue
        Me.Disazul6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Disazul6.Location = New System.Drawing.Point(864, 431)
        Me.Disazul6.Name = "Disazul6"
        Me.Disazul6.Size = New System.Drawing.Size(25, 25)
        Me.Disazul6.TabIndex = 76
        Me.Disazul6.Visible = False
        '
        'Disazul5
        '
        Me.Disazul5.BackColor = System.Drawing.Color.Blue
        Me.Disazul5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Disazul5.Location = New System.Drawing.Point(864, 458)
        Me.Disazul5.Name = "Disazul5"
        Me.Disazul5.Size = New System.Drawing.Size(25, 25)
        Me.Disazul5.TabIndex = 75
        Me.Disazul5.Visible = False
        '
        'Disazul4
        '
        Me.Disazul4.BackColor = System.Drawing.Color.Blue
        Me.Disazul4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Disazul4.Location = New System.Drawing.Point(864, 485)
        Me.Disazul4.Name = "Disazul4"
        Me.Disazul4.Size = New System.Drawing.Size(25, 25)
        Me.Disazul4.TabIndex = 74
        Me.Disazul4.Visible = False
        '
        'Disazul3
        '
        Me.Disazul3.BackColor = System.Drawing.Color.Blue
        Me.Disazul3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Disazul3.Location = New System.Drawing.Point(864, 512)
        Me.Disazul3.Name = "Disazul3"
        Me.Disazul3.Size = New System.Drawing.Size(25, 25)
        Me.Disazul3.TabIndex = 73
        Me.Disazul3.Visible = False
        '
        'Disazul2
        '
        Me.Disazul2.BackColor = System.Drawing.Color.Blue
        Me.Disazul2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Disazul2.Location = New System.Drawing.Point(864, 539)
        Me.Disazul2.Name = "Disazul2"
        Me.Disazul2.Size = New System.Drawing.Size(25, 25)
        Me.Disazul2.TabIndex = 72
        Me.Disazul2.Visible = False
        '
        'Disazul1
        '
        Me.Disazul1.BackColor = System.Drawing.Color.Blue
        Me.Disazul1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Disazul1.Location = New System.Drawing.Point(864, 566)
        Me.Disazul1.Name = "Disazul1"
        Me.Disazul1.Size = New System.Drawing.Size(25, 25)
        Me.Disazul1.TabIndex = 71
        Me.Disazul1.Visible = False
        '
        'combateform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1008, 761)
        Me.Controls.Add(Me.Disazul10)
        Me.Controls.Add(Me.Disazul9)
        Me.Controls.Add(Me.Disazul8)
        Me.Controls.Add(Me.Disazul7)
        Me.Controls.Add(Me.Disazul6)
        Me.Controls.Add(Me.Disazul5)
        Me.Controls.Add(Me.Disazul4)
        Me.Controls.Add(Me.Disazul3)
        Me.Controls.Add(Me.Disazul2)
        Me.Controls.Add(Me.Disazul1)
        Me.Controls.Add(Me.Disred10)
        Me.Controls.Add(Me.Disred9)
        Me.Controls.Add(Me.Disred8)
        Me.Controls.Add(Me.Disred7)
        Me.Controls.Add(Me.Disred6)
        Me.Controls.Add(Me.Disred5)
        Me.Controls.Add(Me.Disred4)
        Me.Controls.Add(Me.Disred3)
        Me.Controls.Add(Me.Disred2)
        Me.Controls.Add(Me.Disred1)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.juez1r)
        Me.Controls.Add(Me.juez3r)
        Me.Controls.Add(Me.juez2r)
        Me.Controls.Add(Me.juez4r)
        Me.Controls.Add(Me.juez1a)
        Me.Controls.Add(Me.juez2a)
        Me.Controls.Add(Me.juez3a)
        Me.Controls.Add(Me.juez4a)
        Me.Controls.Add(Me.definicionform)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.efectobluepanel)
        Me.Controls.Add(Me.efectoredpanel)
        Me.Controls.Add(Me.Kiongorojo)
        Me.Controls.Add(Me.Kiongoazul)
        Me.Controls.Add(Me.Faltasazul)
        Me.Controls.Add(Me.Faltasrojo)
        Me.Controls.Add(Me.Round_lbl)
        Me.Controls.Add(Me.descansolabel)
        Me.Controls.Add(Me.Tiempocombatetotal)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.rtbMonitor)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "combateform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Combate"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.juez4a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.juez3a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.juez2a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.juez1a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.juez1r, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.juez3r, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.juez2r, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.juez4r, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kiongoazul, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kiongorojo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.definicionform.ResumeLayout(False)
        Me.efectoredpanel.ResumeLayout(False)
        Me.efectoredpanel.PerformLayout()
        Me.efectobluepanel.ResumeLayout(False)
        Me.efectobluepanel.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
