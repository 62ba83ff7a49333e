' The registers and the parts stock, run from the main window's menus as a user runs them;
' and the helpers that the other test files of these jobs use for grids.
Public Class RekisteritTests

    ''' <summary>Clicks the cell of the row whose column sarake holds arvo.</summary>
    Friend Shared Sub Valitse(grid As DataGridView, sarake As String, arvo As String)
        ' Finds the first row, in display order, whose cell in column sarake reads arvo as text,
        ' and makes that cell current, which also makes its row the grid's current row for
        ' Kirjoita and for the navigator's delete. Convert.ToString turns Nothing and DBNull into
        ' "", so empty cells and the empty new row match only an empty arvo. First throws
        ' InvalidOperationException when no row matches, which fails the test.
        grid.CurrentCell = grid.Rows.Cast(Of DataGridViewRow).First(Function(r) Convert.ToString(r.Cells(sarake).Value) = arvo).Cells(sarake)
    End Sub

    ''' <summary>Types a cell of the grid's current row as the user does.</summary>
    Friend Shared Sub Kirjoita(grid As DataGridView, sarake As String, arvo As String)
        ' The column is chosen in the current row, so a caller first sets the row with Valitse or
        ' CurrentCell and may then type several columns of that one row in turn.
        grid.CurrentCell = grid.CurrentRow.Cells(sarake)
        ' BeginEdit(True) selects the cell's whole text, so the text box that EditingControl then
        ' holds gets arvo in place of the old value; EndEdit commits the typed text to the cell.
        grid.BeginEdit(True)
        grid.EditingControl.Text = arvo
        grid.EndEdit()
    End Sub

    ' ---- vehicle register ----

    <Fact>
    Public Sub Ajoneuvorekisteri_LisaaMuuttaaJaPoistaaAutoja()
        ' Hands Ohjelma.Aja the class and method name of the shared Sub below, which holds this
        ' test's steps; every Fact in these files is built the same way.
        Ohjelma.Aja("RekisteritTests.Ajoneuvorekisteri")
    End Sub

    Public Shared Sub Ajoneuvorekisteri()
        Dim ikkuna = Ohjelma.Pääikkuna()
        ' One car to change and one to delete are seeded before the register opens, and their
        ' register numbers are the keys that Valitse looks for.
        Ohjelma.Kysely("INSERT INTO tblAutot (Rekisteritunnus, Merkki) VALUES ('POI-1', 'Lada'); INSERT INTO tblAutot (Rekisteritunnus, Merkki) VALUES ('MUU-2', 'Saab')")
        ' The register is opened through the main window's menu item, as a user opens it, and the
        ' Sub is given the opened form as f.
        Ohjelma.Dialogissa(Of frmAjoneuvoRekisteri)(AddressOf ikkuna.AjoneuvorekisteriToolStripMenuItem.PerformClick,
            Sub(f)
                Dim grid = f.DataGridView1
                ' Change the Saab, delete the Lada, add a Volvo.
                Valitse(grid, "RekisteritunnusDataGridViewTextBoxColumn", "MUU-2")
                Kirjoita(grid, "MalliDataGridViewTextBoxColumn", "900")
                Valitse(grid, "RekisteritunnusDataGridViewTextBoxColumn", "POI-1")
                ' The delete acts on the current row, so it must come right after the Valitse that
                ' makes POI-1 current.
                f.BindingNavigatorDeleteItem.PerformClick()
                f.BindingNavigatorAddNewItem.PerformClick()
                ' After AddNewItem the added row is the binding source's last item, at index Count
                ' - 1 in the grid. Making its first cell current puts the typing below on that row
                ' and not on the grid's empty new row after it.
                grid.CurrentCell = grid.Rows(f.TblAutotBindingSource.Count - 1).Cells(0)
                Kirjoita(grid, "RekisteritunnusDataGridViewTextBoxColumn", "UUS-3")
                Kirjoita(grid, "MerkkiDataGridViewTextBoxColumn", "Volvo")
                Kirjoita(grid, "KmDataGridViewTextBoxColumn", "120000")
                f.SaveToolStripButton.PerformClick()
            End Sub)
        ' Ordered by register number, so MUU-2 comes before UUS-3, and POI-1 must be absent.
        Dim autot = Ohjelma.Kysely("SELECT Rekisteritunnus, Merkki, Malli, km FROM tblAutot ORDER BY Rekisteritunnus")
        ' ItemArray holds DBNull for unset columns, which String.Join writes as an empty text. The
        ' changed car has no km, giving a trailing space, and the new car has no model, giving two
        ' spaces before 120000.
        Assert.Equal({"MUU-2 Saab 900 ", "UUS-3 Volvo  120000"},
                     autot.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)))
        ' Skip(1) leaves out the first message, which the full lists at the end of Varaosavarasto
        ' and Hintojenmuutos show is the backup question, so any further message fails the test.
        Assert.Empty(Ohjelma.Viestit.Skip(1))
    End Sub

    ' ---- customer register ----

    <Fact>
    Public Sub Asiakasrekisteri_LisaaMuuttaaJaPoistaaAsiakkaita()
        Ohjelma.Aja("RekisteritTests.Asiakasrekisteri")
    End Sub

    Public Shared Sub Asiakasrekisteri()
        Dim ikkuna = Ohjelma.Pääikkuna()
        Ohjelma.Kysely("INSERT INTO tblAsiakkaat (AsiakkaanNimi, Puhelin) VALUES ('Poistuva Oy', '111'); INSERT INTO tblAsiakkaat (AsiakkaanNimi, Puhelin) VALUES ('Muuttuva Oy', '222')")
        Ohjelma.Dialogissa(Of frmAsiakasRekisteri)(AddressOf ikkuna.AsiakasrekisteriToolStripMenuItem.PerformClick,
            Sub(f)
                Dim grid = f.DataGridView1
                Valitse(grid, "AsiakkaanNimiDataGridViewTextBoxColumn", "Muuttuva Oy")
                Kirjoita(grid, "PuhelinDataGridViewTextBoxColumn", "333")
                Valitse(grid, "AsiakkaanNimiDataGridViewTextBoxColumn", "Poistuva Oy")
                f.BindingNavigatorDeleteItem.PerformClick()
                f.BindingNavigatorAddNewItem.PerformClick()
                ' The new customer is again the binding source's last item; here it is cell 1 of
                ' that row that is made current before typing.
                grid.CurrentCell = grid.Rows(f.TblAsiakkaatBindingSource.Count - 1).Cells(1)
                Kirjoita(grid, "AsiakkaanNimiDataGridViewTextBoxColumn", "Uusi Asiakas")
                Kirjoita(grid, "PostinumeroDataGridViewTextBoxColumn", "00100")
                Kirjoita(grid, "SähköpostiDataGridViewTextBoxColumn", "uusi@example.com")
                f.SaveToolStripButton.PerformClick()
            End Sub)
        Dim asiakkaat = Ohjelma.Kysely("SELECT AsiakkaanNimi, Puhelin, Postinumero, Sähköposti FROM tblAsiakkaat ORDER BY AsiakkaanNimi")
        ' The changed customer has no postcode or e-mail, leaving two trailing spaces, and the new
        ' customer has no phone, leaving two spaces after its name.
        Assert.Equal({"Muuttuva Oy 333  ", "Uusi Asiakas  00100 uusi@example.com"},
                     asiakkaat.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)))
        Assert.Empty(Ohjelma.Viestit.Skip(1))
    End Sub

    ' ---- own works and the parts linked to a work ----

    <Fact>
    Public Sub OmatTyot_TallentaaTyonJaSenOsat()
        Ohjelma.Aja("RekisteritTests.OmatTyot")
    End Sub

    Public Shared Sub OmatTyot()
        Dim ikkuna = Ohjelma.Pääikkuna()
        ' OS-1 must be in stock for the parts dialog to list it, and VANHA is the work deleted at
        ' the end; Yksikköhinta is stored as text with a decimal comma.
        Ohjelma.Kysely("INSERT INTO tblVaraosaVarasto (Koodi, Varaosanimike, Yksikköhinta, Yksikkö) VALUES ('OS-1', 'Öljynsuodatin', '12,50', 'kpl');" &
                       "INSERT INTO tblOmatTyöt (Koodi, Työnimike) VALUES ('VANHA', 'Poistuva työ')")
        Ohjelma.Dialogissa(Of frmOmatTyöt)(AddressOf ikkuna.OmatTyötToolStripMenuItem.PerformClick,
            Sub(f)
                Dim grid = f.DataGridView1
                f.BindingNavigatorAddNewItem.PerformClick()
                grid.CurrentCell = grid.Rows(f.TblOmatTyötBindingSource.Count - 1).Cells(0)
                Kirjoita(grid, "KoodiDataGridViewTextBoxColumn", "OV")
                Kirjoita(grid, "TyönimikeDataGridViewTextBoxColumn", "Öljynvaihto")
                Kirjoita(grid, "TuntihintaDataGridViewTextBoxColumn", "1")
                ' Yksikkö and Ahinta are used as the grid's column names as they stand, unlike the
                ' other columns, whose names end in DataGridViewTextBoxColumn.
                Kirjoita(grid, "Yksikkö", "h")
                Kirjoita(grid, "Ahinta", "80")
                ' The work is saved before its parts dialog opens, and the query at the end finds
                ' the part links by that saved work's Rivi.
                f.SaveToolStripButton.PerformClick()
                ' The parts of the work: the filter is moved over and given a quantity.
                Valitse(grid, "KoodiDataGridViewTextBoxColumn", "OV")
                Ohjelma.Dialogissa(Of frmTyönOsat)(AddressOf f.btnLisääOsat.PerformClick,
                    Sub(o)
                        Assert.Equal("Öljynvaihto", o.lblOsaNimike.Text)
                        ' btnLisää moves the current stock part into the work's parts grid, where
                        ' its row is then found by code and given a quantity.
                        Valitse(o.dgvOmatVaraosat, "Column0", "OS-1")
                        o.btnLisää.PerformClick()
                        Valitse(o.dgvTyönVaraosat, "DataGridViewTextBoxColumn1", "OS-1")
                        ' The quantity is typed with a decimal comma and is read back below as
                        ' 2.5.
                        Kirjoita(o.dgvTyönVaraosat, "DataGridViewTextBoxColumn6", "2,5")
                        o.btnTallenna.PerformClick()
                    End Sub)
                ' VANHA is deleted after the parts are saved, and no save click follows; the query
                ' below still expects OV to be the only work left.
                Valitse(grid, "KoodiDataGridViewTextBoxColumn", "VANHA")
                f.BindingNavigatorDeleteItem.PerformClick()
            End Sub)
        ' Single fails unless exactly one work is left. Rivi is read as well, so that the work's
        ' parts can be found.
        Dim tyo = Ohjelma.Kysely("SELECT Koodi, Työnimike, Tuntihinta, Yksikkö, Ahinta, Rivi FROM tblOmatTyöt").Rows.Cast(Of DataRow).Single()
        ' Take(5) drops Rivi, whose value the test does not know in advance.
        Assert.Equal("OV Öljynvaihto 1 h 80", String.Join(" ", tyo.ItemArray.Take(5)))
        ' The link row is joined to the stock part through OsaRivi and filtered by the work's
        ' Rivi, so it proves that OS-1 is tied to this work.
        Dim osa = Ohjelma.Kysely("SELECT o.Koodi, t.Määrä FROM tblOmienTöidenOsat t JOIN tblVaraosaVarasto o ON o.Rivi = t.OsaRivi WHERE t.TyöRivi = @p0", tyo("Rivi")).Rows.Cast(Of DataRow).Single()
        Assert.Equal("OS-1", osa(0))
        ' CDec compares the quantity as a decimal, whatever numeric type the column returns.
        Assert.Equal(2.5D, CDec(osa(1)))
        Assert.Empty(Ohjelma.Viestit.Skip(1))
    End Sub

    ' ---- parts stock ----

    <Fact>
    Public Sub Varaosavarasto_HakeeTallentaaPoistaaHinnastorivitJaLiittaaTyon()
        Ohjelma.Aja("RekisteritTests.Varaosavarasto")
    End Sub

    Public Shared Sub Varaosavarasto()
        Dim ikkuna = Ohjelma.Pääikkuna()
        ' Of the four parts, only JP-1 has the supplier 'Oma', and the final query shows the other
        ' three removed by btnPoistaHinnastoRivit. Two names begin with 'Jarru' for the search.
        Ohjelma.Kysely("INSERT INTO tblVaraosaVarasto (Koodi, Varaosanimike, Toimittaja, Määrä) VALUES ('JP-1', 'Jarrupala', 'Oma', '1');" &
                       "INSERT INTO tblVaraosaVarasto (Koodi, Varaosanimike, Toimittaja) VALUES ('AF-1', 'Jarrulevy', 'Autofutur - AD');" &
                       "INSERT INTO tblVaraosaVarasto (Koodi, Varaosanimike, Toimittaja) VALUES ('BM-1', 'Suodatin', 'BMW');" &
                       "INSERT INTO tblVaraosaVarasto (Koodi, Varaosanimike, Toimittaja) VALUES ('OR-1', 'Hihna', 'Örum');" &
                       "INSERT INTO tblOmatTyöt (Koodi, Työnimike, Tuntihinta) VALUES ('JV', 'Jarrujen vaihto', '1,5')")
        ' Prepares Yes as the answer to 'Jatketaanko?', the question that ends the delete
        ' confirmation listed in the messages at the end.
        Ohjelma.Vastaukset("Jatketaanko?") = "Yes"
        Ohjelma.Dialogissa(Of frmVaraosavarasto)(AddressOf ikkuna.VaraosavarastoToolStripMenuItem.PerformClick,
            Sub(f)
                Dim grid = f.TblVaraosaVarastoDataGridView
                ' All four seeded rows are shown before any search.
                Assert.Equal(4, f.TblVaraosaVarastoBindingSource.Count)
                f.optNimike.Checked = True
                f.txtOsa.Text = "jarru"
                ' A name search for lowercase 'jarru' finds the two parts whose names begin with
                ' 'Jarru', so the match ignores case.
                f.btnHae.PerformClick()
                Assert.Equal(2, f.TblVaraosaVarastoBindingSource.Count)
                Valitse(grid, "DataGridViewTextBoxColumn1", "JP-1")
                Kirjoita(grid, "DataGridViewTextBoxColumn6", "5")
                ' The count 5 is saved with the navigator's save item before the price-list rows
                ' are removed.
                f.TblVaraosaVarastoBindingNavigatorSaveItem.PerformClick()
                f.btnPoistaHinnastoRivit.PerformClick()
                ' Of the two rows found, only JP-1, the one with supplier 'Oma', is still shown.
                Assert.Equal(1, f.TblVaraosaVarastoBindingSource.Count)
                Valitse(grid, "DataGridViewTextBoxColumn1", "JP-1")
                Ohjelma.Dialogissa(Of frmOsanTyöt)(AddressOf f.btnOsanTyöt.PerformClick,
                    Sub(o)
                        Valitse(o.dgvOmatTyöt, "Column0", "JV")
                        o.btnLisää.PerformClick()
                        Valitse(o.dgvOsanTyöt, "DataGridViewTextBoxColumn1", "JV")
                        ' Quantity 2 for the JV work on part JP-1, read back below as 2D.
                        Kirjoita(o.dgvOsanTyöt, "DataGridViewTextBoxColumn3", "2")
                        o.btnTallenna.PerformClick()
                    End Sub)
            End Sub)
        ' Only JP-1 is left in the table, with the saved count 5.
        Assert.Equal({"JP-1 Jarrupala 5"}, Ohjelma.Kysely("SELECT Koodi, Varaosanimike, Määrä FROM tblVaraosaVarasto").Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)))
        ' Joins the link row to both the work and the part, and Single fails unless exactly one
        ' work is tied to JP-1.
        Dim tyo = Ohjelma.Kysely("SELECT t.Koodi, l.Määrä FROM tblOsienTyöt l JOIN tblOmatTyöt t ON t.Rivi = l.TyöRivi JOIN tblVaraosaVarasto o ON o.Rivi = l.OsaRivi WHERE o.Koodi = 'JP-1'").Rows.Cast(Of DataRow).Single()
        Assert.Equal("JV", tyo(0))
        Assert.Equal(2D, CDec(tyo(1)))
        ' The whole list is checked here: the backup question, the confirmation answered Yes, and
        ' a notice with an empty title after the delete.
        Assert.Equal({"ValraZo: Olisiko aika tehdä varmuuskopiointi?",
                      "Rivien poisto: Kaikki hinnastoista tuodut varaosarivit poistetaan Varaosavarastosta, toimintoa ei voi peruuttaa. Jatketaanko?",
                      ": Kaikki hinnastorivit on poistettu"}, Ohjelma.Viestit)
    End Sub

    ' ---- price change by supplier or product group ----

    <Fact>
    Public Sub Hintojenmuutos_KorottaaToimittajanTaiTuoteryhmanHinnat()
        Ohjelma.Aja("RekisteritTests.Hintojenmuutos")
    End Sub

    Public Shared Sub Hintojenmuutos()
        Dim ikkuna = Ohjelma.Pääikkuna()
        ' A and B share the group Jarrut, and B and C share the supplier Muu. B has no net price
        ' and C has no sale price, to show how empty prices are handled.
        Ohjelma.Kysely("INSERT INTO tblVaraosaVarasto (Koodi, Yksikköhinta, Netto, Toimittaja, Tuoteryhmä) VALUES ('A', '10,00', '8', 'Oma', 'Jarrut');" &
                       "INSERT INTO tblVaraosaVarasto (Koodi, Yksikköhinta, Netto, Toimittaja, Tuoteryhmä) VALUES ('B', '20', '', 'Muu', 'Jarrut');" &
                       "INSERT INTO tblVaraosaVarasto (Koodi, Yksikköhinta, Netto, Toimittaja, Tuoteryhmä) VALUES ('C', '', '5', 'Muu', 'Suodattimet')")
        ' Reads the table again on each call, as code, sale price and net price through Hinta; for
        ' example, A seeded as '10,00' and '8' reads 'A 10 8'.
        Dim hinnat = Function() Ohjelma.Kysely("SELECT Koodi, Yksikköhinta, Netto FROM tblVaraosaVarasto ORDER BY Koodi").Rows.Cast(Of DataRow).
            Select(Function(r) r(0) & " " & Hinta(r(1)) & " " & Hinta(r(2))).ToArray()
        Ohjelma.Dialogissa(Of frmVaraosavarasto)(AddressOf ikkuna.VaraosavarastoToolStripMenuItem.PerformClick,
            Sub(f)
                ' The sale prices of one supplier up 10 %.
                Ohjelma.Dialogissa(Of frmHintojenmuutos)(AddressOf f.btnHintojenmuutos.PerformClick,
                    Sub(h)
                        ' The supplier list holds each supplier once; it is sorted here because
                        ' its own order is not checked.
                        Assert.Equal({"Muu", "Oma"}, h.cboToimittaja.Items.Cast(Of String).OrderBy(Function(t) t))
                        h.cboToimittaja.Text = "Oma"
                        ' A value written with a space and a percent sign still counts as 10.
                        h.txtMuutos.Text = "10 %"
                        h.btnTeeMuutos.PerformClick()
                        h.btnPeruuta.PerformClick()
                    End Sub)
                ' Only A, the one row of supplier 'Oma', changes: its sale price of 10,00 plus 10
                ' % is 11. Net prices and the other suppliers' rows stay as they were.
                Assert.Equal({"A 11 8", "B 20 ", "C  5"}, hinnat())
                ' The net prices of a product group down 50 %: an empty price counts as 0.
                Ohjelma.Dialogissa(Of frmHintojenmuutos)(AddressOf f.btnHintojenmuutos.PerformClick,
                    Sub(h)
                        h.cboTuoteryhma.Text = "Jarrut"
                        ' radNetto turns the change from sale prices to net prices.
                        h.radNetto.PerformClick()
                        h.txtMuutos.Text = "-50"
                        h.btnTeeMuutos.PerformClick()
                        h.btnPeruuta.PerformClick()
                    End Sub)
                ' Both Jarrut rows are halved: A's net price goes from 8 to 4, and B's empty net
                ' price counts as 0 and is stored as 0. C, in another group, keeps 5, and no sale
                ' price moves.
                Assert.Equal({"A 11 4", "B 20 0", "C  5"}, hinnat())
                ' Neither given: the whole stock, only after a Yes; a percentage that is no number is refused.
                Ohjelma.Dialogissa(Of frmHintojenmuutos)(AddressOf f.btnHintojenmuutos.PerformClick,
                    Sub(h)
                        h.txtMuutos.Text = "100"
                        ' With neither a supplier nor a group chosen, the change is asked for the
                        ' whole stock. No answer is prepared for that question, and the prices
                        ' checked below stay unchanged.
                        h.btnTeeMuutos.PerformClick()
                        h.txtMuutos.Text = "kymmenen"
                        ' 'kymmenen' is not a number, so the change is refused with the error that
                        ' is listed last at the end.
                        h.btnTeeMuutos.PerformClick()
                    End Sub)
                Assert.Equal({"A 11 4", "B 20 0", "C  5"}, hinnat())
                ' The stock grid still shows its rows after the price dialogs close, with A in its
                ' first cell.
                Assert.Equal("A", Convert.ToString(f.TblVaraosaVarastoDataGridView(0, 0).Value))
            End Sub)
        ' The list holds two completion notices for the two changes, then the whole-stock
        ' question, then the refusal, in the order they were shown.
        Assert.Equal({"ValraZo: Olisiko aika tehdä varmuuskopiointi?",
                      "Virhe_Hintojenkorotus: Hinnan muutos valmis!", "Virhe_Hintojenkorotus: Hinnan muutos valmis!",
                      "Virhe_Hintojenkorotus: Hinnanmuutos kohdistuu koko varastoon! Haluatko jatkaa?",
                      "Virhe_Hintojenkorotus: Alennusprosentti virheellinen!"}, Ohjelma.Viestit)
    End Sub

    ''' <summary>A price as stored text, read as a number (decimal point or comma), or "" when empty.</summary>
    Private Shared Function Hinta(arvo As Object) As String
        ' Convert.ToString gives "" both for DBNull and for an empty text.
        Dim teksti = Convert.ToString(arvo)
        ' Val reads only a point as the decimal separator, hence the Replace. '10,00' reads as 10
        ' and '12,50' as 12.5, and the format '0.##' drops trailing zeros.
        Return If(teksti = "", "", CDec(Val(teksti.Replace(",", "."))).ToString("0.##"))
    End Function

End Class
