<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class departamentos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(departamentos))
        Me.coddepartamento = New System.Windows.Forms.TextBox
        Me.descdepartamento = New System.Windows.Forms.TextBox
        Me.DataGrid2 = New System.Windows.Forms.DataGridView
        Me.descdepartamenton = New System.Windows.Forms.TextBox
        Me.coddepartamenton = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.guardep = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        CType(Me.DataGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'coddepartamento
        '
        Me.coddepartamento.Enabled = False
        Me.coddepartamento.Location = New System.Drawing.Point(15, 50)
        Me.coddepartamento.Name = "coddepartamento"
        Me.coddepartamento.Size = New System.Drawing.Size(92, 20)
        Me.coddepartamento.TabIndex = 0
        '
        'descdepartamento
        '
        Me.descdepartamento.Location = New System.Drawing.Point(12, 89)
        Me.descdepartamento.Name = "descdepartamento"
        Me.descdepartamento.Size = New System.Drawing.Size(188, 20)
        Me.descdepartamento.TabIndex = 1
        '
        'DataGrid2
        '
        Me.DataGrid2.AllowUserToAddRows = False
        Me.DataGrid2.AllowUserToDeleteRows = False
        Me.DataGrid2.AllowUserToOrderColumns = True
        Me.DataGrid2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGrid2.Location = New System.Drawing.Point(53, 134)
        Me.DataGrid2.Name = "DataGrid2"
        Me.DataGrid2.ReadOnly = True
        Me.DataGrid2.Size = New System.Drawing.Size(241, 256)
        Me.DataGrid2.TabIndex = 2
        '
        'descdepartamenton
        '
        Me.descdepartamenton.Location = New System.Drawing.Point(393, 337)
        Me.descdepartamenton.Name = "descdepartamenton"
        Me.descdepartamenton.Size = New System.Drawing.Size(188, 20)
        Me.descdepartamenton.TabIndex = 4
        '
        'coddepartamenton
        '
        Me.coddepartamenton.Enabled = False
        Me.coddepartamenton.Location = New System.Drawing.Point(393, 298)
        Me.coddepartamenton.Name = "coddepartamenton"
        Me.coddepartamenton.Size = New System.Drawing.Size(92, 20)
        Me.coddepartamenton.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Codigo Departamento"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(133, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Descripcion Departamento"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(390, 321)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(133, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Descripcion Departamento"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(390, 282)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Codigo Departamento"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(220, 86)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(92, 22)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "Añadir"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'guardep
        '
        Me.guardep.Location = New System.Drawing.Point(392, 370)
        Me.guardep.Name = "guardep"
        Me.guardep.Size = New System.Drawing.Size(188, 23)
        Me.guardep.TabIndex = 10
        Me.guardep.Text = "Modificar Departamento"
        Me.guardep.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(375, 1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(256, 256)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 11
        Me.PictureBox1.TabStop = False
        '
        'departamentos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(631, 447)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.guardep)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.descdepartamenton)
        Me.Controls.Add(Me.coddepartamenton)
        Me.Controls.Add(Me.DataGrid2)
        Me.Controls.Add(Me.descdepartamento)
        Me.Controls.Add(Me.coddepartamento)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "departamentos"
        Me.Opacity = 0.9
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Departamentos"
        CType(Me.DataGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents coddepartamento As System.Windows.Forms.TextBox
    Friend WithEvents descdepartamento As System.Windows.Forms.TextBox
    Friend WithEvents DataGrid2 As System.Windows.Forms.DataGridView
    Friend WithEvents descdepartamenton As System.Windows.Forms.TextBox
    Friend WithEvents coddepartamenton As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents guardep As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
