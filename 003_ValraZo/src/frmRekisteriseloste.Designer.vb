<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRekisteriseloste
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRekisteriseloste))
        Me.tblYritysBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ValraZoDataSet = New ValraZo.ValraZoDataSet()
        Me.tblYritysTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.tblYritysTableAdapter()
        Me.ReportViewer2 = New Microsoft.Reporting.WinForms.ReportViewer()
        CType(Me.tblYritysBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValraZoDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tblYritysBindingSource
        '
        Me.tblYritysBindingSource.DataMember = "tblYritys"
        Me.tblYritysBindingSource.DataSource = Me.ValraZoDataSet
        '
        'ValraZoDataSet
        '
        Me.ValraZoDataSet.DataSetName = "ValraZoDataSet"
        Me.ValraZoDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'tblYritysTableAdapter
        '
        Me.tblYritysTableAdapter.ClearBeforeFill = True
        '
        'ReportViewer2
        '
        Me.ReportViewer2.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "DataSet1"
        ReportDataSource1.Value = Me.tblYritysBindingSource
        Me.ReportViewer2.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer2.LocalReport.ReportEmbeddedResource = "ValraZo.Rekisteriseloste.rdlc"
        Me.ReportViewer2.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer2.Name = "ReportViewer2"
        Me.ReportViewer2.Size = New System.Drawing.Size(613, 483)
        Me.ReportViewer2.TabIndex = 1
        '
        'frmRekisteriseloste
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(613, 483)
        Me.Controls.Add(Me.ReportViewer2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmRekisteriseloste"
        Me.Text = "Rekisteriseloste"
        CType(Me.tblYritysBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValraZoDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents tblYritysBindingSource As BindingSource
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents ValraZoDataSet As ValraZoDataSet
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents tblYritysTableAdapter As ValraZoDataSetTableAdapters.tblYritysTableAdapter
#Enable Warning IDE1006 ' Naming Styles
#Disable Warning IDE1006 ' Naming Styles
    Friend WithEvents ReportViewer2 As Microsoft.Reporting.WinForms.ReportViewer
#Enable Warning IDE1006 ' Naming Styles
End Class
