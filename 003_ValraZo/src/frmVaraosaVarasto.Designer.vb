<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVaraosavarasto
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVaraosavarasto))
        Me.TblVaraosaVarastoBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.TblVaraosaVarastoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ValraZoDataSet = New ValraZo.ValraZoDataSet()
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
        Me.TblVaraosaVarastoBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.TblVaraosaVarastoDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Hälytysraja = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tuoteryhmä = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Hylly = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnSulje = New System.Windows.Forms.Button()
        Me.btnInventaari = New System.Windows.Forms.Button()
        Me.btnVarasto = New System.Windows.Forms.Button()
        Me.optNimike = New System.Windows.Forms.RadioButton()
        Me.optNumero = New System.Windows.Forms.RadioButton()
        Me.txtOsa = New System.Windows.Forms.TextBox()
        Me.btnHae = New System.Windows.Forms.Button()
        Me.TblVaraosaVarastoTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.tblVaraosaVarastoTableAdapter()
        Me.btnPoistaHinnastoRivit = New System.Windows.Forms.Button()
        Me.btnOsanTyöt = New System.Windows.Forms.Button()
        Me.chePoistaNollat = New System.Windows.Forms.CheckBox()
        Me.btnPuutteet = New System.Windows.Forms.Button()
        Me.btnHintojenmuutos = New System.Windows.Forms.Button()
        CType(Me.TblVaraosaVarastoBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TblVaraosaVarastoBindingNavigator.SuspendLayout()
        CType(Me.TblVaraosaVarastoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValraZoDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblVaraosaVarastoDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TblVaraosaVarastoBindingNavigator
        '
        Me.TblVaraosaVarastoBindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.TblVaraosaVarastoBindingNavigator.BindingSource = Me.TblVaraosaVarastoBindingSource
        Me.TblVaraosaVarastoBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.TblVaraosaVarastoBindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.TblVaraosaVarastoBindingNavigator.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.TblVaraosaVarastoBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.TblVaraosaVarastoBindingNavigatorSaveItem})
        Me.TblVaraosaVarastoBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.TblVaraosaVarastoBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.TblVaraosaVarastoBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.TblVaraosaVarastoBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.TblVaraosaVarastoBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.TblVaraosaVarastoBindingNavigator.Name = "TblVaraosaVarastoBindingNavigator"
        Me.TblVaraosaVarastoBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.TblVaraosaVarastoBindingNavigator.Size = New System.Drawing.Size(856, 27)
        Me.TblVaraosaVarastoBindingNavigator.TabIndex = 0
        Me.TblVaraosaVarastoBindingNavigator.Text = "BindingNavigator1"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(24, 24)
        Me.BindingNavigatorAddNewItem.Text = "Add new"
        '
        'TblVaraosaVarastoBindingSource
        '
        Me.TblVaraosaVarastoBindingSource.DataMember = "tblVaraosaVarasto"
        Me.TblVaraosaVarastoBindingSource.DataSource = Me.ValraZoDataSet
        '
        'ValraZoDataSet
        '
        Me.ValraZoDataSet.DataSetName = "ValraZoDataSet"
        Me.ValraZoDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(35, 24)
        Me.BindingNavigatorCountItem.Text = "of {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Total number of items"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(24, 24)
        Me.BindingNavigatorDeleteItem.Text = "Delete"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(24, 24)
        Me.BindingNavigatorMoveFirstItem.Text = "Move first"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(24, 24)
        Me.BindingNavigatorMovePreviousItem.Text = "Move previous"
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
        Me.BindingNavigatorPositionItem.ToolTipText = "Current position"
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
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(24, 24)
        Me.BindingNavigatorMoveLastItem.Text = "Move last"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'TblVaraosaVarastoBindingNavigatorSaveItem
        '
        Me.TblVaraosaVarastoBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TblVaraosaVarastoBindingNavigatorSaveItem.Image = CType(resources.GetObject("TblVaraosaVarastoBindingNavigatorSaveItem.Image"), System.Drawing.Image)
        Me.TblVaraosaVarastoBindingNavigatorSaveItem.Name = "TblVaraosaVarastoBindingNavigatorSaveItem"
        Me.TblVaraosaVarastoBindingNavigatorSaveItem.Size = New System.Drawing.Size(24, 24)
        Me.TblVaraosaVarastoBindingNavigatorSaveItem.Text = "Save Data"
        '
        'TblVaraosaVarastoDataGridView
        '
        Me.TblVaraosaVarastoDataGridView.AutoGenerateColumns = False
        Me.TblVaraosaVarastoDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.Hälytysraja, Me.Tuoteryhmä, Me.Hylly})
        Me.TblVaraosaVarastoDataGridView.DataSource = Me.TblVaraosaVarastoBindingSource
        Me.TblVaraosaVarastoDataGridView.Location = New System.Drawing.Point(0, 28)
        Me.TblVaraosaVarastoDataGridView.Name = "TblVaraosaVarastoDataGridView"
        Me.TblVaraosaVarastoDataGridView.Size = New System.Drawing.Size(856, 262)
        Me.TblVaraosaVarastoDataGridView.TabIndex = 1
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Koodi"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Koodi"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 250
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Varaosanimike"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Varaosanimike"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 300
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Yksikköhinta"
        Me.DataGridViewTextBoxColumn3.HeaderText = "á-hinta"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 50
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Yksikkö"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Yks."
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 50
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Toimittaja"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Toimittaja"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Määrä"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Määrä"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 50
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Netto"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Netto"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 50
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Rivi"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Rivi"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'Hälytysraja
        '
        Me.Hälytysraja.DataPropertyName = "Hälytysraja"
        Me.Hälytysraja.HeaderText = "Hälytysraja"
        Me.Hälytysraja.Name = "Hälytysraja"
        '
        'Tuoteryhmä
        '
        Me.Tuoteryhmä.DataPropertyName = "Tuoteryhmä"
        Me.Tuoteryhmä.HeaderText = "Tuoteryhmä"
        Me.Tuoteryhmä.Name = "Tuoteryhmä"
        '
        'Hylly
        '
        Me.Hylly.DataPropertyName = "Hylly"
        Me.Hylly.HeaderText = "Hylly"
        Me.Hylly.Name = "Hylly"
        '
        'btnSulje
        '
        Me.btnSulje.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnSulje.Location = New System.Drawing.Point(12, 370)
        Me.btnSulje.Name = "btnSulje"
        Me.btnSulje.Size = New System.Drawing.Size(75, 23)
        Me.btnSulje.TabIndex = 2
        Me.btnSulje.Text = "Sulje"
        Me.btnSulje.UseVisualStyleBackColor = True
        '
        'btnInventaari
        '
        Me.btnInventaari.Location = New System.Drawing.Point(146, 336)
        Me.btnInventaari.Name = "btnInventaari"
        Me.btnInventaari.Size = New System.Drawing.Size(103, 23)
        Me.btnInventaari.TabIndex = 3
        Me.btnInventaari.Text = "Inventaarilista"
        Me.btnInventaari.UseVisualStyleBackColor = True
        '
        'btnVarasto
        '
        Me.btnVarasto.Location = New System.Drawing.Point(146, 311)
        Me.btnVarasto.Name = "btnVarasto"
        Me.btnVarasto.Size = New System.Drawing.Size(103, 23)
        Me.btnVarasto.TabIndex = 4
        Me.btnVarasto.Text = "Varastolista"
        Me.btnVarasto.UseVisualStyleBackColor = True
        '
        'optNimike
        '
        Me.optNimike.AutoSize = True
        Me.optNimike.Checked = True
        Me.optNimike.Location = New System.Drawing.Point(526, 297)
        Me.optNimike.Name = "optNimike"
        Me.optNimike.Size = New System.Drawing.Size(94, 17)
        Me.optNimike.TabIndex = 5
        Me.optNimike.TabStop = True
        Me.optNimike.Text = "Varaosanimike"
        Me.optNimike.UseVisualStyleBackColor = True
        '
        'optNumero
        '
        Me.optNumero.AutoSize = True
        Me.optNumero.Location = New System.Drawing.Point(665, 297)
        Me.optNumero.Name = "optNumero"
        Me.optNumero.Size = New System.Drawing.Size(52, 17)
        Me.optNumero.TabIndex = 6
        Me.optNumero.Text = "Koodi"
        Me.optNumero.UseVisualStyleBackColor = True
        '
        'txtOsa
        '
        Me.txtOsa.Location = New System.Drawing.Point(524, 319)
        Me.txtOsa.Name = "txtOsa"
        Me.txtOsa.Size = New System.Drawing.Size(230, 20)
        Me.txtOsa.TabIndex = 7
        '
        'btnHae
        '
        Me.btnHae.Location = New System.Drawing.Point(771, 319)
        Me.btnHae.Name = "btnHae"
        Me.btnHae.Size = New System.Drawing.Size(75, 23)
        Me.btnHae.TabIndex = 8
        Me.btnHae.Text = "Hae"
        Me.btnHae.UseVisualStyleBackColor = True
        '
        'TblVaraosaVarastoTableAdapter
        '
        Me.TblVaraosaVarastoTableAdapter.ClearBeforeFill = True
        '
        'btnPoistaHinnastoRivit
        '
        Me.btnPoistaHinnastoRivit.Location = New System.Drawing.Point(524, 345)
        Me.btnPoistaHinnastoRivit.Name = "btnPoistaHinnastoRivit"
        Me.btnPoistaHinnastoRivit.Size = New System.Drawing.Size(183, 23)
        Me.btnPoistaHinnastoRivit.TabIndex = 9
        Me.btnPoistaHinnastoRivit.Text = "Poista kaikki hinnasto rivit"
        Me.btnPoistaHinnastoRivit.UseVisualStyleBackColor = True
        '
        'btnOsanTyöt
        '
        Me.btnOsanTyöt.Location = New System.Drawing.Point(285, 312)
        Me.btnOsanTyöt.Name = "btnOsanTyöt"
        Me.btnOsanTyöt.Size = New System.Drawing.Size(168, 22)
        Me.btnOsanTyöt.TabIndex = 10
        Me.btnOsanTyöt.Text = "Osaan liittyvä työ"
        Me.btnOsanTyöt.UseVisualStyleBackColor = True
        '
        'chePoistaNollat
        '
        Me.chePoistaNollat.AutoSize = True
        Me.chePoistaNollat.Location = New System.Drawing.Point(255, 341)
        Me.chePoistaNollat.Margin = New System.Windows.Forms.Padding(2)
        Me.chePoistaNollat.Name = "chePoistaNollat"
        Me.chePoistaNollat.Size = New System.Drawing.Size(96, 17)
        Me.chePoistaNollat.TabIndex = 11
        Me.chePoistaNollat.Text = "Poista nollarivit"
        Me.chePoistaNollat.UseVisualStyleBackColor = True
        '
        'btnPuutteet
        '
        Me.btnPuutteet.Location = New System.Drawing.Point(146, 365)
        Me.btnPuutteet.Name = "btnPuutteet"
        Me.btnPuutteet.Size = New System.Drawing.Size(103, 23)
        Me.btnPuutteet.TabIndex = 12
        Me.btnPuutteet.Text = "Puutelista"
        Me.btnPuutteet.UseVisualStyleBackColor = True
        '
        'btnHintojenmuutos
        '
        Me.btnHintojenmuutos.Location = New System.Drawing.Point(285, 370)
        Me.btnHintojenmuutos.Name = "btnHintojenmuutos"
        Me.btnHintojenmuutos.Size = New System.Drawing.Size(168, 23)
        Me.btnHintojenmuutos.TabIndex = 13
        Me.btnHintojenmuutos.Text = "Hintojen muutos"
        Me.btnHintojenmuutos.UseVisualStyleBackColor = True
        '
        'frmVaraosavarasto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(856, 405)
        Me.Controls.Add(Me.btnHintojenmuutos)
        Me.Controls.Add(Me.btnPuutteet)
        Me.Controls.Add(Me.chePoistaNollat)
        Me.Controls.Add(Me.btnOsanTyöt)
        Me.Controls.Add(Me.btnPoistaHinnastoRivit)
        Me.Controls.Add(Me.btnHae)
        Me.Controls.Add(Me.txtOsa)
        Me.Controls.Add(Me.optNumero)
        Me.Controls.Add(Me.optNimike)
        Me.Controls.Add(Me.btnVarasto)
        Me.Controls.Add(Me.btnInventaari)
        Me.Controls.Add(Me.btnSulje)
        Me.Controls.Add(Me.TblVaraosaVarastoDataGridView)
        Me.Controls.Add(Me.TblVaraosaVarastoBindingNavigator)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmVaraosavarasto"
        Me.Text = "Varaosavaraston hallinta"
        CType(Me.TblVaraosaVarastoBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TblVaraosaVarastoBindingNavigator.ResumeLayout(False)
        Me.TblVaraosaVarastoBindingNavigator.PerformLayout()
        CType(Me.TblVaraosaVarastoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValraZoDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblVaraosaVarastoDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ValraZoDataSet As ValraZoDataSet
    Friend WithEvents TblVaraosaVarastoBindingSource As BindingSource
    Friend WithEvents TblVaraosaVarastoTableAdapter As ValraZoDataSetTableAdapters.tblVaraosaVarastoTableAdapter
    Friend WithEvents TblVaraosaVarastoBindingNavigator As BindingNavigator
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
    Friend WithEvents TblVaraosaVarastoBindingNavigatorSaveItem As ToolStripButton
    Friend WithEvents TblVaraosaVarastoDataGridView As DataGridView
    Friend WithEvents btnSulje As Button
    Friend WithEvents btnInventaari As Button
    Friend WithEvents btnVarasto As Button
    Friend WithEvents optNimike As RadioButton
    Friend WithEvents optNumero As RadioButton
    Friend WithEvents txtOsa As TextBox
    Friend WithEvents btnHae As Button
    Friend WithEvents btnPoistaHinnastoRivit As Button
    Friend WithEvents btnOsanTyöt As Button
    Friend WithEvents chePoistaNollat As CheckBox
    Friend WithEvents btnPuutteet As Button
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents Hälytysraja As DataGridViewTextBoxColumn
    Friend WithEvents Tuoteryhmä As DataGridViewTextBoxColumn
    Friend WithEvents Hylly As DataGridViewTextBoxColumn
    Friend WithEvents btnHintojenmuutos As Button
End Class
