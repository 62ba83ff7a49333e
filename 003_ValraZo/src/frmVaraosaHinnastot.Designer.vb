<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVaraosaHinnastot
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVaraosaHinnastot))
        Me.btnSulje = New System.Windows.Forms.Button()
        Me.TblVaraosaHinnastoDataGridView = New System.Windows.Forms.DataGridView()
        Me.optNimike = New System.Windows.Forms.RadioButton()
        Me.optNumero = New System.Windows.Forms.RadioButton()
        Me.btnHae = New System.Windows.Forms.Button()
        Me.txtOsa = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.KoodiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VaraosanimikeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.YksikköhintaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.YksikköDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToimittajaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MääräDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NettoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RiviDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KuvaPolkuDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Viivakoodi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TblHinnastotBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ValraZoDataSet = New ValraZo.ValraZoDataSet()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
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
        Me.btnKopioi = New System.Windows.Forms.Button()
        Me.TblHinnastotTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.tblHinnastotTableAdapter()
        Me.btnPoistaKaikki = New System.Windows.Forms.Button()
        CType(Me.TblVaraosaHinnastoDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblHinnastotBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValraZoDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSulje
        '
        Me.btnSulje.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnSulje.Location = New System.Drawing.Point(13, 313)
        Me.btnSulje.Name = "btnSulje"
        Me.btnSulje.Size = New System.Drawing.Size(75, 23)
        Me.btnSulje.TabIndex = 11
        Me.btnSulje.Text = "Sulje"
        Me.btnSulje.UseVisualStyleBackColor = True
        '
        'TblVaraosaHinnastoDataGridView
        '
        Me.TblVaraosaHinnastoDataGridView.Location = New System.Drawing.Point(1, 30)
        Me.TblVaraosaHinnastoDataGridView.Name = "TblVaraosaHinnastoDataGridView"
        Me.TblVaraosaHinnastoDataGridView.Size = New System.Drawing.Size(856, 262)
        Me.TblVaraosaHinnastoDataGridView.TabIndex = 10
        '
        'optNimike
        '
        Me.optNimike.AutoSize = True
        Me.optNimike.Checked = True
        Me.optNimike.Location = New System.Drawing.Point(527, 299)
        Me.optNimike.Name = "optNimike"
        Me.optNimike.Size = New System.Drawing.Size(94, 17)
        Me.optNimike.TabIndex = 14
        Me.optNimike.TabStop = True
        Me.optNimike.Text = "Varaosanimike"
        Me.optNimike.UseVisualStyleBackColor = True
        '
        'optNumero
        '
        Me.optNumero.AutoSize = True
        Me.optNumero.Location = New System.Drawing.Point(666, 299)
        Me.optNumero.Name = "optNumero"
        Me.optNumero.Size = New System.Drawing.Size(52, 17)
        Me.optNumero.TabIndex = 15
        Me.optNumero.Text = "Koodi"
        Me.optNumero.UseVisualStyleBackColor = True
        '
        'btnHae
        '
        Me.btnHae.Location = New System.Drawing.Point(772, 321)
        Me.btnHae.Name = "btnHae"
        Me.btnHae.Size = New System.Drawing.Size(75, 23)
        Me.btnHae.TabIndex = 17
        Me.btnHae.Text = "Hae"
        Me.btnHae.UseVisualStyleBackColor = True
        '
        'txtOsa
        '
        Me.txtOsa.Location = New System.Drawing.Point(525, 321)
        Me.txtOsa.Name = "txtOsa"
        Me.txtOsa.Size = New System.Drawing.Size(230, 20)
        Me.txtOsa.TabIndex = 16
        '
        'DataGridView1
        '
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.KoodiDataGridViewTextBoxColumn, Me.VaraosanimikeDataGridViewTextBoxColumn, Me.YksikköhintaDataGridViewTextBoxColumn, Me.YksikköDataGridViewTextBoxColumn, Me.ToimittajaDataGridViewTextBoxColumn, Me.MääräDataGridViewTextBoxColumn, Me.NettoDataGridViewTextBoxColumn, Me.RiviDataGridViewTextBoxColumn, Me.KuvaPolkuDataGridViewTextBoxColumn, Me.Viivakoodi})
        Me.DataGridView1.DataSource = Me.TblHinnastotBindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(1, 30)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(856, 262)
        Me.DataGridView1.TabIndex = 18
        '
        'KoodiDataGridViewTextBoxColumn
        '
        Me.KoodiDataGridViewTextBoxColumn.DataPropertyName = "Koodi"
        Me.KoodiDataGridViewTextBoxColumn.HeaderText = "Koodi"
        Me.KoodiDataGridViewTextBoxColumn.Name = "KoodiDataGridViewTextBoxColumn"
        '
        'VaraosanimikeDataGridViewTextBoxColumn
        '
        Me.VaraosanimikeDataGridViewTextBoxColumn.DataPropertyName = "Varaosanimike"
        Me.VaraosanimikeDataGridViewTextBoxColumn.HeaderText = "Varaosanimike"
        Me.VaraosanimikeDataGridViewTextBoxColumn.Name = "VaraosanimikeDataGridViewTextBoxColumn"
        '
        'YksikköhintaDataGridViewTextBoxColumn
        '
        Me.YksikköhintaDataGridViewTextBoxColumn.DataPropertyName = "Yksikköhinta"
        Me.YksikköhintaDataGridViewTextBoxColumn.HeaderText = "Yksikköhinta"
        Me.YksikköhintaDataGridViewTextBoxColumn.Name = "YksikköhintaDataGridViewTextBoxColumn"
        '
        'YksikköDataGridViewTextBoxColumn
        '
        Me.YksikköDataGridViewTextBoxColumn.DataPropertyName = "Yksikkö"
        Me.YksikköDataGridViewTextBoxColumn.HeaderText = "Yksikkö"
        Me.YksikköDataGridViewTextBoxColumn.Name = "YksikköDataGridViewTextBoxColumn"
        '
        'ToimittajaDataGridViewTextBoxColumn
        '
        Me.ToimittajaDataGridViewTextBoxColumn.DataPropertyName = "Toimittaja"
        Me.ToimittajaDataGridViewTextBoxColumn.HeaderText = "Toimittaja"
        Me.ToimittajaDataGridViewTextBoxColumn.Name = "ToimittajaDataGridViewTextBoxColumn"
        '
        'MääräDataGridViewTextBoxColumn
        '
        Me.MääräDataGridViewTextBoxColumn.DataPropertyName = "Määrä"
        Me.MääräDataGridViewTextBoxColumn.HeaderText = "Määrä"
        Me.MääräDataGridViewTextBoxColumn.Name = "MääräDataGridViewTextBoxColumn"
        '
        'NettoDataGridViewTextBoxColumn
        '
        Me.NettoDataGridViewTextBoxColumn.DataPropertyName = "Netto"
        Me.NettoDataGridViewTextBoxColumn.HeaderText = "Netto"
        Me.NettoDataGridViewTextBoxColumn.Name = "NettoDataGridViewTextBoxColumn"
        '
        'RiviDataGridViewTextBoxColumn
        '
        Me.RiviDataGridViewTextBoxColumn.DataPropertyName = "Rivi"
        Me.RiviDataGridViewTextBoxColumn.HeaderText = "Rivi"
        Me.RiviDataGridViewTextBoxColumn.Name = "RiviDataGridViewTextBoxColumn"
        '
        'KuvaPolkuDataGridViewTextBoxColumn
        '
        Me.KuvaPolkuDataGridViewTextBoxColumn.DataPropertyName = "KuvaPolku"
        Me.KuvaPolkuDataGridViewTextBoxColumn.HeaderText = "KuvaPolku"
        Me.KuvaPolkuDataGridViewTextBoxColumn.Name = "KuvaPolkuDataGridViewTextBoxColumn"
        '
        'Viivakoodi
        '
        Me.Viivakoodi.DataPropertyName = "Viivakoodi"
        Me.Viivakoodi.HeaderText = "Viivakoodi"
        Me.Viivakoodi.Name = "Viivakoodi"
        '
        'TblHinnastotBindingSource
        '
        Me.TblHinnastotBindingSource.DataMember = "tblHinnastot"
        Me.TblHinnastotBindingSource.DataSource = Me.ValraZoDataSet
        '
        'ValraZoDataSet
        '
        Me.ValraZoDataSet.DataSetName = "ValraZoDataSet"
        Me.ValraZoDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.BindingNavigator1.BindingSource = Me.TblHinnastotBindingSource
        Me.BindingNavigator1.CountItem = Me.BindingNavigatorCountItem
        Me.BindingNavigator1.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem})
        Me.BindingNavigator1.Location = New System.Drawing.Point(0, 0)
        Me.BindingNavigator1.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.BindingNavigator1.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.BindingNavigator1.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.BindingNavigator1.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Me.BindingNavigatorPositionItem
        Me.BindingNavigator1.Size = New System.Drawing.Size(856, 25)
        Me.BindingNavigator1.TabIndex = 19
        Me.BindingNavigator1.Text = "BindingNavigator1"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "Add new"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(35, 22)
        Me.BindingNavigatorCountItem.Text = "of {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Total number of items"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorDeleteItem.Text = "Delete"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Move first"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "Move previous"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 23)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Current position"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Move next"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "Move last"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'btnKopioi
        '
        Me.btnKopioi.Location = New System.Drawing.Point(136, 313)
        Me.btnKopioi.Name = "btnKopioi"
        Me.btnKopioi.Size = New System.Drawing.Size(172, 23)
        Me.btnKopioi.TabIndex = 20
        Me.btnKopioi.Text = "Kopioi valitut omaan varastoon"
        Me.btnKopioi.UseVisualStyleBackColor = True
        '
        'TblHinnastotTableAdapter
        '
        Me.TblHinnastotTableAdapter.ClearBeforeFill = True
        '
        'btnPoistaKaikki
        '
        Me.btnPoistaKaikki.Location = New System.Drawing.Point(354, 313)
        Me.btnPoistaKaikki.Name = "btnPoistaKaikki"
        Me.btnPoistaKaikki.Size = New System.Drawing.Size(121, 23)
        Me.btnPoistaKaikki.TabIndex = 21
        Me.btnPoistaKaikki.Text = "Poista kaikki rivit"
        Me.btnPoistaKaikki.UseVisualStyleBackColor = True
        '
        'frmVaraosaHinnastot
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(856, 362)
        Me.Controls.Add(Me.btnPoistaKaikki)
        Me.Controls.Add(Me.btnKopioi)
        Me.Controls.Add(Me.BindingNavigator1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.btnHae)
        Me.Controls.Add(Me.txtOsa)
        Me.Controls.Add(Me.optNumero)
        Me.Controls.Add(Me.optNimike)
        Me.Controls.Add(Me.btnSulje)
        Me.Controls.Add(Me.TblVaraosaHinnastoDataGridView)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmVaraosaHinnastot"
        Me.Text = "Varaosahinnastot"
        CType(Me.TblVaraosaHinnastoDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblHinnastotBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValraZoDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnSulje As System.Windows.Forms.Button
    Friend WithEvents TblVaraosaHinnastoDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents optNimike As System.Windows.Forms.RadioButton
    Friend WithEvents optNumero As System.Windows.Forms.RadioButton
    Friend WithEvents btnHae As System.Windows.Forms.Button
    Friend WithEvents txtOsa As System.Windows.Forms.TextBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents ValraZoDataSet As ValraZoDataSet
    Friend WithEvents TblHinnastotBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblHinnastotTableAdapter As ValraZoDataSetTableAdapters.tblHinnastotTableAdapter
    Friend WithEvents BindingNavigator1 As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnKopioi As System.Windows.Forms.Button
    Friend WithEvents btnPoistaKaikki As System.Windows.Forms.Button
    Friend WithEvents KoodiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VaraosanimikeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents YksikköhintaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents YksikköDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToimittajaDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MääräDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NettoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RiviDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KuvaPolkuDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Viivakoodi As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
