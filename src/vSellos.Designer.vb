<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class vSellos
#Region "Código generado por el Diseñador de Windows Forms "

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()

        'Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents ComboEntrada As System.Windows.Forms.ComboBox
    Public WithEvents TarjetaInPut As System.Windows.Forms.ComboBox
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents OpManual As System.Windows.Forms.RadioButton
    Public WithEvents OpBase As System.Windows.Forms.RadioButton
    Public WithEvents OpExtremo As System.Windows.Forms.RadioButton
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents OpVelocidad1 As System.Windows.Forms.RadioButton
    Public WithEvents OpVelocidad3 As System.Windows.Forms.RadioButton
    Public WithEvents OpVelocidad2 As System.Windows.Forms.RadioButton
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse utilizando el Diseñador de Windows Forms.
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.ComboEntrada = New System.Windows.Forms.ComboBox
        Me.TarjetaInPut = New System.Windows.Forms.ComboBox
        Me.Command1 = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.OpManual = New System.Windows.Forms.RadioButton
        Me.OpBase = New System.Windows.Forms.RadioButton
        Me.OpExtremo = New System.Windows.Forms.RadioButton
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.OpVelocidad1 = New System.Windows.Forms.RadioButton
        Me.OpVelocidad3 = New System.Windows.Forms.RadioButton
        Me.OpVelocidad2 = New System.Windows.Forms.RadioButton
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ComboEntrada
        '
        Me.ComboEntrada.BackColor = System.Drawing.SystemColors.Window
        Me.ComboEntrada.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me.ComboEntrada.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboEntrada.Location = New System.Drawing.Point(9, 120)
        Me.ComboEntrada.Name = "ComboEntrada"
        Me.ComboEntrada.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ComboEntrada.Size = New System.Drawing.Size(186, 21)
        Me.ComboEntrada.TabIndex = 10
        Me.ComboEntrada.UseWaitCursor = True
        '
        'TarjetaInPut
        '
        Me.TarjetaInPut.BackColor = System.Drawing.SystemColors.Window
        Me.TarjetaInPut.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me.TarjetaInPut.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TarjetaInPut.Location = New System.Drawing.Point(9, 88)
        Me.TarjetaInPut.Name = "TarjetaInPut"
        Me.TarjetaInPut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TarjetaInPut.Size = New System.Drawing.Size(186, 21)
        Me.TarjetaInPut.TabIndex = 9
        Me.TarjetaInPut.UseWaitCursor = True
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(130, 151)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(65, 25)
        Me.Command1.TabIndex = 8
        Me.Command1.Text = "Aceptar"
        Me.Command1.UseVisualStyleBackColor = False
        Me.Command1.UseWaitCursor = True
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.Transparent
        Me.Frame1.Controls.Add(Me.OpManual)
        Me.Frame1.Controls.Add(Me.OpBase)
        Me.Frame1.Controls.Add(Me.OpExtremo)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(117, 9)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(81, 73)
        Me.Frame1.TabIndex = 4
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Modo"
        Me.Frame1.UseWaitCursor = True
        '
        'OpManual
        '
        Me.OpManual.AutoSize = True
        Me.OpManual.BackColor = System.Drawing.Color.Transparent
        Me.OpManual.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me.OpManual.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpManual.Location = New System.Drawing.Point(8, 48)
        Me.OpManual.Name = "OpManual"
        Me.OpManual.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpManual.Size = New System.Drawing.Size(60, 17)
        Me.OpManual.TabIndex = 7
        Me.OpManual.TabStop = True
        Me.OpManual.Text = "Manual"
        Me.OpManual.UseVisualStyleBackColor = False
        Me.OpManual.UseWaitCursor = True
        '
        'OpBase
        '
        Me.OpBase.AutoSize = True
        Me.OpBase.BackColor = System.Drawing.Color.Transparent
        Me.OpBase.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me.OpBase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpBase.Location = New System.Drawing.Point(8, 32)
        Me.OpBase.Name = "OpBase"
        Me.OpBase.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpBase.Size = New System.Drawing.Size(70, 17)
        Me.OpBase.TabIndex = 6
        Me.OpBase.TabStop = True
        Me.OpBase.Text = "Con base"
        Me.OpBase.UseVisualStyleBackColor = False
        Me.OpBase.UseWaitCursor = True
        '
        'OpExtremo
        '
        Me.OpExtremo.AutoSize = True
        Me.OpExtremo.BackColor = System.Drawing.Color.Transparent
        Me.OpExtremo.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me.OpExtremo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpExtremo.Location = New System.Drawing.Point(8, 16)
        Me.OpExtremo.Name = "OpExtremo"
        Me.OpExtremo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpExtremo.Size = New System.Drawing.Size(63, 17)
        Me.OpExtremo.TabIndex = 5
        Me.OpExtremo.TabStop = True
        Me.OpExtremo.Text = "Extremo"
        Me.OpExtremo.UseVisualStyleBackColor = False
        Me.OpExtremo.UseWaitCursor = True
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.Color.Transparent
        Me.Frame2.Controls.Add(Me.OpVelocidad1)
        Me.Frame2.Controls.Add(Me.OpVelocidad3)
        Me.Frame2.Controls.Add(Me.OpVelocidad2)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(8, 8)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(94, 74)
        Me.Frame2.TabIndex = 0
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Ataque"
        Me.Frame2.UseWaitCursor = True
        '
        'OpVelocidad1
        '
        Me.OpVelocidad1.AutoSize = True
        Me.OpVelocidad1.BackColor = System.Drawing.Color.Transparent
        Me.OpVelocidad1.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me.OpVelocidad1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpVelocidad1.Location = New System.Drawing.Point(8, 16)
        Me.OpVelocidad1.Name = "OpVelocidad1"
        Me.OpVelocidad1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpVelocidad1.Size = New System.Drawing.Size(59, 17)
        Me.OpVelocidad1.TabIndex = 3
        Me.OpVelocidad1.TabStop = True
        Me.OpVelocidad1.Text = "Rápido"
        Me.OpVelocidad1.UseVisualStyleBackColor = False
        Me.OpVelocidad1.UseWaitCursor = True
        '
        'OpVelocidad3
        '
        Me.OpVelocidad3.AutoSize = True
        Me.OpVelocidad3.BackColor = System.Drawing.Color.Transparent
        Me.OpVelocidad3.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me.OpVelocidad3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpVelocidad3.Location = New System.Drawing.Point(8, 48)
        Me.OpVelocidad3.Name = "OpVelocidad3"
        Me.OpVelocidad3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpVelocidad3.Size = New System.Drawing.Size(52, 17)
        Me.OpVelocidad3.TabIndex = 2
        Me.OpVelocidad3.TabStop = True
        Me.OpVelocidad3.Text = "Lento"
        Me.OpVelocidad3.UseVisualStyleBackColor = False
        Me.OpVelocidad3.UseWaitCursor = True
        '
        'OpVelocidad2
        '
        Me.OpVelocidad2.AutoSize = True
        Me.OpVelocidad2.BackColor = System.Drawing.Color.Transparent
        Me.OpVelocidad2.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me.OpVelocidad2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OpVelocidad2.Location = New System.Drawing.Point(8, 32)
        Me.OpVelocidad2.Name = "OpVelocidad2"
        Me.OpVelocidad2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpVelocidad2.Size = New System.Drawing.Size(54, 17)
        Me.OpVelocidad2.TabIndex = 1
        Me.OpVelocidad2.TabStop = True
        Me.OpVelocidad2.Text = "Medio"
        Me.OpVelocidad2.UseVisualStyleBackColor = False
        Me.OpVelocidad2.UseWaitCursor = True
        '
        'vSellos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Highlight
        Me.ClientSize = New System.Drawing.Size(219, 188)
        Me.Controls.Add(Me.ComboEntrada)
        Me.Controls.Add(Me.TarjetaInPut)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Frame2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(184, 250)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "vSellos"
        Me.Opacity = 0.8R
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Configurar Asistente"
        Me.TopMost = True
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
