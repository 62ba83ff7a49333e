' The invoice and work-order workflow of the main window (jobs J01-J07): the car, the customers, the
' labour and parts rows, finishing and saving, and finding the invoice again from "Hallinnoi laskuja".
Partial Public Class Ohjelma

    ''' <summary>
    ''' Makes a complete invoice in the main window as a user does: "Uusi lasku", a new car, a new
    ''' owner who is also the payer, one labour row (1,5 h at 60,00), one parts row taken from stock
    ''' (2 pcs at 12,50; the stock part, code "OS-" and the plate, 5 in stock, is put in first),
    ''' "Valmis laskutettavaksi" and "Tallenna". Call it in a scenario after Pääikkuna(); it returns
    ''' the invoice's tblLaskut.Rivi (Lasku.LaskuRivi), and the invoice stays open in the window.
    ''' </summary>
    Public Shared Function UusiLasku(Optional rekisteritunnus As String = "ABC-123", Optional omistaja As String = "Matti Meikäläinen") As Long
        Dim ikkuna = Global.ValraZo.My.MyProject.Forms.FrmMDIpää
        Kysely("INSERT INTO tblVaraosaVarasto (Koodi, Varaosanimike, Yksikköhinta, Yksikkö, Määrä) VALUES (@p0, @p1, @p2, @p3, @p4)",
               "OS-" & rekisteritunnus, "Öljynsuodatin", "12.50", "kpl", "5")
        With ikkuna
            .UuusiLaskuToolStripMenuItem.PerformClick()
            ' Auto
            .txtRekisteritunnus.Text = rekisteritunnus
            Laukaise(.txtRekisteritunnus, "Leave")
            .txtMerkki.Text = "Volvo"
            .txtMalli.Text = "V70"
            .txtKm.Text = "215000"
            .btnAutoTallenna.PerformClick()
            .btnAutoSeuraava.PerformClick()
            ' Asiakas: a new owner, who is the payer ("Omistaja" is the default choice)
            .btnUusiAsiakas.PerformClick()
            .txtAsiakkaanNimi.Text = omistaja
            .txtLaskutusosoite.Text = "Kotikatu 1"
            .txtPostinumero.Text = "00100"
            .txtPuhelin.Text = "040 123 4567"
            .btnMuutaTallennaOM.PerformClick()
            .btnSeuraava.PerformClick()
            ' Työerittely
            .btnLisääTallenna.PerformClick()
            .txtSelite.Text = "Öljynvaihto"
            .txtMäärä.Text = "1,5"
            .txtAHinta.Text = "60"
            .btnLisääTallenna.PerformClick()
            .btnMeneLaskutus.PerformClick()
            ' Varaosaerittely: found from stock by its code
            .btnLisääOsa.PerformClick()
            .txtOsaNimike.Text = "OS-" & rekisteritunnus
            .txtOsaMäärä.Text = "2"
            .btnLisääOsa.PerformClick()
            .btnOsaSeuraava.PerformClick()
            ' Laskutus
            Laukaise(.tabLaskutus, "Enter")
            Laukaise(.cheValmisLaskutettavaksi, "Click")
            .btnTallennaLasku.PerformClick()
        End With
        Return Global.ValraZo.Lasku.LaskuRivi
    End Function

End Class

Public Class LaskutusTests

    ' J06, with the rest of the workflow through UusiLasku: the invoice is saved with the next
    ' number, its totals and VAT, the reference number and the dates, and the stock went down.
    <Fact>
    Public Sub Lasku_TallentuuSeuraavallaNumerolla()
        Ohjelma.Aja("LaskutusTests.TallennaLasku")
    End Sub

    Public Shared Sub TallennaLasku()
        Ohjelma.Pääikkuna()
        Ohjelma.Kysely("UPDATE tblYritys SET Seuraavanro = 1500, Maksuehto = 14")
        Dim rivi = Ohjelma.UusiLasku()
        Dim lasku = Ohjelma.Kysely("SELECT * FROM tblLaskut WHERE Rivi = @p0", rivi).Rows(0)
        Assert.Equal(1500L, CLng(lasku("Laskunumero")))
        Assert.Equal(1501L, CLng(Ohjelma.Kysely("SELECT Seuraavanro FROM tblYritys").Rows(0)(0)))
        Assert.True(CBool(lasku("Valmis")))
        ' 1,5 h * 60,00 = 90,00 and 2 * 12,50 = 25,00, both with 24 % VAT in them.
        Assert.Equal(90D, CDec(lasku("TyötYhteensä_eur")))
        Assert.Equal(25D, CDec(lasku("OsatYhteensä_eur")))
        Assert.Equal(115D, CDec(lasku("Yhteensä_eur")))
        Assert.Equal(22.26D, CDec(lasku("ALV_eur")))
        Assert.Equal("15008", CStr(lasku("Viitenumero")))
        Assert.Equal(Date.Today, CDate(lasku("Laskunpvm")))
        Assert.Equal(Date.Today.AddDays(14), CDate(lasku("Eräpvm")))
        Assert.Equal("3", CStr(Ohjelma.Kysely("SELECT Määrä FROM tblVaraosaVarasto WHERE Koodi = 'OS-ABC-123'").Rows(0)(0)))
        Assert.Empty(Ohjelma.Viestit.Skip(1))
    End Sub

End Class
