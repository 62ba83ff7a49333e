<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmValitseLasku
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmValitseLasku))
        Me.LaskutDataGridView = New System.Windows.Forms.DataGridView()
        Me.TaHallintaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ValraZoDataSet = New ValraZoDataSet()
        Me.btnValitse = New System.Windows.Forms.Button()
        Me.btnSulje = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cboMaksutapa = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtAsiakas = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtRekkari = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.radTyomaarays = New System.Windows.Forms.RadioButton()
        Me.btnNäytä = New System.Windows.Forms.Button()
        Me.radMaksamattomat = New System.Windows.Forms.RadioButton()
        Me.radKaikki = New System.Windows.Forms.RadioButton()
        Me.btnPoista = New System.Windows.Forms.Button()
        Me.btnTallenna = New System.Windows.Forms.Button()
        Me.TblLaskutBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TblLaskutTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.tblLaskutTableAdapter()
        Me.TaHallintaTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.taHallintaTableAdapter()
        Me.RiviDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Laskunumero = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AsiakkaanNimiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LaskunumeroDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Merkki = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LaskunpvmDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ViitenumeroDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.YhteensäeurDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EräpvmDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MaksettuDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.OMrivi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Maksutapa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.LaskutDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TaHallintaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValraZoDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.TblLaskutBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LaskutDataGridView
        '
        Me.LaskutDataGridView.AllowUserToAddRows = False
        Me.LaskutDataGridView.AllowUserToDeleteRows = False
        Me.LaskutDataGridView.AutoGenerateColumns = False
        Me.LaskutDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RiviDataGridViewTextBoxColumn, Me.Laskunumero, Me.AsiakkaanNimiDataGridViewTextBoxColumn, Me.LaskunumeroDataGridViewTextBoxColumn, Me.Merkki, Me.LaskunpvmDataGridViewTextBoxColumn, Me.ViitenumeroDataGridViewTextBoxColumn, Me.YhteensäeurDataGridViewTextBoxColumn, Me.EräpvmDataGridViewTextBoxColumn, Me.MaksettuDataGridViewCheckBoxColumn, Me.OMrivi, Me.Maksutapa})
        Me.LaskutDataGridView.DataSource = Me.TaHallintaBindingSource
        Me.LaskutDataGridView.Location = New System.Drawing.Point(-1, 112)
        Me.LaskutDataGridView.MultiSelect = False
        Me.LaskutDataGridView.Name = "LaskutDataGridView"
        Me.LaskutDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.LaskutDataGridView.Size = New System.Drawing.Size(775, 244)
        Me.LaskutDataGridView.TabIndex = 1
        '
        'TaHallintaBindingSource
        '
        Me.TaHallintaBindingSource.DataMember = "taHallinta"
        Me.TaHallintaBindingSource.DataSource = Me.ValraZoDataSet
        '
        'ValraZoDataSet
        '
        Me.ValraZoDataSet.DataSetName = "ValraZoDataSet"
        Me.ValraZoDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'btnValitse
        '
        Me.btnValitse.Location = New System.Drawing.Point(18, 373)
        Me.btnValitse.Name = "btnValitse"
        Me.btnValitse.Size = New System.Drawing.Size(75, 23)
        Me.btnValitse.TabIndex = 2
        Me.btnValitse.Text = "Valitse"
        Me.btnValitse.UseVisualStyleBackColor = True
        '
        'btnSulje
        '
        Me.btnSulje.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnSulje.Location = New System.Drawing.Point(676, 373)
        Me.btnSulje.Name = "btnSulje"
        Me.btnSulje.Size = New System.Drawing.Size(75, 23)
        Me.btnSulje.TabIndex = 3
        Me.btnSulje.Text = "Sulje"
        Me.btnSulje.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cboMaksutapa)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtAsiakas)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtRekkari)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.radTyomaarays)
        Me.GroupBox1.Controls.Add(Me.btnNäytä)
        Me.GroupBox1.Controls.Add(Me.radMaksamattomat)
        Me.GroupBox1.Controls.Add(Me.radKaikki)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(751, 94)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Listan sisältö"
        '
        'cboMaksutapa
        '
        Me.cboMaksutapa.FormattingEnabled = True
        Me.cboMaksutapa.Items.AddRange(New Object() {"Kaikki", "Käteinen", "Pankkikortti", "Luottokortti", "Lasku"})
        Me.cboMaksutapa.Location = New System.Drawing.Point(347, 59)
        Me.cboMaksutapa.Name = "cboMaksutapa"
        Me.cboMaksutapa.Size = New System.Drawing.Size(121, 21)
        Me.cboMaksutapa.TabIndex = 9
        Me.cboMaksutapa.Text = "Kaikki"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(344, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Maksutapa"
        '
        'txtAsiakas
        '
        Me.txtAsiakas.Location = New System.Drawing.Point(141, 59)
        Me.txtAsiakas.Name = "txtAsiakas"
        Me.txtAsiakas.Size = New System.Drawing.Size(196, 20)
        Me.txtAsiakas.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(138, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Asiakas"
        '
        'txtRekkari
        '
        Me.txtRekkari.Location = New System.Drawing.Point(10, 59)
        Me.txtRekkari.Name = "txtRekkari"
        Me.txtRekkari.Size = New System.Drawing.Size(100, 20)
        Me.txtRekkari.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Rek.tunnus"
        '
        'radTyomaarays
        '
        Me.radTyomaarays.AutoSize = True
        Me.radTyomaarays.Location = New System.Drawing.Point(516, 59)
        Me.radTyomaarays.Name = "radTyomaarays"
        Me.radTyomaarays.Size = New System.Drawing.Size(97, 17)
        Me.radTyomaarays.TabIndex = 3
        Me.radTyomaarays.TabStop = True
        Me.radTyomaarays.Text = "Työmääräykset"
        Me.radTyomaarays.UseVisualStyleBackColor = True
        '
        'btnNäytä
        '
        Me.btnNäytä.Location = New System.Drawing.Point(664, 59)
        Me.btnNäytä.Name = "btnNäytä"
        Me.btnNäytä.Size = New System.Drawing.Size(75, 23)
        Me.btnNäytä.TabIndex = 2
        Me.btnNäytä.Text = "Näytä"
        Me.btnNäytä.UseVisualStyleBackColor = True
        '
        'radMaksamattomat
        '
        Me.radMaksamattomat.AutoSize = True
        Me.radMaksamattomat.Location = New System.Drawing.Point(516, 39)
        Me.radMaksamattomat.Name = "radMaksamattomat"
        Me.radMaksamattomat.Size = New System.Drawing.Size(131, 17)
        Me.radMaksamattomat.TabIndex = 1
        Me.radMaksamattomat.Text = "Maksamattomat laskut"
        Me.radMaksamattomat.UseVisualStyleBackColor = True
        '
        'radKaikki
        '
        Me.radKaikki.AutoSize = True
        Me.radKaikki.Checked = True
        Me.radKaikki.Location = New System.Drawing.Point(329, 19)
        Me.radKaikki.Name = "radKaikki"
        Me.radKaikki.Size = New System.Drawing.Size(139, 17)
        Me.radKaikki.TabIndex = 0
        Me.radKaikki.TabStop = True
        Me.radKaikki.Text = "Laskut ja työmääräykset"
        Me.radKaikki.UseVisualStyleBackColor = True
        '
        'btnPoista
        '
        Me.btnPoista.Location = New System.Drawing.Point(492, 373)
        Me.btnPoista.Name = "btnPoista"
        Me.btnPoista.Size = New System.Drawing.Size(75, 23)
        Me.btnPoista.TabIndex = 5
        Me.btnPoista.Text = "Poista"
        Me.btnPoista.UseVisualStyleBackColor = True
        '
        'btnTallenna
        '
        Me.btnTallenna.Location = New System.Drawing.Point(304, 373)
        Me.btnTallenna.Name = "btnTallenna"
        Me.btnTallenna.Size = New System.Drawing.Size(144, 23)
        Me.btnTallenna.TabIndex = 6
        Me.btnTallenna.Text = "Tallenna maksutiedot"
        Me.btnTallenna.UseVisualStyleBackColor = True
        '
        'TblLaskutBindingSource
        '
        Me.TblLaskutBindingSource.DataMember = "tblLaskut"
        Me.TblLaskutBindingSource.DataSource = Me.ValraZoDataSet
        '
        'TblLaskutTableAdapter
        '
        Me.TblLaskutTableAdapter.ClearBeforeFill = True
        '
        'TaHallintaTableAdapter
        '
        Me.TaHallintaTableAdapter.ClearBeforeFill = True
        '
        'RiviDataGridViewTextBoxColumn
        '
        Me.RiviDataGridViewTextBoxColumn.DataPropertyName = "Rivi"
        Me.RiviDataGridViewTextBoxColumn.HeaderText = "Rivi"
        Me.RiviDataGridViewTextBoxColumn.Name = "RiviDataGridViewTextBoxColumn"
        Me.RiviDataGridViewTextBoxColumn.ReadOnly = True
        Me.RiviDataGridViewTextBoxColumn.Visible = False
        Me.RiviDataGridViewTextBoxColumn.Width = 30
        '
        'Laskunumero
        '
        Me.Laskunumero.DataPropertyName = "Laskunumero"
        Me.Laskunumero.HeaderText = "Laskunro"
        Me.Laskunumero.Name = "Laskunumero"
        Me.Laskunumero.Width = 55
        '
        'AsiakkaanNimiDataGridViewTextBoxColumn
        '
        Me.AsiakkaanNimiDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.AsiakkaanNimiDataGridViewTextBoxColumn.DataPropertyName = "AsiakkaanNimi"
        Me.AsiakkaanNimiDataGridViewTextBoxColumn.HeaderText = "Asiakas"
        Me.AsiakkaanNimiDataGridViewTextBoxColumn.Name = "AsiakkaanNimiDataGridViewTextBoxColumn"
        '
        'LaskunumeroDataGridViewTextBoxColumn
        '
        Me.LaskunumeroDataGridViewTextBoxColumn.DataPropertyName = "Rekisteritunnus"
        Me.LaskunumeroDataGridViewTextBoxColumn.HeaderText = "Rekisteri"
        Me.LaskunumeroDataGridViewTextBoxColumn.Name = "LaskunumeroDataGridViewTextBoxColumn"
        Me.LaskunumeroDataGridViewTextBoxColumn.Width = 60
        '
        'Merkki
        '
        Me.Merkki.DataPropertyName = "Merkki"
        Me.Merkki.HeaderText = "Merkki"
        Me.Merkki.Name = "Merkki"
        Me.Merkki.Width = 60
        '
        'LaskunpvmDataGridViewTextBoxColumn
        '
        Me.LaskunpvmDataGridViewTextBoxColumn.DataPropertyName = "Laskunpvm"
        Me.LaskunpvmDataGridViewTextBoxColumn.HeaderText = "Laskunpvm"
        Me.LaskunpvmDataGridViewTextBoxColumn.Name = "LaskunpvmDataGridViewTextBoxColumn"
        Me.LaskunpvmDataGridViewTextBoxColumn.Width = 70
        '
        'ViitenumeroDataGridViewTextBoxColumn
        '
        Me.ViitenumeroDataGridViewTextBoxColumn.DataPropertyName = "Viitenumero"
        Me.ViitenumeroDataGridViewTextBoxColumn.HeaderText = "Viitenumero"
        Me.ViitenumeroDataGridViewTextBoxColumn.Name = "ViitenumeroDataGridViewTextBoxColumn"
        Me.ViitenumeroDataGridViewTextBoxColumn.Width = 70
        '
        'YhteensäeurDataGridViewTextBoxColumn
        '
        Me.YhteensäeurDataGridViewTextBoxColumn.DataPropertyName = "Yhteensä_eur"
        Me.YhteensäeurDataGridViewTextBoxColumn.HeaderText = "Yhteensä eur"
        Me.YhteensäeurDataGridViewTextBoxColumn.Name = "YhteensäeurDataGridViewTextBoxColumn"
        Me.YhteensäeurDataGridViewTextBoxColumn.Width = 80
        '
        'EräpvmDataGridViewTextBoxColumn
        '
        Me.EräpvmDataGridViewTextBoxColumn.DataPropertyName = "Eräpvm"
        Me.EräpvmDataGridViewTextBoxColumn.HeaderText = "Eräpvm"
        Me.EräpvmDataGridViewTextBoxColumn.Name = "EräpvmDataGridViewTextBoxColumn"
        Me.EräpvmDataGridViewTextBoxColumn.Width = 70
        '
        'MaksettuDataGridViewCheckBoxColumn
        '
        Me.MaksettuDataGridViewCheckBoxColumn.DataPropertyName = "Maksettu"
        Me.MaksettuDataGridViewCheckBoxColumn.HeaderText = "Maksettu"
        Me.MaksettuDataGridViewCheckBoxColumn.Name = "MaksettuDataGridViewCheckBoxColumn"
        Me.MaksettuDataGridViewCheckBoxColumn.Width = 60
        '
        'OMrivi
        '
        Me.OMrivi.DataPropertyName = "OmRivi"
        Me.OMrivi.HeaderText = "OMrivi"
        Me.OMrivi.Name = "OMrivi"
        Me.OMrivi.ReadOnly = True
        Me.OMrivi.Visible = False
        '
        'Maksutapa
        '
        Me.Maksutapa.DataPropertyName = "Maksutapa"
        Me.Maksutapa.HeaderText = "Maksutapa"
        Me.Maksutapa.Name = "Maksutapa"
        '
        'frmValitseLasku
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(775, 408)
        Me.Controls.Add(Me.btnTallenna)
        Me.Controls.Add(Me.btnPoista)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnSulje)
        Me.Controls.Add(Me.btnValitse)
        Me.Controls.Add(Me.LaskutDataGridView)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmValitseLasku"
        Me.Text = "Laskujen valinta ja hallinnointi"
        CType(Me.LaskutDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TaHallintaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValraZoDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.TblLaskutBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LaskutDataGridView As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn3 As DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents btnValitse As Button
    Friend WithEvents btnSulje As Button
    Friend WithEvents ValraZoDataSet As ValraZoDataSet
    Friend WithEvents TblLaskutBindingSource As BindingSource
    Friend WithEvents TblLaskutTableAdapter As ValraZoDataSetTableAdapters.tblLaskutTableAdapter
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents btnNäytä As Button
    Friend WithEvents radMaksamattomat As RadioButton
    Friend WithEvents radKaikki As RadioButton
    Friend WithEvents btnPoista As Button
    Friend WithEvents btnTallenna As Button
    Friend WithEvents TaHallintaBindingSource As BindingSource
    Friend WithEvents TaHallintaTableAdapter As ValraZoDataSetTableAdapters.taHallintaTableAdapter
    Friend WithEvents AsiakasnumeroDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents cboMaksutapa As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtAsiakas As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtRekkari As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents radTyomaarays As RadioButton
    Friend WithEvents RiviDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents Laskunumero As DataGridViewTextBoxColumn
    Friend WithEvents AsiakkaanNimiDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents LaskunumeroDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents Merkki As DataGridViewTextBoxColumn
    Friend WithEvents LaskunpvmDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents ViitenumeroDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents YhteensäeurDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents EräpvmDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents MaksettuDataGridViewCheckBoxColumn As DataGridViewCheckBoxColumn
    Friend WithEvents OMrivi As DataGridViewTextBoxColumn
    Friend WithEvents Maksutapa As DataGridViewTextBoxColumn
End Class
