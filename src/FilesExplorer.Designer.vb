<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FilesExplorer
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
        Me.Ruta = New System.Windows.Forms.TextBox()
        Me.ListaArchivos = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'Ruta
        '
        Me.Ruta.Location = New System.Drawing.Point(12, 12)
        Me.Ruta.Name = "Ruta"
        Me.Ruta.Size = New System.Drawing.Size(460, 20)
        Me.Ruta.TabIndex = 0
        '
        'ListaArchivos
        '
        Me.ListaArchivos.Location = New System.Drawing.Point(12, 38)
        Me.ListaArchivos.Name = "ListaArchivos"
        Me.ListaArchivos.Size = New System.Drawing.Size(460, 342)
        Me.ListaArchivos.TabIndex = 1
        '
        'FilesExplorer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 392)
        Me.Controls.Add(Me.ListaArchivos)
        Me.Controls.Add(Me.Ruta)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FilesExplorer"
        Me.ShowIcon = False
        Me.Text = "Explorador de archivos"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Ruta As System.Windows.Forms.TextBox
    Friend WithEvents ListaArchivos As System.Windows.Forms.ListBox
End Class
