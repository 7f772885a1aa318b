<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GestorSMS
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
        Me.ListaSMS = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ListaSMS
        '
        Me.ListaSMS.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.ListaSMS.FullRowSelect = True
        Me.ListaSMS.GridLines = True
        Me.ListaSMS.Location = New System.Drawing.Point(12, 12)
        Me.ListaSMS.Name = "ListaSMS"
        Me.ListaSMS.Size = New System.Drawing.Size(520, 300)
        Me.ListaSMS.TabIndex = 0
        Me.ListaSMS.UseCompatibleStateImageBehavior = False
        Me.ListaSMS.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Emisor"
        Me.ColumnHeader1.Width = 120
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Mensaje"
        Me.ColumnHeader2.Width = 310
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Estado"
        Me.ColumnHeader3.Width = 70
        '
        'Command1
        '
        Me.Command1.Location = New System.Drawing.Point(446, 320)
        Me.Command1.Name = "Command1"
        Me.Command1.Size = New System.Drawing.Size(86, 28)
        Me.Command1.TabIndex = 1
        Me.Command1.Text = "Actualizar"
        Me.Command1.UseVisualStyleBackColor = True
        '
        'GestorSMS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(544, 358)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.ListaSMS)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "GestorSMS"
        Me.ShowIcon = False
        Me.Text = "Gestor de SMS"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListaSMS As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Command1 As System.Windows.Forms.Button
End Class
