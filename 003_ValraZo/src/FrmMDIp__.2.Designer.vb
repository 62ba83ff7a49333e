Partial Class FrmMDIpää
    Inherits System.Windows.Forms.Form

    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents tabAsiakas As TabPage
    Friend WithEvents tabTyoErittely As TabPage
    Friend WithEvents tabLaskutus As TabPage
    Friend WithEvents txtAsiakasnumero As TextBox
    Friend WithEvents txtAsiakkaanNimi As TextBox
    Friend WithEvents txtLaskutusosoite As TextBox
    Friend WithEvents txtPostinumero As TextBox
    Friend WithEvents txtPostitoimipaikka As TextBox
    Friend WithEvents txtPuhelin As TextBox
    Friend WithEvents txtGSM As TextBox
    Friend WithEvents txtSähköpostiosoite As TextBox
    Friend WithEvents txtYtunnus As TextBox
    Friend WithEvents TiedostoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PerustiedotToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ApuohjelmatToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OhjeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NewToolStripButton As ToolStripButton
    Friend WithEvents OpenToolStripButton As ToolStripButton
    Friend WithEvents SaveToolStripButton As ToolStripButton
    Friend WithEvents btnTallennaAsiakas As Button
    Friend WithEvents btnSeuraava As Button
    Friend WithEvents btnEdellinen As Button
    Friend WithEvents btnHaeAsiakas As Button
    Friend WithEvents UuusiLaskuToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HallinnoiLaskujaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SuljeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TallennaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LopetaOhjelmaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AsiakasrekisteriToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents YrityksenTiedotToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OhjeToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents RekisteröiToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TietojaOhjelmastaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents btnUusiAsiakas As Button
    Friend WithEvents TyöerittelyDataGridView As DataGridView
    Friend WithEvents txtLaskunumero As TextBox
    Friend WithEvents cheValmisLaskutettavaksi As CheckBox
    Friend WithEvents txtViitenro As TextBox
    Friend WithEvents txtAsiakasviite As TextBox
    Friend WithEvents btnTulosta As Button
End Class
