<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Diagnostico
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Diagnostico))
        Me.juez1_img = New System.Windows.Forms.PictureBox()
        Me.juez2_img = New System.Windows.Forms.PictureBox()
        Me.juez3_img = New System.Windows.Forms.PictureBox()
        Me.peto1azul_img = New System.Windows.Forms.PictureBox()
        Me.peto2azul_img = New System.Windows.Forms.PictureBox()
        Me.peto2rojo_img = New System.Windows.Forms.PictureBox()
        Me.peto1rojo_img = New System.Windows.Forms.PictureBox()
        Me.juez4_img = New System.Windows.Forms.PictureBox()
        Me.cascoazul_img = New System.Windows.Forms.PictureBox()
        Me.cascorojo_img = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Disred1 = New System.Windows.Forms.Panel()
        Me.Disred2 = New System.Windows.Forms.Panel()
        Me.Disred3 = New System.Windows.Forms.Panel()
        Me.Disred4 = New System.Windows.Forms.Panel()
        Me.Disred5 = New System.Windows.Forms.Panel()
        Me.Disred10 = New System.Windows.Forms.Panel()
        Me.Disred9 = New System.Windows.Forms.Panel()
        Me.Disred8 = New System.Windows.Forms.Panel()
        Me.Disred7 = New System.Windows.Forms.Panel()
        Me.Disred6 = New System.Windows.Forms.Panel()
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
        CType(Me.juez1_img, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.juez2_img, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.juez3_img, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.peto1azul_img, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.peto2azul_img, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.peto2rojo_img, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.peto1rojo_img, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.juez4_img, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cascoazul_img, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cascorojo_img, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'juez1_img
        '
        Me.juez1_img.BackColor = System.Drawing.Color.White
        Me.juez1_img.Image = CType(resources.GetObject("juez1_img.Image"), System.Drawing.Image)
        Me.juez1_img.Location = New System.Drawing.Point(253, 372)
        Me.juez1_img.Name = "juez1_img"
        Me.juez1_img.Size = New System.Drawing.Size(20, 20)
        Me.juez1_img.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.juez1_img.TabIndex = 43
        Me.juez1_img.TabStop = False
        Me.juez1_img.Visible = False
        '
        'juez2_img
        '
        Me.juez2_img.BackColor = System.Drawing.Color.White
        Me.juez2_img.Image = CType(resources.GetObject("juez2_img.Image"), System.Drawing.Image)
        Me.juez2_img.Location = New System.Drawing.Point(335, 372)
        Me.juez2_img.Name = "juez2_img"
        Me.juez2_img.Size = New System.Drawing.Size(20, 20)
        Me.juez2_img.TabIndex = 42
        Me.juez2_img.TabStop = False
        Me.juez2_img.Visible = False
        '
        'juez3_img
        '
        Me.juez3_img.BackColor = System.Drawing.Color.White
        Me.juez3_img.Image = CType(resources.GetObject("juez3_img.Image"), System.Drawing.Image)
        Me.juez3_img.Location = New System.Drawing.Point(253, 403)
        Me.juez3_img.Name = "juez3_img"
        Me.juez3_img.Size = New System.Drawing.Size(20, 20)
        Me.juez3_img.TabIndex = 41
        Me.juez3_img.TabStop = False
        Me.juez3_img.Visible = False
        '
        'peto1azul_img
        '
        Me.peto1azul_img.BackColor = System.Drawing.Color.White
        Me.peto1azul_img.Image = CType(resources.GetObject("peto1azul_img.Image"), System.Drawing.Image)
        Me.peto1azul_img.Location = New System.Drawing.Point(397, 186)
        Me.peto1azul_img.Name = "peto1azul_img"
        Me.peto1azul_img.Size = New System.Drawing.Size(20, 20)
        Me.peto1azul_img.TabIndex = 40
        Me.peto1azul_img.TabStop = False
        Me.peto1azul_img.Visible = False
        '
        'peto2azul_img
        '
        Me.peto2azul_img.BackColor = System.Drawing.Color.White
        Me.peto2azul_img.Image = CType(resources.GetObject("peto2azul_img.Image"), System.Drawing.Image)
        Me.peto2azul_img.Location = New System.Drawing.Point(362, 186)
        Me.peto2azul_img.Name = "peto2azul_img"
        Me.peto2azul_img.Size = New System.Drawing.Size(20, 20)
        Me.peto2azul_img.TabIndex = 39
        Me.peto2azul_img.TabStop = False
        Me.peto2azul_img.Visible = False
        '
        'peto2rojo_img
        '
        Me.peto2rojo_img.BackColor = System.Drawing.Color.White
        Me.peto2rojo_img.Image = CType(resources.GetObject("peto2rojo_img.Image"), System.Drawing.Image)
        Me.peto2rojo_img.Location = New System.Drawing.Point(182, 186)
        Me.peto2rojo_img.Name = "peto2rojo_img"
        Me.peto2rojo_img.Size = New System.Drawing.Size(20, 20)
        Me.peto2rojo_img.TabIndex = 38
        Me.peto2rojo_img.TabStop = False
        Me.peto2rojo_img.Visible = False
        '
        'peto1rojo_img
        '
        Me.peto1rojo_img.BackColor = System.Drawing.Color.White
        Me.peto1rojo_img.Image = CType(resources.GetObject("peto1rojo_img.Image"), System.Drawing.Image)
        Me.peto1rojo_img.Location = New System.Drawing.Point(147, 186)
        Me.peto1rojo_img.Name = "peto1rojo_img"
        Me.peto1rojo_img.Size = New System.Drawing.Size(20, 20)
        Me.peto1rojo_img.TabIndex = 37
        Me.peto1rojo_img.TabStop = False
        Me.peto1rojo_img.Visible = False
        '
        'juez4_img
        '
        Me.juez4_img.BackColor = System.Drawing.Color.White
        Me.juez4_img.Image = CType(resources.GetObject("juez4_img.Image"), System.Drawing.Image)
        Me.juez4_img.Location = New System.Drawing.Point(335, 403)
        Me.juez4_img.Name = "juez4_img"
        Me.juez4_img.Size = New System.Drawing.Size(20, 20)
        Me.juez4_img.TabIndex = 36
        Me.juez4_img.TabStop = False
        Me.juez4_img.Visible = False
        '
        'cascoazul_img
        '
        Me.cascoazul_img.BackColor = System.Drawing.Color.White
        Me.cascoazul_img.Image = CType(resources.GetObject("cascoazul_img.Image"), System.Drawing.Image)
        Me.cascoazul_img.Location = New System.Drawing.Point(321, 265)
        Me.cascoazul_img.Name = "cascoazul_img"
        Me.cascoazul_img.Size = New System.Drawing.Size(20, 20)
        Me.cascoazul_img.TabIndex = 35
        Me.cascoazul_img.TabStop = False
        Me.cascoazul_img.Visible = False
        '
        'cascorojo_img
        '
        Me.cascorojo_img.BackColor = System.Drawing.Color.White
        Me.cascorojo_img.Image = CType(resources.GetObject("cascorojo_img.Image"), System.Drawing.Image)
        Me.cascorojo_img.Location = New System.Drawing.Point(225, 265)
        Me.cascorojo_img.Name = "cascorojo_img"
        Me.cascorojo_img.Size = New System.Drawing.Size(20, 20)
        Me.cascorojo_img.TabIndex = 34
        Me.cascorojo_img.TabStop = False
        Me.cascorojo_img.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(110, 146)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(336, 330)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 30
        Me.PictureBox2.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 400
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "C:\solrafen\Ayuda diagnostico.CHM"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Black
        Me.Panel3.Controls.Add(Me.PictureBox1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(557, 108)
        Me.Panel3.TabIndex = 46
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.logo1
        Me.PictureBox1.Location = New System.Drawing.Point(25, 11)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(220, 89)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.DodgerBlue
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 108)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(557, 5)
        Me.Panel4.TabIndex = 47
        '
        'Disred1
        '
        Me.Disred1.BackColor = System.Drawing.Color.Red
        Me.Disred1.Location = New System.Drawing.Point(79, 388)
        Me.Disred1.Name = "Disred1"
        Me.Disred1.Size = New System.Drawing.Size(25, 25)
        Me.Disred1.TabIndex = 48
        Me.Disred1.Visible = False
        '
        'Disred2
        '
        Me.Disred2.BackColor = System.Drawing.Color.Red
        Me.Disred2.Location = New System.Drawing.Point(79, 361)
        Me.Disred2.Name = "Disred2"
        Me.Disred2.Size = New System.Drawing.Size(25, 25)
        Me.Disred2.TabIndex = 49
        Me.Disred2.Visible = False
        '
        'Disred3
        '
        Me.Disred3.BackColor = System.Drawing.Color.Red
        Me.Disred3.Location = New System.Drawing.Point(79, 334)
        Me.Disred3.Name = "Disred3"
        Me.Disred3.Size = New System.Drawing.Size(25, 25)
        Me.Disred3.TabIndex = 50
        Me.Disred3.Visible = False
        '
        'Disred4
        '
        Me.Disred4.BackColor = System.Drawing.Color.Red
        Me.Disred4.Location = New System.Drawing.Point(79, 307)
        Me.Disred4.Name = "Disred4"
        Me.Disred4.Size = New System.Drawing.Size(25, 25)
        Me.Disred4.TabIndex = 51
        Me.Disred4.Visible = False
        '
        'Disred5
        '
        Me.Disred5.BackColor = System.Drawing.Color.Red
        Me.Disred5.Location = New System.Drawing.Point(79, 280)
        Me.Disred5.Name = "Disred5"
        Me.Disred5.Size = New System.Drawing.Size(25, 25)
        Me.Disred5.TabIndex = 52
        Me.Disred5.Visible = False
        '
        'Disred10
        '
        Me.Disred10.BackColor = System.Drawing.Color.Red
        Me.Disred10.Location = New System.Drawing.Point(79, 145)
        Me.Disred10.Name = "Disred10"
        Me.Disred10.Size = New System.Drawing.Size(25, 25)
        Me.Disred10.TabIndex = 57
        Me.Disred10.Visible = False
        '
        'Disred9
        '
        Me.Disred9.BackColor = System.Drawing.Color.Red
        Me.Disred9.Location = New System.Drawing.Point(79, 172)
        Me.Disred9.Name = "Disred9"
        Me.Disred9.Size = New System.Drawing.Size(25, 25)
        Me.Disred9.TabIndex = 56
        Me.Disred9.Visible = False
        '
        'Disred8
        '
        Me.Disred8.BackColor = System.Drawing.Color.Red
        Me.Disred8.Location = New System.Drawing.Point(79, 199)
        Me.Disred8.Name = "Disred8"
        Me.Disred8.Size = New System.Drawing.Size(25, 25)
        Me.Disred8.TabIndex = 55
        Me.Disred8.Visible = False
        '
        'Disred7
        '
        Me.Disred7.BackColor = System.Drawing.Color.Red
        Me.Disred7.Location = New System.Drawing.Point(79, 226)
        Me.Disred7.Name = "Disred7"
        Me.Disred7.Size = New System.Drawing.Size(25, 25)
        Me.Disred7.TabIndex = 54
        Me.Disred7.Visible = False
        '
        'Disred6
        '
        Me.Disred6.BackColor = System.Drawing.Color.Red
        Me.Disred6.Location = New System.Drawing.Point(79, 253)
        Me.Disred6.Name = "Disred6"
        Me.Disred6.Size = New System.Drawing.Size(25, 25)
        Me.Disred6.TabIndex = 53
        Me.Disred6.Visible = False
        '
        'Disazul10
        '
        Me.Disazul10.BackColor = System.Drawing.Color.Blue
        Me.Disazul10.Location = New System.Drawing.Point(452, 145)
        Me.Disazul10.Name = "Disazul10"
        Me.Disazul10.Size = New System.Drawing.Size(25, 25)
        Me.Disazul10.TabIndex = 67
        Me.Disazul10.Visible = False
        '
        'Disazul9
        '
        Me.Disazul9.BackColor = System.Drawing.Color.Blue
        Me.Disazul9.Location = New System.Drawing.Point(452, 172)
        Me.Disazul9.Name = "Disazul9"
        Me.Disazul9.Size = New System.Drawing.Size(25, 25)
        Me.Disazul9.TabIndex = 66
        Me.Disazul9.Visible = False
        '
        'Disazul8
        '
        Me.Disazul8.BackColor = System.Drawing.Color.Blue
        Me.Disazul8.Location = New System.Drawing.Point(452, 199)
        Me.Disazul8.Name = "Disazul8"
        Me.Disazul8.Size = New System.Drawing.Size(25, 25)
        Me.Disazul8.TabIndex = 65
        Me.Disazul8.Visible = False
        '
        'Disazul7
        '
        Me.Disazul7.BackColor = System.Drawing.Color.Blue
        Me.Disazul7.Location = New System.Drawing.Point(452, 226)
        Me.Disazul7.Name = "Disazul7"
        Me.Disazul7.Size = New System.Drawing.Size(25, 25)
        Me.Disazul7.TabIndex = 64
        Me.Disazul7.Visible = False
        '
        'Disazul6
        '
        Me.Disazul6.BackColor = System.Drawing.Color.Blue
        Me.Disazul6.Location = New System.Drawing.Point(452, 253)
        Me.Disazul6.Name = "Disazul6"
        Me.Disazul6.Size = New System.Drawing.Size(25, 25)
        Me.Disazul6.TabIndex = 63
        Me.Disazul6.Visible = False
        '
        'Disazul5
        '
        Me.Disazul5.BackColor = System.Drawing.Color.Blue
        Me.Disazul5.Location = New System.Drawing.Point(452, 280)
        Me.Disazul5.Name = "Disazul5"
        Me.Disazul5.Size = New System.Drawing.Size(25, 25)
        Me.Disazul5.TabIndex = 62
        Me.Disazul5.Visible = False
        '
        'Disazul4
        '
        Me.Disazul4.BackColor = System.Drawing.Color.Blue
        Me.Disazul4.Location = New System.Drawing.Point(452, 307)
        Me.Disazul4.Name = "Disazul4"
        Me.Disazul4.Size = New System.Drawing.Size(25, 25)
        Me.Disazul4.TabIndex = 61
        Me.Disazul4.Visible = False
        '
        'Disazul3
        '
        Me.Disazul3.BackColor = System.Drawing.Color.Blue
        Me.Disazul3.Location = New System.Drawing.Point(452, 334)
        Me.Disazul3.Name = "Disazul3"
        Me.Disazul3.Size = New System.Drawing.Size(25, 25)
        Me.Disazul3.TabIndex = 60
        Me.Disazul3.Visible = False
        '
        'Disazul2
        '
        Me.Disazul2.BackColor = System.Drawing.Color.Blue
        Me.Disazul2.Location = New System.Drawing.Point(452, 361)
        Me.Disazul2.Name = "Disazul2"
        Me.Disazul2.Size = New System.Drawing.Size(25, 25)
        Me.Disazul2.TabIndex = 59
        Me.Disazul2.Visible = False
        '
        'Disazul1
        '
        Me.Disazul1.BackColor = System.Drawing.Color.Blue
        Me.Disazul1.Location = New System.Drawing.Point(452, 388)
        Me.Disazul1.Name = "Disazul1"
        Me.Disazul1.Size = New System.Drawing.Size(25, 25)
        Me.Disazul1.TabIndex = 58
        Me.Disazul1.Visible = False
        '
        'Diagnostico
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(557, 510)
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
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.juez1_img)
        Me.Controls.Add(Me.juez2_img)
        Me.Controls.Add(Me.juez3_img)
        Me.Controls.Add(Me.peto1azul_img)
        Me.Controls.Add(Me.peto2azul_img)
        Me.Controls.Add(Me.peto2rojo_img)
        Me.Controls.Add(Me.peto1rojo_img)
        Me.Controls.Add(Me.juez4_img)
        Me.Controls.Add(Me.cascoazul_img)
        Me.Controls.Add(Me.cascorojo_img)
        Me.Controls.Add(Me.PictureBox2)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Diagnostico"
        Me.Text = "Diagnostico"
        CType(Me.juez1_img, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.juez2_img, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.juez3_img, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.peto1azul_img, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.peto2azul_img, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.peto2rojo_img, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.peto1rojo_img, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.juez4_img, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cascoazul_img, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cascorojo_img, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents juez1_img As System.Windows.Forms.PictureBox
    Friend WithEvents juez2_img As System.Windows.Forms.PictureBox
    Friend WithEvents juez3_img As System.Windows.Forms.PictureBox
    Friend WithEvents peto1azul_img As System.Windows.Forms.PictureBox
    Friend WithEvents peto2azul_img As System.Windows.Forms.PictureBox
    Friend WithEvents peto2rojo_img As System.Windows.Forms.PictureBox
    Friend WithEvents peto1rojo_img As System.Windows.Forms.PictureBox
    Friend WithEvents juez4_img As System.Windows.Forms.PictureBox
    Friend WithEvents cascoazul_img As System.Windows.Forms.PictureBox
    Friend WithEvents cascorojo_img As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Disred1 As System.Windows.Forms.Panel
    Friend WithEvents Disred2 As System.Windows.Forms.Panel
    Friend WithEvents Disred3 As System.Windows.Forms.Panel
    Friend WithEvents Disred4 As System.Windows.Forms.Panel
    Friend WithEvents Disred5 As System.Windows.Forms.Panel
    Friend WithEvents Disred10 As System.Windows.Forms.Panel
    Friend WithEvents Disred9 As System.Windows.Forms.Panel
    Friend WithEvents Disred8 As System.Windows.Forms.Panel
    Friend WithEvents Disred7 As System.Windows.Forms.Panel
    Friend WithEvents Disred6 As System.Windows.Forms.Panel
    Friend WithEvents Disazul10 As System.Windows.Forms.Panel
    Friend WithEvents Disazul9 As System.Windows.Forms.Panel
    Friend WithEvents Disazul8 As System.Windows.Forms.Panel
    Friend WithEvents Disazul7 As System.Windows.Forms.Panel
    Friend WithEvents Disazul6 As System.Windows.Forms.Panel
    Friend WithEvents Disazul5 As System.Windows.Forms.Panel
    Friend WithEvents Disazul4 As System.Windows.Forms.Panel
    Friend WithEvents Disazul3 As System.Windows.Forms.Panel
    Friend WithEvents Disazul2 As System.Windows.Forms.Panel
    Friend WithEvents Disazul1 As System.Windows.Forms.Panel
End Class
