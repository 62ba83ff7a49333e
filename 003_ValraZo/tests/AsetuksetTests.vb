' The company details, the settings, payment methods and mechanics: what the user saves
' lands in the database or the settings, and the main window reads it as the program does.
Public Class AsetuksetTests

    ' ---- company details ----

    <Fact>
    Public Sub YrityksenTiedot_TallentuvatJaUusiLaskuLukeeNe()
        ' Runs the named shared scenario through Ohjelma.Aja; this test passes or fails on that
        ' scenario's assertions.
        Ohjelma.Aja("AsetuksetTests.YrityksenTiedot")
    End Sub

    Public Shared Sub YrityksenTiedot()
        Dim ikkuna = Ohjelma.Pääikkuna()
        ' Dialogissa clicks the menu item and runs the callback on the frmYritys dialog that it
        ' opens. The form is filled and saved inside that callback.
        Ohjelma.Dialogissa(Of frmYritys)(AddressOf ikkuna.YrityksenTiedotToolStripMenuItem.PerformClick,
            Sub(f)
                f.NimiTextBox.Text = "Autokorjaamo Testi Oy"
                f.IBANTextBox.Text = "FI4250001510000023"
                f.TuntiveloitusTextBox.Text = "45,50"
                ' Values are typed with a decimal comma. The query below reads the rate back as
                ' "25,50", so a percent given with one decimal is stored with two.
                f.ALVprosTextBox.Text = "25,5"
                f.MaksuehtoTextBox.Text = "21"
                f.SeuraavanroTextBox.Text = "1001"
                f.AleSarakeCheckBox.Checked = True
                f.btnTallenna.PerformClick()
            End Sub)
        ' Single() also checks that saving updated the one company row and did not add a second.
        Dim rivi = Ohjelma.Kysely("SELECT Nimi, IBAN, Tuntiveloitus, ALVpros, Maksuehto, Seuraavanro, AleSarake FROM tblYritys").Rows.Cast(Of DataRow).Single()
        ' In the joined row, the money and percent columns come back as comma decimals with two
        ' places, and the check box comes back as True.
        Assert.Equal("Autokorjaamo Testi Oy|FI4250001510000023|45,50|25,50|21|1001|True", String.Join("|", rivi.ItemArray))
        ' A new invoice reads them.
        ikkuna.UuusiLaskuToolStripMenuItem.PerformClick()
        Assert.Equal(45.5, Perus.Tuntiveloitus)
        Assert.Equal(25.5, Perus.ALVpro)
        Assert.Equal(21, Perus.Maksuehto)
        Assert.Equal(1001L, Perus.Seuraavanro)
        Assert.Equal("FI4250001510000023", Perus.IBAN)
        ' The parts tab is selected first because a control on a tab page that is not shown
        ' reports Visible as False. Otherwise the discount column's state could not be checked.
        ikkuna.TabControl1.SelectedTab = ikkuna.tabOsaErittely
        Assert.True(ikkuna.txtOsaAle.Visible)
        ' Skip(1) passes over the backup reminder shown at start. Saving the company data and
        ' opening a new invoice must add no further message.
        Assert.Empty(Ohjelma.Viestit.Skip(1))
    End Sub

    ' ---- settings, payment methods and the mechanics from the settings ----

    <Fact>
    Public Sub Asetukset_MaksutavatJaAsentajat_UusiKaynnistysKayttaaNiita()
        ' A fresh database name and home folder are shared by both scenarios. The second start
        ' then sees exactly what the first one saved.
        Dim kanta = "T" & Guid.NewGuid().ToString("N")
        Dim koti = Path.Combine(Path.GetTempPath(), "ValraZo.Tests." & kanta)
        Try
            Ohjelma.Aja("AsetuksetTests.AsetuksetTallennetaan", kanta, koti)
            Ohjelma.Aja("AsetuksetTests.AsetuksetKaytossa", kanta, koti)
        Finally
            ' Deleting recursively removes the settings that both runs wrote under this home
            ' folder.
            Directory.Delete(koti, True)
        End Try
    End Sub

    Public Shared Sub AsetuksetTallennetaan()
        Dim ikkuna = Ohjelma.Pääikkuna()
        ' These rows go in after the main window has loaded, so its payment combo does not list
        ' them.
        Ohjelma.Kysely("INSERT INTO tblMaksutavat (Tapa) VALUES ('Shekki'); INSERT INTO tblMaksutavat (Tapa) VALUES ('Käteinen')")
        ' The program's data folder, as its installation leaves it.
        Directory.CreateDirectory(Muuttujat.Datapolku)
        ikkuna.AsetuksetToolStripMenuItem.PerformClick()
        Dim f = Global.ValraZo.My.MyProject.Forms.frmAsetukset
        ' The settings form is opened without a modal loop, so the test waits until it is shown.
        Ohjelma.Odota(Function() f.Visible)
        ' Without the copy of the settings that the form keeps, it shows those in use.
        Assert.Equal(Global.ValraZo.My.MySettings.Default.Palvelin, f.txtPalvelin.Text)
        Ohjelma.Dialogissa(Of frmMaksutavat)(AddressOf f.btnMaksutavat.PerformClick,
            Sub(m)
                Dim grid = m.TblMaksutavatDataGridView
                m.BindingNavigatorAddNewItem.PerformClick()
                ' The new row is the binding source's last one. Making it current lets Kirjoita
                ' edit that row.
                grid.CurrentCell = grid.Rows(m.TblMaksutavatBindingSource.Count - 1).Cells(0)
                RekisteritTests.Kirjoita(grid, "DataGridViewTextBoxColumn1", "Lasku 14 pv")
                m.TblMaksutavatBindingNavigatorSaveItem.PerformClick()
                RekisteritTests.Valitse(grid, "DataGridViewTextBoxColumn1", "Shekki")
                ' The delete comes after the save, yet the check below finds the row gone from the
                ' table.
                m.BindingNavigatorDeleteItem.PerformClick()
            End Sub)
        Ohjelma.Dialogissa(Of frmAsentajat)(AddressOf f.btnAsentajat.PerformClick,
            Sub(a)
                Dim grid = a.TblAsentajatDataGridView
                a.BindingNavigatorAddNewItem.PerformClick()
                grid.CurrentCell = grid.Rows(a.TblAsentajatBindingSource.Count - 1).Cells(0)
                RekisteritTests.Kirjoita(grid, "DataGridViewTextBoxColumn1", "Pekka")
                a.TblAsentajatBindingNavigatorSaveItem.PerformClick()
            End Sub)
        ' ORDER BY puts "Käteinen" before "Lasku 14 pv", which fixes the expected order.
        Assert.Equal({"Käteinen", "Lasku 14 pv"}, Ohjelma.Kysely("SELECT Tapa FROM tblMaksutavat ORDER BY Tapa").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
        Assert.Equal({"Pekka"}, Ohjelma.Kysely("SELECT Tunnus FROM tblAsentajat").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
        ' The main window read its lists at the start.
        Assert.DoesNotContain("Lasku 14 pv", ikkuna.cboMaksutapa.Items.Cast(Of Object).Select(Function(o) o.ToString()))
        ' The settings, the server ones as they are in use.
        f.radPalvelin.Checked = True
        ' The server fields are copied from the settings in use, so OK keeps the second start on
        ' this same database.
        f.txtPalvelin.Text = Global.ValraZo.My.MySettings.Default.Palvelin
        f.txtTietokanta.Text = Global.ValraZo.My.MySettings.Default.Tietokanta
        f.txtKäyttäjätunnus.Text = Global.ValraZo.My.MySettings.Default.Käyttäjätunnus
        f.txtSalasana.Text = Global.ValraZo.My.MySettings.Default.Salasana
        f.txtTyoRiveja.Text = "12"
        f.txtOsaRiveja.Text = "20"
        ' The values 12, 20 and 2 are read back from the form in the second start.
        f.txtIdleTime.Text = "2"
        f.cheKoodiEnsin.Checked = True
        f.cboLaskupohja.Text = "Sisältää pankkisiirron"
        f.OK_Button.PerformClick()
        Assert.False(f.Visible)
        ' Splitting at the first ": " drops the message's caption and leaves only its text.
        Assert.Equal("Sulje ohjelma että asetuksen astuvat voimaan!", Ohjelma.Viestit.Last().Split({": "}, 2, StringSplitOptions.None)(1))
    End Sub

    ''' <summary>
    ''' Runs in a new process on the same database and home folder. It checks that the saved lists
    ''' and settings are in use from the start.
    ''' </summary>
    Public Shared Sub AsetuksetKaytossa()
        Dim ikkuna = Ohjelma.Pääikkuna()
        ' The items are sorted before comparing because the combo's own order is not part of the
        ' check.
        Assert.Equal({"Käteinen", "Lasku 14 pv"}, ikkuna.cboMaksutapa.Items.Cast(Of Object).Select(Function(o) o.ToString()).OrderBy(Function(t) t))
        Assert.Equal({"Pekka"}, ikkuna.cboAsentaja.Items.Cast(Of Object).Select(Function(o) o.ToString()))
        Assert.Equal("Sisältää pankkisiirron", Perus.Laskupohja)
        ' The settings form shows them from the copy that it keeps.
        ikkuna.AsetuksetToolStripMenuItem.PerformClick()
        Dim f = Global.ValraZo.My.MyProject.Forms.frmAsetukset
        Ohjelma.Odota(Function() f.Visible)
        Assert.True(f.radPalvelin.Checked)
        Assert.Equal(Global.ValraZo.My.MySettings.Default.Palvelin, f.txtPalvelin.Text)
        Assert.Equal({"12", "20", "2"}, {f.txtTyoRiveja.Text, f.txtOsaRiveja.Text, f.txtIdleTime.Text})
        Assert.True(f.cheKoodiEnsin.Checked)
        ' The local database: the program's own connection string.
        f.radPaikallinen.Checked = True
        ' Choosing the local database and pressing OK changes the stored choice and the connection
        ' string at once. It also disables the server fields.
        f.OK_Button.PerformClick()
        Assert.Equal("Paikallinen", Global.ValraZo.My.MySettings.Default.radValinta)
        Assert.Equal(Perus.LocalConnectionStr, Global.ValraZo.My.MySettings.Default.ValraZoConnectionString)
        Assert.False(f.txtPalvelin.Enabled)
    End Sub

End Class
