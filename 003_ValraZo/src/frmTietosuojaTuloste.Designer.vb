<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTietosuojaTuloste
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
        Dim ReportDataSource2 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource3 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTietosuojaTuloste))
        Me.tblYritysBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ValraZoDataSet = New ValraZo.ValraZoDataSet()
        Me.qryTietosuojaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.qryTietosuojaTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.qryTietosuojaTableAdapter()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtAsNro = New System.Windows.Forms.TextBox()
        Me.btnNaytaTiedot = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ReportViewer2 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.tblYritysTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.tblYritysTableAdapter()
        CType(Me.tblYritysBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValraZoDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.qryTietosuojaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'qryTietosuojaBindingSource
        '
        Me.qryTietosuojaBindingSource.DataMember = "qryTietosuoja"
        Me.qryTietosuojaBindingSource.DataSource = Me.ValraZoDataSet
        '
        'qryTietosuojaTableAdapter
        '
        Me.qryTietosuojaTableAdapter.ClearBeforeFill = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Asiakkaan rivinumero"
        '
        'txtAsNro
        '
        Me.txtAsNro.Location = New System.Drawing.Point(127, 10)
        Me.txtAsNro.Name = "txtAsNro"
        Me.txtAsNro.Size = New System.Drawing.Size(100, 20)
        Me.txtAsNro.TabIndex = 2
        '
        'btnNaytaTiedot
        '
        Me.btnNaytaTiedot.Location = New System.Drawing.Point(234, 7)
        Me.btnNaytaTiedot.Name = "btnNaytaTiedot"
        Me.btnNaytaTiedot.Size = New System.Drawing.Size(75, 23)
        Me.btnNaytaTiedot.TabIndex = 3
        Me.btnNaytaTiedot.Text = "Hae tiedot"
        Me.btnNaytaTiedot.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(366, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(439, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Saat haettua asiakkaan tiedot myös Asiakasrekisterin kautta, tuplaklikkaamalla as" &
    "iakasriviä."
        '
        'ReportViewer2
        '
        ReportDataSource2.Name = "DataSet1"
        ReportDataSource2.Value = Me.tblYritysBindingSource
        ReportDataSource3.Name = "DataSet2"
        ReportDataSource3.Value = Me.qryTietosuojaBindingSource
        Me.ReportViewer2.LocalReport.DataSources.Add(ReportDataSource2)
        Me.ReportViewer2.LocalReport.DataSources.Add(ReportDataSource3)
        Me.ReportViewer2.LocalReport.ReportEmbeddedResource = "ValraZo.Tietosuojaseloste.rdlc"
        Me.ReportViewer2.Location = New System.Drawing.Point(12, 36)
        Me.ReportViewer2.Name = "ReportViewer2"
        Me.ReportViewer2.Size = New System.Drawing.Size(1009, 395)
        Me.ReportViewer2.TabIndex = 5
        '
        'tblYritysTableAdapter
        '
        Me.tblYritysTableAdapter.ClearBeforeFill = True
        '
        'frmTietosuojaTuloste
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1033, 443)
        Me.Controls.Add(Me.ReportViewer2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnNaytaTiedot)
        Me.Controls.Add(Me.txtAsNro)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTietosuojaTuloste"
        Me.Text = "Tietosuoja tuloste"
        CType(Me.tblYritysBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValraZoDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.qryTietosuojaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents qryTietosuojaBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ValraZoDataSet As ValraZo.ValraZoDataSet
    Friend WithEvents qryTietosuojaTableAdapter As ValraZo.ValraZoDataSetTableAdapters.qryTietosuojaTableAdapter
    Friend WithEvents Label1 As Label
    Friend WithEvents txtAsNro As TextBox
    Friend WithEvents btnNaytaTiedot As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents ReportViewer2 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents tblYritysBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents tblYritysTableAdapter As ValraZo.ValraZoDataSetTableAdapters.tblYritysTableAdapter
End Class
