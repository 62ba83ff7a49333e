''' <summary>
''' Loads the tables the invoice report needs for the current invoice row, customer and car, then
''' passes the invoice title as the "Otsikko" report parameter and renders the viewer.
''' </summary>
Public Class frmTuloasta_LaskuALVerittely


    Private Sub frmTuloasta_LaskuALVerittely_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim ReportParam As New Microsoft.Reporting.WinForms.ReportParameter("Otsikko", Muuttujat.strLaskuOtsikko)
        Dim repparams() As Microsoft.Reporting.WinForms.ReportParameter = {ReportParam}

        Me.tblLaskutTableAdapter.FillByLaskurivi(Me.ValraZoDataSet.tblLaskut, Lasku.LaskuRivi)
        Me.tblTyöerittelyTableAdapter.FillByLaskurivi(Me.ValraZoDataSet.tblTyöerittely, Lasku.LaskuRivi)
        'korjaa osarivit
        Tietokanta.KorjaaOsaRivit(Lasku.LaskuRivi.ToString)
        ' Filled only after the part-row call above, so the report reads the rows as that call
        ' leaves them.
        Me.tblOsaerittelyTableAdapter.FillByLaskurivi(Me.ValraZoDataSet.tblOsaerittely, Lasku.LaskuRivi)
        Me.tblLaskunbAsiakkaatTableAdapter.FillByMA(Me.ValraZoDataSet.tblLaskunbAsiakkaat, Lasku.LaskuRivi, Asiakas.MaNro)
        Me.tblYritysTableAdapter.Fill(Me.ValraZoDataSet.tblYritys)
        Me.tblAutotTableAdapter.Fill(Me.ValraZoDataSet.tblAutot)
        Me.tblLaskunAutotTableAdapter.Fill(Me.ValraZoDataSet.tblLaskunAutot, Lasku.LaskuRivi, Auto.Rivi)

        ' Lets the local report load images from external locations.
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        Me.ReportViewer1.LocalReport.SetParameters(repparams)
        ReportViewer1.RefreshReport()
        ' Places the form 40 pixels right of and 60 pixels below the main MDI form.
        Me.Left = My.Forms.FrmMDIpää.Left + 40
        Me.Top = My.Forms.FrmMDIpää.Top + 60
        ReportViewer1.RefreshReport()
        ReportViewer1.RefreshReport()
    End Sub
End Class
