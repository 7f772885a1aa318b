<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CMsg
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.LblDetalles = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.c = New System.Windows.Forms.Label()
        Me.MSPRogreso = New System.Windows.Forms.ProgressBar()
        Me.File2 = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox()
        Me.List2 = New System.Windows.Forms.ListBox()
        Me.List1 = New System.Windows.Forms.ListBox()
        Me.ListLetras = New System.Windows.Forms.ListBox()
        Me.ListDiscos = New System.Windows.Forms.ListBox()
        Me.List3 = New System.Windows.Forms.ListBox()
        Me.File3 = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox()
        Me.SuspendLayout()
        '
        'LblDetalles
        '
        Me.LblDetalles.AutoSize = True
        Me.LblDetalles.BackColor = System.Drawing.Color.Transparent
        Me.LblDetalles.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblDetalles.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDetalles.ForeColor = System.Drawing.Color.White
        Me.LblDetalles.Location = New System.Drawing.Point(14, 35)
        Me.LblDetalles.Name = "LblDetalles"
        Me.LblDetalles.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblDetalles.Size = New System.Drawing.Size(66, 24)
        Me.LblDetalles.TabIndex = 1
        Me.LblDetalles.Text = "Label1"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'c
        '
        Me.c.AutoSize = True
        Me.c.BackColor = System.Drawing.Color.Transparent
        Me.c.Cursor = System.Windows.Forms.Cursors.Default
        Me.c.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.c.ForeColor = System.Drawing.Color.White
        Me.c.Location = New System.Drawing.Point(12, 4)
        Me.c.Name = "c"
        Me.c.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.c.Size = New System.Drawing.Size(95, 31)
        Me.c.TabIndex = 2
        Me.c.Text = "Label1"
        '
        'MSPRogreso
        '
        Me.MSPRogreso.Location = New System.Drawing.Point(2, 58)
        Me.MSPRogreso.Name = "MSPRogreso"
        Me.MSPRogreso.Size = New System.Drawing.Size(1016, 13)
        Me.MSPRogreso.TabIndex = 3
        '
        'File2
        '
        Me.File2.BackColor = System.Drawing.SystemColors.Window
        Me.File2.Cursor = System.Windows.Forms.Cursors.Default
        Me.File2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.File2.FormattingEnabled = True
        Me.File2.Location = New System.Drawing.Point(55, 459)
        Me.File2.Name = "File2"
        Me.File2.Pattern = "*.mp3;*.m4a;*.wma;*.mp2;*.ogg;*.aac;*.wav"
        Me.File2.Size = New System.Drawing.Size(343, 82)
        Me.File2.TabIndex = 8
        '
        'List2
        '
        Me.List2.BackColor = System.Drawing.SystemColors.Window
        Me.List2.Cursor = System.Windows.Forms.Cursors.Default
        Me.List2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.List2.Location = New System.Drawing.Point(67, 162)
        Me.List2.Name = "List2"
        Me.List2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List2.Size = New System.Drawing.Size(306, 56)
        Me.List2.TabIndex = 9
        '
        'List1
        '
        Me.List1.BackColor = System.Drawing.SystemColors.Window
        Me.List1.Cursor = System.Windows.Forms.Cursors.Default
        Me.List1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.List1.Location = New System.Drawing.Point(67, 87)
        Me.List1.Name = "List1"
        Me.List1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List1.Size = New System.Drawing.Size(295, 69)
        Me.List1.TabIndex = 10
        '
        'ListLetras
        '
        Me.ListLetras.BackColor = System.Drawing.SystemColors.Window
        Me.ListLetras.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListLetras.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListLetras.Location = New System.Drawing.Point(55, 325)
        Me.ListLetras.Name = "ListLetras"
        Me.ListLetras.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListLetras.Size = New System.Drawing.Size(331, 56)
        Me.ListLetras.TabIndex = 13
        '
        'ListDiscos
        '
        Me.ListDiscos.BackColor = System.Drawing.SystemColors.Window
        Me.ListDiscos.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListDiscos.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListDiscos.Location = New System.Drawing.Point(45, 387)
        Me.ListDiscos.Name = "ListDiscos"
        Me.ListDiscos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListDiscos.Size = New System.Drawing.Size(397, 30)
        Me.ListDiscos.TabIndex = 14
        '
        'List3
        '
        Me.List3.BackColor = System.Drawing.SystemColors.Window
        Me.List3.Cursor = System.Windows.Forms.Cursors.Default
        Me.List3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.List3.Location = New System.Drawing.Point(67, 224)
        Me.List3.Name = "List3"
        Me.List3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List3.Size = New System.Drawing.Size(240, 95)
        Me.List3.TabIndex = 15
        '
        'File3
        '
        Me.File3.BackColor = System.Drawing.SystemColors.Window
        Me.File3.Cursor = System.Windows.Forms.Cursors.Default
        Me.File3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.File3.FormattingEnabled = True
        Me.File3.Location = New System.Drawing.Point(55, 423)
        Me.File3.Name = "File3"
        Me.File3.Pattern = "*.mp3;*.m4a;*.wma;*.mp2"
        Me.File3.Size = New System.Drawing.Size(214, 30)
        Me.File3.TabIndex = 16
        '
        'CMsg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1111, 77)
        Me.Controls.Add(Me.ListDiscos)
        Me.Controls.Add(Me.List1)
        Me.Controls.Add(Me.File3)
        Me.Controls.Add(Me.List3)
        Me.Controls.Add(Me.ListLetras)
        Me.Controls.Add(Me.List2)
        Me.Controls.Add(Me.File2)
        Me.Controls.Add(Me.MSPRogreso)
        Me.Controls.Add(Me.c)
        Me.Controls.Add(Me.LblDetalles)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(184, 250)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CMsg"
        Me.Opacity = 0.6R
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Dialog Caption"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents LblDetalles As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents c As System.Windows.Forms.Label
    Friend WithEvents MSPRogreso As System.Windows.Forms.ProgressBar
    Public WithEvents File2 As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
    Public WithEvents List2 As System.Windows.Forms.ListBox
    Public WithEvents List1 As System.Windows.Forms.ListBox
    Public WithEvents ListLetras As System.Windows.Forms.ListBox
    Public WithEvents ListDiscos As System.Windows.Forms.ListBox
    Public WithEvents List3 As System.Windows.Forms.ListBox
    Public WithEvents File3 As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
End Class
