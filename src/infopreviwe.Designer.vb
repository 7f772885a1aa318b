<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class infopreviwe
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource2 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource3 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(infopreviwe))
        Me.reproduccionesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.statseDataSet = New Midelia.statseDataSet()
        Me.DatosBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.eproducciones2BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.reproduccionesTableAdapter = New Midelia.statseDataSetTableAdapters.reproduccionesTableAdapter()
        Me.DatosTableAdapter = New Midelia.statseDataSetTableAdapters.DatosTableAdapter()
        Me.eproducciones2TableAdapter = New Midelia.statseDataSetTableAdapters.eproducciones2TableAdapter()
        CType(Me.reproduccionesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.statseDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DatosBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.eproducciones2BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'reproduccionesBindingSource
        '
        Me.reproduccionesBindingSource.DataMember = "reproducciones"
        Me.reproduccionesBindingSource.DataSource = Me.statseDataSet
        '
        'statseDataSet
        '
        Me.statseDataSet.DataSetName = "statseDataSet"
        Me.statseDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DatosBindingSource
        '
        Me.DatosBindingSource.DataMember = "Datos"
        Me.DatosBindingSource.DataSource = Me.statseDataSet
        '
        'eproducciones2BindingSource
        '
        Me.eproducciones2BindingSource.DataMember = "eproducciones2"
        Me.eproducciones2BindingSource.DataSource = Me.statseDataSet
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "statseDataSet_reproducciones"
        ReportDataSource1.Value = Me.reproduccionesBindingSource
        ReportDataSource2.Name = "statseDataSet_Datos"
        ReportDataSource2.Value = Me.DatosBindingSource
        ReportDataSource3.Name = "statseDataSet_eproducciones2"
        ReportDataSource3.Value = Me.eproducciones2BindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource2)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource3)
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "Midelia.Report2.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(771, 529)
        Me.ReportViewer1.TabIndex = 0
        '
        'reproduccionesTableAdapter
        '
        Me.reproduccionesTableAdapter.ClearBeforeFill = True
        '
        'DatosTableAdapter
        '
        Me.DatosTableAdapter.ClearBeforeFill = True
        '
        'eproducciones2TableAdapter
        '
        Me.eproducciones2TableAdapter.ClearBeforeFill = True
        '
        'infopreviwe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(771, 529)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "infopreviwe"
        Me.Text = "Impresión"
        Me.TopMost = True
        CType(Me.reproduccionesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.statseDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DatosBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.eproducciones2BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents reproduccionesBindingSource As BindingSource
    Friend WithEvents statseDataSet As statseDataSet
    Friend WithEvents DatosBindingSource As BindingSource
    Friend WithEvents eproducciones2BindingSource As BindingSource
    Friend WithEvents reproduccionesTableAdapter As statseDataSetTableAdapters.reproduccionesTableAdapter
    Friend WithEvents DatosTableAdapter As statseDataSetTableAdapters.DatosTableAdapter
    Friend WithEvents eproducciones2TableAdapter As statseDataSetTableAdapters.eproducciones2TableAdapter
End Class
