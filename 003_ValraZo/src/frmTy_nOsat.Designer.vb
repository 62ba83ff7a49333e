<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTyönOsat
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTyönOsat))
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnPoista = New System.Windows.Forms.Button()
        Me.btnLisää = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnPeruuta = New System.Windows.Forms.Button()
        Me.dgvOmatVaraosat = New System.Windows.Forms.DataGridView()
        Me.Column0 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblOsaNimike = New System.Windows.Forms.Label()
        Me.lblOsaKoodi = New System.Windows.Forms.Label()
        Me.lblTyöRivi = New System.Windows.Forms.Label()
        Me.dgvTyönVaraosat = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnTallenna = New System.Windows.Forms.Button()
        CType(Me.dgvOmatVaraosat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvTyönVaraosat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(5, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(124, 13)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Kaikki varaston varaosat"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(360, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Työhön"
        '
        'btnPoista
        '
        Me.btnPoista.Location = New System.Drawing.Point(312, 223)
        Me.btnPoista.Name = "btnPoista"
        Me.btnPoista.Size = New System.Drawing.Size(37, 23)
        Me.btnPoista.TabIndex = 19
        Me.btnPoista.Text = "<-"
        Me.btnPoista.UseVisualStyleBackColor = True
        '
        'btnLisää
        '
        Me.btnLisää.Location = New System.Drawing.Point(312, 194)
        Me.btnLisää.Name = "btnLisää"
        Me.btnLisää.Size = New System.Drawing.Size(37, 23)
        Me.btnLisää.TabIndex = 18
        Me.btnLisää.Text = "->"
        Me.btnLisää.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(360, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 13)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "liittyvät varaosat"
        '
        'btnPeruuta
        '
        Me.btnPeruuta.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnPeruuta.Location = New System.Drawing.Point(11, 408)
        Me.btnPeruuta.Name = "btnPeruuta"
        Me.btnPeruuta.Size = New System.Drawing.Size(85, 28)
        Me.btnPeruuta.TabIndex = 16
        Me.btnPeruuta.Text = "Sulje"
        Me.btnPeruuta.UseVisualStyleBackColor = True
        '
        'dgvOmatVaraosat
        '
        Me.dgvOmatVaraosat.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvOmatVaraosat.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column0, Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7})
        Me.dgvOmatVaraosat.Location = New System.Drawing.Point(8, 68)
        Me.dgvOmatVaraosat.MultiSelect = False
        Me.dgvOmatVaraosat.Name = "dgvOmatVaraosat"
        Me.dgvOmatVaraosat.Size = New System.Drawing.Size(290, 320)
        Me.dgvOmatVaraosat.TabIndex = 15
        '
        'Column0
        '
        Me.Column0.HeaderText = "Koodi"
        Me.Column0.Name = "Column0"
        '
        'Column1
        '
        Me.Column1.HeaderText = "Varaosanimike"
        Me.Column1.Name = "Column1"
        '
        'Column2
        '
        Me.Column2.HeaderText = "á-hinta"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 50
        '
        'Column3
        '
        Me.Column3.HeaderText = "Yks."
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 50
        '
        'Column4
        '
        Me.Column4.HeaderText = "Toimittaja"
        Me.Column4.Name = "Column4"
        '
        'Column5
        '
        Me.Column5.HeaderText = "Määrä"
        Me.Column5.Name = "Column5"
        Me.Column5.Width = 50
        '
        'Column6
        '
        Me.Column6.HeaderText = "Netto"
        Me.Column6.Name = "Column6"
        Me.Column6.Width = 50
        '
        'Column7
        '
        Me.Column7.HeaderText = "Rivi"
        Me.Column7.Name = "Column7"
        Me.Column7.Visible = False
        '
        'lblOsaNimike
        '
        Me.lblOsaNimike.AutoSize = True
        Me.lblOsaNimike.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOsaNimike.Location = New System.Drawing.Point(404, 31)
        Me.lblOsaNimike.Name = "lblOsaNimike"
        Me.lblOsaNimike.Size = New System.Drawing.Size(264, 13)
        Me.lblOsaNimike.TabIndex = 14
        Me.lblOsaNimike.Text = "Varaosanimike0000000000000000000000000"
        '
        'lblOsaKoodi
        '
        Me.lblOsaKoodi.AutoSize = True
        Me.lblOsaKoodi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOsaKoodi.Location = New System.Drawing.Point(404, 14)
        Me.lblOsaKoodi.Name = "lblOsaKoodi"
        Me.lblOsaKoodi.Size = New System.Drawing.Size(196, 13)
        Me.lblOsaKoodi.TabIndex = 13
        Me.lblOsaKoodi.Text = "123456790000000000000000000"
        '
        'lblTyöRivi
        '
        Me.lblTyöRivi.AutoSize = True
        Me.lblTyöRivi.Location = New System.Drawing.Point(630, 14)
        Me.lblTyöRivi.Name = "lblTyöRivi"
        Me.lblTyöRivi.Size = New System.Drawing.Size(13, 13)
        Me.lblTyöRivi.TabIndex = 12
        Me.lblTyöRivi.Text = "0"
        Me.lblTyöRivi.Visible = False
        '
        'dgvTyönVaraosat
        '
        Me.dgvTyönVaraosat.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTyönVaraosat.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8})
        Me.dgvTyönVaraosat.Location = New System.Drawing.Point(363, 68)
        Me.dgvTyönVaraosat.MultiSelect = False
        Me.dgvTyönVaraosat.Name = "dgvTyönVaraosat"
        Me.dgvTyönVaraosat.Size = New System.Drawing.Size(597, 320)
        Me.dgvTyönVaraosat.TabIndex = 23
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Koodi"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Varaosanimike"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 300
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "á-hinta"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 50
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Yks."
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 50
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Toimittaja"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Määrä"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 50
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Netto"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Rivi"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'btnTallenna
        '
        Me.btnTallenna.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnTallenna.Location = New System.Drawing.Point(363, 408)
        Me.btnTallenna.Name = "btnTallenna"
        Me.btnTallenna.Size = New System.Drawing.Size(85, 28)
        Me.btnTallenna.TabIndex = 24
        Me.btnTallenna.Text = "Tallenna"
        Me.btnTallenna.UseVisualStyleBackColor = True
        '
        'frmTyönOsat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(972, 452)
        Me.Controls.Add(Me.btnTallenna)
        Me.Controls.Add(Me.dgvTyönVaraosat)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnPoista)
        Me.Controls.Add(Me.btnLisää)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnPeruuta)
        Me.Controls.Add(Me.dgvOmatVaraosat)
        Me.Controls.Add(Me.lblOsaNimike)
        Me.Controls.Add(Me.lblOsaKoodi)
        Me.Controls.Add(Me.lblTyöRivi)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTyönOsat"
        Me.Text = "Työhön liittyvien varaosien ylläpito"
        CType(Me.dgvOmatVaraosat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvTyönVaraosat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents btnPoista As Button
    Friend WithEvents btnLisää As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents btnPeruuta As Button
    Friend WithEvents dgvOmatVaraosat As DataGridView
    Friend WithEvents lblOsaNimike As Label
    Friend WithEvents lblOsaKoodi As Label
    Friend WithEvents lblTyöRivi As Label
    Friend WithEvents dgvTyönVaraosat As DataGridView
    Friend WithEvents btnTallenna As Button
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents Column0 As DataGridViewTextBoxColumn
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
End Class
