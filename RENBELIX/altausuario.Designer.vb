<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class altausuario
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.codalta = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.nombrealta = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.apellidosalta = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.telefonoalta = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.faltaalta = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.emailalta = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ANACIMIENTOALTA = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CARGOALTA = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.INFOEXTRAALTA = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.departamentoALTA = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.seccionalta = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.horarioALTA = New System.Windows.Forms.ComboBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.min_max = New System.Windows.Forms.TextBox()
        Me.az1 = New System.Windows.Forms.CheckBox()
        Me.az2 = New System.Windows.Forms.CheckBox()
        Me.az3 = New System.Windows.Forms.CheckBox()
        Me.az4 = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.u_sim = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.p_sim = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(25, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Codigo"
        '
        'codalta
        '
        Me.codalta.Enabled = False
        Me.codalta.Location = New System.Drawing.Point(130, 14)
        Me.codalta.Name = "codalta"
        Me.codalta.Size = New System.Drawing.Size(95, 20)
        Me.codalta.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(25, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Nombre"
        '
        'nombrealta
        '
        Me.nombrealta.Location = New System.Drawing.Point(130, 37)
        Me.nombrealta.Name = "nombrealta"
        Me.nombrealta.Size = New System.Drawing.Size(217, 20)
        Me.nombrealta.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(25, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Apellidos"
        '
        'apellidosalta
        '
        Me.apellidosalta.Location = New System.Drawing.Point(130, 60)
        Me.apellidosalta.Name = "apellidosalta"
        Me.apellidosalta.Size = New System.Drawing.Size(217, 20)
        Me.apellidosalta.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(25, 86)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Telefono"
        '
        'telefonoalta
        '
        Me.telefonoalta.Location = New System.Drawing.Point(130, 83)
        Me.telefonoalta.Name = "telefonoalta"
        Me.telefonoalta.Size = New System.Drawing.Size(95, 20)
        Me.telefonoalta.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(25, 109)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Fecha Alta"
        '
        'faltaalta
        '
        Me.faltaalta.Location = New System.Drawing.Point(130, 106)
        Me.faltaalta.Name = "faltaalta"
        Me.faltaalta.Size = New System.Drawing.Size(95, 20)
        Me.faltaalta.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(25, 132)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Email"
        '
        'emailalta
        '
        Me.emailalta.Location = New System.Drawing.Point(130, 129)
        Me.emailalta.Name = "emailalta"
        Me.emailalta.Size = New System.Drawing.Size(217, 20)
        Me.emailalta.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(25, 155)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Año de nacimiento"
        '
        'ANACIMIENTOALTA
        '
        Me.ANACIMIENTOALTA.Location = New System.Drawing.Point(130, 152)
        Me.ANACIMIENTOALTA.Name = "ANACIMIENTOALTA"
        Me.ANACIMIENTOALTA.Size = New System.Drawing.Size(95, 20)
        Me.ANACIMIENTOALTA.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(25, 178)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Cargo"
        '
        'CARGOALTA
        '
        Me.CARGOALTA.Location = New System.Drawing.Point(130, 175)
        Me.CARGOALTA.Name = "CARGOALTA"
        Me.CARGOALTA.Size = New System.Drawing.Size(217, 20)
        Me.CARGOALTA.TabIndex = 15
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(25, 201)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Informacion Extra"
        '
        'INFOEXTRAALTA
        '
        Me.INFOEXTRAALTA.Location = New System.Drawing.Point(130, 198)
        Me.INFOEXTRAALTA.Name = "INFOEXTRAALTA"
        Me.INFOEXTRAALTA.Size = New System.Drawing.Size(217, 20)
        Me.INFOEXTRAALTA.TabIndex = 17
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(25, 224)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Departamento"
        '
        'departamentoALTA
        '
        Me.departamentoALTA.FormattingEnabled = True
        Me.departamentoALTA.Location = New System.Drawing.Point(130, 221)
        Me.departamentoALTA.Name = "departamentoALTA"
        Me.departamentoALTA.Size = New System.Drawing.Size(217, 21)
        Me.departamentoALTA.TabIndex = 19
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(25, 248)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 13)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Seccion"
        '
        'seccionalta
        '
        Me.seccionalta.FormattingEnabled = True
        Me.seccionalta.Location = New System.Drawing.Point(130, 245)
        Me.seccionalta.Name = "seccionalta"
        Me.seccionalta.Size = New System.Drawing.Size(217, 21)
        Me.seccionalta.TabIndex = 21
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(25, 272)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 13)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "Horario"
        '
        'horarioALTA
        '
        Me.horarioALTA.FormattingEnabled = True
        Me.horarioALTA.Location = New System.Drawing.Point(130, 269)
        Me.horarioALTA.Name = "horarioALTA"
        Me.horarioALTA.Size = New System.Drawing.Size(217, 21)
        Me.horarioALTA.TabIndex = 23
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(380, 14)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(56, 17)
        Me.CheckBox1.TabIndex = 24
        Me.CheckBox1.Text = "Activo"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(380, 37)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(89, 17)
        Me.CheckBox2.TabIndex = 25
        Me.CheckBox2.Text = "Administrador"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(380, 63)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(103, 13)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "Min Maximos Sesion"
        '
        'min_max
        '
        Me.min_max.Location = New System.Drawing.Point(490, 60)
        Me.min_max.Name = "min_max"
        Me.min_max.Size = New System.Drawing.Size(35, 20)
        Me.min_max.TabIndex = 27
        Me.min_max.Text = "10"
        '
        'az1
        '
        Me.az1.AutoSize = True
        Me.az1.Location = New System.Drawing.Point(380, 88)
        Me.az1.Name = "az1"
        Me.az1.Size = New System.Drawing.Size(44, 17)
        Me.az1.TabIndex = 28
        Me.az1.Text = "Az1"
        Me.az1.UseVisualStyleBackColor = True
        '
        'az2
        '
        Me.az2.AutoSize = True
        Me.az2.Location = New System.Drawing.Point(440, 88)
        Me.az2.Name = "az2"
        Me.az2.Size = New System.Drawing.Size(44, 17)
        Me.az2.TabIndex = 29
        Me.az2.Text = "Az2"
        Me.az2.UseVisualStyleBackColor = True
        '
        'az3
        '
        Me.az3.AutoSize = True
        Me.az3.Location = New System.Drawing.Point(380, 111)
        Me.az3.Name = "az3"
        Me.az3.Size = New System.Drawing.Size(44, 17)
        Me.az3.TabIndex = 30
        Me.az3.Text = "Az3"
        Me.az3.UseVisualStyleBackColor = True
        '
        'az4
        '
        Me.az4.AutoSize = True
        Me.az4.Location = New System.Drawing.Point(440, 111)
        Me.az4.Name = "az4"
        Me.az4.Size = New System.Drawing.Size(44, 17)
        Me.az4.TabIndex = 31
        Me.az4.Text = "Az4"
        Me.az4.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(380, 142)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(111, 13)
        Me.Label15.TabIndex = 32
        Me.Label15.Text = "Datos Acceso Simpel:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(380, 165)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(46, 13)
        Me.Label16.TabIndex = 33
        Me.Label16.Text = "Usuario:"
        '
        'u_sim
        '
        Me.u_sim.Location = New System.Drawing.Point(440, 162)
        Me.u_sim.Name = "u_sim"
        Me.u_sim.Size = New System.Drawing.Size(100, 20)
        Me.u_sim.TabIndex = 34
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(380, 188)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(56, 13)
        Me.Label17.TabIndex = 35
        Me.Label17.Text = "Password:"
        '
        'p_sim
        '
        Me.p_sim.Location = New System.Drawing.Point(440, 185)
        Me.p_sim.Name = "p_sim"
        Me.p_sim.Size = New System.Drawing.Size(100, 20)
        Me.p_sim.TabIndex = 36
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(25, 300)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(181, 29)
        Me.Button1.TabIndex = 37
        Me.Button1.Text = "Tomar Huella Dactilar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Text1
        '
        Me.Text1.Location = New System.Drawing.Point(215, 305)
        Me.Text1.Name = "Text1"
        Me.Text1.ReadOnly = True
        Me.Text1.Size = New System.Drawing.Size(93, 20)
        Me.Text1.TabIndex = 38
        '
        'Label13
        '
        Me.Label13.AutoSize = False
        Me.Label13.Location = New System.Drawing.Point(25, 340)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(500, 26)
        Me.Label13.TabIndex = 39
        Me.Label13.Text = "No se podra guardar hasta haber tomado la huella del empleado o cancelado su operacion."
        '
        'Button2
        '
        Me.Button2.Enabled = False
        Me.Button2.Location = New System.Drawing.Point(300, 372)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(110, 29)
        Me.Button2.TabIndex = 40
        Me.Button2.Text = "Guardar Usuario"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(425, 372)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(110, 29)
        Me.Button3.TabIndex = 41
        Me.Button3.Text = "Cancelar"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'altausuario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(560, 415)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Text1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.p_sim)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.u_sim)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.az4)
        Me.Controls.Add(Me.az3)
        Me.Controls.Add(Me.az2)
        Me.Controls.Add(Me.az1)
        Me.Controls.Add(Me.min_max)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.horarioALTA)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.seccionalta)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.departamentoALTA)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.INFOEXTRAALTA)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.CARGOALTA)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.ANACIMIENTOALTA)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.emailalta)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.faltaalta)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.telefonoalta)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.apellidosalta)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.nombrealta)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.codalta)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "altausuario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Nuevo Usuario"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents codalta As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents nombrealta As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents apellidosalta As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents telefonoalta As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents faltaalta As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents emailalta As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ANACIMIENTOALTA As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CARGOALTA As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents INFOEXTRAALTA As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents departamentoALTA As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents seccionalta As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents horarioALTA As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents min_max As System.Windows.Forms.TextBox
    Friend WithEvents az1 As System.Windows.Forms.CheckBox
    Friend WithEvents az2 As System.Windows.Forms.CheckBox
    Friend WithEvents az3 As System.Windows.Forms.CheckBox
    Friend WithEvents az4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents u_sim As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents p_sim As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Text1 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
End Class
