<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class listhorarios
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(listhorarios))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.labo_6 = New System.Windows.Forms.CheckBox
        Me.labo_5 = New System.Windows.Forms.CheckBox
        Me.labo_4 = New System.Windows.Forms.CheckBox
        Me.labo_3 = New System.Windows.Forms.CheckBox
        Me.labo_2 = New System.Windows.Forms.CheckBox
        Me.labo_1 = New System.Windows.Forms.CheckBox
        Me.labo_0 = New System.Windows.Forms.CheckBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.hentr2_6 = New System.Windows.Forms.MaskedTextBox
        Me.hentr2_5 = New System.Windows.Forms.MaskedTextBox
        Me.hentr2_4 = New System.Windows.Forms.MaskedTextBox
        Me.hentr2_3 = New System.Windows.Forms.MaskedTextBox
        Me.hentr2_2 = New System.Windows.Forms.MaskedTextBox
        Me.hentr2_1 = New System.Windows.Forms.MaskedTextBox
        Me.hentr2_0 = New System.Windows.Forms.MaskedTextBox
        Me.hsal2_6 = New System.Windows.Forms.MaskedTextBox
        Me.hsal2_5 = New System.Windows.Forms.MaskedTextBox
        Me.hsal2_4 = New System.Windows.Forms.MaskedTextBox
        Me.hsal2_3 = New System.Windows.Forms.MaskedTextBox
        Me.hsal2_2 = New System.Windows.Forms.MaskedTextBox
        Me.hsal2_1 = New System.Windows.Forms.MaskedTextBox
        Me.hsal2_0 = New System.Windows.Forms.MaskedTextBox
        Me.hsal1_6 = New System.Windows.Forms.MaskedTextBox
        Me.hsal1_5 = New System.Windows.Forms.MaskedTextBox
        Me.hsal1_4 = New System.Windows.Forms.MaskedTextBox
        Me.hsal1_3 = New System.Windows.Forms.MaskedTextBox
        Me.hsal1_2 = New System.Windows.Forms.MaskedTextBox
        Me.hsal1_1 = New System.Windows.Forms.MaskedTextBox
        Me.hsal1_0 = New System.Windows.Forms.MaskedTextBox
        Me.hentr1_6 = New System.Windows.Forms.MaskedTextBox
        Me.hentr1_5 = New System.Windows.Forms.MaskedTextBox
        Me.hentr1_4 = New System.Windows.Forms.MaskedTextBox
        Me.hentr1_3 = New System.Windows.Forms.MaskedTextBox
        Me.hentr1_2 = New System.Windows.Forms.MaskedTextBox
        Me.hentr1_1 = New System.Windows.Forms.MaskedTextBox
        Me.hentr1_0 = New System.Windows.Forms.MaskedTextBox
        Me.Numnhorario = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.Label15 = New System.Windows.Forms.Label
        Me.snhorario = New System.Windows.Forms.ComboBox
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button4)
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.labo_6)
        Me.GroupBox2.Controls.Add(Me.labo_5)
        Me.GroupBox2.Controls.Add(Me.labo_4)
        Me.GroupBox2.Controls.Add(Me.labo_3)
        Me.GroupBox2.Controls.Add(Me.labo_2)
        Me.GroupBox2.Controls.Add(Me.labo_1)
        Me.GroupBox2.Controls.Add(Me.labo_0)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.hentr2_6)
        Me.GroupBox2.Controls.Add(Me.hentr2_5)
        Me.GroupBox2.Controls.Add(Me.hentr2_4)
        Me.GroupBox2.Controls.Add(Me.hentr2_3)
        Me.GroupBox2.Controls.Add(Me.hentr2_2)
        Me.GroupBox2.Controls.Add(Me.hentr2_1)
        Me.GroupBox2.Controls.Add(Me.hentr2_0)
        Me.GroupBox2.Controls.Add(Me.hsal2_6)
        Me.GroupBox2.Controls.Add(Me.hsal2_5)
        Me.GroupBox2.Controls.Add(Me.hsal2_4)
        Me.GroupBox2.Controls.Add(Me.hsal2_3)
        Me.GroupBox2.Controls.Add(Me.hsal2_2)
        Me.GroupBox2.Controls.Add(Me.hsal2_1)
        Me.GroupBox2.Controls.Add(Me.hsal2_0)
        Me.GroupBox2.Controls.Add(Me.hsal1_6)
        Me.GroupBox2.Controls.Add(Me.hsal1_5)
        Me.GroupBox2.Controls.Add(Me.hsal1_4)
        Me.GroupBox2.Controls.Add(Me.hsal1_3)
        Me.GroupBox2.Controls.Add(Me.hsal1_2)
        Me.GroupBox2.Controls.Add(Me.hsal1_1)
        Me.GroupBox2.Controls.Add(Me.hsal1_0)
        Me.GroupBox2.Controls.Add(Me.hentr1_6)
        Me.GroupBox2.Controls.Add(Me.hentr1_5)
        Me.GroupBox2.Controls.Add(Me.hentr1_4)
        Me.GroupBox2.Controls.Add(Me.hentr1_3)
        Me.GroupBox2.Controls.Add(Me.hentr1_2)
        Me.GroupBox2.Controls.Add(Me.hentr1_1)
        Me.GroupBox2.Controls.Add(Me.hentr1_0)
        Me.GroupBox2.Controls.Add(Me.Numnhorario)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 99)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(531, 297)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Informacion del Horario"
        Me.GroupBox2.Visible = False
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(293, 263)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(84, 24)
        Me.Button4.TabIndex = 92
        Me.Button4.Text = "Atras"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(406, 263)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(79, 25)
        Me.Button3.TabIndex = 91
        Me.Button3.Text = "Cancelar"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(31, 263)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(110, 25)
        Me.Button2.TabIndex = 90
        Me.Button2.Text = "Guardar Cambios"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'labo_6
        '
        Me.labo_6.AutoSize = True
        Me.labo_6.Location = New System.Drawing.Point(470, 233)
        Me.labo_6.Name = "labo_6"
        Me.labo_6.Size = New System.Drawing.Size(15, 14)
        Me.labo_6.TabIndex = 89
        Me.labo_6.UseVisualStyleBackColor = True
        '
        'labo_5
        '
        Me.labo_5.AutoSize = True
        Me.labo_5.Location = New System.Drawing.Point(470, 203)
        Me.labo_5.Name = "labo_5"
        Me.labo_5.Size = New System.Drawing.Size(15, 14)
        Me.labo_5.TabIndex = 88
        Me.labo_5.UseVisualStyleBackColor = True
        '
        'labo_4
        '
        Me.labo_4.AutoSize = True
        Me.labo_4.Location = New System.Drawing.Point(470, 173)
        Me.labo_4.Name = "labo_4"
        Me.labo_4.Size = New System.Drawing.Size(15, 14)
        Me.labo_4.TabIndex = 87
        Me.labo_4.UseVisualStyleBackColor = True
        '
        'labo_3
        '
        Me.labo_3.AutoSize = True
        Me.labo_3.Location = New System.Drawing.Point(470, 143)
        Me.labo_3.Name = "labo_3"
        Me.labo_3.Size = New System.Drawing.Size(15, 14)
        Me.labo_3.TabIndex = 86
        Me.labo_3.UseVisualStyleBackColor = True
        '
        'labo_2
        '
        Me.labo_2.AutoSize = True
        Me.labo_2.Location = New System.Drawing.Point(470, 113)
        Me.labo_2.Name = "labo_2"
        Me.labo_2.Size = New System.Drawing.Size(15, 14)
        Me.labo_2.TabIndex = 85
        Me.labo_2.UseVisualStyleBackColor = True
        '
        'labo_1
        '
        Me.labo_1.AutoSize = True
        Me.labo_1.Location = New System.Drawing.Point(470, 83)
        Me.labo_1.Name = "labo_1"
        Me.labo_1.Size = New System.Drawing.Size(15, 14)
        Me.labo_1.TabIndex = 84
        Me.labo_1.UseVisualStyleBackColor = True
        '
        'labo_0
        '
        Me.labo_0.AutoSize = True
        Me.labo_0.Location = New System.Drawing.Point(470, 53)
        Me.labo_0.Name = "labo_0"
        Me.labo_0.Size = New System.Drawing.Size(15, 14)
        Me.labo_0.TabIndex = 83
        Me.labo_0.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(454, 34)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(54, 13)
        Me.Label14.TabIndex = 82
        Me.Label14.Text = "Laborable"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(386, 21)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(62, 26)
        Me.Label11.TabIndex = 81
        Me.Label11.Text = "Hora Salida" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " 2º Sesion"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(290, 21)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(78, 26)
        Me.Label12.TabIndex = 80
        Me.Label12.Text = "Hora Entrada      2º Sesion"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(202, 21)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(62, 26)
        Me.Label10.TabIndex = 79
        Me.Label10.Text = "Hora Salida" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " 1º Sesion"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(106, 21)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(78, 26)
        Me.Label9.TabIndex = 78
        Me.Label9.Text = "Hora Entrada      1º Sesion"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(29, 233)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 13)
        Me.Label8.TabIndex = 77
        Me.Label8.Text = "Domingo"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(29, 203)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 13)
        Me.Label7.TabIndex = 76
        Me.Label7.Text = "Sabado"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(29, 173)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 13)
        Me.Label6.TabIndex = 75
        Me.Label6.Text = "Viernes"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(29, 143)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 13)
        Me.Label5.TabIndex = 74
        Me.Label5.Text = "Jueves"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(29, 113)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 13)
        Me.Label4.TabIndex = 73
        Me.Label4.Text = "Miercoles"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(29, 83)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 72
        Me.Label3.Text = "Martes"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(29, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 13)
        Me.Label2.TabIndex = 71
        Me.Label2.Text = "Lunes"
        '
        'hentr2_6
        '
        Me.hentr2_6.Location = New System.Drawing.Point(304, 230)
        Me.hentr2_6.Mask = "00:00"
        Me.hentr2_6.Name = "hentr2_6"
        Me.hentr2_6.Size = New System.Drawing.Size(39, 20)
        Me.hentr2_6.TabIndex = 70
        Me.hentr2_6.Text = "0000"
        Me.hentr2_6.ValidatingType = GetType(Date)
        '
        'hentr2_5
        '
        Me.hentr2_5.Location = New System.Drawing.Point(304, 200)
        Me.hentr2_5.Mask = "00:00"
        Me.hentr2_5.Name = "hentr2_5"
        Me.hentr2_5.Size = New System.Drawing.Size(39, 20)
        Me.hentr2_5.TabIndex = 69
        Me.hentr2_5.Text = "0000"
        Me.hentr2_5.ValidatingType = GetType(Date)
        '
        'hentr2_4
        '
        Me.hentr2_4.Location = New System.Drawing.Point(304, 170)
        Me.hentr2_4.Mask = "00:00"
        Me.hentr2_4.Name = "hentr2_4"
        Me.hentr2_4.Size = New System.Drawing.Size(39, 20)
        Me.hentr2_4.TabIndex = 68
        Me.hentr2_4.Text = "0000"
        Me.hentr2_4.ValidatingType = GetType(Date)
        '
        'hentr2_3
        '
        Me.hentr2_3.Location = New System.Drawing.Point(304, 140)
        Me.hentr2_3.Mask = "00:00"
        Me.hentr2_3.Name = "hentr2_3"
        Me.hentr2_3.Size = New System.Drawing.Size(39, 20)
        Me.hentr2_3.TabIndex = 67
        Me.hentr2_3.Text = "0000"
        Me.hentr2_3.ValidatingType = GetType(Date)
        '
        'hentr2_2
        '
        Me.hentr2_2.Location = New System.Drawing.Point(304, 110)
        Me.hentr2_2.Mask = "00:00"
        Me.hentr2_2.Name = "hentr2_2"
        Me.hentr2_2.Size = New System.Drawing.Size(39, 20)
        Me.hentr2_2.TabIndex = 66
        Me.hentr2_2.Text = "0000"
        Me.hentr2_2.ValidatingType = GetType(Date)
        '
        'hentr2_1
        '
        Me.hentr2_1.Location = New System.Drawing.Point(304, 80)
        Me.hentr2_1.Mask = "00:00"
        Me.hentr2_1.Name = "hentr2_1"
        Me.hentr2_1.Size = New System.Drawing.Size(39, 20)
        Me.hentr2_1.TabIndex = 65
        Me.hentr2_1.Text = "0000"
        Me.hentr2_1.ValidatingType = GetType(Date)
        '
        'hentr2_0
        '
        Me.hentr2_0.Location = New System.Drawing.Point(304, 50)
        Me.hentr2_0.Mask = "00:00"
        Me.hentr2_0.Name = "hentr2_0"
        Me.hentr2_0.Size = New System.Drawing.Size(39, 20)
        Me.hentr2_0.TabIndex = 64
        Me.hentr2_0.Text = "0000"
        Me.hentr2_0.ValidatingType = GetType(Date)
        '
        'hsal2_6
        '
        Me.hsal2_6.Location = New System.Drawing.Point(397, 230)
        Me.hsal2_6.Mask = "00:00"
        Me.hsal2_6.Name = "hsal2_6"
        Me.hsal2_6.Size = New System.Drawing.Size(39, 20)
        Me.hsal2_6.TabIndex = 63
        Me.hsal2_6.Text = "0000"
        Me.hsal2_6.ValidatingType = GetType(Date)
        '
        'hsal2_5
        '
        Me.hsal2_5.Location = New System.Drawing.Point(397, 200)
        Me.hsal2_5.Mask = "00:00"
        Me.hsal2_5.Name = "hsal2_5"
        Me.hsal2_5.Size = New System.Drawing.Size(39, 20)
        Me.hsal2_5.TabIndex = 62
        Me.hsal2_5.Text = "0000"
        Me.hsal2_5.ValidatingType = GetType(Date)
        '
        'hsal2_4
        '
        Me.hsal2_4.Location = New System.Drawing.Point(397, 170)
        Me.hsal2_4.Mask = "00:00"
        Me.hsal2_4.Name = "hsal2_4"
        Me.hsal2_4.Size = New System.Drawing.Size(39, 20)
        Me.hsal2_4.TabIndex = 61
        Me.hsal2_4.Text = "0000"
        Me.hsal2_4.ValidatingType = GetType(Date)
        '
        'hsal2_3
        '
        Me.hsal2_3.Location = New System.Drawing.Point(397, 140)
        Me.hsal2_3.Mask = "00:00"
        Me.hsal2_3.Name = "hsal2_3"
        Me.hsal2_3.Size = New System.Drawing.Size(39, 20)
        Me.hsal2_3.TabIndex = 60
        Me.hsal2_3.Text = "0000"
        Me.hsal2_3.ValidatingType = GetType(Date)
        '
        'hsal2_2
        '
        Me.hsal2_2.Location = New System.Drawing.Point(397, 110)
        Me.hsal2_2.Mask = "00:00"
        Me.hsal2_2.Name = "hsal2_2"
        Me.hsal2_2.Size = New System.Drawing.Size(39, 20)
        Me.hsal2_2.TabIndex = 59
        Me.hsal2_2.Text = "0000"
        Me.hsal2_2.ValidatingType = GetType(Date)
        '
        'hsal2_1
        '
        Me.hsal2_1.Location = New System.Drawing.Point(397, 80)
        Me.hsal2_1.Mask = "00:00"
        Me.hsal2_1.Name = "hsal2_1"
        Me.hsal2_1.Size = New System.Drawing.Size(39, 20)
        Me.hsal2_1.TabIndex = 58
        Me.hsal2_1.Text = "0000"
        Me.hsal2_1.ValidatingType = GetType(Date)
        '
        'hsal2_0
        '
        Me.hsal2_0.Location = New System.Drawing.Point(397, 50)
        Me.hsal2_0.Mask = "00:00"
        Me.hsal2_0.Name = "hsal2_0"
        Me.hsal2_0.Size = New System.Drawing.Size(39, 20)
        Me.hsal2_0.TabIndex = 57
        Me.hsal2_0.Text = "0000"
        Me.hsal2_0.ValidatingType = GetType(Date)
        '
        'hsal1_6
        '
        Me.hsal1_6.Location = New System.Drawing.Point(214, 230)
        Me.hsal1_6.Mask = "00:00"
        Me.hsal1_6.Name = "hsal1_6"
        Me.hsal1_6.Size = New System.Drawing.Size(39, 20)
        Me.hsal1_6.TabIndex = 56
        Me.hsal1_6.Text = "0000"
        Me.hsal1_6.ValidatingType = GetType(Date)
        '
        'hsal1_5
        '
        Me.hsal1_5.Location = New System.Drawing.Point(214, 200)
        Me.hsal1_5.Mask = "00:00"
        Me.hsal1_5.Name = "hsal1_5"
        Me.hsal1_5.Size = New System.Drawing.Size(39, 20)
        Me.hsal1_5.TabIndex = 55
        Me.hsal1_5.Text = "0000"
        Me.hsal1_5.ValidatingType = GetType(Date)
        '
        'hsal1_4
        '
        Me.hsal1_4.Location = New System.Drawing.Point(214, 170)
        Me.hsal1_4.Mask = "00:00"
        Me.hsal1_4.Name = "hsal1_4"
        Me.hsal1_4.Size = New System.Drawing.Size(39, 20)
        Me.hsal1_4.TabIndex = 54
        Me.hsal1_4.Text = "0000"
        Me.hsal1_4.ValidatingType = GetType(Date)
        '
        'hsal1_3
        '
        Me.hsal1_3.Location = New System.Drawing.Point(214, 140)
        Me.hsal1_3.Mask = "00:00"
        Me.hsal1_3.Name = "hsal1_3"
        Me.hsal1_3.Size = New System.Drawing.Size(39, 20)
        Me.hsal1_3.TabIndex = 53
        Me.hsal1_3.Text = "0000"
        Me.hsal1_3.ValidatingType = GetType(Date)
        '
        'hsal1_2
        '
        Me.hsal1_2.Location = New System.Drawing.Point(214, 110)
        Me.hsal1_2.Mask = "00:00"
        Me.hsal1_2.Name = "hsal1_2"
        Me.hsal1_2.Size = New System.Drawing.Size(39, 20)
        Me.hsal1_2.TabIndex = 52
        Me.hsal1_2.Text = "0000"
        Me.hsal1_2.ValidatingType = GetType(Date)
        '
        'hsal1_1
        '
        Me.hsal1_1.Location = New System.Drawing.Point(214, 80)
        Me.hsal1_1.Mask = "00:00"
        Me.hsal1_1.Name = "hsal1_1"
        Me.hsal1_1.Size = New System.Drawing.Size(39, 20)
        Me.hsal1_1.TabIndex = 51
        Me.hsal1_1.Text = "0000"
        Me.hsal1_1.ValidatingType = GetType(Date)
        '
        'hsal1_0
        '
        Me.hsal1_0.Location = New System.Drawing.Point(214, 50)
        Me.hsal1_0.Mask = "00:00"
        Me.hsal1_0.Name = "hsal1_0"
        Me.hsal1_0.Size = New System.Drawing.Size(39, 20)
        Me.hsal1_0.TabIndex = 50
        Me.hsal1_0.Text = "0000"
        Me.hsal1_0.ValidatingType = GetType(Date)
        '
        'hentr1_6
        '
        Me.hentr1_6.Location = New System.Drawing.Point(120, 230)
        Me.hentr1_6.Mask = "00:00"
        Me.hentr1_6.Name = "hentr1_6"
        Me.hentr1_6.Size = New System.Drawing.Size(39, 20)
        Me.hentr1_6.TabIndex = 49
        Me.hentr1_6.Text = "0000"
        Me.hentr1_6.ValidatingType = GetType(Date)
        '
        'hentr1_5
        '
        Me.hentr1_5.Location = New System.Drawing.Point(120, 200)
        Me.hentr1_5.Mask = "00:00"
        Me.hentr1_5.Name = "hentr1_5"
        Me.hentr1_5.Size = New System.Drawing.Size(39, 20)
        Me.hentr1_5.TabIndex = 48
        Me.hentr1_5.Text = "0000"
        Me.hentr1_5.ValidatingType = GetType(Date)
        '
        'hentr1_4
        '
        Me.hentr1_4.Location = New System.Drawing.Point(120, 170)
        Me.hentr1_4.Mask = "00:00"
        Me.hentr1_4.Name = "hentr1_4"
        Me.hentr1_4.Size = New System.Drawing.Size(39, 20)
        Me.hentr1_4.TabIndex = 47
        Me.hentr1_4.Text = "0000"
        Me.hentr1_4.ValidatingType = GetType(Date)
        '
        'hentr1_3
        '
        Me.hentr1_3.Location = New System.Drawing.Point(120, 140)
        Me.hentr1_3.Mask = "00:00"
        Me.hentr1_3.Name = "hentr1_3"
        Me.hentr1_3.Size = New System.Drawing.Size(39, 20)
        Me.hentr1_3.TabIndex = 46
        Me.hentr1_3.Text = "0000"
        Me.hentr1_3.ValidatingType = GetType(Date)
        '
        'hentr1_2
        '
        Me.hentr1_2.Location = New System.Drawing.Point(120, 110)
        Me.hentr1_2.Mask = "00:00"
        Me.hentr1_2.Name = "hentr1_2"
        Me.hentr1_2.Size = New System.Drawing.Size(39, 20)
        Me.hentr1_2.TabIndex = 45
        Me.hentr1_2.Text = "0000"
        Me.hentr1_2.ValidatingType = GetType(Date)
        '
        'hentr1_1
        '
        Me.hentr1_1.Location = New System.Drawing.Point(120, 80)
        Me.hentr1_1.Mask = "00:00"
        Me.hentr1_1.Name = "hentr1_1"
        Me.hentr1_1.Size = New System.Drawing.Size(39, 20)
        Me.hentr1_1.TabIndex = 44
        Me.hentr1_1.Text = "0000"
        Me.hentr1_1.ValidatingType = GetType(Date)
        '
        'hentr1_0
        '
        Me.hentr1_0.Location = New System.Drawing.Point(120, 50)
        Me.hentr1_0.Mask = "00:00"
        Me.hentr1_0.Name = "hentr1_0"
        Me.hentr1_0.Size = New System.Drawing.Size(39, 20)
        Me.hentr1_0.TabIndex = 43
        Me.hentr1_0.Text = "0000"
        Me.hentr1_0.ValidatingType = GetType(Date)
        '
        'Numnhorario
        '
        Me.Numnhorario.AutoSize = True
        Me.Numnhorario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Numnhorario.Location = New System.Drawing.Point(71, 20)
        Me.Numnhorario.Name = "Numnhorario"
        Me.Numnhorario.Size = New System.Drawing.Size(13, 13)
        Me.Numnhorario.TabIndex = 42
        Me.Numnhorario.Text = "x"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(9, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(56, 13)
        Me.Label13.TabIndex = 41
        Me.Label13.Text = "Horario Nº"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(564, 32)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(294, 298)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.snhorario)
        Me.GroupBox1.Location = New System.Drawing.Point(44, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(283, 91)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Seleccione"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(193, 39)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(84, 30)
        Me.Button5.TabIndex = 7
        Me.Button5.Text = "Siguiente"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(11, 32)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(100, 13)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "Seleccionar Horario"
        '
        'snhorario
        '
        Me.snhorario.FormattingEnabled = True
        Me.snhorario.Location = New System.Drawing.Point(14, 48)
        Me.snhorario.Name = "snhorario"
        Me.snhorario.Size = New System.Drawing.Size(157, 21)
        Me.snhorario.TabIndex = 5
        '
        'listhorarios
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(845, 402)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "listhorarios"
        Me.Opacity = 0.9
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Listado de Horarios"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents hentr2_6 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hentr2_5 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hentr2_4 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hentr2_3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hentr2_2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hentr2_1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hentr2_0 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hsal2_6 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hsal2_5 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hsal2_4 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hsal2_3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hsal2_2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hsal2_1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hsal2_0 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hsal1_6 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hsal1_5 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hsal1_4 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hsal1_3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hsal1_2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hsal1_1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hsal1_0 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hentr1_6 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hentr1_5 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hentr1_4 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hentr1_3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hentr1_2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hentr1_1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hentr1_0 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Numnhorario As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents labo_6 As System.Windows.Forms.CheckBox
    Friend WithEvents labo_5 As System.Windows.Forms.CheckBox
    Friend WithEvents labo_4 As System.Windows.Forms.CheckBox
    Friend WithEvents labo_3 As System.Windows.Forms.CheckBox
    Friend WithEvents labo_2 As System.Windows.Forms.CheckBox
    Friend WithEvents labo_1 As System.Windows.Forms.CheckBox
    Friend WithEvents labo_0 As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents snhorario As System.Windows.Forms.ComboBox

End Class
