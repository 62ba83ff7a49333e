' Weekly booking form: the calendar, the previous/next buttons and the filter combo choose a year,
' a week and an optional filter string. Every change refills tblAjanvaraus through
' TblAjanvarausTableAdapter, using FillByVuosiViikko when the filter is empty and FillByAsentaja
' otherwise. Double-clicking a grid cell loads one booking and switches btnLisääTallenna into
' "Tallenna" mode; saving, deleting or btnVaihda return it to "Lisää" mode. The fields intViikko,
' intVuosi and strAsentaja carry the shown week and filter between handlers. Every week number
' uses CalendarWeekRule.FirstFourDayWeek with Monday as the first day.
Imports System.Globalization

Public Class frmAjanvaraus
    ''' <summary>
    ''' Week shown in the grid; btnEd and btnSeur step from this value, not from txtViikko.
    ''' </summary>
    Dim intViikko As Integer
    ''' <summary>
    ''' Year that owns intViikko, which differs from the calendar year for a January date in the
    ''' previous year's last week.
    ''' </summary>
    Dim intVuosi As Integer
    ''' <summary>
    ''' Filter passed to FillByAsentaja; an empty string loads the whole week unfiltered. btnNayta
    ''' and a grid double-click both overwrite it.
    ''' </summary>
    Dim strAsentaja As String
    Private Sub MonthCalendar1_DateSelected(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateSelected
        MonthCalendar1.ShowWeekNumbers = True 'allows week numbers to appear
        MonthCalendar1.MaxSelectionCount = 1 'only one day can set selected
        Dim SelDate0 As Date = e.Start
        Dim SelDate1 As Date = e.End
        ' With the thread culture set to fi-FI, ToShortDateString below yields d.M.yyyy, the form
        ' that btnLisääTallenna parses back with ParseExact.
        System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("fi-FI")
        System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("fi-FI")
        Me.txtVuosi.Text = SelDate0.Year.ToString
        Me.txtViikko.Text = CultureInfo.CurrentCulture.Calendar.GetWeekOfYear(SelDate0, CalendarWeekRule.FirstFourDayWeek, DayOfWeek.Monday).ToString 'labels week of the year
        ' A January date in the previous year's last week belongs to that year.
        If CInt(txtViikko.Text) > 50 AndAlso SelDate0.Month = 1 Then Me.txtVuosi.Text = (SelDate0.Year - 1).ToString
        ' DayOfWeek.ToString gives the English enum name such as "Monday" whatever the culture,
        ' matching the names the grid double-click writes.
        Me.txtViikonpäivä.Text = SelDate0.DayOfWeek.ToString
        Me.txtPvm.Text = SelDate0.ToShortDateString
        Me.txtPvmKalenteri.Text = SelDate0.ToShortDateString
        ' The text boxes were just filled with digits, so the implicit string-to-Integer
        ' conversion keeps these fields in step with them.
        intViikko = txtViikko.Text
        intVuosi = txtVuosi.Text
        lblViikko.Text = "Viikko " & txtViikko.Text
        ' The same refresh follows every change of week or filter: an empty filter loads the week,
        ' otherwise only rows for strAsentaja.
        If strAsentaja = "" Then
            Me.TblAjanvarausTableAdapter.FillByVuosiViikko(Me.ValraZoDataSet.tblAjanvaraus, txtVuosi.Text, txtViikko.Text)
        Else
            Me.TblAjanvarausTableAdapter.FillByAsentaja(Me.ValraZoDataSet.tblAjanvaraus, txtVuosi.Text, txtViikko.Text, strAsentaja)
        End If
    End Sub

    Private Sub frmAjanvaraus_Load(sender As Object, e As EventArgs) Handles Me.Load
        txtVuosi.Text = Date.Now.Year.ToString
        txtViikko.Text = CultureInfo.CurrentCulture.Calendar.GetWeekOfYear(DateTime.Now, CalendarWeekRule.FirstFourDayWeek, DayOfWeek.Monday).ToString
        ' The same January correction applies here: on 2 January 2021 the week is 53, so the year
        ' shown becomes 2020.
        If CInt(txtViikko.Text) > 50 AndAlso Date.Now.Month = 1 Then txtVuosi.Text = (Date.Now.Year - 1).ToString
        intViikko = txtViikko.Text
        intVuosi = txtVuosi.Text
        ' An explicit d.M.yyyy pattern with the invariant culture is used because the thread is
        ' not yet switched to fi-FI here, and btnLisääTallenna parses this text with that pattern.
        txtPvm.Text = Date.Now.Date.ToString("d.M.yyyy", CultureInfo.InvariantCulture)
        txtViikonpäivä.Text = Date.Now.DayOfWeek.ToString
        ' strAsentaja is read from cboAsentaja only after this call, so whatever the combo holds
        ' then decides whether the first fill is filtered.
        Tietokanta.HaeAsentajatAjanvaraus()
        strAsentaja = cboAsentaja.Text
        lblViikko.Text = "Viikko " & txtViikko.Text
        If strAsentaja = "" Then
            Me.TblAjanvarausTableAdapter.FillByVuosiViikko(Me.ValraZoDataSet.tblAjanvaraus, txtVuosi.Text, txtViikko.Text)
        Else
            Me.TblAjanvarausTableAdapter.FillByAsentaja(Me.ValraZoDataSet.tblAjanvaraus, txtVuosi.Text, txtViikko.Text, strAsentaja)
        End If
        ' Autosizing with wrapping lets multi-line booking text show in full in each day cell.
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
        DataGridView1.DefaultCellStyle.WrapMode = DataGridViewTriState.True

        Me.Left = 100
        Me.Top = 100
    End Sub

    Private Sub btnEd_Click(sender As Object, e As EventArgs) Handles btnEd.Click 'yksi viikko ed.
        ' Going back from week 1 lands on the last week of the previous year.
        If intViikko - 1 = 0 Then
            intVuosi = intVuosi - 1
            ' 28 December always lies in the year's last week under this rule, so its week number
            ' is that year's week count: from week 1 of 2021 this gives year 2020, week 53.
            intViikko = CultureInfo.CurrentCulture.Calendar.GetWeekOfYear(New Date(intVuosi, 12, 28), CalendarWeekRule.FirstFourDayWeek, DayOfWeek.Monday)
        Else
            intViikko = intViikko - 1
        End If
        txtVuosi.Text = intVuosi.ToString
        txtViikko.Text = intViikko.ToString
        lblViikko.Text = "Viikko " & txtViikko.Text
        If strAsentaja = "" Then
            Me.TblAjanvarausTableAdapter.FillByVuosiViikko(Me.ValraZoDataSet.tblAjanvaraus, txtVuosi.Text, txtViikko.Text)
        Else
            Me.TblAjanvarausTableAdapter.FillByAsentaja(Me.ValraZoDataSet.tblAjanvaraus, txtVuosi.Text, txtViikko.Text, strAsentaja)
        End If
    End Sub

    Private Sub btnSeur_Click(sender As Object, e As EventArgs) Handles btnSeur.Click 'yksi viikko eteenpän
        ' Going forward from the last week of the year lands on week 1 of the next year.
        If intViikko + 1 > CultureInfo.CurrentCulture.Calendar.GetWeekOfYear(New Date(intVuosi, 12, 28), CalendarWeekRule.FirstFourDayWeek, DayOfWeek.Monday) Then
            intViikko = 1
            intVuosi = intVuosi + 1
        Else
            intViikko = intViikko + 1
        End If
        txtVuosi.Text = intVuosi.ToString
        txtViikko.Text = intViikko.ToString
        lblViikko.Text = "Viikko " & txtViikko.Text
        If strAsentaja = "" Then
            Me.TblAjanvarausTableAdapter.FillByVuosiViikko(Me.ValraZoDataSet.tblAjanvaraus, txtVuosi.Text, txtViikko.Text)
        Else
            Me.TblAjanvarausTableAdapter.FillByAsentaja(Me.ValraZoDataSet.tblAjanvaraus, txtVuosi.Text, txtViikko.Text, strAsentaja)
        End If
    End Sub

    Private Sub txtRekisteri_Leave(sender As Object, e As EventArgs) Handles txtRekisteri.Leave
        Try
            ' The lookup runs only when txtRekisteri has text; an exception is shown in a message
            ' box instead of escaping the Leave event.
            If txtRekisteri.Text <> "" Then
                Tietokanta.HaeAutoAjanvaraus(txtRekisteri.Text)
            End If
            txtMerkki.Focus()
        Catch poikkeus As Exception
            MessageBox.Show(poikkeus.Message, "txtRekisteri_Leave")
        End Try
    End Sub

    Private Sub btnLisääTallenna_Click(sender As Object, e As EventArgs) Handles btnLisääTallenna.Click 'lisäys, muutos
        Dim strAikaTila As String = ""
        If txtTyö.Text = "" Then
            MessageBox.Show("Työ puuttuu!")
            txtTyö.Focus()
            Exit Sub
        End If
        If txtPvm.Text = "" Then
            MessageBox.Show("Päivä puuttuu, valitse päivä!")
            Exit Sub
        End If
        If cboAikaLoppuu.Text <> "" Then
            ' Times compare as integers after removing the colon, e.g. "08:30" becomes 830 and
            ' "16:00" 1600; an end equal to the start passes.
            If CInt(Replace(cboAika.Text, ":", "")) > CInt(Replace(cboAikaLoppuu.Text, ":", "")) Then
                MessageBox.Show("Päättymisaika on virheellinen!")
                Exit Sub
            End If
        End If
        ' Year, week and weekday are recomputed from txtPvm, turning d.M.yyyy into d/M/yyyy for
        ' ParseExact, so the booking is keyed to the date in that box rather than to the week
        ' being viewed.
        txtVuosi.Text = DateTime.ParseExact(txtPvm.Text.Replace(".", "/"), "d/M/yyyy",
                  Globalization.DateTimeFormatInfo.InvariantInfo).Year.ToString
        txtViikko.Text = CultureInfo.CurrentCulture.Calendar.GetWeekOfYear(DateTime.ParseExact(txtPvm.Text.Replace(".", "/"), "d/M/yyyy",
                  Globalization.DateTimeFormatInfo.InvariantInfo), CalendarWeekRule.FirstFourDayWeek, DayOfWeek.Monday).ToString
        ' A January date in the previous year's last week belongs to that year.
        If CInt(txtViikko.Text) > 50 AndAlso DateTime.ParseExact(txtPvm.Text.Replace(".", "/"), "d/M/yyyy",
                  Globalization.DateTimeFormatInfo.InvariantInfo).Month = 1 Then
            txtVuosi.Text = (CInt(txtVuosi.Text) - 1).ToString
        End If
        txtViikonpäivä.Text = DateTime.ParseExact(txtPvm.Text.Replace(".", "/"), "d/M/yyyy",
                  Globalization.DateTimeFormatInfo.InvariantInfo).DayOfWeek.ToString

        ' Only a grid double-click sets "Tallenna", so this branch saves the loaded booking by
        ' year, week, weekday, start time, txtRekisteri and strAsentaja.
        If btnLisääTallenna.Text = "Tallenna" Then
            Tietokanta.TallennaAjanvaraus(txtVuosi.Text, txtViikko.Text, txtViikonpäivä.Text, cboAika.Text, txtRekisteri.Text, strAsentaja)
            btnLisääTallenna.Text = "Lisää"
            ' txtPvm returns to the last date picked in the calendar.
            txtPvm.Text = txtPvmKalenteri.Text
        Else
            txtRiviAika.Text = cboAika.Text
            If cboAikaLoppuu.Text <> "" Then
                strAikaTila = cboAika.Text
                ' One booking is added per half hour from start to end inclusive: 08:00 to 09:00
                ' gives calls at 08:00, 08:30 and 09:00. LisääAjanvaraus takes no arguments;
                ' txtRiviAika moves to the next slot after each call.
                Do While (CInt(Replace(strAikaTila, ":", "")) <= CInt(Replace(cboAikaLoppuu.Text, ":", "")))
                    Tietokanta.LisääAjanvaraus()
                    ' Position 4 is the first minute digit of an HH:MM string: "08:00" becomes
                    ' "08:30", and "08:30" becomes "09:00", with "0#" keeping the hour at two
                    ' digits. Any other minute digit also jumps to the next full hour.
                    If Mid(strAikaTila, 4, 1) = "0" Then
                        strAikaTila = Microsoft.VisualBasic.Left(strAikaTila, 2) & ":30"
                    Else
                        strAikaTila = (CInt(Microsoft.VisualBasic.Left(strAikaTila, 2)) + 1).ToString("0#") & ":00"
                    End If
                    txtRiviAika.Text = strAikaTila
                Loop
            Else
                Tietokanta.LisääAjanvaraus()
            End If
        End If
        ' The form goes back to add mode with empty inputs and a start time of 08:00, then the
        ' grid reloads the week just derived from txtPvm.
        btnPoista.Enabled = False
        btnVaihda.Enabled = False
        btnTyömääräys.Enabled = False
        txtRekisteri.Text = ""
        txtMerkki.Text = ""
        txtMalli.Text = ""
        txtTyö.Text = ""
        cboAika.Text = "08:00"
        cboAikaLoppuu.Text = ""
        txtRiviAika.Text = ""
        If strAsentaja = "" Then
            Me.TblAjanvarausTableAdapter.FillByVuosiViikko(Me.ValraZoDataSet.tblAjanvaraus, txtVuosi.Text, txtViikko.Text)
        Else
            Me.TblAjanvarausTableAdapter.FillByAsentaja(Me.ValraZoDataSet.tblAjanvaraus, txtVuosi.Text, txtViikko.Text, strAsentaja)
        End If
    End Sub

    Private Sub btnPoista_Click(sender As Object, e As EventArgs) Handles btnPoista.Click 'poistaminen
        ' After a Yes, the booking is removed by the same six key values that the save uses, and
        ' the form returns to add mode.
        If MessageBox.Show("Ajanvaraus poistetaan, haluatko jatkaa?", "Poisto",
                           MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Tietokanta.PoistaAjanvaraus(txtVuosi.Text, txtViikko.Text, txtViikonpäivä.Text, cboAika.Text, txtRekisteri.Text, strAsentaja)
            txtRekisteri.Text = ""
            txtMerkki.Text = ""
            txtMalli.Text = ""
            txtTyö.Text = ""
            cboAika.Text = "08:00"
            cboAikaLoppuu.Text = ""
            txtRiviAika.Text = ""
            btnLisääTallenna.Text = "Lisää"
            btnPoista.Enabled = False
            btnVaihda.Enabled = False
            btnTyömääräys.Enabled = False
            If strAsentaja = "" Then
                Me.TblAjanvarausTableAdapter.FillByVuosiViikko(Me.ValraZoDataSet.tblAjanvaraus, txtVuosi.Text, txtViikko.Text)
            Else
                Me.TblAjanvarausTableAdapter.FillByAsentaja(Me.ValraZoDataSet.tblAjanvaraus, txtVuosi.Text, txtViikko.Text, strAsentaja)
            End If
        End If
    End Sub


    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        Dim intR As Integer
        Dim intC As Integer
        Dim strTyö As String = ""
        Try
            intR = DataGridView1.CurrentRow.Index
            intC = DataGridView1.CurrentCell.ColumnIndex
            ' Columns 1 to 7 hold Monday to Sunday under Finnish headers and column 0 holds the
            ' row time; the day is stored as its English name to match DayOfWeek.ToString. A
            ' double-click in column 0 leaves the weekday unchanged and strTyö empty.
            Select Case Convert.ToString(DataGridView1.Columns(intC).HeaderText)
                Case "Maanantai"
                    txtViikonpäivä.Text = "Monday"
                    strTyö = Convert.ToString(DataGridView1(1, intR).Value)
                Case "Tiistai"
                    txtViikonpäivä.Text = "Tuesday"
                    strTyö = Convert.ToString(DataGridView1(2, intR).Value)
                Case "Keskiviikko"
                    txtViikonpäivä.Text = "Wednesday"
                    strTyö = Convert.ToString(DataGridView1(3, intR).Value)
                Case "Torstai"
                    txtViikonpäivä.Text = "Thursday"
                    strTyö = Convert.ToString(DataGridView1(4, intR).Value)
                Case "Perjantai"
                    txtViikonpäivä.Text = "Friday"
                    strTyö = Convert.ToString(DataGridView1(5, intR).Value)
                Case "Lauantai"
                    txtViikonpäivä.Text = "Saturday"
                    strTyö = Convert.ToString(DataGridView1(6, intR).Value)
                Case "Sunnuntai"
                    txtViikonpäivä.Text = "Sunday"
                    strTyö = Convert.ToString(DataGridView1(7, intR).Value)
            End Select
            txtRiviAika.Text = Convert.ToString(DataGridView1(0, intR).Value)
            If strTyö <> "" Then
                ' Cell text is split by position: for "X: Y, Z, W" the text before the first
                ' colon, "X", becomes the filter, and the text between the first ", " and the next
                ' comma, "Z", goes to HaeAjanvaraus. A missing separator gives Left a negative
                ' length, and the Catch shows that error.
                strAsentaja = Microsoft.VisualBasic.Left(strTyö, InStr(strTyö, ":") - 1)
                cboAsentaja.Text = strAsentaja
                strTyö = Mid(strTyö, InStr(strTyö, ", ") + 2)
                strTyö = Microsoft.VisualBasic.Left(strTyö, InStr(strTyö, ",") - 1)
            End If
            Tietokanta.HaeAjanvaraus(txtVuosi.Text, txtViikko.Text, txtViikonpäivä.Text, txtRiviAika.Text, strTyö, strAsentaja)
            ' If cboAika is still empty after the lookup, the row time becomes the start time.
            If cboAika.Text = "" Then
                cboAika.Text = txtRiviAika.Text
            End If
            btnPoista.Enabled = True
            btnVaihda.Enabled = True
            btnTyömääräys.Enabled = True
            ' This caption is what btnLisääTallenna checks to save instead of insert.
            btnLisääTallenna.Text = "Tallenna"
        Catch poikkeus As Exception
            MessageBox.Show(poikkeus.Message, "DataGridView1_CellDoubleClick")
        End Try
    End Sub

    Private Sub btnTyömääräys_Click(sender As Object, e As EventArgs) Handles btnTyömääräys.Click
        If txtRekisteri.Text = "" Then
            MessageBox.Show("Rekisteritunnus puuttuu!")
            Exit Sub
        End If
        ' FrmMDIpää is filled by calling its own handlers in order: Uusi, then the copied fields,
        ' BtnHaeVanhasta_Click, and BtnLisääTallenna_Click before and again after txtSelite
        ' receives the txtTyö text.
        FrmMDIpää.Uusi(sender, e)
        FrmMDIpää.txtRekisteritunnus.Text = txtRekisteri.Text
        FrmMDIpää.txtMerkki.Text = txtMerkki.Text
        FrmMDIpää.txtMalli.Text = txtMalli.Text
        FrmMDIpää.cboAsentaja.Text = cboAsentaja.Text
        FrmMDIpää.BtnHaeVanhasta_Click(sender, e)
        FrmMDIpää.BtnLisääTallenna_Click(sender, e)
        FrmMDIpää.txtSelite.Text = txtTyö.Text
        FrmMDIpää.BtnLisääTallenna_Click(sender, e)
        ' Switching TopMost on and off brings FrmMDIpää to the front without leaving it pinned
        ' above other windows.
        FrmMDIpää.TopMost = True
        FrmMDIpää.TopMost = False
    End Sub

    Private Sub btnNayta_Click(sender As Object, e As EventArgs) Handles btnNayta.Click
        ' The combo's current text becomes the filter, and an empty combo shows the whole week.
        strAsentaja = cboAsentaja.Text
        If strAsentaja = "" Then
            Me.TblAjanvarausTableAdapter.FillByVuosiViikko(Me.ValraZoDataSet.tblAjanvaraus, txtVuosi.Text, txtViikko.Text)
        Else
            Me.TblAjanvarausTableAdapter.FillByAsentaja(Me.ValraZoDataSet.tblAjanvaraus, txtVuosi.Text, txtViikko.Text, strAsentaja)
        End If
    End Sub

    Private Sub btnVaihda_Click(sender As Object, e As EventArgs) Handles btnVaihda.Click
        ' The loaded booking is deleted but the fields stay filled and the mode returns to
        ' "Lisää", so the next btnLisääTallenna click inserts it again with the edited values and
        ' the date now in txtPvm.
        Tietokanta.PoistaAjanvaraus(txtVuosi.Text, txtViikko.Text, txtViikonpäivä.Text, cboAika.Text, txtRekisteri.Text, strAsentaja)
        btnLisääTallenna.Text = "Lisää"
        txtPvm.Text = txtPvmKalenteri.Text
    End Sub
End Class
