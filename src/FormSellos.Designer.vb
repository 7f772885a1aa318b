<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSellos
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboDia = New System.Windows.Forms.ComboBox()
        Me.ListaHoras = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Combo1 = New System.Windows.Forms.ComboBox()
        Me.Combo2 = New System.Windows.Forms.ComboBox()
        Me.Combo3 = New System.Windows.Forms.ComboBox()
        Me.Por1 = New System.Windows.Forms.NumericUpDown()
        Me.Por2 = New System.Windows.Forms.NumericUpDown()
        Me.Por3 = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ListSellos = New System.Windows.Forms.ListBox()
        Me.List2 = New System.Windows.Forms.ListBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.Command2 = New System.Windows.Forms.Button()
        CType(Me.Por1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Por2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Por3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 21)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Día:"
        '
        'ComboDia
        '
        Me.ComboDia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboDia.Items.AddRange(New Object() {"Lunes", "Martes", "Miércoles", "Jueves", "Viernes", "Sábado", "Domingo"})
        Me.ComboDia.Location = New System.Drawing.Point(58, 9)
        Me.ComboDia.Name = "ComboDia"
        Me.ComboDia.Size = New System.Drawing.Size(150, 21)
        Me.ComboDia.TabIndex = 1
        '
        'ListaHoras
        '
        Me.ListaHoras.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7})
        Me.ListaHoras.FullRowSelect = True
        Me.ListaHoras.GridLines = True
        Me.ListaHoras.HideSelection = False
        Me.ListaHoras.Location = New System.Drawing.Point(12, 39)
        Me.ListaHoras.MultiSelect = False
        Me.ListaHoras.Name = "ListaHoras"
        Me.ListaHoras.Size = New System.Drawing.Size(560, 330)
        Me.ListaHoras.TabIndex = 2
        Me.ListaHoras.UseCompatibleStateImageBehavior = False
        Me.ListaHoras.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Hora"
        Me.ColumnHeader1.Width = 50
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Sello 1"
        Me.ColumnHeader2.Width = 120
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "%"
        Me.ColumnHeader3.Width = 40
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Sello 2"
        Me.ColumnHeader4.Width = 120
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "%"
        Me.ColumnHeader5.Width = 40
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Sello 3"
        Me.ColumnHeader6.Width = 120
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "%"
        Me.ColumnHeader7.Width = 40
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 380)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 21)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Sello 1:"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 407)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 21)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Sello 2:"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 434)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 21)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Sello 3:"
        '
        'Combo1
        '
        Me.Combo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo1.Location = New System.Drawing.Point(78, 377)
        Me.Combo1.Name = "Combo1"
        Me.Combo1.Size = New System.Drawing.Size(180, 21)
        Me.Combo1.TabIndex = 4
        '
        'Combo2
        '
        Me.Combo2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo2.Location = New System.Drawing.Point(78, 404)
        Me.Combo2.Name = "Combo2"
        Me.Combo2.Size = New System.Drawing.Size(180, 21)
        Me.Combo2.TabIndex = 7
        '
        'Combo3
        '
        Me.Combo3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo3.Location = New System.Drawing.Point(78, 431)
        Me.Combo3.Name = "Combo3"
        Me.Combo3.Size = New System.Drawing.Size(180, 21)
        Me.Combo3.TabIndex = 10
        '
        'Por1
        '
        Me.Por1.Location = New System.Drawing.Point(264, 378)
        Me.Por1.Name = "Por1"
        Me.Por1.Size = New System.Drawing.Size(50, 20)
        Me.Por1.TabIndex = 5
        '
        'Por2
        '
        Me.Por2.Location = New System.Drawing.Point(264, 405)
        Me.Por2.Name = "Por2"
        Me.Por2.Size = New System.Drawing.Size(50, 20)
        Me.Por2.TabIndex = 8
        '
        'Por3
        '
        Me.Por3.Location = New System.Drawing.Point(264, 432)
        Me.Por3.Name = "Por3"
        Me.Por3.Size = New System.Drawing.Size(50, 20)
        Me.Por3.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(330, 380)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(242, 18)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Sellos de la carpeta elegida:"
        '
        'ListSellos
        '
        Me.ListSellos.Location = New System.Drawing.Point(330, 401)
        Me.ListSellos.Name = "ListSellos"
        Me.ListSellos.Size = New System.Drawing.Size(242, 69)
        Me.ListSellos.TabIndex = 13
        '
        'List2
        '
        Me.List2.Location = New System.Drawing.Point(520, 9)
        Me.List2.Name = "List2"
        Me.List2.Size = New System.Drawing.Size(52, 17)
        Me.List2.TabIndex = 16
        Me.List2.Visible = False
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(12, 480)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(380, 30)
        Me.Label37.TabIndex = 17
        Me.Label37.Text = "Versión gratuita: en la fila Base sólo sale el primer sello."
        Me.Label37.Visible = False
        '
        'Command1
        '
        Me.Command1.Location = New System.Drawing.Point(398, 480)
        Me.Command1.Name = "Command1"
        Me.Command1.Size = New System.Drawing.Size(84, 28)
        Me.Command1.TabIndex = 14
        Me.Command1.Text = "Guardar"
        Me.Command1.UseVisualStyleBackColor = True
        '
        'Command2
        '
        Me.Command2.Location = New System.Drawing.Point(488, 480)
        Me.Command2.Name = "Command2"
        Me.Command2.Size = New System.Drawing.Size(84, 28)
        Me.Command2.TabIndex = 15
        Me.Command2.Text = "Cerrar"
        Me.Command2.UseVisualStyleBackColor = True
        '
        'FormSellos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 520)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.List2)
        Me.Controls.Add(Me.ListSellos)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Por3)
        Me.Controls.Add(Me.Por2)
        Me.Controls.Add(Me.Por1)
        Me.Controls.Add(Me.Combo3)
        Me.Controls.Add(Me.Combo2)
        Me.Controls.Add(Me.Combo1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ListaHoras)
        Me.Controls.Add(Me.ComboDia)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FormSellos"
        Me.ShowIcon = False
        Me.Text = "Programación de sellos"
        CType(Me.Por1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Por2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Por3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboDia As System.Windows.Forms.ComboBox
    Friend WithEvents ListaHoras As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Combo1 As System.Windows.Forms.ComboBox
    Friend WithEvents Combo2 As System.Windows.Forms.ComboBox
    Friend WithEvents Combo3 As System.Windows.Forms.ComboBox
    Friend WithEvents Por1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Por2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Por3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ListSellos As System.Windows.Forms.ListBox
    Friend WithEvents List2 As System.Windows.Forms.ListBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Command1 As System.Windows.Forms.Button
    Friend WithEvents Command2 As System.Windows.Forms.Button
End Class
