<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmailSettings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEmailSettings))
        Me.btnTallenna = New System.Windows.Forms.Button()
        Me.btnPeruuta = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtSMTP = New System.Windows.Forms.TextBox()
        Me.cboTapa = New System.Windows.Forms.ComboBox()
        Me.cboPortti = New System.Windows.Forms.ComboBox()
        Me.txtTunnus = New System.Windows.Forms.TextBox()
        Me.txtSalasana = New System.Windows.Forms.TextBox()
        Me.txtAllekirjoitus = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnGmail = New System.Windows.Forms.Button()
        Me.cheNaytaSalasana = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnTallenna
        '
        Me.btnTallenna.Location = New System.Drawing.Point(118, 307)
        Me.btnTallenna.Name = "btnTallenna"
        Me.btnTallenna.Size = New System.Drawing.Size(110, 23)
        Me.btnTallenna.TabIndex = 47
        Me.btnTallenna.Text = "Tallenna ja sulje"
        Me.btnTallenna.UseVisualStyleBackColor = True
        '
        'btnPeruuta
        '
        Me.btnPeruuta.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnPeruuta.Location = New System.Drawing.Point(19, 307)
        Me.btnPeruuta.Name = "btnPeruuta"
        Me.btnPeruuta.Size = New System.Drawing.Size(75, 23)
        Me.btnPeruuta.TabIndex = 48
        Me.btnPeruuta.Text = "Peruuta"
        Me.btnPeruuta.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 13)
        Me.Label1.TabIndex = 49
        Me.Label1.Text = "Lähtevän postin palvelin"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 50
        Me.Label2.Text = "Lähetystapa"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 113)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 13)
        Me.Label3.TabIndex = 51
        Me.Label3.Text = "Palvelimen portti"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(14, 154)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 13)
        Me.Label4.TabIndex = 52
        Me.Label4.Text = "Käyttäjätunnus"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(14, 185)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 13)
        Me.Label5.TabIndex = 53
        Me.Label5.Text = "Salasana"
        '
        'txtSMTP
        '
        Me.txtSMTP.Location = New System.Drawing.Point(142, 32)
        Me.txtSMTP.Name = "txtSMTP"
        Me.txtSMTP.Size = New System.Drawing.Size(259, 20)
        Me.txtSMTP.TabIndex = 54
        '
        'cboTapa
        '
        Me.cboTapa.FormattingEnabled = True
        Me.cboTapa.Items.AddRange(New Object() {"Salaamaton", "SSL salattu"})
        Me.cboTapa.Location = New System.Drawing.Point(142, 70)
        Me.cboTapa.Name = "cboTapa"
        Me.cboTapa.Size = New System.Drawing.Size(121, 21)
        Me.cboTapa.TabIndex = 55
        Me.cboTapa.Text = "Salaamaton"
        '
        'cboPortti
        '
        Me.cboPortti.FormattingEnabled = True
        Me.cboPortti.Items.AddRange(New Object() {"25", "587"})
        Me.cboPortti.Location = New System.Drawing.Point(142, 110)
        Me.cboPortti.Name = "cboPortti"
        Me.cboPortti.Size = New System.Drawing.Size(69, 21)
        Me.cboPortti.TabIndex = 56
        Me.cboPortti.Text = "25"
        '
        'txtTunnus
        '
        Me.txtTunnus.Location = New System.Drawing.Point(142, 151)
        Me.txtTunnus.Name = "txtTunnus"
        Me.txtTunnus.Size = New System.Drawing.Size(259, 20)
        Me.txtTunnus.TabIndex = 57
        '
        'txtSalasana
        '
        Me.txtSalasana.Location = New System.Drawing.Point(142, 182)
        Me.txtSalasana.Name = "txtSalasana"
        Me.txtSalasana.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSalasana.Size = New System.Drawing.Size(176, 20)
        Me.txtSalasana.TabIndex = 58
        '
        'txtAllekirjoitus
        '
        Me.txtAllekirjoitus.Location = New System.Drawing.Point(142, 214)
        Me.txtAllekirjoitus.Multiline = True
        Me.txtAllekirjoitus.Name = "txtAllekirjoitus"
        Me.txtAllekirjoitus.Size = New System.Drawing.Size(259, 71)
        Me.txtAllekirjoitus.TabIndex = 60
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(14, 218)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 13)
        Me.Label6.TabIndex = 59
        Me.Label6.Text = "Allekirjoitus"
        '
        'btnGmail
        '
        Me.btnGmail.Location = New System.Drawing.Point(296, 67)
        Me.btnGmail.Margin = New System.Windows.Forms.Padding(2)
        Me.btnGmail.Name = "btnGmail"
        Me.btnGmail.Size = New System.Drawing.Size(88, 22)
        Me.btnGmail.TabIndex = 61
        Me.btnGmail.Text = "Gmail-ohje"
        Me.btnGmail.UseVisualStyleBackColor = True
        '
        'cheNaytaSalasana
        '
        Me.cheNaytaSalasana.AutoSize = True
        Me.cheNaytaSalasana.Location = New System.Drawing.Point(322, 181)
        Me.cheNaytaSalasana.Margin = New System.Windows.Forms.Padding(2)
        Me.cheNaytaSalasana.Name = "cheNaytaSalasana"
        Me.cheNaytaSalasana.Size = New System.Drawing.Size(99, 17)
        Me.cheNaytaSalasana.TabIndex = 62
        Me.cheNaytaSalasana.Text = "Näytä salasana"
        Me.cheNaytaSalasana.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(223, 118)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(218, 13)
        Me.Label7.TabIndex = 63
        Me.Label7.Text = "SSL/TSL salauksen käyttö ei ole mahdollista"
        '
        'frmEmailSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(453, 350)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cheNaytaSalasana)
        Me.Controls.Add(Me.btnGmail)
        Me.Controls.Add(Me.txtAllekirjoitus)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtSalasana)
        Me.Controls.Add(Me.txtTunnus)
        Me.Controls.Add(Me.cboPortti)
        Me.Controls.Add(Me.cboTapa)
        Me.Controls.Add(Me.txtSMTP)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnTallenna)
        Me.Controls.Add(Me.btnPeruuta)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmEmailSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Lähtevän sähköpostin asetukset"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnTallenna As Button
    Friend WithEvents btnPeruuta As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents txtSMTP As TextBox
    Friend WithEvents cboTapa As ComboBox
    Friend WithEvents cboPortti As ComboBox
    Friend WithEvents txtTunnus As TextBox
    Friend WithEvents txtSalasana As TextBox
    Friend WithEvents txtAllekirjoitus As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents btnGmail As Button
    Friend WithEvents cheNaytaSalasana As CheckBox
    Friend WithEvents Label7 As Label
End Class
