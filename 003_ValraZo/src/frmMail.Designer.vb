<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmMail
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
        Dim ReportDataSource4 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource5 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource6 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource7 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource8 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMail))
        Me.tblAsiakkaatBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ValraZoDataSet = New ValraZo.ValraZoDataSet()
        Me.tblLaskutBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tblYritysBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tblTyöerittelyBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tblAutotBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tblOsaerittelyBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tblLaskunbAsiakkaatBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tblLaskunAutotBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.txtFrom = New System.Windows.Forms.TextBox()
        Me.txtLiite = New System.Windows.Forms.TextBox()
        Me.txtBody = New System.Windows.Forms.TextBox()
        Me.txtHeader = New System.Windows.Forms.TextBox()
        Me.txtTo = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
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
        Me.TableLayoutPanel1.SuspendLayout()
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
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 0, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(523, 34)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(100, 69)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(16, 6)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "Lähetä"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(16, 39)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 27)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Peruuta"
        '
        'txtFrom
        '
        Me.txtFrom.Location = New System.Drawing.Point(76, 34)
        Me.txtFrom.Name = "txtFrom"
        Me.txtFrom.Size = New System.Drawing.Size(392, 20)
        Me.txtFrom.TabIndex = 1
        '
        'txtLiite
        '
        Me.txtLiite.Location = New System.Drawing.Point(76, 352)
        Me.txtLiite.Name = "txtLiite"
        Me.txtLiite.Size = New System.Drawing.Size(547, 20)
        Me.txtLiite.TabIndex = 2
        '
        'txtBody
        '
        Me.txtBody.Location = New System.Drawing.Point(76, 112)
        Me.txtBody.Multiline = True
        Me.txtBody.Name = "txtBody"
        Me.txtBody.Size = New System.Drawing.Size(547, 219)
        Me.txtBody.TabIndex = 3
        '
        'txtHeader
        '
        Me.txtHeader.Location = New System.Drawing.Point(76, 86)
        Me.txtHeader.Name = "txtHeader"
        Me.txtHeader.Size = New System.Drawing.Size(392, 20)
        Me.txtHeader.TabIndex = 4
        '
        'txtTo
        '
        Me.txtTo.Location = New System.Drawing.Point(76, 60)
        Me.txtTo.Name = "txtTo"
        Me.txtTo.Size = New System.Drawing.Size(392, 20)
        Me.txtTo.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Lähettäjä"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(22, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Saaja"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(22, 89)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Otsikko"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(22, 115)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Viesti"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(22, 355)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Liite"
        '
        'ReportViewer1
        '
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
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "ValraZo.Lasku_uusi.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(97, 12)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(396, 246)
        Me.ReportViewer1.TabIndex = 11
        Me.ReportViewer1.Visible = False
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
        'frmMail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(635, 402)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtTo)
        Me.Controls.Add(Me.txtHeader)
        Me.Controls.Add(Me.txtBody)
        Me.Controls.Add(Me.txtLiite)
        Me.Controls.Add(Me.txtFrom)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMail"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Lähetä sähköposti"
        CType(Me.tblAsiakkaatBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValraZoDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblLaskutBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblYritysBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblTyöerittelyBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblAutotBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblOsaerittelyBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblLaskunbAsiakkaatBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblLaskunAutotBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents txtFrom As System.Windows.Forms.TextBox
    Friend WithEvents txtLiite As System.Windows.Forms.TextBox
    Friend WithEvents txtBody As System.Windows.Forms.TextBox
    Friend WithEvents txtHeader As System.Windows.Forms.TextBox
    Friend WithEvents txtTo As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents tblAsiakkaatBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ValraZoDataSet As ValraZo.ValraZoDataSet
    Friend WithEvents tblLaskutBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents tblYritysBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents tblTyöerittelyBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents tblAutotBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents tblOsaerittelyBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents tblLaskunbAsiakkaatBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents tblLaskunAutotBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents tblAsiakkaatTableAdapter As ValraZo.ValraZoDataSetTableAdapters.tblAsiakkaatTableAdapter
    Friend WithEvents tblLaskutTableAdapter As ValraZo.ValraZoDataSetTableAdapters.tblLaskutTableAdapter
    Friend WithEvents tblYritysTableAdapter As ValraZo.ValraZoDataSetTableAdapters.tblYritysTableAdapter
    Friend WithEvents tblTyöerittelyTableAdapter As ValraZo.ValraZoDataSetTableAdapters.tblTyöerittelyTableAdapter
    Friend WithEvents tblAutotTableAdapter As ValraZo.ValraZoDataSetTableAdapters.tblAutotTableAdapter
    Friend WithEvents tblOsaerittelyTableAdapter As ValraZo.ValraZoDataSetTableAdapters.tblOsaerittelyTableAdapter
    Friend WithEvents tblLaskunbAsiakkaatTableAdapter As ValraZo.ValraZoDataSetTableAdapters.tblLaskunbAsiakkaatTableAdapter
    Friend WithEvents tblLaskunAutotTableAdapter As ValraZo.ValraZoDataSetTableAdapters.tblLaskunAutotTableAdapter
End Class
