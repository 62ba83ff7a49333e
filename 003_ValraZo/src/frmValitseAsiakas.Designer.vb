<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmValitseAsiakas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmValitseAsiakas))
        Me.AsiakkaatDataGridView = New System.Windows.Forms.DataGridView()
        Me.TblAsiakkaatBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ValraZoDataSet = New ValraZo.ValraZoDataSet()
        Me.btnValitse = New System.Windows.Forms.Button()
        Me.btnSulje = New System.Windows.Forms.Button()
        Me.TblAsiakkaatTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.tblAsiakkaatTableAdapter()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtHaku = New System.Windows.Forms.TextBox()
        Me.btnHae = New System.Windows.Forms.Button()
        Me.RiviDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AsiakkaanNimiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LaskutusosoiteDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PostinumeroDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PostitoimipaikkaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PuhelinDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GSMDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SähköpostiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.YtunnusDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FinvoiceID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.AsiakkaatDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblAsiakkaatBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValraZoDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AsiakkaatDataGridView
        '
        Me.AsiakkaatDataGridView.AllowUserToAddRows = False
        Me.AsiakkaatDataGridView.AutoGenerateColumns = False
        Me.AsiakkaatDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RiviDataGridViewTextBoxColumn, Me.AsiakkaanNimiDataGridViewTextBoxColumn, Me.LaskutusosoiteDataGridViewTextBoxColumn, Me.PostinumeroDataGridViewTextBoxColumn, Me.PostitoimipaikkaDataGridViewTextBoxColumn, Me.PuhelinDataGridViewTextBoxColumn, Me.GSMDataGridViewTextBoxColumn, Me.SähköpostiDataGridViewTextBoxColumn, Me.YtunnusDataGridViewTextBoxColumn, Me.FinvoiceID})
        Me.AsiakkaatDataGridView.DataSource = Me.TblAsiakkaatBindingSource
        Me.AsiakkaatDataGridView.Dock = System.Windows.Forms.DockStyle.Top
        Me.AsiakkaatDataGridView.Location = New System.Drawing.Point(0, 0)
        Me.AsiakkaatDataGridView.MultiSelect = False
        Me.AsiakkaatDataGridView.Name = "AsiakkaatDataGridView"
        Me.AsiakkaatDataGridView.ReadOnly = True
        Me.AsiakkaatDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.AsiakkaatDataGridView.Size = New System.Drawing.Size(954, 265)
        Me.AsiakkaatDataGridView.TabIndex = 1
        '
        'TblAsiakkaatBindingSource
        '
        Me.TblAsiakkaatBindingSource.DataMember = "tblAsiakkaat"
        Me.TblAsiakkaatBindingSource.DataSource = Me.ValraZoDataSet
        '
        'ValraZoDataSet
        '
        Me.ValraZoDataSet.DataSetName = "ValraZoDataSet"
        Me.ValraZoDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'btnValitse
        '
        Me.btnValitse.Location = New System.Drawing.Point(12, 288)
        Me.btnValitse.Name = "btnValitse"
        Me.btnValitse.Size = New System.Drawing.Size(75, 23)
        Me.btnValitse.TabIndex = 2
        Me.btnValitse.Text = "Valitse"
        Me.btnValitse.UseVisualStyleBackColor = True
        '
        'btnSulje
        '
        Me.btnSulje.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnSulje.Location = New System.Drawing.Point(12, 336)
        Me.btnSulje.Name = "btnSulje"
        Me.btnSulje.Size = New System.Drawing.Size(75, 23)
        Me.btnSulje.TabIndex = 3
        Me.btnSulje.Text = "Sulje"
        Me.btnSulje.UseVisualStyleBackColor = True
        '
        'TblAsiakkaatTableAdapter
        '
        Me.TblAsiakkaatTableAdapter.ClearBeforeFill = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(178, 298)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(27, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Nimi"
        '
        'txtHaku
        '
        Me.txtHaku.Location = New System.Drawing.Point(223, 295)
        Me.txtHaku.Name = "txtHaku"
        Me.txtHaku.Size = New System.Drawing.Size(221, 20)
        Me.txtHaku.TabIndex = 5
        '
        'btnHae
        '
        Me.btnHae.Location = New System.Drawing.Point(450, 293)
        Me.btnHae.Name = "btnHae"
        Me.btnHae.Size = New System.Drawing.Size(75, 23)
        Me.btnHae.TabIndex = 6
        Me.btnHae.Text = "Hae"
        Me.btnHae.UseVisualStyleBackColor = True
        '
        'RiviDataGridViewTextBoxColumn
        '
        Me.RiviDataGridViewTextBoxColumn.DataPropertyName = "Rivi"
        Me.RiviDataGridViewTextBoxColumn.HeaderText = "Rivi"
        Me.RiviDataGridViewTextBoxColumn.Name = "RiviDataGridViewTextBoxColumn"
        Me.RiviDataGridViewTextBoxColumn.ReadOnly = True
        Me.RiviDataGridViewTextBoxColumn.Visible = False
        '
        'AsiakkaanNimiDataGridViewTextBoxColumn
        '
        Me.AsiakkaanNimiDataGridViewTextBoxColumn.DataPropertyName = "AsiakkaanNimi"
        Me.AsiakkaanNimiDataGridViewTextBoxColumn.HeaderText = "AsiakkaanNimi"
        Me.AsiakkaanNimiDataGridViewTextBoxColumn.Name = "AsiakkaanNimiDataGridViewTextBoxColumn"
        Me.AsiakkaanNimiDataGridViewTextBoxColumn.ReadOnly = True
        Me.AsiakkaanNimiDataGridViewTextBoxColumn.Width = 200
        '
        'LaskutusosoiteDataGridViewTextBoxColumn
        '
        Me.LaskutusosoiteDataGridViewTextBoxColumn.DataPropertyName = "Laskutusosoite"
        Me.LaskutusosoiteDataGridViewTextBoxColumn.HeaderText = "Laskutusosoite"
        Me.LaskutusosoiteDataGridViewTextBoxColumn.Name = "LaskutusosoiteDataGridViewTextBoxColumn"
        Me.LaskutusosoiteDataGridViewTextBoxColumn.ReadOnly = True
        Me.LaskutusosoiteDataGridViewTextBoxColumn.Width = 200
        '
        'PostinumeroDataGridViewTextBoxColumn
        '
        Me.PostinumeroDataGridViewTextBoxColumn.DataPropertyName = "Postinumero"
        Me.PostinumeroDataGridViewTextBoxColumn.HeaderText = "Postinumero"
        Me.PostinumeroDataGridViewTextBoxColumn.Name = "PostinumeroDataGridViewTextBoxColumn"
        Me.PostinumeroDataGridViewTextBoxColumn.ReadOnly = True
        Me.PostinumeroDataGridViewTextBoxColumn.Width = 80
        '
        'PostitoimipaikkaDataGridViewTextBoxColumn
        '
        Me.PostitoimipaikkaDataGridViewTextBoxColumn.DataPropertyName = "Postitoimipaikka"
        Me.PostitoimipaikkaDataGridViewTextBoxColumn.HeaderText = "Postitoimipaikka"
        Me.PostitoimipaikkaDataGridViewTextBoxColumn.Name = "PostitoimipaikkaDataGridViewTextBoxColumn"
        Me.PostitoimipaikkaDataGridViewTextBoxColumn.ReadOnly = True
        '
        'PuhelinDataGridViewTextBoxColumn
        '
        Me.PuhelinDataGridViewTextBoxColumn.DataPropertyName = "Puhelin"
        Me.PuhelinDataGridViewTextBoxColumn.HeaderText = "Puhelin"
        Me.PuhelinDataGridViewTextBoxColumn.Name = "PuhelinDataGridViewTextBoxColumn"
        Me.PuhelinDataGridViewTextBoxColumn.ReadOnly = True
        '
        'GSMDataGridViewTextBoxColumn
        '
        Me.GSMDataGridViewTextBoxColumn.DataPropertyName = "GSM"
        Me.GSMDataGridViewTextBoxColumn.HeaderText = "GSM"
        Me.GSMDataGridViewTextBoxColumn.Name = "GSMDataGridViewTextBoxColumn"
        Me.GSMDataGridViewTextBoxColumn.ReadOnly = True
        '
        'SähköpostiDataGridViewTextBoxColumn
        '
        Me.SähköpostiDataGridViewTextBoxColumn.DataPropertyName = "Sähköposti"
        Me.SähköpostiDataGridViewTextBoxColumn.HeaderText = "Sähköposti"
        Me.SähköpostiDataGridViewTextBoxColumn.Name = "SähköpostiDataGridViewTextBoxColumn"
        Me.SähköpostiDataGridViewTextBoxColumn.ReadOnly = True
        Me.SähköpostiDataGridViewTextBoxColumn.Width = 200
        '
        'YtunnusDataGridViewTextBoxColumn
        '
        Me.YtunnusDataGridViewTextBoxColumn.DataPropertyName = "Ytunnus"
        Me.YtunnusDataGridViewTextBoxColumn.HeaderText = "Ytunnus"
        Me.YtunnusDataGridViewTextBoxColumn.Name = "YtunnusDataGridViewTextBoxColumn"
        Me.YtunnusDataGridViewTextBoxColumn.ReadOnly = True
        '
        'FinvoiceID
        '
        Me.FinvoiceID.DataPropertyName = "FinvoiceID"
        Me.FinvoiceID.HeaderText = "FinvoiceID"
        Me.FinvoiceID.Name = "FinvoiceID"
        Me.FinvoiceID.ReadOnly = True
        '
        'frmValitseAsiakas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(954, 371)
        Me.Controls.Add(Me.btnHae)
        Me.Controls.Add(Me.txtHaku)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnSulje)
        Me.Controls.Add(Me.btnValitse)
        Me.Controls.Add(Me.AsiakkaatDataGridView)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmValitseAsiakas"
        Me.Text = "Valitse asiakas"
        CType(Me.AsiakkaatDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblAsiakkaatBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValraZoDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AsiakkaatDataGridView As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents btnValitse As Button
    Friend WithEvents btnSulje As Button
    Friend WithEvents ValraZoDataSet As ValraZoDataSet
    Friend WithEvents TblAsiakkaatBindingSource As BindingSource
    Friend WithEvents TblAsiakkaatTableAdapter As ValraZoDataSetTableAdapters.tblAsiakkaatTableAdapter
    Friend WithEvents Label1 As Label
    Friend WithEvents txtHaku As TextBox
    Friend WithEvents btnHae As Button
    Friend WithEvents RiviDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents AsiakkaanNimiDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents LaskutusosoiteDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents PostinumeroDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents PostitoimipaikkaDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents PuhelinDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents GSMDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents SähköpostiDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents YtunnusDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents FinvoiceID As DataGridViewTextBoxColumn
End Class
