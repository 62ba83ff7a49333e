<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMyyntiraportti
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
        Me.btnAikavali = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboKuukausi = New System.Windows.Forms.ComboBox()
        Me.txtVuosi = New System.Windows.Forms.TextBox()
        Me.btnKuukausi = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(20, 23)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Alkaen:"
        '
        'txtAlku
        '
        Me.txtAlku.Location = New System.Drawing.Point(90, 20)
        Me.txtAlku.Name = "txtAlku"
        Me.txtAlku.Size = New System.Drawing.Size(90, 20)
        Me.txtAlku.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(20, 49)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Päättyen:"
        '
        'txtLoppu
        '
        Me.txtLoppu.Location = New System.Drawing.Point(90, 46)
        Me.txtLoppu.Name = "txtLoppu"
        Me.txtLoppu.Size = New System.Drawing.Size(90, 20)
        Me.txtLoppu.TabIndex = 3
        '
        'btnAikavali
        '
        Me.btnAikavali.Location = New System.Drawing.Point(200, 44)
        Me.btnAikavali.Name = "btnAikavali"
        Me.btnAikavali.Size = New System.Drawing.Size(130, 23)
        Me.btnAikavali.TabIndex = 4
        Me.btnAikavali.Text = "Myynti aikaväliltä"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 93)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Kuukausi:"
        '
        'cboKuukausi
        '
        Me.cboKuukausi.FormattingEnabled = True
        Me.cboKuukausi.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.cboKuukausi.Location = New System.Drawing.Point(90, 90)
        Me.cboKuukausi.Name = "cboKuukausi"
        Me.cboKuukausi.Size = New System.Drawing.Size(50, 21)
        Me.cboKuukausi.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 119)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Vuosi:"
        '
        'txtVuosi
        '
        Me.txtVuosi.Location = New System.Drawing.Point(90, 116)
        Me.txtVuosi.Name = "txtVuosi"
        Me.txtVuosi.Size = New System.Drawing.Size(50, 20)
        Me.txtVuosi.TabIndex = 8
        '
        'btnKuukausi
        '
        Me.btnKuukausi.Location = New System.Drawing.Point(200, 114)
        Me.btnKuukausi.Name = "btnKuukausi"
        Me.btnKuukausi.Size = New System.Drawing.Size(130, 23)
        Me.btnKuukausi.TabIndex = 9
        Me.btnKuukausi.Text = "Kuukauden myynti"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(255, 160)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(75, 23)
        Me.Cancel_Button.TabIndex = 10
        Me.Cancel_Button.Text = "Sulje"
        '
        'frmMyyntiraportti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(350, 198)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.btnKuukausi)
        Me.Controls.Add(Me.txtVuosi)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboKuukausi)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnAikavali)
        Me.Controls.Add(Me.txtLoppu)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtAlku)
        Me.Controls.Add(Me.Label5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMyyntiraportti"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Kuukausimyynti"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtAlku As System.Windows.Forms.TextBox
    Friend WithEvents txtLoppu As System.Windows.Forms.TextBox
    Friend WithEvents btnAikavali As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboKuukausi As System.Windows.Forms.ComboBox
    Friend WithEvents txtVuosi As System.Windows.Forms.TextBox
    Friend WithEvents btnKuukausi As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button

End Class
