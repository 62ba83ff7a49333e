<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TulostaAsiakasraportti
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TulostaAsiakasraportti))
        Me.cboLaji = New System.Windows.Forms.ComboBox()
        Me.cboTyyppi = New System.Windows.Forms.ComboBox()
        Me.txtSuodatin = New System.Windows.Forms.TextBox()
        Me.lblSuodatin = New System.Windows.Forms.Label()
        Me.btnNäytä = New System.Windows.Forms.Button()
        Me.AsiakasDataGridView = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnPeruuta = New System.Windows.Forms.Button()
        Me.btnAvaaLasku = New System.Windows.Forms.Button()
        Me.btnTuloste = New System.Windows.Forms.Button()
        Me.btnCSVtiedostoon = New System.Windows.Forms.Button()
        CType(Me.AsiakasDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cboLaji
        '
        Me.cboLaji.FormattingEnabled = True
        Me.cboLaji.Items.AddRange(New Object() {"Asiakkaan", "Auton", "Automerkin"})
        Me.cboLaji.Location = New System.Drawing.Point(28, 15)
        Me.cboLaji.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboLaji.Name = "cboLaji"
        Me.cboLaji.Size = New System.Drawing.Size(160, 24)
        Me.cboLaji.TabIndex = 1
        Me.cboLaji.Text = "Asiakkaan"
        '
        'cboTyyppi
        '
        Me.cboTyyppi.FormattingEnabled = True
        Me.cboTyyppi.Items.AddRange(New Object() {"Työt", "Osat"})
        Me.cboTyyppi.Location = New System.Drawing.Point(216, 15)
        Me.cboTyyppi.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboTyyppi.Name = "cboTyyppi"
        Me.cboTyyppi.Size = New System.Drawing.Size(160, 24)
        Me.cboTyyppi.TabIndex = 2
        Me.cboTyyppi.Text = "Työt"
        '
        'txtSuodatin
        '
        Me.txtSuodatin.Location = New System.Drawing.Point(504, 16)
        Me.txtSuodatin.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtSuodatin.Name = "txtSuodatin"
        Me.txtSuodatin.Size = New System.Drawing.Size(292, 22)
        Me.txtSuodatin.TabIndex = 5
        '
        'lblSuodatin
        '
        Me.lblSuodatin.AutoSize = True
        Me.lblSuodatin.Location = New System.Drawing.Point(444, 25)
        Me.lblSuodatin.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSuodatin.Name = "lblSuodatin"
        Me.lblSuodatin.Size = New System.Drawing.Size(35, 17)
        Me.lblSuodatin.TabIndex = 6
        Me.lblSuodatin.Text = "Nimi"
        '
        'btnNäytä
        '
        Me.btnNäytä.Location = New System.Drawing.Point(828, 14)
        Me.btnNäytä.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnNäytä.Name = "btnNäytä"
        Me.btnNäytä.Size = New System.Drawing.Size(116, 28)
        Me.btnNäytä.TabIndex = 0
        Me.btnNäytä.Text = "Näytä"
        Me.btnNäytä.UseVisualStyleBackColor = True
        '
        'AsiakasDataGridView
        '
        Me.AsiakasDataGridView.AllowUserToAddRows = False
        Me.AsiakasDataGridView.AllowUserToDeleteRows = False
        Me.AsiakasDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.AsiakasDataGridView.ColumnHeadersVisible = False
        Me.AsiakasDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8})
        Me.AsiakasDataGridView.Location = New System.Drawing.Point(0, 63)
        Me.AsiakasDataGridView.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.AsiakasDataGridView.MultiSelect = False
        Me.AsiakasDataGridView.Name = "AsiakasDataGridView"
        Me.AsiakasDataGridView.ReadOnly = True
        Me.AsiakasDataGridView.Size = New System.Drawing.Size(1129, 494)
        Me.AsiakasDataGridView.TabIndex = 8
        '
        'Column1
        '
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.HeaderText = "Column2"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.HeaderText = "Column3"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.HeaderText = "Column4"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column5
        '
        Me.Column5.HeaderText = "Column5"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Column6
        '
        Me.Column6.HeaderText = "Column6"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'Column7
        '
        Me.Column7.HeaderText = "Column7"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        '
        'Column8
        '
        Me.Column8.HeaderText = "Column8"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        '
        'btnPeruuta
        '
        Me.btnPeruuta.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnPeruuta.Location = New System.Drawing.Point(21, 582)
        Me.btnPeruuta.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnPeruuta.Name = "btnPeruuta"
        Me.btnPeruuta.Size = New System.Drawing.Size(95, 31)
        Me.btnPeruuta.TabIndex = 9
        Me.btnPeruuta.Text = "Peruuta"
        Me.btnPeruuta.UseVisualStyleBackColor = True
        '
        'btnAvaaLasku
        '
        Me.btnAvaaLasku.Enabled = False
        Me.btnAvaaLasku.Location = New System.Drawing.Point(448, 582)
        Me.btnAvaaLasku.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnAvaaLasku.Name = "btnAvaaLasku"
        Me.btnAvaaLasku.Size = New System.Drawing.Size(95, 31)
        Me.btnAvaaLasku.TabIndex = 10
        Me.btnAvaaLasku.Text = "Avaa lasku"
        Me.btnAvaaLasku.UseVisualStyleBackColor = True
        '
        'btnTuloste
        '
        Me.btnTuloste.Location = New System.Drawing.Point(1020, 582)
        Me.btnTuloste.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnTuloste.Name = "btnTuloste"
        Me.btnTuloste.Size = New System.Drawing.Size(95, 31)
        Me.btnTuloste.TabIndex = 11
        Me.btnTuloste.Text = "Tulosta"
        Me.btnTuloste.UseVisualStyleBackColor = True
        '
        'btnCSVtiedostoon
        '
        Me.btnCSVtiedostoon.Location = New System.Drawing.Point(861, 585)
        Me.btnCSVtiedostoon.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnCSVtiedostoon.Name = "btnCSVtiedostoon"
        Me.btnCSVtiedostoon.Size = New System.Drawing.Size(133, 28)
        Me.btnCSVtiedostoon.TabIndex = 12
        Me.btnCSVtiedostoon.Text = "Vie tiedostoon"
        Me.btnCSVtiedostoon.UseVisualStyleBackColor = True
        '
        'TulostaAsiakasraportti
        '
        Me.AcceptButton = Me.btnNäytä
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1131, 630)
        Me.Controls.Add(Me.btnCSVtiedostoon)
        Me.Controls.Add(Me.btnTuloste)
        Me.Controls.Add(Me.btnAvaaLasku)
        Me.Controls.Add(Me.btnPeruuta)
        Me.Controls.Add(Me.AsiakasDataGridView)
        Me.Controls.Add(Me.btnNäytä)
        Me.Controls.Add(Me.lblSuodatin)
        Me.Controls.Add(Me.txtSuodatin)
        Me.Controls.Add(Me.cboTyyppi)
        Me.Controls.Add(Me.cboLaji)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "TulostaAsiakasraportti"
        Me.Text = "TulostaAsiakasraportti"
        CType(Me.AsiakasDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cboLaji As System.Windows.Forms.ComboBox
    Friend WithEvents cboTyyppi As System.Windows.Forms.ComboBox
    Friend WithEvents txtSuodatin As System.Windows.Forms.TextBox
    Friend WithEvents lblSuodatin As System.Windows.Forms.Label
    Friend WithEvents btnNäytä As System.Windows.Forms.Button
    Friend WithEvents AsiakasDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnPeruuta As System.Windows.Forms.Button
    Friend WithEvents btnAvaaLasku As System.Windows.Forms.Button
    Public WithEvents btnTuloste As System.Windows.Forms.Button
    Friend WithEvents btnCSVtiedostoon As System.Windows.Forms.Button
End Class
