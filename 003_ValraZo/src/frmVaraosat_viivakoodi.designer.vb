<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVaraosat_viivakoodi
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
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVaraosat_viivakoodi))
        Me.ValraZoDataSet = New ValraZo.ValraZoDataSet()
        Me.cboEncoding = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboImageFormat = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.optLeft = New System.Windows.Forms.RadioButton()
        Me.optCenter = New System.Windows.Forms.RadioButton()
        Me.optRight = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtWidth = New System.Windows.Forms.TextBox()
        Me.txtHeight = New System.Windows.Forms.TextBox()
        Me.btnLuoKoodit = New System.Windows.Forms.Button()
        Me.tblVaraosaVarastoTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.tblVaraosaVarastoTableAdapter()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        CType(Me.ValraZoDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ValraZoDataSet
        '
        Me.ValraZoDataSet.DataSetName = "ValraZoDataSet"
        Me.ValraZoDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'cboEncoding
        '
        Me.cboEncoding.FormattingEnabled = True
        Me.cboEncoding.Items.AddRange(New Object() {"UPC-A", "UPC-E", "UPC 2 Digit Ext", "UPC 5 Digit Ext", "EAN-13", "JAN-13", "EAN-8", "ITF-14", "Interleaved 2 of 5", "Standard 2 of 5", "Codebar", "Postnet", "Bookland-ISBN", "Code 11", "Code 39", "Code 39 Extended", "Code 93", "Code 128", "Code 128-A", "Code 128-B", "Code 128-C", "LOGMARS", "MSI", "Telepen", "FIM (Facing Identification Mark)", "Pharmacode"})
        Me.cboEncoding.Location = New System.Drawing.Point(19, 39)
        Me.cboEncoding.Name = "cboEncoding"
        Me.cboEncoding.Size = New System.Drawing.Size(170, 21)
        Me.cboEncoding.TabIndex = 0
        Me.cboEncoding.Text = "Code 39 Extended"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Koodaustapa"
        '
        'cboImageFormat
        '
        Me.cboImageFormat.FormattingEnabled = True
        Me.cboImageFormat.Items.AddRange(New Object() {"png", "jpg", "gif", "tiff", "bmp"})
        Me.cboImageFormat.Location = New System.Drawing.Point(226, 39)
        Me.cboImageFormat.Name = "cboImageFormat"
        Me.cboImageFormat.Size = New System.Drawing.Size(106, 21)
        Me.cboImageFormat.TabIndex = 2
        Me.cboImageFormat.Text = "png"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(223, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Tiedostomuoto"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Sijainti"
        '
        'optLeft
        '
        Me.optLeft.AutoSize = True
        Me.optLeft.Location = New System.Drawing.Point(68, 76)
        Me.optLeft.Name = "optLeft"
        Me.optLeft.Size = New System.Drawing.Size(82, 17)
        Me.optLeft.TabIndex = 5
        Me.optLeft.Text = "Vasenreuna"
        Me.optLeft.UseVisualStyleBackColor = True
        '
        'optCenter
        '
        Me.optCenter.AutoSize = True
        Me.optCenter.Checked = True
        Me.optCenter.Location = New System.Drawing.Point(166, 76)
        Me.optCenter.Name = "optCenter"
        Me.optCenter.Size = New System.Drawing.Size(65, 17)
        Me.optCenter.TabIndex = 6
        Me.optCenter.TabStop = True
        Me.optCenter.Text = "Keskellä"
        Me.optCenter.UseVisualStyleBackColor = True
        '
        'optRight
        '
        Me.optRight.AutoSize = True
        Me.optRight.Location = New System.Drawing.Point(237, 76)
        Me.optRight.Name = "optRight"
        Me.optRight.Size = New System.Drawing.Size(80, 17)
        Me.optRight.TabIndex = 7
        Me.optRight.Text = "Oikeareuna"
        Me.optRight.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(362, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Leveys"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(509, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Korkeus"
        '
        'txtWidth
        '
        Me.txtWidth.Location = New System.Drawing.Point(365, 40)
        Me.txtWidth.Name = "txtWidth"
        Me.txtWidth.Size = New System.Drawing.Size(100, 20)
        Me.txtWidth.TabIndex = 10
        Me.txtWidth.Text = "400"
        '
        'txtHeight
        '
        Me.txtHeight.Location = New System.Drawing.Point(512, 40)
        Me.txtHeight.Name = "txtHeight"
        Me.txtHeight.Size = New System.Drawing.Size(100, 20)
        Me.txtHeight.TabIndex = 11
        Me.txtHeight.Text = "100"
        '
        'btnLuoKoodit
        '
        Me.btnLuoKoodit.Location = New System.Drawing.Point(365, 76)
        Me.btnLuoKoodit.Name = "btnLuoKoodit"
        Me.btnLuoKoodit.Size = New System.Drawing.Size(121, 29)
        Me.btnLuoKoodit.TabIndex = 12
        Me.btnLuoKoodit.Text = "Luo viivakoodit"
        Me.btnLuoKoodit.UseVisualStyleBackColor = True
        '
        'tblVaraosaVarastoTableAdapter
        '
        Me.tblVaraosaVarastoTableAdapter.ClearBeforeFill = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(646, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(241, 13)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Jos käytät pitkiä varaosakoodeja (yli 20 merkkiä), "
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(646, 34)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(207, 13)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "viivakoodit tulostuu parhaiten muuttamalla "
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(646, 47)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(180, 13)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "leveydeksi 1200 ja korkaudeksi 100."
        '
        'ReportViewer1
        '
        ReportDataSource1.Name = "ValraZoDataSet_tblVaraosaVarasto"
        ReportDataSource1.Value = Me.ValraZoDataSet.tblVaraosaVarasto
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "ValraZo.VaraosaViivaKoodit.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(19, 111)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(913, 511)
        Me.ReportViewer1.TabIndex = 17
        '
        'frmVaraosat_viivakoodi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(933, 625)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btnLuoKoodit)
        Me.Controls.Add(Me.txtHeight)
        Me.Controls.Add(Me.txtWidth)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.optRight)
        Me.Controls.Add(Me.optCenter)
        Me.Controls.Add(Me.optLeft)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboImageFormat)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboEncoding)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmVaraosat_viivakoodi"
        Me.Text = "Varaosavarasto ja viivakoodit"
        CType(Me.ValraZoDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cboEncoding As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents cboImageFormat As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents optLeft As RadioButton
    Friend WithEvents optCenter As RadioButton
    Friend WithEvents optRight As RadioButton
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents txtWidth As TextBox
    Friend WithEvents txtHeight As TextBox
    Friend WithEvents btnLuoKoodit As Button
    Friend WithEvents ValraZoDataSet As ValraZoDataSet
    Friend WithEvents tblVaraosaVarastoTableAdapter As ValraZoDataSetTableAdapters.tblVaraosaVarastoTableAdapter
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
End Class
