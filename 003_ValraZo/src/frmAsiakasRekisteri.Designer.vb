<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAsiakasRekisteri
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAsiakasRekisteri))
        Me.TblAsiakkaatBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ValraZoDataSet = New ValraZo.ValraZoDataSet()
        Me.TblAsiakkaatTableBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.TblAsiakkaatTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.tblAsiakkaatTableAdapter()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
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
        CType(Me.TblAsiakkaatBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValraZoDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblAsiakkaatTableBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TblAsiakkaatTableBindingNavigator.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        'TblAsiakkaatTableBindingNavigator
        '
        Me.TblAsiakkaatTableBindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.TblAsiakkaatTableBindingNavigator.BindingSource = Me.TblAsiakkaatBindingSource
        Me.TblAsiakkaatTableBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.TblAsiakkaatTableBindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.TblAsiakkaatTableBindingNavigator.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.TblAsiakkaatTableBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.SaveToolStripButton, Me.PrintToolStripButton})
        Me.TblAsiakkaatTableBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.TblAsiakkaatTableBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.TblAsiakkaatTableBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.TblAsiakkaatTableBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.TblAsiakkaatTableBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.TblAsiakkaatTableBindingNavigator.Name = "TblAsiakkaatTableBindingNavigator"
        Me.TblAsiakkaatTableBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.TblAsiakkaatTableBindingNavigator.Size = New System.Drawing.Size(818, 27)
        Me.TblAsiakkaatTableBindingNavigator.TabIndex = 19
        Me.TblAsiakkaatTableBindingNavigator.Text = "BindingNavigator1"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(24, 24)
        Me.BindingNavigatorAddNewItem.Text = "Add new"
        Me.BindingNavigatorAddNewItem.ToolTipText = "Lisää uusi"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(35, 24)
        Me.BindingNavigatorCountItem.Text = "of {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Asiakkaiden yhteismäärä"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(24, 24)
        Me.BindingNavigatorDeleteItem.Text = "Delete"
        Me.BindingNavigatorDeleteItem.ToolTipText = "Poista"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(24, 24)
        Me.BindingNavigatorMoveFirstItem.Text = "Move first"
        Me.BindingNavigatorMoveFirstItem.ToolTipText = "Ensimmäinen"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(24, 24)
        Me.BindingNavigatorMovePreviousItem.Text = "Move previous"
        Me.BindingNavigatorMovePreviousItem.ToolTipText = "Edellinen"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 27)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 23)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Nykyinen sijainti"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(24, 24)
        Me.BindingNavigatorMoveNextItem.Text = "Move next"
        Me.BindingNavigatorMoveNextItem.ToolTipText = "Seuraava"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(24, 24)
        Me.BindingNavigatorMoveLastItem.Text = "Move last"
        Me.BindingNavigatorMoveLastItem.ToolTipText = "Viimeinen"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(24, 24)
        Me.SaveToolStripButton.Text = "&Save"
        Me.SaveToolStripButton.ToolTipText = "Tallenna"
        '
        'PrintToolStripButton
        '
        Me.PrintToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintToolStripButton.Image = CType(resources.GetObject("PrintToolStripButton.Image"), System.Drawing.Image)
        Me.PrintToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintToolStripButton.Name = "PrintToolStripButton"
        Me.PrintToolStripButton.Size = New System.Drawing.Size(24, 24)
        Me.PrintToolStripButton.Text = "&Print"
        '
        'TblAsiakkaatTableAdapter
        '
        Me.TblAsiakkaatTableAdapter.ClearBeforeFill = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RiviDataGridViewTextBoxColumn, Me.AsiakkaanNimiDataGridViewTextBoxColumn, Me.LaskutusosoiteDataGridViewTextBoxColumn, Me.PostinumeroDataGridViewTextBoxColumn, Me.PostitoimipaikkaDataGridViewTextBoxColumn, Me.PuhelinDataGridViewTextBoxColumn, Me.GSMDataGridViewTextBoxColumn, Me.SähköpostiDataGridViewTextBoxColumn, Me.YtunnusDataGridViewTextBoxColumn, Me.FinvoiceID})
        Me.DataGridView1.DataSource = Me.TblAsiakkaatBindingSource
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 27)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(818, 419)
        Me.DataGridView1.TabIndex = 20
        '
        'RiviDataGridViewTextBoxColumn
        '
        Me.RiviDataGridViewTextBoxColumn.DataPropertyName = "Rivi"
        Me.RiviDataGridViewTextBoxColumn.HeaderText = "Rivi"
        Me.RiviDataGridViewTextBoxColumn.Name = "RiviDataGridViewTextBoxColumn"
        Me.RiviDataGridViewTextBoxColumn.ReadOnly = True
        '
        'AsiakkaanNimiDataGridViewTextBoxColumn
        '
        Me.AsiakkaanNimiDataGridViewTextBoxColumn.DataPropertyName = "AsiakkaanNimi"
        Me.AsiakkaanNimiDataGridViewTextBoxColumn.HeaderText = "AsiakkaanNimi"
        Me.AsiakkaanNimiDataGridViewTextBoxColumn.Name = "AsiakkaanNimiDataGridViewTextBoxColumn"
        '
        'LaskutusosoiteDataGridViewTextBoxColumn
        '
        Me.LaskutusosoiteDataGridViewTextBoxColumn.DataPropertyName = "Laskutusosoite"
        Me.LaskutusosoiteDataGridViewTextBoxColumn.HeaderText = "Laskutusosoite"
        Me.LaskutusosoiteDataGridViewTextBoxColumn.Name = "LaskutusosoiteDataGridViewTextBoxColumn"
        '
        'PostinumeroDataGridViewTextBoxColumn
        '
        Me.PostinumeroDataGridViewTextBoxColumn.DataPropertyName = "Postinumero"
        Me.PostinumeroDataGridViewTextBoxColumn.HeaderText = "Postinumero"
        Me.PostinumeroDataGridViewTextBoxColumn.Name = "PostinumeroDataGridViewTextBoxColumn"
        '
        'PostitoimipaikkaDataGridViewTextBoxColumn
        '
        Me.PostitoimipaikkaDataGridViewTextBoxColumn.DataPropertyName = "Postitoimipaikka"
        Me.PostitoimipaikkaDataGridViewTextBoxColumn.HeaderText = "Postitoimipaikka"
        Me.PostitoimipaikkaDataGridViewTextBoxColumn.Name = "PostitoimipaikkaDataGridViewTextBoxColumn"
        '
        'PuhelinDataGridViewTextBoxColumn
        '
        Me.PuhelinDataGridViewTextBoxColumn.DataPropertyName = "Puhelin"
        Me.PuhelinDataGridViewTextBoxColumn.HeaderText = "Puhelin"
        Me.PuhelinDataGridViewTextBoxColumn.Name = "PuhelinDataGridViewTextBoxColumn"
        '
        'GSMDataGridViewTextBoxColumn
        '
        Me.GSMDataGridViewTextBoxColumn.DataPropertyName = "GSM"
        Me.GSMDataGridViewTextBoxColumn.HeaderText = "GSM"
        Me.GSMDataGridViewTextBoxColumn.Name = "GSMDataGridViewTextBoxColumn"
        '
        'SähköpostiDataGridViewTextBoxColumn
        '
        Me.SähköpostiDataGridViewTextBoxColumn.DataPropertyName = "Sähköposti"
        Me.SähköpostiDataGridViewTextBoxColumn.HeaderText = "Sähköposti"
        Me.SähköpostiDataGridViewTextBoxColumn.Name = "SähköpostiDataGridViewTextBoxColumn"
        '
        'YtunnusDataGridViewTextBoxColumn
        '
        Me.YtunnusDataGridViewTextBoxColumn.DataPropertyName = "Ytunnus"
        Me.YtunnusDataGridViewTextBoxColumn.HeaderText = "Ytunnus"
        Me.YtunnusDataGridViewTextBoxColumn.Name = "YtunnusDataGridViewTextBoxColumn"
        '
        'FinvoiceID
        '
        Me.FinvoiceID.DataPropertyName = "FinvoiceID"
        Me.FinvoiceID.HeaderText = "FinvoiceID"
        Me.FinvoiceID.Name = "FinvoiceID"
        '
        'frmAsiakasRekisteri
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(818, 446)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.TblAsiakkaatTableBindingNavigator)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAsiakasRekisteri"
        Me.Text = "Asiakasrekisterin ylläpito"
        CType(Me.TblAsiakkaatBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValraZoDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblAsiakkaatTableBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TblAsiakkaatTableBindingNavigator.ResumeLayout(False)
        Me.TblAsiakkaatTableBindingNavigator.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ValraZoDataSet As ValraZoDataSet
    Friend WithEvents TblAsiakkaatBindingSource As BindingSource
    Friend WithEvents TblAsiakkaatTableAdapter As ValraZoDataSetTableAdapters.tblAsiakkaatTableAdapter
    Friend WithEvents TblAsiakkaatTableBindingNavigator As BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As ToolStripSeparator
    Friend WithEvents SaveToolStripButton As ToolStripButton
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents PrintToolStripButton As ToolStripButton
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
