<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAjanvaraus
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAjanvaraus))
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar()
        Me.txtRekisteri = New System.Windows.Forms.TextBox()
        Me.txtMerkki = New System.Windows.Forms.TextBox()
        Me.txtMalli = New System.Windows.Forms.TextBox()
        Me.txtTyö = New System.Windows.Forms.TextBox()
        Me.btnLisääTallenna = New System.Windows.Forms.Button()
        Me.btnPoista = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtVuosi = New System.Windows.Forms.TextBox()
        Me.txtViikko = New System.Windows.Forms.TextBox()
        Me.txtViikonpäivä = New System.Windows.Forms.TextBox()
        Me.cboAika = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Aika1DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MaanataiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TiistaiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KeskiviikkoDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TorstaiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PerjantaiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LauantaiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SunnuntaiDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TblAjanvarausBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ValraZoDataSet = New ValraZo.ValraZoDataSet()
        Me.lblViikko = New System.Windows.Forms.Label()
        Me.btnEd = New System.Windows.Forms.Button()
        Me.btnSeur = New System.Windows.Forms.Button()
        Me.txtPvm = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnTyömääräys = New System.Windows.Forms.Button()
        Me.txtPvmKalenteri = New System.Windows.Forms.TextBox()
        Me.cboAikaLoppuu = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtRiviAika = New System.Windows.Forms.TextBox()
        Me.cboAsentaja = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnNayta = New System.Windows.Forms.Button()
        Me.TblAjanvarausTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.tblAjanvarausTableAdapter()
        Me.btnVaihda = New System.Windows.Forms.Button()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblAjanvarausBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValraZoDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.Location = New System.Drawing.Point(1, 40)
        Me.MonthCalendar1.MaxSelectionCount = 1
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.ShowWeekNumbers = True
        Me.MonthCalendar1.TabIndex = 0
        '
        'txtRekisteri
        '
        Me.txtRekisteri.Location = New System.Drawing.Point(293, 64)
        Me.txtRekisteri.Name = "txtRekisteri"
        Me.txtRekisteri.Size = New System.Drawing.Size(75, 20)
        Me.txtRekisteri.TabIndex = 0
        '
        'txtMerkki
        '
        Me.txtMerkki.Location = New System.Drawing.Point(436, 64)
        Me.txtMerkki.Name = "txtMerkki"
        Me.txtMerkki.Size = New System.Drawing.Size(161, 20)
        Me.txtMerkki.TabIndex = 1
        '
        'txtMalli
        '
        Me.txtMalli.Location = New System.Drawing.Point(650, 64)
        Me.txtMalli.Name = "txtMalli"
        Me.txtMalli.Size = New System.Drawing.Size(223, 20)
        Me.txtMalli.TabIndex = 2
        '
        'txtTyö
        '
        Me.txtTyö.Location = New System.Drawing.Point(436, 93)
        Me.txtTyö.Multiline = True
        Me.txtTyö.Name = "txtTyö"
        Me.txtTyö.Size = New System.Drawing.Size(437, 43)
        Me.txtTyö.TabIndex = 4
        '
        'btnLisääTallenna
        '
        Me.btnLisääTallenna.Location = New System.Drawing.Point(698, 142)
        Me.btnLisääTallenna.Name = "btnLisääTallenna"
        Me.btnLisääTallenna.Size = New System.Drawing.Size(94, 23)
        Me.btnLisääTallenna.TabIndex = 5
        Me.btnLisääTallenna.Text = "Lisää"
        Me.btnLisääTallenna.UseVisualStyleBackColor = True
        '
        'btnPoista
        '
        Me.btnPoista.Enabled = False
        Me.btnPoista.Location = New System.Drawing.Point(798, 142)
        Me.btnPoista.Name = "btnPoista"
        Me.btnPoista.Size = New System.Drawing.Size(75, 23)
        Me.btnPoista.TabIndex = 6
        Me.btnPoista.Text = "Poista"
        Me.btnPoista.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(207, 67)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Rekisteritunnus"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(391, 67)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Merkki"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(616, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Malli"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(391, 93)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(25, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Työ"
        '
        'txtVuosi
        '
        Me.txtVuosi.Location = New System.Drawing.Point(210, 144)
        Me.txtVuosi.Name = "txtVuosi"
        Me.txtVuosi.Size = New System.Drawing.Size(43, 20)
        Me.txtVuosi.TabIndex = 12
        Me.txtVuosi.Visible = False
        '
        'txtViikko
        '
        Me.txtViikko.Location = New System.Drawing.Point(259, 144)
        Me.txtViikko.Name = "txtViikko"
        Me.txtViikko.Size = New System.Drawing.Size(53, 20)
        Me.txtViikko.TabIndex = 13
        Me.txtViikko.Visible = False
        '
        'txtViikonpäivä
        '
        Me.txtViikonpäivä.Location = New System.Drawing.Point(318, 144)
        Me.txtViikonpäivä.Name = "txtViikonpäivä"
        Me.txtViikonpäivä.Size = New System.Drawing.Size(50, 20)
        Me.txtViikonpäivä.TabIndex = 14
        Me.txtViikonpäivä.Visible = False
        '
        'cboAika
        '
        Me.cboAika.FormattingEnabled = True
        Me.cboAika.Items.AddRange(New Object() {"06:00", "06:30", "07:00", "07:30", "08:00", "08:30", "09:00", "09:30", "10:00", "10:30", "11:00", "11:30", "12:00", "12:30", "13:00", "13:30", "14:00", "14:30", "15:00", "15:30", "16:00", "16:30", "17:00", "17:30", "18:00", "18:30", "19:00", "19:30", "20:00", "20:30", "21:00"})
        Me.cboAika.Location = New System.Drawing.Point(237, 90)
        Me.cboAika.Name = "cboAika"
        Me.cboAika.Size = New System.Drawing.Size(55, 21)
        Me.cboAika.TabIndex = 3
        Me.cboAika.Text = "08:00"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(207, 93)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(28, 13)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Aika"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Aika1DataGridViewTextBoxColumn, Me.MaanataiDataGridViewTextBoxColumn, Me.TiistaiDataGridViewTextBoxColumn, Me.KeskiviikkoDataGridViewTextBoxColumn, Me.TorstaiDataGridViewTextBoxColumn, Me.PerjantaiDataGridViewTextBoxColumn, Me.LauantaiDataGridViewTextBoxColumn, Me.SunnuntaiDataGridViewTextBoxColumn})
        Me.DataGridView1.DataSource = Me.TblAjanvarausBindingSource
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DataGridView1.Location = New System.Drawing.Point(0, 218)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(900, 356)
        Me.DataGridView1.TabIndex = 17
        '
        'Aika1DataGridViewTextBoxColumn
        '
        Me.Aika1DataGridViewTextBoxColumn.DataPropertyName = "Aika1"
        Me.Aika1DataGridViewTextBoxColumn.HeaderText = "Aika"
        Me.Aika1DataGridViewTextBoxColumn.Name = "Aika1DataGridViewTextBoxColumn"
        Me.Aika1DataGridViewTextBoxColumn.ReadOnly = True
        '
        'MaanataiDataGridViewTextBoxColumn
        '
        Me.MaanataiDataGridViewTextBoxColumn.DataPropertyName = "Maanatai"
        Me.MaanataiDataGridViewTextBoxColumn.HeaderText = "Maanantai"
        Me.MaanataiDataGridViewTextBoxColumn.Name = "MaanataiDataGridViewTextBoxColumn"
        Me.MaanataiDataGridViewTextBoxColumn.ReadOnly = True
        '
        'TiistaiDataGridViewTextBoxColumn
        '
        Me.TiistaiDataGridViewTextBoxColumn.DataPropertyName = "Tiistai"
        Me.TiistaiDataGridViewTextBoxColumn.HeaderText = "Tiistai"
        Me.TiistaiDataGridViewTextBoxColumn.Name = "TiistaiDataGridViewTextBoxColumn"
        Me.TiistaiDataGridViewTextBoxColumn.ReadOnly = True
        '
        'KeskiviikkoDataGridViewTextBoxColumn
        '
        Me.KeskiviikkoDataGridViewTextBoxColumn.DataPropertyName = "Keskiviikko"
        Me.KeskiviikkoDataGridViewTextBoxColumn.HeaderText = "Keskiviikko"
        Me.KeskiviikkoDataGridViewTextBoxColumn.Name = "KeskiviikkoDataGridViewTextBoxColumn"
        Me.KeskiviikkoDataGridViewTextBoxColumn.ReadOnly = True
        '
        'TorstaiDataGridViewTextBoxColumn
        '
        Me.TorstaiDataGridViewTextBoxColumn.DataPropertyName = "Torstai"
        Me.TorstaiDataGridViewTextBoxColumn.HeaderText = "Torstai"
        Me.TorstaiDataGridViewTextBoxColumn.Name = "TorstaiDataGridViewTextBoxColumn"
        Me.TorstaiDataGridViewTextBoxColumn.ReadOnly = True
        '
        'PerjantaiDataGridViewTextBoxColumn
        '
        Me.PerjantaiDataGridViewTextBoxColumn.DataPropertyName = "Perjantai"
        Me.PerjantaiDataGridViewTextBoxColumn.HeaderText = "Perjantai"
        Me.PerjantaiDataGridViewTextBoxColumn.Name = "PerjantaiDataGridViewTextBoxColumn"
        Me.PerjantaiDataGridViewTextBoxColumn.ReadOnly = True
        '
        'LauantaiDataGridViewTextBoxColumn
        '
        Me.LauantaiDataGridViewTextBoxColumn.DataPropertyName = "Lauantai"
        Me.LauantaiDataGridViewTextBoxColumn.HeaderText = "Lauantai"
        Me.LauantaiDataGridViewTextBoxColumn.Name = "LauantaiDataGridViewTextBoxColumn"
        Me.LauantaiDataGridViewTextBoxColumn.ReadOnly = True
        '
        'SunnuntaiDataGridViewTextBoxColumn
        '
        Me.SunnuntaiDataGridViewTextBoxColumn.DataPropertyName = "Sunnuntai"
        Me.SunnuntaiDataGridViewTextBoxColumn.HeaderText = "Sunnuntai"
        Me.SunnuntaiDataGridViewTextBoxColumn.Name = "SunnuntaiDataGridViewTextBoxColumn"
        Me.SunnuntaiDataGridViewTextBoxColumn.ReadOnly = True
        '
        'TblAjanvarausBindingSource
        '
        Me.TblAjanvarausBindingSource.DataMember = "tblAjanvaraus"
        Me.TblAjanvarausBindingSource.DataSource = Me.ValraZoDataSet
        '
        'ValraZoDataSet
        '
        Me.ValraZoDataSet.DataSetName = "ValraZoDataSet"
        Me.ValraZoDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblViikko
        '
        Me.lblViikko.AutoSize = True
        Me.lblViikko.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblViikko.Location = New System.Drawing.Point(324, 171)
        Me.lblViikko.Name = "lblViikko"
        Me.lblViikko.Size = New System.Drawing.Size(124, 31)
        Me.lblViikko.TabIndex = 18
        Me.lblViikko.Text = "Viikko 50"
        '
        'btnEd
        '
        Me.btnEd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEd.Location = New System.Drawing.Point(273, 179)
        Me.btnEd.Name = "btnEd"
        Me.btnEd.Size = New System.Drawing.Size(45, 23)
        Me.btnEd.TabIndex = 19
        Me.btnEd.Text = "<-"
        Me.btnEd.UseVisualStyleBackColor = True
        '
        'btnSeur
        '
        Me.btnSeur.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSeur.Location = New System.Drawing.Point(454, 179)
        Me.btnSeur.Name = "btnSeur"
        Me.btnSeur.Size = New System.Drawing.Size(45, 23)
        Me.btnSeur.TabIndex = 20
        Me.btnSeur.Text = "->"
        Me.btnSeur.UseVisualStyleBackColor = True
        '
        'txtPvm
        '
        Me.txtPvm.Enabled = False
        Me.txtPvm.Location = New System.Drawing.Point(293, 118)
        Me.txtPvm.Name = "txtPvm"
        Me.txtPvm.Size = New System.Drawing.Size(75, 20)
        Me.txtPvm.TabIndex = 21
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(206, 121)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 13)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Ajanvarauspäivä"
        '
        'btnTyömääräys
        '
        Me.btnTyömääräys.Enabled = False
        Me.btnTyömääräys.Location = New System.Drawing.Point(698, 177)
        Me.btnTyömääräys.Name = "btnTyömääräys"
        Me.btnTyömääräys.Size = New System.Drawing.Size(175, 25)
        Me.btnTyömääräys.TabIndex = 23
        Me.btnTyömääräys.Text = "Luo työmääräys"
        Me.btnTyömääräys.UseVisualStyleBackColor = True
        '
        'txtPvmKalenteri
        '
        Me.txtPvmKalenteri.Enabled = False
        Me.txtPvmKalenteri.Location = New System.Drawing.Point(209, 171)
        Me.txtPvmKalenteri.Name = "txtPvmKalenteri"
        Me.txtPvmKalenteri.Size = New System.Drawing.Size(44, 20)
        Me.txtPvmKalenteri.TabIndex = 24
        Me.txtPvmKalenteri.Visible = False
        '
        'cboAikaLoppuu
        '
        Me.cboAikaLoppuu.FormattingEnabled = True
        Me.cboAikaLoppuu.Items.AddRange(New Object() {"06:00", "06:30", "07:00", "07:30", "08:00", "08:30", "09:00", "09:30", "10:00", "10:30", "11:00", "11:30", "12:00", "12:30", "13:00", "13:30", "14:00", "14:30", "15:00", "15:30", "16:00", "16:30", "17:00", "17:30", "18:00", "18:30", "19:00", "19:30", "20:00", "20:30", "21:00"})
        Me.cboAikaLoppuu.Location = New System.Drawing.Point(313, 91)
        Me.cboAikaLoppuu.Name = "cboAikaLoppuu"
        Me.cboAikaLoppuu.Size = New System.Drawing.Size(55, 21)
        Me.cboAikaLoppuu.TabIndex = 25
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(297, 93)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(10, 13)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "-"
        '
        'txtRiviAika
        '
        Me.txtRiviAika.Enabled = False
        Me.txtRiviAika.Location = New System.Drawing.Point(167, 90)
        Me.txtRiviAika.Name = "txtRiviAika"
        Me.txtRiviAika.Size = New System.Drawing.Size(44, 20)
        Me.txtRiviAika.TabIndex = 27
        Me.txtRiviAika.Visible = False
        '
        'cboAsentaja
        '
        Me.cboAsentaja.FormattingEnabled = True
        Me.cboAsentaja.Location = New System.Drawing.Point(293, 12)
        Me.cboAsentaja.Name = "cboAsentaja"
        Me.cboAsentaja.Size = New System.Drawing.Size(206, 21)
        Me.cboAsentaja.TabIndex = 28
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(234, 15)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 13)
        Me.Label8.TabIndex = 29
        Me.Label8.Text = "Asentaja"
        '
        'btnNayta
        '
        Me.btnNayta.Location = New System.Drawing.Point(505, 12)
        Me.btnNayta.Name = "btnNayta"
        Me.btnNayta.Size = New System.Drawing.Size(75, 23)
        Me.btnNayta.TabIndex = 30
        Me.btnNayta.Text = "Näytä"
        Me.btnNayta.UseVisualStyleBackColor = True
        '
        'TblAjanvarausTableAdapter
        '
        Me.TblAjanvarausTableAdapter.ClearBeforeFill = True
        '
        'btnVaihda
        '
        Me.btnVaihda.Enabled = False
        Me.btnVaihda.Location = New System.Drawing.Point(589, 142)
        Me.btnVaihda.Name = "btnVaihda"
        Me.btnVaihda.Size = New System.Drawing.Size(94, 23)
        Me.btnVaihda.TabIndex = 31
        Me.btnVaihda.Text = "Vahda päivä"
        Me.btnVaihda.UseVisualStyleBackColor = True
        '
        'frmAjanvaraus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 574)
        Me.Controls.Add(Me.btnVaihda)
        Me.Controls.Add(Me.btnNayta)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cboAsentaja)
        Me.Controls.Add(Me.txtRiviAika)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cboAikaLoppuu)
        Me.Controls.Add(Me.txtPvmKalenteri)
        Me.Controls.Add(Me.btnTyömääräys)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtPvm)
        Me.Controls.Add(Me.btnSeur)
        Me.Controls.Add(Me.btnEd)
        Me.Controls.Add(Me.lblViikko)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cboAika)
        Me.Controls.Add(Me.txtViikonpäivä)
        Me.Controls.Add(Me.txtViikko)
        Me.Controls.Add(Me.txtVuosi)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnPoista)
        Me.Controls.Add(Me.btnLisääTallenna)
        Me.Controls.Add(Me.txtTyö)
        Me.Controls.Add(Me.txtMalli)
        Me.Controls.Add(Me.txtMerkki)
        Me.Controls.Add(Me.txtRekisteri)
        Me.Controls.Add(Me.MonthCalendar1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAjanvaraus"
        Me.Text = "Ajanvarauskirja"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblAjanvarausBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValraZoDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MonthCalendar1 As System.Windows.Forms.MonthCalendar
    Friend WithEvents txtRekisteri As System.Windows.Forms.TextBox
    Friend WithEvents txtMerkki As System.Windows.Forms.TextBox
    Friend WithEvents txtMalli As System.Windows.Forms.TextBox
    Friend WithEvents txtTyö As System.Windows.Forms.TextBox
    Friend WithEvents btnLisääTallenna As System.Windows.Forms.Button
    Friend WithEvents btnPoista As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtVuosi As System.Windows.Forms.TextBox
    Friend WithEvents txtViikko As System.Windows.Forms.TextBox
    Friend WithEvents txtViikonpäivä As System.Windows.Forms.TextBox
    Friend WithEvents cboAika As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents TblAjanvarausBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ValraZoDataSet As ValraZoDataSet
    Friend WithEvents TblAjanvarausTableAdapter As ValraZoDataSetTableAdapters.tblAjanvarausTableAdapter
    Friend WithEvents lblViikko As System.Windows.Forms.Label
    Friend WithEvents btnEd As System.Windows.Forms.Button
    Friend WithEvents btnSeur As System.Windows.Forms.Button
    Friend WithEvents txtPvm As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnTyömääräys As System.Windows.Forms.Button
    Friend WithEvents txtPvmKalenteri As System.Windows.Forms.TextBox
    Friend WithEvents cboAikaLoppuu As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtRiviAika As System.Windows.Forms.TextBox
    Friend WithEvents Aika1DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MaanataiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TiistaiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KeskiviikkoDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TorstaiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PerjantaiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LauantaiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SunnuntaiDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cboAsentaja As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnNayta As System.Windows.Forms.Button
    Friend WithEvents btnVaihda As System.Windows.Forms.Button
End Class
