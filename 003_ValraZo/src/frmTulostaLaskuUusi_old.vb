''' <summary>
''' Loads one invoice's data into the dataset tables behind a local report, then renders that report
''' in the viewer with the invoice heading passed as a parameter. The fills read shared values
''' (Lasku.LaskuRivi, Asiakas.MaNro, Auto.Rivi), so these must be set before the form loads.
''' </summary>
Public Class frmTulostaLaskuUusi_old

    Private Sub frmTulostaLaskuUusi_old_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim Otsikko As New Microsoft.Reporting.WinForms.ReportParameter("Otsikko", Muuttujat.strLaskuOtsikko)
        Dim rparams() As Microsoft.Reporting.WinForms.ReportParameter = {Otsikko}

        '''LASKUN TIEDOT
        Me.tblLaskutTableAdapter.FillByLaskurivi(Me.ValraZoDataSet.tblLaskut, Lasku.LaskuRivi)

        '''TYÖ ERITTELYSTÄ
        Me.tblTyöerittelyTableAdapter.FillByLaskurivi(Me.ValraZoDataSet.tblTyöerittely, Lasku.LaskuRivi)

        '''OSA ERITTELYSTÄ
        Tietokanta.KorjaaOsaRivit(Lasku.LaskuRivi.ToString)
        ' KorjaaOsaRivit runs on the invoice row before the parts fill, so the report sees the
        ' rows as they are after that call.
        Me.tblOsaerittelyTableAdapter.FillByLaskurivi(Me.ValraZoDataSet.tblOsaerittely, Lasku.LaskuRivi)

        '''LASKUN ASIAKKAAT
        Me.tblLaskunbAsiakkaatTableAdapter.FillByMA(Me.ValraZoDataSet.tblLaskunbAsiakkaat, Lasku.LaskuRivi, Asiakas.MaNro)

        '''KORJAAMON YRITYSTIEDOT
        Me.tblYritysTableAdapter.Fill(Me.ValraZoDataSet.tblYritys)

        '''AUTOT
        Me.tblAutotTableAdapter.Fill(Me.ValraZoDataSet.tblAutot)

        '''LASKUN AUTOTIEDOT
        Me.tblLaskunAutotTableAdapter.Fill(Me.ValraZoDataSet.tblLaskunAutot, Lasku.LaskuRivi, Auto.Rivi)

        'Otsikko
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        ' The parameter name "Otsikko" must match a parameter declared in the report definition.
        Me.ReportViewer1.LocalReport.SetParameters(rparams)
        'Otsikko
        Me.ReportViewer1.RefreshReport()

        ' Offsets the form from the main window's corner, e.g. a main window at Left 100 puts this
        ' form at 140.
        Me.Left = FrmMDIpää.Left + 40
        Me.Top = FrmMDIpää.Top + 60

        Me.ReportViewer1.RefreshReport()

        Me.ReportViewer1.RefreshReport()
    End Sub
End Class
