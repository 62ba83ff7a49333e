''' <summary>
''' When loaded, the form fills the spare-parts stock table according to the shared flags
''' Inventaari, PoistaNollat and Puutteet, sets the report's Nimi parameter and window title to
''' match, shows the report and places itself next to the MDI parent form.
''' </summary>
Public Class frmTulostaVarastolista

    Private Sub frmTulostaVarastolista_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim Nimi As New Microsoft.Reporting.WinForms.ReportParameter
        Nimi.Name = "Nimi"

        If Inventaari = True Then

            'Päivitetään nollatut varaosat
            Tietokanta.KorjaaVaraosavarasto()

            If PoistaNollat Then

                tblVaraosaVarastoTableAdapter.FillByInventaariEiNollat(ValraZoDataSet.tblVaraosaVarasto)

            Else

                tblVaraosaVarastoTableAdapter.FillByInventaari(ValraZoDataSet.tblVaraosaVarasto)

            End If

            Nimi.Values.Add("Inventaarilista")
            Me.Text = "Inventaarilista"

        Else

            tblVaraosaVarastoTableAdapter.Fill(ValraZoDataSet.tblVaraosaVarasto)
            Nimi.Values.Add("Varastolista")
            Me.Text = "Varastolista"

        End If

        ' Puutteet overrides either earlier branch by refilling the table with shortages.
        If Puutteet = True Then
            tblVaraosaVarastoTableAdapter.FillByPuutteet(ValraZoDataSet.tblVaraosaVarasto)
            ' Clearing first keeps Nimi at a single value instead of two titles.
            Nimi.Values.Clear()
            Nimi.Values.Add("Varastolista puutteet")
            Me.Text = "Varastolista puutteet"

        End If

        ReportViewer1.LocalReport.SetParameters(New Microsoft.Reporting.WinForms.ReportParameter() {Nimi})
        ReportViewer1.RefreshReport()
        Me.Left = My.Forms.FrmMDIpää.Left + 40
        Me.Top = My.Forms.FrmMDIpää.Top + 60
        ' Only Puutteet is reset, so the shortages view applies to this opening alone; Inventaari
        ' stays as set.
        Puutteet = False
        ReportViewer1.RefreshReport()

    End Sub

End Class
