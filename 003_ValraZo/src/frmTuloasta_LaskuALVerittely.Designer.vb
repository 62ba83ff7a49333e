<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTuloasta_LaskuALVerittely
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
        Dim ReportDataSource2 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource3 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource4 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource5 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource6 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource7 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource8 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Me.tblAsiakkaatBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ValraZoDataSet = New ValraZo.ValraZoDataSet()
        Me.tblLaskutBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tblYritysBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tblTyöerittelyBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tblAutotBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tblOsaerittelyBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tblLaskunbAsiakkaatBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tblLaskunAutotBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.tblAsiakkaatTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.tblAsiakkaatTableAdapter()
        Me.tblLaskutTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.tblLaskutTableAdapter()
        Me.tblYritysTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.tblYritysTableAdapter()
        Me.tblTyöerittelyTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.tblTyöerittelyTableAdapter()
        Me.tblAutotTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.tblAutotTableAdapter()
        Me.tblOsaerittelyTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.tblOsaerittelyTableAdapter()
        Me.tblLaskunbAsiakkaatTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.tblLaskunbAsiakkaatTableAdapter()
        Me.tblLaskunAutotTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.tblLaskunAutotTableAdapter()
        CType(Me.tblAsiakkaatBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValraZoDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblLaskutBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblYritysBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblTyöerittelyBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblAutotBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblOsaerittelyBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblLaskunbAsiakkaatBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblLaskunAutotBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tblAsiakkaatBindingSource
        '
        Me.tblAsiakkaatBindingSource.DataMember = "tblAsiakkaat"
        Me.tblAsiakkaatBindingSource.DataSource = Me.ValraZoDataSet
        '
        'ValraZoDataSet
        '
        Me.ValraZoDataSet.DataSetName = "ValraZoDataSet"
        Me.ValraZoDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'tblLaskutBindingSource
        '
        Me.tblLaskutBindingSource.DataMember = "tblLaskut"
        Me.tblLaskutBindingSource.DataSource = Me.ValraZoDataSet
        '
        'tblYritysBindingSource
        '
        Me.tblYritysBindingSource.DataMember = "tblYritys"
        Me.tblYritysBindingSource.DataSource = Me.ValraZoDataSet
        '
        'tblTyöerittelyBindingSource
        '
        Me.tblTyöerittelyBindingSource.DataMember = "tblTyöerittely"
        Me.tblTyöerittelyBindingSource.DataSource = Me.ValraZoDataSet
        '
        'tblAutotBindingSource
        '
        Me.tblAutotBindingSource.DataMember = "tblAutot"
        Me.tblAutotBindingSource.DataSource = Me.ValraZoDataSet
        '
        'tblOsaerittelyBindingSource
        '
        Me.tblOsaerittelyBindingSource.DataMember = "tblOsaerittely"
        Me.tblOsaerittelyBindingSource.DataSource = Me.ValraZoDataSet
        '
        'tblLaskunbAsiakkaatBindingSource
        '
        Me.tblLaskunbAsiakkaatBindingSource.DataMember = "tblLaskunbAsiakkaat"
        Me.tblLaskunbAsiakkaatBindingSource.DataSource = Me.ValraZoDataSet
        '
        'tblLaskunAutotBindingSource
        '
        Me.tblLaskunAutotBindingSource.DataMember = "tblLaskunAutot"
        Me.tblLaskunAutotBindingSource.DataSource = Me.ValraZoDataSet
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "ValraZoDataSet_tblAsiakkaat"
        ReportDataSource1.Value = Me.tblAsiakkaatBindingSource
        ReportDataSource2.Name = "ValraZoDataSet_tblLaskut"
        ReportDataSource2.Value = Me.tblLaskutBindingSource
        ReportDataSource3.Name = "ValraZoDataSet_tblYritys"
        ReportDataSource3.Value = Me.tblYritysBindingSource
        ReportDataSource4.Name = "ValraZoDataSet_tblTyöerittely"
        ReportDataSource4.Value = Me.tblTyöerittelyBindingSource
        ReportDataSource5.Name = "ValraZoDataSet_tblAutot"
        ReportDataSource5.Value = Me.tblAutotBindingSource
        ReportDataSource6.Name = "ValraZoDataSet_tblOsaerittely"
        ReportDataSource6.Value = Me.tblOsaerittelyBindingSource
        ReportDataSource7.Name = "ValraZoDataSet_tblLaskunbAsiakkaat"
        ReportDataSource7.Value = Me.tblLaskunbAsiakkaatBindingSource
        ReportDataSource8.Name = "ValraZoDataSet_tblLaskunAutot"
        ReportDataSource8.Value = Me.tblLaskunAutotBindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource2)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource3)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource4)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource5)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource6)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource7)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource8)
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "ValraZo.Lasku_ALV_erittely.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(800, 450)
        Me.ReportViewer1.TabIndex = 0
        '
        'tblAsiakkaatTableAdapter
        '
        Me.tblAsiakkaatTableAdapter.ClearBeforeFill = True
        '
        'tblLaskutTableAdapter
        '
        Me.tblLaskutTableAdapter.ClearBeforeFill = True
        '
        'tblYritysTableAdapter
        '
        Me.tblYritysTableAdapter.ClearBeforeFill = True
        '
        'tblTyöerittelyTableAdapter
        '
        Me.tblTyöerittelyTableAdapter.ClearBeforeFill = True
        '
        'tblAutotTableAdapter
        '
        Me.tblAutotTableAdapter.ClearBeforeFill = True
        '
        'tblOsaerittelyTableAdapter
        '
        Me.tblOsaerittelyTableAdapter.ClearBeforeFill = True
        '
        'tblLaskunbAsiakkaatTableAdapter
        '
        Me.tblLaskunbAsiakkaatTableAdapter.ClearBeforeFill = True
        '
        'tblLaskunAutotTableAdapter
        '
        Me.tblLaskunAutotTableAdapter.ClearBeforeFill = True
        '
        'frmTuloasta_LaskuALVerittely
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Name = "frmTuloasta_LaskuALVerittely"
        Me.Text = "Lasku, esikatselu"
        CType(Me.tblAsiakkaatBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValraZoDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblLaskutBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblYritysBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblTyöerittelyBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblAutotBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblOsaerittelyBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblLaskunbAsiakkaatBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblLaskunAutotBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents tblAsiakkaatBindingSource As BindingSource
    Friend WithEvents ValraZoDataSet As ValraZo.ValraZoDataSet
    Friend WithEvents tblLaskutBindingSource As BindingSource
    Friend WithEvents tblYritysBindingSource As BindingSource
    Friend WithEvents tblTyöerittelyBindingSource As BindingSource
    Friend WithEvents tblAutotBindingSource As BindingSource
    Friend WithEvents tblOsaerittelyBindingSource As BindingSource
    Friend WithEvents tblLaskunbAsiakkaatBindingSource As BindingSource
    Friend WithEvents tblLaskunAutotBindingSource As BindingSource
    Friend WithEvents tblAsiakkaatTableAdapter As ValraZoDataSetTableAdapters.tblAsiakkaatTableAdapter
    Friend WithEvents tblLaskutTableAdapter As ValraZoDataSetTableAdapters.tblLaskutTableAdapter
    Friend WithEvents tblYritysTableAdapter As ValraZoDataSetTableAdapters.tblYritysTableAdapter
    Friend WithEvents tblTyöerittelyTableAdapter As ValraZoDataSetTableAdapters.tblTyöerittelyTableAdapter
    Friend WithEvents tblAutotTableAdapter As ValraZoDataSetTableAdapters.tblAutotTableAdapter
    Friend WithEvents tblOsaerittelyTableAdapter As ValraZoDataSetTableAdapters.tblOsaerittelyTableAdapter
    Friend WithEvents tblLaskunbAsiakkaatTableAdapter As ValraZoDataSetTableAdapters.tblLaskunbAsiakkaatTableAdapter
    Friend WithEvents tblLaskunAutotTableAdapter As ValraZoDataSetTableAdapters.tblLaskunAutotTableAdapter
End Class
