<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Nhorario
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Nhorario))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Numnhorario = New System.Windows.Forms.Label
        Me.hentr1_0 = New System.Windows.Forms.MaskedTextBox
        Me.hentr1_1 = New System.Windows.Forms.MaskedTextBox
        Me.hentr1_2 = New System.Windows.Forms.MaskedTextBox
        Me.hentr1_3 = New System.Windows.Forms.MaskedTextBox
        Me.hentr1_4 = New System.Windows.Forms.MaskedTextBox
        Me.hentr1_5 = New System.Windows.Forms.MaskedTextBox
        Me.hentr1_6 = New System.Windows.Forms.MaskedTextBox
        Me.hsal1_6 = New System.Windows.Forms.MaskedTextBox
        Me.hsal1_5 = New System.Windows.Forms.MaskedTextBox
        Me.hsal1_4 = New System.Windows.Forms.MaskedTextBox
        Me.hsal1_3 = New System.Windows.Forms.MaskedTextBox
        Me.hsal1_2 = New System.Windows.Forms.MaskedTextBox
        Me.hsal1_1 = New System.Windows.Forms.MaskedTextBox
        Me.hsal1_0 = New System.Windows.Forms.MaskedTextBox
        Me.hsal2_6 = New System.Windows.Forms.MaskedTextBox
        Me.hsal2_5 = New System.Windows.Forms.MaskedTextBox
        Me.hsal2_4 = New System.Windows.Forms.MaskedTextBox
        Me.hsal2_3 = New System.Windows.Forms.MaskedTextBox
        Me.hsal2_2 = New System.Windows.Forms.MaskedTextBox
        Me.hsal2_1 = New System.Windows.Forms.MaskedTextBox
        Me.hsal2_0 = New System.Windows.Forms.MaskedTextBox
        Me.hentr2_6 = New System.Windows.Forms.MaskedTextBox
        Me.hentr2_5 = New System.Windows.Forms.MaskedTextBox
        Me.hentr2_4 = New System.Windows.Forms.MaskedTextBox
        Me.hentr2_3 = New System.Windows.Forms.MaskedTextBox
        Me.hentr2_2 = New System.Windows.Forms.MaskedTextBox
        Me.hentr2_1 = New System.Windows.Forms.MaskedTextBox
        Me.hentr2_0 = New System.Windows.Forms.MaskedTextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.labo_0 = New System.Windows.Forms.CheckBox
        Me.labo_1 = New System.Windows.Forms.CheckBox
        Me.labo_2 = New System.Windows.Forms.CheckBox
        Me.labo_3 = New System.Windows.Forms.CheckBox
        Me.labo_4 = New System.Windows.Forms.CheckBox
        Me.labo_5 = New System.Windows.Forms.CheckBox
        Me.labo_6 = New System.Windows.Forms.CheckBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Horario Nº"
        '
        'Numnhorario
        '
        Me.Numnhorario.AutoSize = True
        Me.Numnhorario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Numnhorario.Location = New System.Drawing.Point(74, 13)
        Me.Numnhorario.Name = "Numnhorario"
        Me.Numnhorario.Size = New System.Drawing.Size(13, 13)
        Me.Numnhorario.TabIndex = 1
        Me.Numnhorario.Text = "x"
        '
        'hentr1_0
        '
        Me.hentr1_0.Location = New System.Drawing.Point(123, 69)
        Me.hentr1_0.Mask = "00:00"
        Me.hentr1_0.Name = "hentr1_0"
        Me.hentr1_0.Size = New System.Drawing.Size(39, 20)
        Me.hentr1_0.TabIndex = 2
        Me.hentr1_0.Text = "0000"
        Me.hentr1_0.ValidatingType = GetType(Date)
        '
        'hentr1_1
        '
        Me.hentr1_1.Location = New System.Drawing.Point(123, 99)
        Me.hentr1_1.Mask = "00:00"
        Me.hentr1_1.Name = "hentr1_1"
        Me.hentr1_1.Size = New System.Drawing.Size(39, 20)
        Me.hentr1_1.TabIndex = 3
        Me.hentr1_1.Text = "0000"
        Me.hentr1_1.ValidatingType = GetType(Date)
        '
        'hentr1_2
        '
        Me.hentr1_2.Location = New System.Drawing.Point(123, 129)
        Me.hentr1_2.Mask = "00:00"
        Me.hentr1_2.Name = "hentr1_2"
        Me.hentr1_2.Size = New System.Drawing.Size(39, 20)
        Me.hentr1_2.TabIndex = 4
        Me.hentr1_2.Text = "0000"
        Me.hentr1_2.ValidatingType = GetType(Date)
        '
        'hentr1_3
        '
        Me.hentr1_3.Location = New System.Drawing.Point(123, 159)
        Me.hentr1_3.Mask = "00:00"
        Me.hentr1_3.Name = "hentr1_3"
        Me.hentr1_3.Size = New System.Drawing.Size(39, 20)
        Me.hentr1_3.TabIndex = 5
        Me.hentr1_3.Text = "0000"
        Me.hentr1_3.ValidatingType = GetType(Date)
        '
        'hentr1_4
        '
        Me.hentr1_4.Location = New System.Drawing.Point(123, 189)
        Me.hentr1_4.Mask = "00:00"
        Me.hentr1_4.Name = "hentr1_4"
        Me.hentr1_4.Size = New System.Drawing.Size(39, 20)
        Me.hentr1_4.TabIndex = 6
        Me.hentr1_4.Text = "0000"
        Me.hentr1_4.ValidatingType = GetType(Date)
        '
        'hentr1_5
        '
        Me.hentr1_5.Location = New System.Drawing.Point(123, 219)
        Me.hentr1_5.Mask = "00:00"
        Me.hentr1_5.Name = "hentr1_5"
        Me.hentr1_5.Size = New System.Drawing.Size(39, 20)
        Me.hentr1_5.TabIndex = 7
        Me.hentr1_5.Text = "0000"
        Me.hentr1_5.ValidatingType = GetType(Date)
        '
        'hentr1_6
        '
        Me.hentr1_6.Location = New System.Drawing.Point(123, 249)
        Me.hentr1_6.Mask = "00:00"
        Me.hentr1_6.Name = "hentr1_6"
        Me.hentr1_6.Size = New System.Drawing.Size(39, 20)
        Me.hentr1_6.TabIndex = 8
        Me.hentr1_6.Text = "0000"
        Me.hentr1_6.ValidatingType = GetType(Date)
        '
        'hsal1_6
        '
        Me.hsal1_6.Location = New System.Drawing.Point(217, 249)
        Me.hsal1_6.Mask = "00:00"
        Me.hsal1_6.Name = "hsal1_6"
        Me.hsal1_6.Size = New System.Drawing.Size(39, 20)
        Me.hsal1_6.TabIndex = 15
        Me.hsal1_6.Text = "0000"
        Me.hsal1_6.ValidatingType = GetType(Date)
        '
        'hsal1_5
        '
        Me.hsal1_5.Location = New System.Drawing.Point(217, 219)
        Me.hsal1_5.Mask = "00:00"
        Me.hsal1_5.Name = "hsal1_5"
        Me.hsal1_5.Size = New System.Drawing.Size(39, 20)
        Me.hsal1_5.TabIndex = 14
        Me.hsal1_5.Text = "0000"
        Me.hsal1_5.ValidatingType = GetType(Date)
        '
        'hsal1_4
        '
        Me.hsal1_4.Location = New System.Drawing.Point(217, 189)
        Me.hsal1_4.Mask = "00:00"
        Me.hsal1_4.Name = "hsal1_4"
        Me.hsal1_4.Size = New System.Drawing.Size(39, 20)
        Me.hsal1_4.TabIndex = 13
        Me.hsal1_4.Text = "0000"
        Me.hsal1_4.ValidatingType = GetType(Date)
        '
        'hsal1_3
        '
        Me.hsal1_3.Location = New System.Drawing.Point(217, 159)
        Me.hsal1_3.Mask = "00:00"
        Me.hsal1_3.Name = "hsal1_3"
        Me.hsal1_3.Size = New System.Drawing.Size(39, 20)
        Me.hsal1_3.TabIndex = 12
        Me.hsal1_3.Text = "0000"
        Me.hsal1_3.ValidatingType = GetType(Date)
        '
        'hsal1_2
        '
        Me.hsal1_2.Location = New System.Drawing.Point(217, 129)
        Me.hsal1_2.Mask = "00:00"
        Me.hsal1_2.Name = "hsal1_2"
        Me.hsal1_2.Size = New System.Drawing.Size(39, 20)
        Me.hsal1_2.TabIndex = 11
        Me.hsal1_2.Text = "0000"
        Me.hsal1_2.ValidatingType = GetType(Date)
        '
        'hsal1_1
        '
        Me.hsal1_1.Location = New System.Drawing.Point(217, 99)
        Me.hsal1_1.Mask = "00:00"
        Me.hsal1_1.Name = "hsal1_1"
        Me.hsal1_1.Size = New System.Drawing.Size(39, 20)
        Me.hsal1_1.TabIndex = 10
        Me.hsal1_1.Text = "0000"
        Me.hsal1_1.ValidatingType = GetType(Date)
        '
        'hsal1_0
        '
        Me.hsal1_0.Location = New System.Drawing.Point(217, 69)
        Me.hsal1_0.Mask = "00:00"
        Me.hsal1_0.Name = "hsal1_0"
        Me.hsal1_0.Size = New System.Drawing.Size(39, 20)
        Me.hsal1_0.TabIndex = 9
        Me.hsal1_0.Text = "0000"
        Me.hsal1_0.ValidatingType = GetType(Date)
        '
        'hsal2_6
        '
        Me.hsal2_6.Location = New System.Drawing.Point(400, 249)
        Me.hsal2_6.Mask = "00:00"
        Me.hsal2_6.Name = "hsal2_6"
        Me.hsal2_6.Size = New System.Drawing.Size(39, 20)
        Me.hsal2_6.TabIndex = 22
        Me.hsal2_6.Text = "0000"
        Me.hsal2_6.ValidatingType = GetType(Date)
        '
        'hsal2_5
        '
        Me.hsal2_5.Location = New System.Drawing.Point(400, 219)
        Me.hsal2_5.Mask = "00:00"
        Me.hsal2_5.Name = "hsal2_5"
        Me.hsal2_5.Size = New System.Drawing.Size(39, 20)
        Me.hsal2_5.TabIndex = 21
        Me.hsal2_5.Text = "0000"
        Me.hsal2_5.ValidatingType = GetType(Date)
        '
        'hsal2_4
        '
        Me.hsal2_4.Location = New System.Drawing.Point(400, 189)
        Me.hsal2_4.Mask = "00:00"
        Me.hsal2_4.Name = "hsal2_4"
        Me.hsal2_4.Size = New System.Drawing.Size(39, 20)
        Me.hsal2_4.TabIndex = 20
        Me.hsal2_4.Text = "0000"
        Me.hsal2_4.ValidatingType = GetType(Date)
        '
        'hsal2_3
        '
        Me.hsal2_3.Location = New System.Drawing.Point(400, 159)
        Me.hsal2_3.Mask = "00:00"
        Me.hsal2_3.Name = "hsal2_3"
        Me.hsal2_3.Size = New System.Drawing.Size(39, 20)
        Me.hsal2_3.TabIndex = 19
        Me.hsal2_3.Text = "0000"
        Me.hsal2_3.ValidatingType = GetType(Date)
        '
        'hsal2_2
        '
        Me.hsal2_2.Location = New System.Drawing.Point(400, 129)
        Me.hsal2_2.Mask = "00:00"
        Me.hsal2_2.Name = "hsal2_2"
        Me.hsal2_2.Size = New System.Drawing.Size(39, 20)
        Me.hsal2_2.TabIndex = 18
        Me.hsal2_2.Text = "0000"
        Me.hsal2_2.ValidatingType = GetType(Date)
        '
        'hsal2_1
        '
        Me.hsal2_1.Location = New System.Drawing.Point(400, 99)
        Me.hsal2_1.Mask = "00:00"
        Me.hsal2_1.Name = "hsal2_1"
        Me.hsal2_1.Size = New System.Drawing.Size(39, 20)
        Me.hsal2_1.TabIndex = 17
        Me.hsal2_1.Text = "0000"
        Me.hsal2_1.ValidatingType = GetType(Date)
        '
        'hsal2_0
        '
        Me.hsal2_0.Location = New System.Drawing.Point(400, 69)
        Me.hsal2_0.Mask = "00:00"
        Me.hsal2_0.Name = "hsal2_0"
        Me.hsal2_0.Size = New System.Drawing.Size(39, 20)
        Me.hsal2_0.TabIndex = 16
        Me.hsal2_0.Text = "0000"
        Me.hsal2_0.ValidatingType = GetType(Date)
        '
        'hentr2_6
        '
        Me.hentr2_6.Location = New System.Drawing.Point(307, 249)
        Me.hentr2_6.Mask = "00:00"
        Me.hentr2_6.Name = "hentr2_6"
        Me.hentr2_6.Size = New System.Drawing.Size(39, 20)
        Me.hentr2_6.TabIndex = 29
        Me.hentr2_6.Text = "0000"
        Me.hentr2_6.ValidatingType = GetType(Date)
        '
        'hentr2_5
        '
        Me.hentr2_5.Location = New System.Drawing.Point(307, 219)
        Me.hentr2_5.Mask = "00:00"
        Me.hentr2_5.Name = "hentr2_5"
        Me.hentr2_5.Size = New System.Drawing.Size(39, 20)
        Me.hentr2_5.TabIndex = 28
        Me.hentr2_5.Text = "0000"
        Me.hentr2_5.ValidatingType = GetType(Date)
        '
        'hentr2_4
        '
        Me.hentr2_4.Location = New System.Drawing.Point(307, 189)
        Me.hentr2_4.Mask = "00:00"
        Me.hentr2_4.Name = "hentr2_4"
        Me.hentr2_4.Size = New System.Drawing.Size(39, 20)
        Me.hentr2_4.TabIndex = 27
        Me.hentr2_4.Text = "0000"
        Me.hentr2_4.ValidatingType = GetType(Date)
        '
        'hentr2_3
        '
        Me.hentr2_3.Location = New System.Drawing.Point(307, 159)
        Me.hentr2_3.Mask = "00:00"
        Me.hentr2_3.Name = "hentr2_3"
        Me.hentr2_3.Size = New System.Drawing.Size(39, 20)
        Me.hentr2_3.TabIndex = 26
        Me.hentr2_3.Text = "0000"
        Me.hentr2_3.ValidatingType = GetType(Date)
        '
        'hentr2_2
        '
        Me.hentr2_2.Location = New System.Drawing.Point(307, 129)
        Me.hentr2_2.Mask = "00:00"
        Me.hentr2_2.Name = "hentr2_2"
        Me.hentr2_2.Size = New System.Drawing.Size(39, 20)
        Me.hentr2_2.TabIndex = 25
        Me.hentr2_2.Text = "0000"
        Me.hentr2_2.ValidatingType = GetType(Date)
        '
        'hentr2_1
        '
        Me.hentr2_1.Location = New System.Drawing.Point(307, 99)
        Me.hentr2_1.Mask = "00:00"
        Me.hentr2_1.Name = "hentr2_1"
        Me.hentr2_1.Size = New System.Drawing.Size(39, 20)
        Me.hentr2_1.TabIndex = 24
        Me.hentr2_1.Text = "0000"
        Me.hentr2_1.ValidatingType = GetType(Date)
        '
        'hentr2_0
        '
        Me.hentr2_0.Location = New System.Drawing.Point(307, 69)
        Me.hentr2_0.Mask = "00:00"
        Me.hentr2_0.Name = "hentr2_0"
        Me.hentr2_0.Size = New System.Drawing.Size(39, 20)
        Me.hentr2_0.TabIndex = 23
        Me.hentr2_0.Text = "0000"
        Me.hentr2_0.ValidatingType = GetType(Date)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(32, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 13)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "Lunes"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(32, 102)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "Martes"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(32, 132)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 13)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "Miercoles"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(32, 162)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 13)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "Jueves"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(32, 192)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 13)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "Viernes"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(32, 222)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 13)
        Me.Label7.TabIndex = 35
        Me.Label7.Text = "Sabado"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(32, 252)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 13)
        Me.Label8.TabIndex = 36
        Me.Label8.Text = "Domingo"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(109, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(78, 26)
        Me.Label9.TabIndex = 37
        Me.Label9.Text = "Hora Entrada      1º Sesion"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(205, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(62, 26)
        Me.Label10.TabIndex = 38
        Me.Label10.Text = "Hora Salida" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " 1º Sesion"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(389, 40)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(62, 26)
        Me.Label11.TabIndex = 40
        Me.Label11.Text = "Hora Salida" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " 2º Sesion"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(293, 40)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(78, 26)
        Me.Label12.TabIndex = 39
        Me.Label12.Text = "Hora Entrada      2º Sesion"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(469, 53)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(54, 13)
        Me.Label13.TabIndex = 41
        Me.Label13.Text = "Laborable"
        '
        'labo_0
        '
        Me.labo_0.AutoSize = True
        Me.labo_0.Location = New System.Drawing.Point(485, 72)
        Me.labo_0.Name = "labo_0"
        Me.labo_0.Size = New System.Drawing.Size(15, 14)
        Me.labo_0.TabIndex = 42
        Me.labo_0.UseVisualStyleBackColor = True
        '
        'labo_1
        '
        Me.labo_1.AutoSize = True
        Me.labo_1.Location = New System.Drawing.Point(485, 102)
        Me.labo_1.Name = "labo_1"
        Me.labo_1.Size = New System.Drawing.Size(15, 14)
        Me.labo_1.TabIndex = 43
        Me.labo_1.UseVisualStyleBackColor = True
        '
        'labo_2
        '
        Me.labo_2.AutoSize = True
        Me.labo_2.Location = New System.Drawing.Point(485, 132)
        Me.labo_2.Name = "labo_2"
        Me.labo_2.Size = New System.Drawing.Size(15, 14)
        Me.labo_2.TabIndex = 44
        Me.labo_2.UseVisualStyleBackColor = True
        '
        'labo_3
        '
        Me.labo_3.AutoSize = True
        Me.labo_3.Location = New System.Drawing.Point(485, 162)
        Me.labo_3.Name = "labo_3"
        Me.labo_3.Size = New System.Drawing.Size(15, 14)
        Me.labo_3.TabIndex = 45
        Me.labo_3.UseVisualStyleBackColor = True
        '
        'labo_4
        '
        Me.labo_4.AutoSize = True
        Me.labo_4.Location = New System.Drawing.Point(485, 192)
        Me.labo_4.Name = "labo_4"
        Me.labo_4.Size = New System.Drawing.Size(15, 14)
        Me.labo_4.TabIndex = 46
        Me.labo_4.UseVisualStyleBackColor = True
        '
        'labo_5
        '
        Me.labo_5.AutoSize = True
        Me.labo_5.Location = New System.Drawing.Point(485, 222)
        Me.labo_5.Name = "labo_5"
        Me.labo_5.Size = New System.Drawing.Size(15, 14)
        Me.labo_5.TabIndex = 47
        Me.labo_5.UseVisualStyleBackColor = True
        '
        'labo_6
        '
        Me.labo_6.AutoSize = True
        Me.labo_6.Location = New System.Drawing.Point(485, 252)
        Me.labo_6.Name = "labo_6"
        Me.labo_6.Size = New System.Drawing.Size(15, 14)
        Me.labo_6.TabIndex = 48
        Me.labo_6.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(45, 323)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(78, 30)
        Me.Button1.TabIndex = 52
        Me.Button1.Text = "Guardar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(612, 323)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(78, 30)
        Me.Button2.TabIndex = 53
        Me.Button2.Text = "Cancelar"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(472, 61)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(256, 256)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 54
        Me.PictureBox1.TabStop = False
        '
        'Nhorario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(733, 374)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.labo_6)
        Me.Controls.Add(Me.labo_5)
        Me.Controls.Add(Me.labo_4)
        Me.Controls.Add(Me.labo_3)
        Me.Controls.Add(Me.labo_2)
        Me.Controls.Add(Me.labo_1)
        Me.Controls.Add(Me.labo_0)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.hentr2_6)
        Me.Controls.Add(Me.hentr2_5)
        Me.Controls.Add(Me.hentr2_4)
        Me.Controls.Add(Me.hentr2_3)
        Me.Controls.Add(Me.hentr2_2)
        Me.Controls.Add(Me.hentr2_1)
        Me.Controls.Add(Me.hentr2_0)
        Me.Controls.Add(Me.hsal2_6)
        Me.Controls.Add(Me.hsal2_5)
        Me.Controls.Add(Me.hsal2_4)
        Me.Controls.Add(Me.hsal2_3)
        Me.Controls.Add(Me.hsal2_2)
        Me.Controls.Add(Me.hsal2_1)
        Me.Controls.Add(Me.hsal2_0)
        Me.Controls.Add(Me.hsal1_6)
        Me.Controls.Add(Me.hsal1_5)
        Me.Controls.Add(Me.hsal1_4)
        Me.Controls.Add(Me.hsal1_3)
        Me.Controls.Add(Me.hsal1_2)
        Me.Controls.Add(Me.hsal1_1)
        Me.Controls.Add(Me.hsal1_0)
        Me.Controls.Add(Me.hentr1_6)
        Me.Controls.Add(Me.hentr1_5)
        Me.Controls.Add(Me.hentr1_4)
        Me.Controls.Add(Me.hentr1_3)
        Me.Controls.Add(Me.hentr1_2)
        Me.Controls.Add(Me.hentr1_1)
        Me.Controls.Add(Me.hentr1_0)
        Me.Controls.Add(Me.Numnhorario)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Nhorario"
        Me.Opacity = 0.9
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "      Nuevo Horario"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Numnhorario As System.Windows.Forms.Label
    Friend WithEvents hentr1_0 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hentr1_1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hentr1_2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hentr1_3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hentr1_4 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hentr1_5 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hentr1_6 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hsal1_6 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hsal1_5 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hsal1_4 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hsal1_3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hsal1_2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hsal1_1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hsal1_0 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hsal2_6 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hsal2_5 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hsal2_4 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hsal2_3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hsal2_2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hsal2_1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hsal2_0 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hentr2_6 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hentr2_5 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hentr2_4 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hentr2_3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hentr2_2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hentr2_1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents hentr2_0 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents labo_0 As System.Windows.Forms.CheckBox
    Friend WithEvents labo_1 As System.Windows.Forms.CheckBox
    Friend WithEvents labo_2 As System.Windows.Forms.CheckBox
    Friend WithEvents labo_3 As System.Windows.Forms.CheckBox
    Friend WithEvents labo_4 As System.Windows.Forms.CheckBox
    Friend WithEvents labo_5 As System.Windows.Forms.CheckBox
    Friend WithEvents labo_6 As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
