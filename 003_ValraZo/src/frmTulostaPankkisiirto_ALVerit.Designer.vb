<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTulostaPankkisiirto_ALVerit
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
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.ReportViewer2 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.qryLaskuntiedotRaportilleBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ValraZoDataSet = New ValraZo.ValraZoDataSet()
        Me.tblTyöerittelyBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tblOsaerittelyBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tblYritysBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tblLaskunAutotTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.tblLaskunAutotTableAdapter()
        Me.tblOsaerittelyTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.tblOsaerittelyTableAdapter()
        Me.tblAutotTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.tblAutotTableAdapter()
        Me.tblTyöerittelyTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.tblTyöerittelyTableAdapter()
        Me.tblYritysTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.tblYritysTableAdapter()
        Me.tblLaskutTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.tblLaskutTableAdapter()
        Me.tblAsiakkaatTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.tblAsiakkaatTableAdapter()
        Me.tblAsiakkaatBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tblLaskutBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tblAutotBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tblLaskunbAsiakkaatBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tblLaskunAutotBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tblLaskunbAsiakkaatTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.tblLaskunbAsiakkaatTableAdapter()
        Me.qryLaskuntiedotRaportilleTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.qryLaskuntiedotRaportilleTableAdapter()
        CType(Me.qryLaskuntiedotRaportilleBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValraZoDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblTyöerittelyBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblOsaerittelyBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblYritysBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblAsiakkaatBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblLaskutBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblAutotBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblLaskunbAsiakkaatBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblLaskunAutotBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "ValraZo.LaskuPankkisiirto_ALVerit.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(800, 450)
        Me.ReportViewer1.TabIndex = 0
        '
        'ReportViewer2
        '
        Me.ReportViewer2.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "Laskuntiedot"
        ReportDataSource1.Value = Me.qryLaskuntiedotRaportilleBindingSource
        ReportDataSource2.Name = "Työt"
        ReportDataSource2.Value = Me.tblTyöerittelyBindingSource
        ReportDataSource3.Name = "Osat"
        ReportDataSource3.Value = Me.tblOsaerittelyBindingSource
        ReportDataSource4.Name = "Yritys"
        ReportDataSource4.Value = Me.tblYritysBindingSource
        Me.ReportViewer2.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer2.LocalReport.DataSources.Add(ReportDataSource2)
        Me.ReportViewer2.LocalReport.DataSources.Add(ReportDataSource3)
        Me.ReportViewer2.LocalReport.DataSources.Add(ReportDataSource4)
        Me.ReportViewer2.LocalReport.ReportEmbeddedResource = "ValraZo.LaskuPankkisiirto_ALVerit.rdlc"
        Me.ReportViewer2.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer2.Name = "ReportViewer2"
        Me.ReportViewer2.Size = New System.Drawing.Size(800, 450)
        Me.ReportViewer2.TabIndex = 1
        '
        'qryLaskuntiedotRaportilleBindingSource
        '
        Me.qryLaskuntiedotRaportilleBindingSource.DataMember = "qryLaskuntiedotRaportille"
        Me.qryLaskuntiedotRaportilleBindingSource.DataSource = Me.ValraZoDataSet
        '
        'ValraZoDataSet
        '
        Me.ValraZoDataSet.DataSetName = "ValraZoDataSet"
        Me.ValraZoDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'tblTyöerittelyBindingSource
        '
        Me.tblTyöerittelyBindingSource.DataMember = "tblTyöerittely"
        Me.tblTyöerittelyBindingSource.DataSource = Me.ValraZoDataSet
        '
        'tblOsaerittelyBindingSource
        '
        Me.tblOsaerittelyBindingSource.DataMember = "tblOsaerittely"
        Me.tblOsaerittelyBindingSource.DataSource = Me.ValraZoDataSet
        '
        'tblYritysBindingSource
        '
        Me.tblYritysBindingSource.DataMember = "tblYritys"
        Me.tblYritysBindingSource.DataSource = Me.ValraZoDataSet
        '
        'tblLaskunAutotTableAdapter
        '
        Me.tblLaskunAutotTableAdapter.ClearBeforeFill = True
        '
        'tblOsaerittelyTableAdapter
        '
        Me.tblOsaerittelyTableAdapter.ClearBeforeFill = True
        '
        'tblAutotTableAdapter
        '
        Me.tblAutotTableAdapter.ClearBeforeFill = True
        '
        'tblTyöerittelyTableAdapter
        '
        Me.tblTyöerittelyTableAdapter.ClearBeforeFill = True
        '
        'tblYritysTableAdapter
        '
        Me.tblYritysTableAdapter.ClearBeforeFill = True
        '
        'tblLaskutTableAdapter
        '
        Me.tblLaskutTableAdapter.ClearBeforeFill = True
        '
        'tblAsiakkaatTableAdapter
        '
        Me.tblAsiakkaatTableAdapter.ClearBeforeFill = True
        '
        'tblAsiakkaatBindingSource
        '
        Me.tblAsiakkaatBindingSource.DataMember = "tblAsiakkaat"
        Me.tblAsiakkaatBindingSource.DataSource = Me.ValraZoDataSet
        '
        'tblLaskutBindingSource
        '
        Me.tblLaskutBindingSource.DataMember = "tblLaskut"
        Me.tblLaskutBindingSource.DataSource = Me.ValraZoDataSet
        '
        'tblAutotBindingSource
        '
        Me.tblAutotBindingSource.DataMember = "tblAutot"
        Me.tblAutotBindingSource.DataSource = Me.ValraZoDataSet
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
        'tblLaskunbAsiakkaatTableAdapter
        '
        Me.tblLaskunbAsiakkaatTableAdapter.ClearBeforeFill = True
        '
        'qryLaskuntiedotRaportilleTableAdapter
        '
        Me.qryLaskuntiedotRaportilleTableAdapter.ClearBeforeFill = True
        '
        'frmTulostaPankkisiirto_ALVerit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.ReportViewer2)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Name = "frmTulostaPankkisiirto_ALVerit"
        Me.Text = "Lasku, esikatselu"
        CType(Me.qryLaskuntiedotRaportilleBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValraZoDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblTyöerittelyBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblOsaerittelyBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblYritysBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblAsiakkaatBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblLaskutBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblAutotBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblLaskunbAsiakkaatBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblLaskunAutotBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents tblLaskunAutotTableAdapter As ValraZoDataSetTableAdapters.tblLaskunAutotTableAdapter
    Friend WithEvents tblOsaerittelyTableAdapter As ValraZoDataSetTableAdapters.tblOsaerittelyTableAdapter
    Friend WithEvents tblAutotTableAdapter As ValraZoDataSetTableAdapters.tblAutotTableAdapter
    Friend WithEvents tblTyöerittelyTableAdapter As ValraZoDataSetTableAdapters.tblTyöerittelyTableAdapter
    Friend WithEvents tblYritysTableAdapter As ValraZoDataSetTableAdapters.tblYritysTableAdapter
    Friend WithEvents tblLaskutTableAdapter As ValraZoDataSetTableAdapters.tblLaskutTableAdapter
    Friend WithEvents tblAsiakkaatTableAdapter As ValraZoDataSetTableAdapters.tblAsiakkaatTableAdapter
    Friend WithEvents ReportViewer2 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents tblAsiakkaatBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ValraZoDataSet As ValraZo.ValraZoDataSet
    Friend WithEvents tblLaskutBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents tblYritysBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents tblTyöerittelyBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents tblAutotBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents tblOsaerittelyBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents tblLaskunbAsiakkaatBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents tblLaskunAutotBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents tblLaskunbAsiakkaatTableAdapter As ValraZoDataSetTableAdapters.tblLaskunbAsiakkaatTableAdapter
    Friend WithEvents qryLaskuntiedotRaportilleBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents qryLaskuntiedotRaportilleTableAdapter As ValraZoDataSetTableAdapters.qryLaskuntiedotRaportilleTableAdapter
End Class
