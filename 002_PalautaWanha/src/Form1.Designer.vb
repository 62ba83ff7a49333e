<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.btnPeruuta = New System.Windows.Forms.Button
        Me.btnKopioi = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnPeruuta
        '
        Me.btnPeruuta.Location = New System.Drawing.Point(37, 186)
        Me.btnPeruuta.Name = "btnPeruuta"
        Me.btnPeruuta.Size = New System.Drawing.Size(75, 23)
        Me.btnPeruuta.TabIndex = 0
        Me.btnPeruuta.Text = "Sulje"
        Me.btnPeruuta.UseVisualStyleBackColor = True
        '
        'btnKopioi
        '
        Me.btnKopioi.Location = New System.Drawing.Point(234, 139)
        Me.btnKopioi.Name = "btnKopioi"
        Me.btnKopioi.Size = New System.Drawing.Size(157, 23)
        Me.btnKopioi.TabIndex = 1
        Me.btnKopioi.Text = "Tee wanhan palautus"
        Me.btnKopioi.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(116, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(425, 24)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "ValraZon wanhan ohjelmaversion palautus"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(122, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(392, 18)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "ValraZo-ohjelma suljetaan palautuksen yhteydessä!"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(79, 97)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(466, 18)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Jos ohjelmassa on tallentamattomia laskuja, niiden tiedot menetetään!"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(624, 239)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnKopioi)
        Me.Controls.Add(Me.btnPeruuta)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "PalautaWanha"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnPeruuta As System.Windows.Forms.Button
    Friend WithEvents btnKopioi As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Protected Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label

End Class
