<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form6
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
        Me.ListaTandas = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboTipo = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboTanda = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Prioridad = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.FechaIni = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.FechaFin = New System.Windows.Forms.DateTimePicker()
        Me.CheckCortar = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ListaPersonalizada = New System.Windows.Forms.ListView()
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader23 = New System.Windows.Forms.ColumnHeader()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.Command2 = New System.Windows.Forms.Button()
        Me.Command3 = New System.Windows.Forms.Button()
        Me.Command4 = New System.Windows.Forms.Button()
        Me.Command5 = New System.Windows.Forms.Button()
        CType(Me.Prioridad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListaTandas
        '
        Me.ListaTandas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14})
        Me.ListaTandas.FullRowSelect = True
        Me.ListaTandas.GridLines = True
        Me.ListaTandas.HideSelection = False
        Me.ListaTandas.Location = New System.Drawing.Point(12, 12)
        Me.ListaTandas.MultiSelect = False
        Me.ListaTandas.Name = "ListaTandas"
        Me.ListaTandas.Size = New System.Drawing.Size(660, 200)
        Me.ListaTandas.TabIndex = 0
        Me.ListaTandas.UseCompatibleStateImageBehavior = False
        Me.ListaTandas.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Tanda"
        Me.ColumnHeader1.Width = 150
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Tipo"
        Me.ColumnHeader2.Width = 80
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Hora"
        Me.ColumnHeader3.Width = 50
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "L"
        Me.ColumnHeader4.Width = 22
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "M"
        Me.ColumnHeader5.Width = 22
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "M"
        Me.ColumnHeader6.Width = 22
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "J"
        Me.ColumnHeader7.Width = 22
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "V"
        Me.ColumnHeader8.Width = 22
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "S"
        Me.ColumnHeader9.Width = 22
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "D"
        Me.ColumnHeader10.Width = 22
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Prioridad"
        Me.ColumnHeader11.Width = 55
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Desde"
        Me.ColumnHeader12.Width = 70
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Hasta"
        Me.ColumnHeader13.Width = 70
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Cortar"
        Me.ColumnHeader14.Width = 45
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 226)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 21)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Tipo:"
        '
        'ComboTipo
        '
        Me.ComboTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboTipo.Items.AddRange(New Object() {"Tanda", "Publicidad", "Ambientes", "Cortinas", "Sellos", "FX", "Otros", "Musica"})
        Me.ComboTipo.Location = New System.Drawing.Point(88, 223)
        Me.ComboTipo.Name = "ComboTipo"
        Me.ComboTipo.Size = New System.Drawing.Size(220, 21)
        Me.ComboTipo.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 253)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 21)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Tanda:"
        '
        'ComboTanda
        '
        Me.ComboTanda.Location = New System.Drawing.Point(88, 250)
        Me.ComboTanda.Name = "ComboTanda"
        Me.ComboTanda.Size = New System.Drawing.Size(220, 21)
        Me.ComboTanda.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 280)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 21)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Prioridad:"
        '
        'Prioridad
        '
        Me.Prioridad.Location = New System.Drawing.Point(88, 278)
        Me.Prioridad.Name = "Prioridad"
        Me.Prioridad.Size = New System.Drawing.Size(60, 20)
        Me.Prioridad.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 307)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 21)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Desde:"
        '
        'FechaIni
        '
        Me.FechaIni.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.FechaIni.Location = New System.Drawing.Point(88, 304)
        Me.FechaIni.Name = "FechaIni"
        Me.FechaIni.Size = New System.Drawing.Size(120, 20)
        Me.FechaIni.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 334)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 21)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Hasta:"
        '
        'FechaFin
        '
        Me.FechaFin.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.FechaFin.Location = New System.Drawing.Point(88, 331)
        Me.FechaFin.Name = "FechaFin"
        Me.FechaFin.Size = New System.Drawing.Size(120, 20)
        Me.FechaFin.TabIndex = 10
        '
        'CheckCortar
        '
        Me.CheckCortar.Location = New System.Drawing.Point(12, 360)
        Me.CheckCortar.Name = "CheckCortar"
        Me.CheckCortar.Size = New System.Drawing.Size(296, 24)
        Me.CheckCortar.TabIndex = 11
        Me.CheckCortar.Text = "Cortar la canción que está sonando"
        Me.CheckCortar.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(330, 226)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(200, 18)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Horas de la tanda:"
        '
        'ListaPersonalizada
        '
        Me.ListaPersonalizada.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20, Me.ColumnHeader21, Me.ColumnHeader22, Me.ColumnHeader23})
        Me.ListaPersonalizada.FullRowSelect = True
        Me.ListaPersonalizada.GridLines = True
        Me.ListaPersonalizada.HideSelection = False
        Me.ListaPersonalizada.Location = New System.Drawing.Point(330, 247)
        Me.ListaPersonalizada.MultiSelect = False
        Me.ListaPersonalizada.Name = "ListaPersonalizada"
        Me.ListaPersonalizada.Size = New System.Drawing.Size(250, 137)
        Me.ListaPersonalizada.TabIndex = 13
        Me.ListaPersonalizada.UseCompatibleStateImageBehavior = False
        Me.ListaPersonalizada.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "Hora"
        Me.ColumnHeader15.Width = 40
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Min"
        Me.ColumnHeader16.Width = 40
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "L"
        Me.ColumnHeader17.Width = 22
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "M"
        Me.ColumnHeader18.Width = 22
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "M"
        Me.ColumnHeader19.Width = 22
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "J"
        Me.ColumnHeader20.Width = 22
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "V"
        Me.ColumnHeader21.Width = 22
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "S"
        Me.ColumnHeader22.Width = 22
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "D"
        Me.ColumnHeader23.Width = 22
        '
        'Command1
        '
        Me.Command1.Location = New System.Drawing.Point(586, 247)
        Me.Command1.Name = "Command1"
        Me.Command1.Size = New System.Drawing.Size(86, 28)
        Me.Command1.TabIndex = 14
        Me.Command1.Text = "Agregar hora"
        Me.Command1.UseVisualStyleBackColor = True
        '
        'Command2
        '
        Me.Command2.Location = New System.Drawing.Point(586, 281)
        Me.Command2.Name = "Command2"
        Me.Command2.Size = New System.Drawing.Size(86, 28)
        Me.Command2.TabIndex = 15
        Me.Command2.Text = "Quitar hora"
        Me.Command2.UseVisualStyleBackColor = True
        '
        'Command3
        '
        Me.Command3.Location = New System.Drawing.Point(406, 396)
        Me.Command3.Name = "Command3"
        Me.Command3.Size = New System.Drawing.Size(86, 28)
        Me.Command3.TabIndex = 16
        Me.Command3.Text = "Guardar"
        Me.Command3.UseVisualStyleBackColor = True
        '
        'Command4
        '
        Me.Command4.Location = New System.Drawing.Point(496, 396)
        Me.Command4.Name = "Command4"
        Me.Command4.Size = New System.Drawing.Size(86, 28)
        Me.Command4.TabIndex = 17
        Me.Command4.Text = "Eliminar tanda"
        Me.Command4.UseVisualStyleBackColor = True
        '
        'Command5
        '
        Me.Command5.Location = New System.Drawing.Point(586, 396)
        Me.Command5.Name = "Command5"
        Me.Command5.Size = New System.Drawing.Size(86, 28)
        Me.Command5.TabIndex = 18
        Me.Command5.Text = "Cerrar"
        Me.Command5.UseVisualStyleBackColor = True
        '
        'Form6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(684, 436)
        Me.Controls.Add(Me.Command5)
        Me.Controls.Add(Me.Command4)
        Me.Controls.Add(Me.Command3)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.ListaPersonalizada)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.CheckCortar)
        Me.Controls.Add(Me.FechaFin)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.FechaIni)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Prioridad)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ComboTanda)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ComboTipo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ListaTandas)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form6"
        Me.ShowIcon = False
        Me.Text = "Pautador de tandas"
        CType(Me.Prioridad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListaTandas As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboTipo As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboTanda As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Prioridad As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents FechaIni As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents FechaFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents CheckCortar As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ListaPersonalizada As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader23 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Command1 As System.Windows.Forms.Button
    Friend WithEvents Command2 As System.Windows.Forms.Button
    Friend WithEvents Command3 As System.Windows.Forms.Button
    Friend WithEvents Command4 As System.Windows.Forms.Button
    Friend WithEvents Command5 As System.Windows.Forms.Button
End Class
