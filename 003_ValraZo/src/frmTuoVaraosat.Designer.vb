<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTuoVaraosat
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.cboToimittaja = New System.Windows.Forms.ComboBox()
        Me.btnTuoHinnasto = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblTuodut = New System.Windows.Forms.Label()
        Me.lblKpl = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cheViivakoodi = New System.Windows.Forms.CheckBox()
        Me.cheLisääALV = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(288, 225)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(88, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(10, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Sulje"
        '
        'cboToimittaja
        '
        Me.cboToimittaja.FormattingEnabled = True
        Me.cboToimittaja.Items.AddRange(New Object() {"Autofutur - AD", "Autofutur - Atoy", "Autofutur - HL", "Autofutur - Kaha", "Autofutur - Koivunen", "Autofutur - Motoral", "Autofutur - Startax", "BMW (csv)", "Nissens (csv)", "Specma (csv)", "Örum"})
        Me.cboToimittaja.Location = New System.Drawing.Point(33, 63)
        Me.cboToimittaja.Name = "cboToimittaja"
        Me.cboToimittaja.Size = New System.Drawing.Size(121, 21)
        Me.cboToimittaja.Sorted = True
        Me.cboToimittaja.TabIndex = 1
        Me.cboToimittaja.Text = "Valitse"
        '
        'btnTuoHinnasto
        '
        Me.btnTuoHinnasto.Location = New System.Drawing.Point(175, 61)
        Me.btnTuoHinnasto.Name = "btnTuoHinnasto"
        Me.btnTuoHinnasto.Size = New System.Drawing.Size(75, 23)
        Me.btnTuoHinnasto.TabIndex = 2
        Me.btnTuoHinnasto.Text = "Tuo hinnasto"
        Me.btnTuoHinnasto.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(30, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Toimittaja"
        '
        'lblTuodut
        '
        Me.lblTuodut.AutoSize = True
        Me.lblTuodut.Location = New System.Drawing.Point(33, 233)
        Me.lblTuodut.Name = "lblTuodut"
        Me.lblTuodut.Size = New System.Drawing.Size(60, 13)
        Me.lblTuodut.TabIndex = 5
        Me.lblTuodut.Text = "Tuodut rivit"
        '
        'lblKpl
        '
        Me.lblKpl.AutoSize = True
        Me.lblKpl.Location = New System.Drawing.Point(99, 233)
        Me.lblKpl.Name = "lblKpl"
        Me.lblKpl.Size = New System.Drawing.Size(13, 13)
        Me.lblKpl.TabIndex = 6
        Me.lblKpl.Text = "0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(28, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(247, 20)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Huom! Tuonti voi kestää yli 30min."
        '
        'cheViivakoodi
        '
        Me.cheViivakoodi.AutoSize = True
        Me.cheViivakoodi.Location = New System.Drawing.Point(36, 97)
        Me.cheViivakoodi.Name = "cheViivakoodi"
        Me.cheViivakoodi.Size = New System.Drawing.Size(166, 17)
        Me.cheViivakoodi.TabIndex = 8
        Me.cheViivakoodi.Text = "Tuo vain ne, joissa viivakoodi"
        Me.cheViivakoodi.UseVisualStyleBackColor = True
        '
        'cheLisääALV
        '
        Me.cheLisääALV.AutoSize = True
        Me.cheLisääALV.Location = New System.Drawing.Point(36, 120)
        Me.cheLisääALV.Name = "cheLisääALV"
        Me.cheLisääALV.Size = New System.Drawing.Size(110, 17)
        Me.cheLisääALV.TabIndex = 9
        Me.cheLisääALV.Text = "Lisää hintoinin alv"
        Me.cheLisääALV.UseVisualStyleBackColor = True
        '
        'frmTuoVaraosat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(388, 266)
        Me.Controls.Add(Me.cheLisääALV)
        Me.Controls.Add(Me.cheViivakoodi)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblKpl)
        Me.Controls.Add(Me.lblTuodut)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnTuoHinnasto)
        Me.Controls.Add(Me.cboToimittaja)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTuoVaraosat"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Varaosahinnaston tuonti"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents cboToimittaja As ComboBox
    Friend WithEvents btnTuoHinnasto As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents lblTuodut As Label
    Friend WithEvents lblKpl As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents cheViivakoodi As CheckBox
    Friend WithEvents cheLisääALV As CheckBox
End Class
