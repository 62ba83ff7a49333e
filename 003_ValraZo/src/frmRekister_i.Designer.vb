<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRekisteröi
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
        Dim TunnusLabel As System.Windows.Forms.Label
        Dim LisenssiLabel As System.Windows.Forms.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.TunnusTextBox = New System.Windows.Forms.TextBox()
        Me.TblYritysBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ValraZoDataSet = New ValraZo.ValraZoDataSet()
        Me.txtSalattu = New System.Windows.Forms.TextBox()
        Me.LisenssiTextBox = New System.Windows.Forms.TextBox()
        Me.TblYritysTableAdapter = New ValraZo.ValraZoDataSetTableAdapters.tblYritysTableAdapter()
        Me.btnPoistaLisenssi = New System.Windows.Forms.Button()
        TunnusLabel = New System.Windows.Forms.Label()
        LisenssiLabel = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.TblYritysBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValraZoDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TunnusLabel
        '
        TunnusLabel.AutoSize = True
        TunnusLabel.Location = New System.Drawing.Point(17, 31)
        TunnusLabel.Name = "TunnusLabel"
        TunnusLabel.Size = New System.Drawing.Size(83, 13)
        TunnusLabel.TabIndex = 2
        TunnusLabel.Text = "Lisenssin haltija:"
        '
        'LisenssiLabel
        '
        LisenssiLabel.AutoSize = True
        LisenssiLabel.Location = New System.Drawing.Point(16, 67)
        LisenssiLabel.Name = "LisenssiLabel"
        LisenssiLabel.Size = New System.Drawing.Size(73, 13)
        LisenssiLabel.TabIndex = 4
        LisenssiLabel.Text = "Lisenssikoodi:"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(176, 125)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(171, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(9, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "Rekisteröi"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(94, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Sulje"
        '
        'TunnusTextBox
        '
        Me.TunnusTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblYritysBindingSource, "Tunnus", True))
        Me.TunnusTextBox.Location = New System.Drawing.Point(102, 28)
        Me.TunnusTextBox.Name = "TunnusTextBox"
        Me.TunnusTextBox.Size = New System.Drawing.Size(245, 20)
        Me.TunnusTextBox.TabIndex = 3
        '
        'TblYritysBindingSource
        '
        Me.TblYritysBindingSource.DataMember = "tblYritys"
        Me.TblYritysBindingSource.DataSource = Me.ValraZoDataSet
        '
        'ValraZoDataSet
        '
        Me.ValraZoDataSet.DataSetName = "ValraZoDataSet"
        Me.ValraZoDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'txtSalattu
        '
        Me.txtSalattu.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.TblYritysBindingSource, "Lisenssi", True))
        Me.txtSalattu.Location = New System.Drawing.Point(114, 64)
        Me.txtSalattu.Name = "txtSalattu"
        Me.txtSalattu.Size = New System.Drawing.Size(195, 20)
        Me.txtSalattu.TabIndex = 5
        '
        'LisenssiTextBox
        '
        Me.LisenssiTextBox.Location = New System.Drawing.Point(102, 64)
        Me.LisenssiTextBox.Name = "LisenssiTextBox"
        Me.LisenssiTextBox.Size = New System.Drawing.Size(245, 20)
        Me.LisenssiTextBox.TabIndex = 6
        '
        'TblYritysTableAdapter
        '
        Me.TblYritysTableAdapter.ClearBeforeFill = True
        '
        'btnPoistaLisenssi
        '
        Me.btnPoistaLisenssi.Location = New System.Drawing.Point(20, 125)
        Me.btnPoistaLisenssi.Name = "btnPoistaLisenssi"
        Me.btnPoistaLisenssi.Size = New System.Drawing.Size(96, 26)
        Me.btnPoistaLisenssi.TabIndex = 7
        Me.btnPoistaLisenssi.Text = "Poista lisenssi"
        Me.btnPoistaLisenssi.UseVisualStyleBackColor = True
        '
        'frmRekisteröi
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(359, 166)
        Me.Controls.Add(Me.btnPoistaLisenssi)
        Me.Controls.Add(Me.LisenssiTextBox)
        Me.Controls.Add(LisenssiLabel)
        Me.Controls.Add(Me.txtSalattu)
        Me.Controls.Add(TunnusLabel)
        Me.Controls.Add(Me.TunnusTextBox)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRekisteröi"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Rekisteröinti"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.TblYritysBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValraZoDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents ValraZoDataSet As ValraZo.ValraZoDataSet
    Friend WithEvents TblYritysBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblYritysTableAdapter As ValraZo.ValraZoDataSetTableAdapters.tblYritysTableAdapter
    Friend WithEvents TunnusTextBox As System.Windows.Forms.TextBox
    Friend WithEvents txtSalattu As System.Windows.Forms.TextBox
    Friend WithEvents LisenssiTextBox As System.Windows.Forms.TextBox
    Friend WithEvents btnPoistaLisenssi As System.Windows.Forms.Button

End Class
