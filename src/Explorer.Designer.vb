<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Explorer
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
        Me.Navegador = New WebKit.WebKitBrowser()
        Me.SuspendLayout()
        '
        'Navegador
        '
        Me.Navegador.BackColor = System.Drawing.Color.White
        Me.Navegador.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Navegador.Location = New System.Drawing.Point(0, 0)
        Me.Navegador.Name = "Navegador"
        Me.Navegador.Size = New System.Drawing.Size(800, 600)
        Me.Navegador.TabIndex = 0
        Me.Navegador.Url = Nothing
        '
        'Explorer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.Navegador)
        Me.Name = "Explorer"
        Me.ShowIcon = False
        Me.Text = "Información de la canción"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Navegador As WebKit.WebKitBrowser
End Class
