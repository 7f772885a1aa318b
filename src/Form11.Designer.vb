<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form11
#Region "Infraestructura de formularios Windows Forms generados por el diseñador "
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	Public WithEvents TandaEx As System.Windows.Forms.Timer
	Public WithEvents ItemA2 As System.Windows.Forms.TextBox
	Public WithEvents ListES As System.Windows.Forms.ListBox
	Public WithEvents TimerA3Ex As System.Windows.Forms.Timer
	Public WithEvents TimerA2Ex As System.Windows.Forms.Timer
	Public WithEvents TimerA1Ex As System.Windows.Forms.Timer
	Public WithEvents AvtivadorA As System.Windows.Forms.Timer
	Public WithEvents TimerA3 As System.Windows.Forms.Timer
	Public WithEvents TimerA2 As System.Windows.Forms.Timer
	Public WithEvents TimerA1 As System.Windows.Forms.Timer
	'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
	'Se puede modificar usando el Diseñador de Windows Forms.
	'No lo modifique con el editor de código.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.TandaEx = New System.Windows.Forms.Timer(components)
		Me.ItemA2 = New System.Windows.Forms.TextBox
		Me.ListES = New System.Windows.Forms.ListBox
		Me.TimerA3Ex = New System.Windows.Forms.Timer(components)
		Me.TimerA2Ex = New System.Windows.Forms.Timer(components)
		Me.TimerA1Ex = New System.Windows.Forms.Timer(components)
		Me.AvtivadorA = New System.Windows.Forms.Timer(components)
		Me.TimerA3 = New System.Windows.Forms.Timer(components)
		Me.TimerA2 = New System.Windows.Forms.Timer(components)
		Me.TimerA1 = New System.Windows.Forms.Timer(components)
		Me.Command1 = New System.Windows.Forms.Button
		Me.Label11 = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.PictureBox1 = New System.Windows.Forms.PictureBox
		CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'TandaEx
		'
		Me.TandaEx.Interval = 1
		'
		'ItemA2
		'
		Me.ItemA2.AcceptsReturn = True
		Me.ItemA2.BackColor = System.Drawing.SystemColors.Window
		Me.ItemA2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.ItemA2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ItemA2.Location = New System.Drawing.Point(8, 104)
		Me.ItemA2.MaxLength = 0
		Me.ItemA2.Name = "ItemA2"
		Me.ItemA2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ItemA2.Size = New System.Drawing.Size(49, 20)
		Me.ItemA2.TabIndex = 2
		Me.ItemA2.Text = "0"
		Me.ItemA2.Visible = False
		'
		'ListES
		'
		Me.ListES.BackColor = System.Drawing.SystemColors.Window
		Me.ListES.Cursor = System.Windows.Forms.Cursors.Default
		Me.ListES.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ListES.Location = New System.Drawing.Point(624, 176)
		Me.ListES.Name = "ListES"
		Me.ListES.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ListES.Size = New System.Drawing.Size(57, 108)
		Me.ListES.TabIndex = 1
		'
		'TimerA3Ex
		'
		Me.TimerA3Ex.Interval = 1000
		'
		'TimerA2Ex
		'
		Me.TimerA2Ex.Interval = 1000
		'
		'TimerA1Ex
		'
		Me.TimerA1Ex.Interval = 1000
		'
		'AvtivadorA
		'
		Me.AvtivadorA.Interval = 1000
		'
		'TimerA3
		'
		Me.TimerA3.Interval = 1000
		'
		'TimerA2
		'
		Me.TimerA2.Interval = 1000
		'
		'TimerA1
		'
		Me.TimerA1.Interval = 1000
		'
		'Command1
		'
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(223, 378)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(141, 55)
		Me.Command1.TabIndex = 0
		Me.Command1.Text = "Salir"
		Me.Command1.UseVisualStyleBackColor = False
		'
		'Label11
		'
		Me.Label11.BackColor = System.Drawing.Color.Transparent
		Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label11.ForeColor = System.Drawing.Color.DodgerBlue
		Me.Label11.Location = New System.Drawing.Point(25, 339)
		Me.Label11.Name = "Label11"
		Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label11.Size = New System.Drawing.Size(373, 31)
		Me.Label11.TabIndex = 36
		Me.Label11.Text = "Emisora Onda Central"
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.Color.DodgerBlue
		Me.Label9.Location = New System.Drawing.Point(21, 290)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(335, 46)
		Me.Label9.TabIndex = 35
		Me.Label9.Text = "Piloto Automático"
		'
		'PictureBox1
		'
		Me.PictureBox1.Image = My.Resources.Resources.Logo_Midelia
		Me.PictureBox1.Location = New System.Drawing.Point(33, 0)
		Me.PictureBox1.Name = "PictureBox1"
		Me.PictureBox1.Size = New System.Drawing.Size(331, 288)
		Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.PictureBox1.TabIndex = 32
		Me.PictureBox1.TabStop = False
		'
		'Form11
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.Black
		Me.ClientSize = New System.Drawing.Size(381, 445)
		Me.ControlBox = False
		Me.Controls.Add(Me.Label11)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me.PictureBox1)
		Me.Controls.Add(Me.ItemA2)
		Me.Controls.Add(Me.ListES)
		Me.Controls.Add(Me.Command1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(3, 29)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "Form11"
		Me.Opacity = 0.85
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Piloto Automático"
		Me.TopMost = True
		CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Label11 As System.Windows.Forms.Label
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
#End Region 
End Class
