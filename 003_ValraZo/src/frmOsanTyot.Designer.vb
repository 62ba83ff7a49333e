<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOsanTyöt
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOsanTyöt))
        Me.lblOsaRivi = New System.Windows.Forms.Label()
        Me.lblOsaKoodi = New System.Windows.Forms.Label()
        Me.lblOsaNimike = New System.Windows.Forms.Label()
        Me.dgvOmatTyöt = New System.Windows.Forms.DataGridView()
        Me.Column0 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnPeruuta = New System.Windows.Forms.Button()
        Me.dgvOsanTyöt = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Määrä = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnLisää = New System.Windows.Forms.Button()
        Me.btnPoista = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnTallenna = New System.Windows.Forms.Button()
        CType(Me.dgvOmatTyöt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvOsanTyöt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblOsaRivi
        '
        Me.lblOsaRivi.AutoSize = True
        Me.lblOsaRivi.Location = New System.Drawing.Point(634, 9)
        Me.lblOsaRivi.Name = "lblOsaRivi"
        Me.lblOsaRivi.Size = New System.Drawing.Size(13, 13)
        Me.lblOsaRivi.TabIndex = 0
        Me.lblOsaRivi.Text = "0"
        Me.lblOsaRivi.Visible = False
        '
        'lblOsaKoodi
        '
        Me.lblOsaKoodi.AutoSize = True
        Me.lblOsaKoodi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOsaKoodi.Location = New System.Drawing.Point(408, 9)
        Me.lblOsaKoodi.Name = "lblOsaKoodi"
        Me.lblOsaKoodi.Size = New System.Drawing.Size(196, 13)
        Me.lblOsaKoodi.TabIndex = 1
        Me.lblOsaKoodi.Text = "123456790000000000000000000"
        '
        'lblOsaNimike
        '
        Me.lblOsaNimike.AutoSize = True
        Me.lblOsaNimike.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOsaNimike.Location = New System.Drawing.Point(408, 26)
        Me.lblOsaNimike.Name = "lblOsaNimike"
        Me.lblOsaNimike.Size = New System.Drawing.Size(264, 13)
        Me.lblOsaNimike.TabIndex = 2
        Me.lblOsaNimike.Text = "Varaosanimike0000000000000000000000000"
        '
        'dgvOmatTyöt
        '
        Me.dgvOmatTyöt.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvOmatTyöt.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column0, Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5})
        Me.dgvOmatTyöt.Location = New System.Drawing.Point(12, 63)
        Me.dgvOmatTyöt.MultiSelect = False
        Me.dgvOmatTyöt.Name = "dgvOmatTyöt"
        Me.dgvOmatTyöt.Size = New System.Drawing.Size(290, 320)
        Me.dgvOmatTyöt.TabIndex = 3
        '
        'Column0
        '
        Me.Column0.HeaderText = "Koodi"
        Me.Column0.Name = "Column0"
        '
        'Column1
        '
        Me.Column1.HeaderText = "Työnimike"
        Me.Column1.Name = "Column1"
        '
        'Column2
        '
        Me.Column2.HeaderText = "Työtunnit"
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 60
        '
        'Column3
        '
        Me.Column3.HeaderText = "Rivi"
        Me.Column3.Name = "Column3"
        Me.Column3.Visible = False
        '
        'Column4
        '
        Me.Column4.HeaderText = "Yksikkö"
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 50
        '
        'Column5
        '
        Me.Column5.HeaderText = "Ahinta"
        Me.Column5.Name = "Column5"
        Me.Column5.Width = 50
        '
        'btnPeruuta
        '
        Me.btnPeruuta.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnPeruuta.Location = New System.Drawing.Point(15, 403)
        Me.btnPeruuta.Name = "btnPeruuta"
        Me.btnPeruuta.Size = New System.Drawing.Size(85, 28)
        Me.btnPeruuta.TabIndex = 4
        Me.btnPeruuta.Text = "Sulje"
        Me.btnPeruuta.UseVisualStyleBackColor = True
        '
        'dgvOsanTyöt
        '
        Me.dgvOsanTyöt.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvOsanTyöt.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.Määrä})
        Me.dgvOsanTyöt.Location = New System.Drawing.Point(367, 63)
        Me.dgvOsanTyöt.MultiSelect = False
        Me.dgvOsanTyöt.Name = "dgvOsanTyöt"
        Me.dgvOsanTyöt.Size = New System.Drawing.Size(500, 320)
        Me.dgvOsanTyöt.TabIndex = 6
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Koodi"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Työnimike"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 200
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Työtunnit"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 50
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Rivi"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Yksikkö"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 50
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Ahinta"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 50
        '
        'Määrä
        '
        Me.Määrä.HeaderText = "Määrä"
        Me.Määrä.Name = "Määrä"
        Me.Määrä.Visible = False
        '
        'btnLisää
        '
        Me.btnLisää.Location = New System.Drawing.Point(316, 189)
        Me.btnLisää.Name = "btnLisää"
        Me.btnLisää.Size = New System.Drawing.Size(37, 23)
        Me.btnLisää.TabIndex = 7
        Me.btnLisää.Text = "->"
        Me.btnLisää.UseVisualStyleBackColor = True
        '
        'btnPoista
        '
        Me.btnPoista.Location = New System.Drawing.Point(316, 218)
        Me.btnPoista.Name = "btnPoista"
        Me.btnPoista.Size = New System.Drawing.Size(37, 23)
        Me.btnPoista.TabIndex = 8
        Me.btnPoista.Text = "<-"
        Me.btnPoista.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(364, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Osaan"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(364, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "liittyvät työvaiheet"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(82, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Kaikki omat työt"
        '
        'btnTallenna
        '
        Me.btnTallenna.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnTallenna.Location = New System.Drawing.Point(367, 403)
        Me.btnTallenna.Name = "btnTallenna"
        Me.btnTallenna.Size = New System.Drawing.Size(85, 28)
        Me.btnTallenna.TabIndex = 25
        Me.btnTallenna.Text = "Tallenna"
        Me.btnTallenna.UseVisualStyleBackColor = True
        '
        'frmOsanTyöt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(882, 459)
        Me.Controls.Add(Me.btnTallenna)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnPoista)
        Me.Controls.Add(Me.btnLisää)
        Me.Controls.Add(Me.dgvOsanTyöt)
        Me.Controls.Add(Me.btnPeruuta)
        Me.Controls.Add(Me.dgvOmatTyöt)
        Me.Controls.Add(Me.lblOsaNimike)
        Me.Controls.Add(Me.lblOsaKoodi)
        Me.Controls.Add(Me.lblOsaRivi)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmOsanTyöt"
        Me.Text = "Varaosaan liittyvän työn ylläpito"
        CType(Me.dgvOmatTyöt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvOsanTyöt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblOsaRivi As System.Windows.Forms.Label
    Friend WithEvents lblOsaKoodi As System.Windows.Forms.Label
    Friend WithEvents lblOsaNimike As System.Windows.Forms.Label
    Friend WithEvents dgvOmatTyöt As System.Windows.Forms.DataGridView
    Friend WithEvents btnPeruuta As System.Windows.Forms.Button
    Friend WithEvents dgvOsanTyöt As System.Windows.Forms.DataGridView
    Friend WithEvents btnLisää As System.Windows.Forms.Button
    Friend WithEvents btnPoista As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnTallenna As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Määrä As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column0 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
