<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHintojenmuutos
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboToimittaja = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboTuoteryhma = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtMuutos = New System.Windows.Forms.TextBox()
        Me.btnPeruuta = New System.Windows.Forms.Button()
        Me.btnTeeMuutos = New System.Windows.Forms.Button()
        Me.radMyynti = New System.Windows.Forms.RadioButton()
        Me.radNetto = New System.Windows.Forms.RadioButton()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(25, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(501, 32)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Tällä toiminnolla voit korottaa tai alentaa usean varaosarivin hintaa samalla ker" &
    "taa. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Hinnan muutosta ei vo" &
    "i peruuttaa."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(25, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Toimittaja"
        '
        'cboToimittaja
        '
        Me.cboToimittaja.FormattingEnabled = True
        Me.cboToimittaja.Location = New System.Drawing.Point(28, 95)
        Me.cboToimittaja.Name = "cboToimittaja"
        Me.cboToimittaja.Size = New System.Drawing.Size(187, 21)
        Me.cboToimittaja.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(242, 79)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Tuoteryhmä"
        '
        'cboTuoteryhma
        '
        Me.cboTuoteryhma.FormattingEnabled = True
        Me.cboTuoteryhma.Location = New System.Drawing.Point(245, 95)
        Me.cboTuoteryhma.Name = "cboTuoteryhma"
        Me.cboTuoteryhma.Size = New System.Drawing.Size(170, 21)
        Me.cboTuoteryhma.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(452, 77)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Muutos prosentti"
        '
        'txtMuutos
        '
        Me.txtMuutos.Location = New System.Drawing.Point(455, 95)
        Me.txtMuutos.Name = "txtMuutos"
        Me.txtMuutos.Size = New System.Drawing.Size(100, 20)
        Me.txtMuutos.TabIndex = 6
        '
        'btnPeruuta
        '
        Me.btnPeruuta.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnPeruuta.Location = New System.Drawing.Point(28, 169)
        Me.btnPeruuta.Name = "btnPeruuta"
        Me.btnPeruuta.Size = New System.Drawing.Size(75, 23)
        Me.btnPeruuta.TabIndex = 7
        Me.btnPeruuta.Text = "Peruuta"
        Me.btnPeruuta.UseVisualStyleBackColor = True
        '
        'btnTeeMuutos
        '
        Me.btnTeeMuutos.Location = New System.Drawing.Point(435, 169)
        Me.btnTeeMuutos.Name = "btnTeeMuutos"
        Me.btnTeeMuutos.Size = New System.Drawing.Size(117, 23)
        Me.btnTeeMuutos.TabIndex = 8
        Me.btnTeeMuutos.Text = "Toteuta muutos"
        Me.btnTeeMuutos.UseVisualStyleBackColor = True
        '
        'radMyynti
        '
        Me.radMyynti.AutoCheck = False
        Me.radMyynti.AutoSize = True
        Me.radMyynti.Checked = True
        Me.radMyynti.Location = New System.Drawing.Point(28, 132)
        Me.radMyynti.Name = "radMyynti"
        Me.radMyynti.Size = New System.Drawing.Size(78, 17)
        Me.radMyynti.TabIndex = 9
        Me.radMyynti.TabStop = True
        Me.radMyynti.Text = "Myyntihinta"
        Me.radMyynti.UseVisualStyleBackColor = True
        '
        'radNetto
        '
        Me.radNetto.AutoCheck = False
        Me.radNetto.AutoSize = True
        Me.radNetto.Location = New System.Drawing.Point(125, 132)
        Me.radNetto.Name = "radNetto"
        Me.radNetto.Size = New System.Drawing.Size(74, 17)
        Me.radNetto.TabIndex = 10
        Me.radNetto.TabStop = True
        Me.radNetto.Text = "Nettohinta"
        Me.radNetto.UseVisualStyleBackColor = True
        '
        'frmHintojenmuutos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(626, 235)
        Me.Controls.Add(Me.radNetto)
        Me.Controls.Add(Me.radMyynti)
        Me.Controls.Add(Me.btnTeeMuutos)
        Me.Controls.Add(Me.btnPeruuta)
        Me.Controls.Add(Me.txtMuutos)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cboTuoteryhma)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cboToimittaja)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmHintojenmuutos"
        Me.Text = "Varaosien Hintojenmuutos"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboToimittaja As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboTuoteryhma As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtMuutos As System.Windows.Forms.TextBox
    Friend WithEvents btnPeruuta As System.Windows.Forms.Button
    Friend WithEvents btnTeeMuutos As System.Windows.Forms.Button
    Friend WithEvents radMyynti As System.Windows.Forms.RadioButton
    Friend WithEvents radNetto As System.Windows.Forms.RadioButton
End Class
