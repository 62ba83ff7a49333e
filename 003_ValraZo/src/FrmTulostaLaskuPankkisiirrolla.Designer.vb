<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTulostaLaskuPankkisiirrolla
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTulostaLaskuPankkisiirrolla))
        Me.qryLaskuntiedotRaportilleBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ValraZoDataSet = New ValraZo.ValraZoDataSet()
        Me.tblTyöerittelyBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tblOsaerittelyBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tblYritysBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.qryLaskuntiedotRaportilleTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.qryLaskuntiedotRaportilleTableAdapter()
        Me.tblTyöerittelyTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.tblTyöerittelyTableAdapter()
        Me.tblOsaerittelyTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.tblOsaerittelyTableAdapter()
        Me.tblYritysTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.tblYritysTableAdapter()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        CType(Me.qryLaskuntiedotRaportilleBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValraZoDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblTyöerittelyBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblOsaerittelyBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblYritysBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        'qryLaskuntiedotRaportilleTableAdapter
        '
        Me.qryLaskuntiedotRaportilleTableAdapter.ClearBeforeFill = True
        '
        'tblTyöerittelyTableAdapter
        '
        Me.tblTyöerittelyTableAdapter.ClearBeforeFill = True
        '
        'tblOsaerittelyTableAdapter
        '
        Me.tblOsaerittelyTableAdapter.ClearBeforeFill = True
        '
        'tblYritysTableAdapter
        '
        Me.tblYritysTableAdapter.ClearBeforeFill = True
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "Laskuntiedot"
        ReportDataSource1.Value = Me.qryLaskuntiedotRaportilleBindingSource
        ReportDataSource2.Name = "Työt"
        ReportDataSource2.Value = Me.tblTyöerittelyBindingSource
        ReportDataSource3.Name = "Osat"
        ReportDataSource3.Value = Me.tblOsaerittelyBindingSource
        ReportDataSource4.Name = "Yritys"
        ReportDataSource4.Value = Me.tblYritysBindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource2)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource3)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource4)
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "ValraZo.LaskuPankkisiirto.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(753, 443)
        Me.ReportViewer1.TabIndex = 0
        '
        'frmTulostaLaskuPankkisiirrolla
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(753, 443)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTulostaLaskuPankkisiirrolla"
        Me.Text = "Lasku, esikatselu"
        CType(Me.qryLaskuntiedotRaportilleBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValraZoDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblTyöerittelyBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblOsaerittelyBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblYritysBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents qryLaskuntiedotRaportilleBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ValraZoDataSet As ValraZo.ValraZoDataSet
    Friend WithEvents tblTyöerittelyBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents tblOsaerittelyBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents tblYritysBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents qryLaskuntiedotRaportilleTableAdapter As ValraZo.ValraZoDataSetTableAdapters.qryLaskuntiedotRaportilleTableAdapter
    Friend WithEvents tblTyöerittelyTableAdapter As ValraZo.ValraZoDataSetTableAdapters.tblTyöerittelyTableAdapter
    Friend WithEvents tblOsaerittelyTableAdapter As ValraZo.ValraZoDataSetTableAdapters.tblOsaerittelyTableAdapter
    Friend WithEvents tblYritysTableAdapter As ValraZo.ValraZoDataSetTableAdapters.tblYritysTableAdapter
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
End Class
