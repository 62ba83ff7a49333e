<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TulostusMyyntiraportti
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TulostusMyyntiraportti))
        Me.qryMyyntiraporttiBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ValraZoDataSet = New ValraZo.ValraZoDataSet()
        Me.qryMyyntiraporttiTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.qryMyyntiraporttiTableAdapter()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        CType(Me.qryMyyntiraporttiBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValraZoDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'qryMyyntiraporttiBindingSource
        Me.qryMyyntiraporttiBindingSource.DataMember = "qryMyyntiraportti"
        Me.qryMyyntiraporttiBindingSource.DataSource = Me.ValraZoDataSet
        'ValraZoDataSet
        Me.ValraZoDataSet.DataSetName = "ValraZoDataSet"
        Me.ValraZoDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        'qryMyyntiraporttiTableAdapter
        Me.qryMyyntiraporttiTableAdapter.ClearBeforeFill = True
        'ReportViewer1
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "ValraZoDataSet_qryMyyntiraportti"
        ReportDataSource1.Value = Me.qryMyyntiraporttiBindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "ValraZo.Myyntiraportti.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(913, 653)
        Me.ReportViewer1.TabIndex = 0
        'TulostusMyyntiraportti
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(913, 653)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "TulostusMyyntiraportti"
        Me.Text = "Esikatselu"
        CType(Me.qryMyyntiraporttiBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValraZoDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents qryMyyntiraporttiBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ValraZoDataSet As ValraZo.ValraZoDataSet
    Friend WithEvents qryMyyntiraporttiTableAdapter As ValraZo.ValraZoDataSetTableAdapters.qryMyyntiraporttiTableAdapter
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
End Class
