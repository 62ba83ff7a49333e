<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMyydytOsat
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtAlku = New System.Windows.Forms.TextBox()
        Me.txtLoppu = New System.Windows.Forms.TextBox()
        Me.btnNäytä = New System.Windows.Forms.Button()
        Me.OsatDataGridView = New System.Windows.Forms.DataGridView()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        CType(Me.OsatDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Alkaen:"
        '
        'txtAlku
        '
        Me.txtAlku.Location = New System.Drawing.Point(70, 12)
        Me.txtAlku.Name = "txtAlku"
        Me.txtAlku.Size = New System.Drawing.Size(90, 20)
        Me.txtAlku.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(180, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Päättyen:"
        '
        'txtLoppu
        '
        Me.txtLoppu.Location = New System.Drawing.Point(240, 12)
        Me.txtLoppu.Name = "txtLoppu"
        Me.txtLoppu.Size = New System.Drawing.Size(90, 20)
        Me.txtLoppu.TabIndex = 3
        '
        'btnNäytä
        '
        Me.btnNäytä.Location = New System.Drawing.Point(350, 10)
        Me.btnNäytä.Name = "btnNäytä"
        Me.btnNäytä.Size = New System.Drawing.Size(75, 23)
        Me.btnNäytä.TabIndex = 4
        Me.btnNäytä.Text = "Näytä"
        '
        'OsatDataGridView
        '
        Me.OsatDataGridView.AllowUserToAddRows = False
        Me.OsatDataGridView.AllowUserToDeleteRows = False
        Me.OsatDataGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OsatDataGridView.Location = New System.Drawing.Point(12, 45)
        Me.OsatDataGridView.Name = "OsatDataGridView"
        Me.OsatDataGridView.ReadOnly = True
        Me.OsatDataGridView.Size = New System.Drawing.Size(760, 400)
        Me.OsatDataGridView.TabIndex = 5
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(697, 455)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 23)
        Me.Cancel_Button.TabIndex = 6
        Me.Cancel_Button.Text = "Sulje"
        '
        'frmMyydytOsat
        '
        Me.AcceptButton = Me.btnNäytä
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(784, 490)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.OsatDataGridView)
        Me.Controls.Add(Me.btnNäytä)
        Me.Controls.Add(Me.txtLoppu)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtAlku)
        Me.Controls.Add(Me.Label5)
        Me.Name = "frmMyydytOsat"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Myydyt varaosat"
        CType(Me.OsatDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtAlku As System.Windows.Forms.TextBox
    Friend WithEvents txtLoppu As System.Windows.Forms.TextBox
    Friend WithEvents btnNäytä As System.Windows.Forms.Button
    Friend WithEvents OsatDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button

End Class
