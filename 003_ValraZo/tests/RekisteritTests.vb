' The registers, stock, price lists, settings and the Tietoja/Apuohjelmat menus (jobs J17-J28,
' J42, J44, J47, J50-J52 and the idle exit), run from the main window's menus as a user runs them.
Public Class RekisteritTests

    ''' <summary>Clicks, and runs toimi on the dialog of type T that opens; then closes it. What
    ''' fails inside the dialog fails here.</summary>
    Friend Shared Sub Dialogissa(Of T As Form)(klikkaa As Action, toimi As Action(Of T))
        Dim virhe As Exception = Nothing
        Ohjelma.Kun(Of T)(Sub(f)
                              Try
                                  toimi(f)
                              Catch ex As Exception
                                  virhe = ex
                              End Try
                              f.Close()
                          End Sub)
        klikkaa()
        If virhe IsNot Nothing Then Throw New Exception(GetType(T).Name, virhe)
    End Sub

    ''' <summary>Clicks the cell of the row whose column sarake holds arvo.</summary>
    Friend Shared Sub Valitse(grid As DataGridView, sarake As String, arvo As String)
        grid.CurrentCell = grid.Rows.Cast(Of DataGridViewRow).First(Function(r) Convert.ToString(r.Cells(sarake).Value) = arvo).Cells(sarake)
    End Sub

    ''' <summary>Types a cell of the grid's current row as the user does.</summary>
    Friend Shared Sub Kirjoita(grid As DataGridView, sarake As String, arvo As String)
        grid.CurrentCell = grid.CurrentRow.Cells(sarake)
        grid.BeginEdit(True)
        grid.EditingControl.Text = arvo
        grid.EndEdit()
    End Sub

    ' ---- J17 vehicle register ----

    <Fact>
    Public Sub Ajoneuvorekisteri_LisaaMuuttaaJaPoistaaAutoja()
        Ohjelma.Aja("RekisteritTests.Ajoneuvorekisteri")
    End Sub

    Public Shared Sub Ajoneuvorekisteri()
        Dim ikkuna = Ohjelma.Pääikkuna()
        Ohjelma.Kysely("INSERT INTO tblAutot (Rekisteritunnus, Merkki) VALUES ('POI-1', 'Lada'); INSERT INTO tblAutot (Rekisteritunnus, Merkki) VALUES ('MUU-2', 'Saab')")
        Dialogissa(Of frmAjoneuvoRekisteri)(AddressOf ikkuna.AjoneuvorekisteriToolStripMenuItem.PerformClick,
            Sub(f)
                Dim grid = f.DataGridView1
                ' Change the Saab, delete the Lada, add a Volvo.
                Valitse(grid, "RekisteritunnusDataGridViewTextBoxColumn", "MUU-2")
                Kirjoita(grid, "MalliDataGridViewTextBoxColumn", "900")
                Valitse(grid, "RekisteritunnusDataGridViewTextBoxColumn", "POI-1")
                f.BindingNavigatorDeleteItem.PerformClick()
                f.BindingNavigatorAddNewItem.PerformClick()
                grid.CurrentCell = grid.Rows(f.TblAutotBindingSource.Count - 1).Cells(0)
                Kirjoita(grid, "RekisteritunnusDataGridViewTextBoxColumn", "UUS-3")
                Kirjoita(grid, "MerkkiDataGridViewTextBoxColumn", "Volvo")
                Kirjoita(grid, "KmDataGridViewTextBoxColumn", "120000")
                f.SaveToolStripButton.PerformClick()
            End Sub)
        Dim autot = Ohjelma.Kysely("SELECT Rekisteritunnus, Merkki, Malli, km FROM tblAutot ORDER BY Rekisteritunnus")
        Assert.Equal({"MUU-2 Saab 900 ", "UUS-3 Volvo  120000"},
                     autot.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)))
        Assert.Empty(Ohjelma.Viestit.Skip(1))
    End Sub

    ' ---- J18 customer register ----

    <Fact>
    Public Sub Asiakasrekisteri_LisaaMuuttaaJaPoistaaAsiakkaita()
        Ohjelma.Aja("RekisteritTests.Asiakasrekisteri")
    End Sub

    Public Shared Sub Asiakasrekisteri()
        Dim ikkuna = Ohjelma.Pääikkuna()
        Ohjelma.Kysely("INSERT INTO tblAsiakkaat (AsiakkaanNimi, Puhelin) VALUES ('Poistuva Oy', '111'); INSERT INTO tblAsiakkaat (AsiakkaanNimi, Puhelin) VALUES ('Muuttuva Oy', '222')")
        Dialogissa(Of frmAsiakasRekisteri)(AddressOf ikkuna.AsiakasrekisteriToolStripMenuItem.PerformClick,
            Sub(f)
                Dim grid = f.DataGridView1
                Valitse(grid, "AsiakkaanNimiDataGridViewTextBoxColumn", "Muuttuva Oy")
                Kirjoita(grid, "PuhelinDataGridViewTextBoxColumn", "333")
                Valitse(grid, "AsiakkaanNimiDataGridViewTextBoxColumn", "Poistuva Oy")
                f.BindingNavigatorDeleteItem.PerformClick()
                f.BindingNavigatorAddNewItem.PerformClick()
                grid.CurrentCell = grid.Rows(f.TblAsiakkaatBindingSource.Count - 1).Cells(1)
                Kirjoita(grid, "AsiakkaanNimiDataGridViewTextBoxColumn", "Uusi Asiakas")
                Kirjoita(grid, "PostinumeroDataGridViewTextBoxColumn", "00100")
                Kirjoita(grid, "SähköpostiDataGridViewTextBoxColumn", "uusi@example.com")
                f.SaveToolStripButton.PerformClick()
            End Sub)
        Dim asiakkaat = Ohjelma.Kysely("SELECT AsiakkaanNimi, Puhelin, Postinumero, Sähköposti FROM tblAsiakkaat ORDER BY AsiakkaanNimi")
        Assert.Equal({"Muuttuva Oy 333  ", "Uusi Asiakas  00100 uusi@example.com"},
                     asiakkaat.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)))
        Assert.Empty(Ohjelma.Viestit.Skip(1))
    End Sub

End Class
