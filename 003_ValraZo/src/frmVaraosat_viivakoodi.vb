' Generates a barcode image for every spare-part row whose code is non-empty, saves each image to
' a Viivakoodit folder under the data path, and writes the image's file URI back to that row so
' the report can display it. The button handler first resolves the encoding, file format, size and
' alignment from the form controls, then streams the rows with a data reader on one connection
' while running each UPDATE on a second connection. A reader holds its connection until closed, so
' the updates cannot share it. On load, the form fills the report data using the search options of
' the spare-part store form and places itself relative to the MDI parent.
Imports System.Data.SqlClient
Imports BarcodeLib


Public Class frmVaraosat_viivakoodi

    ''' <summary>
    ''' Any exception in the loop stops it, so images and updates already done for earlier rows stay
    ''' in place.
    ''' </summary>
    Private Sub btnLuoKoodit_Click(sender As Object, e As EventArgs) Handles btnLuoKoodit.Click
        '' Tekee varaosista viivakoodit
        Dim yhteys As New SqlConnection
        Dim Kysely_yhteys As New SqlConnection

        Try
            ' If the combo text matches none of the cases below, the encoding stays UNSPECIFIED
            ' and is passed to Encode as is.
            Dim EncodeType As TYPE = TYPE.UNSPECIFIED
            Dim viivakoodi As New Barcode
            Dim Leveys As Integer
            Dim Korkeus As Integer

            Dim Nimeke As String
            Dim Koodi As String

            Dim img As Image
            Dim SaveType As SaveTypes = SaveTypes.UNSPECIFIED

            Dim nImage As Integer
            Dim tiedostopolku As String
            Dim tiedostoNimi As String
            Dim webtiedostopolku As String
            Dim Rivi As String

            'Koodivaihtoehdot (Encoding)
            Select Case cboEncoding.Text
                Case "UPC-A"
                    EncodeType = TYPE.UPCA
                Case "UPC-E"
                    EncodeType = TYPE.UPCE
                Case "UPC 2 Digit Ext"
                    EncodeType = TYPE.UPC_SUPPLEMENTAL_2DIGIT
                Case "UPC 5 Digit Ext"
                    EncodeType = TYPE.UPC_SUPPLEMENTAL_5DIGIT
                Case "EAN-13"
                    EncodeType = TYPE.EAN13
                Case "JAN-13"
                    EncodeType = TYPE.JAN13
                Case "EAN-8"
                    EncodeType = TYPE.EAN8
                Case "ITF-14"
                    EncodeType = TYPE.ITF14
                Case "Codebar"
                    EncodeType = TYPE.Codabar
                Case "Postnet"
                    EncodeType = TYPE.PostNet
                Case "Bookland-ISBN"
                    EncodeType = TYPE.BOOKLAND
                Case "Code 11"
                    EncodeType = TYPE.CODE11
                Case "Code 39"
                    EncodeType = TYPE.CODE39
                Case "Code 39 Extended"
                    EncodeType = TYPE.CODE39Extended
                Case "Code 93"
                    EncodeType = TYPE.CODE93
                Case "LOGMARS"
                    EncodeType = TYPE.LOGMARS
                Case "MSI"
                    EncodeType = TYPE.MSI_Mod10
                Case "Interleaved 2 of 5"
                    EncodeType = TYPE.Interleaved2of5
                Case "Standard 2 of 5"
                    EncodeType = TYPE.Standard2of5
                Case "Code 128"
                    EncodeType = TYPE.CODE128
                Case "Code 128-A"
                    EncodeType = TYPE.CODE128A
                Case "Code 128-B"
                    EncodeType = TYPE.CODE128B
                Case "Code 128-C"
                    EncodeType = TYPE.CODE128C
                Case "Telepen"
                    EncodeType = TYPE.TELEPEN
                Case "FIM (Facing Identification Mark)"
                    EncodeType = TYPE.FIM
                Case "Pharmacode"
                    EncodeType = TYPE.PHARMACODE
            End Select


            'Tiedostomuoto (Image File Format)
            Select Case cboImageFormat.Text
                Case "gif"
                    SaveType = SaveTypes.GIF
                Case "jpg"
                    SaveType = SaveTypes.JPG
                Case "png"
                    SaveType = SaveTypes.PNG
                Case "bmp"
                    SaveType = SaveTypes.BMP
                Case "tiff"
                    SaveType = SaveTypes.TIFF
            End Select

            ' CreateDirectory is reached only when the folder is missing, so later SaveImage calls
            ' have a target folder.
            If Not System.IO.Directory.Exists(Muuttujat.Datapolku & "\Viivakoodit") Then
                System.IO.Directory.CreateDirectory(Muuttujat.Datapolku & "\Viivakoodit")
            End If
            ' Defaults of 300 by 150 pixels apply whenever a size box is empty or not an integer.
            ' For example, width "abc" keeps 300, and height "200" gives 200.
            Leveys = 300
            Korkeus = 150
            If Integer.TryParse(txtHeight.Text, nImage) Then
                Korkeus = CInt(txtHeight.Text)
            End If
            If Integer.TryParse(txtWidth.Text, nImage) Then
                Leveys = CInt(txtWidth.Text)
            End If


            ' Alignment starts at CENTER so that it has a value even when no option button is
            ' checked. Each later check overrides it, and the last checked option wins.
            viivakoodi.IncludeLabel = True
            viivakoodi.Alignment = AlignmentPositions.CENTER
            If optCenter.Checked = True Then
                viivakoodi.Alignment = AlignmentPositions.CENTER
            End If

            If optLeft.Checked = True Then
                viivakoodi.Alignment = AlignmentPositions.LEFT
            End If

            If optRight.Checked = True Then
                viivakoodi.Alignment = AlignmentPositions.RIGHT
            End If


            Dim Kysely As String
            '' Poistaa tyhjät varastonimikkeet
            Kysely = "SELECT * FROM tblVaraosavarasto WHERE Koodi is not null AND Koodi <> ''"

            Dim komento As SqlCommand
            Dim lukija As SqlDataReader

            yhteys.ConnectionString = Perus.ConnectionStr
            yhteys.Open()
            Kysely_yhteys.ConnectionString = Perus.ConnectionStr
            Kysely_yhteys.Open()

            komento = New SqlCommand
            ' The 600-second timeout applies to both the read and each update, because the whole
            ' table is processed in one click.
            komento.CommandTimeout = 600
            komento.CommandText = Kysely
            komento.Connection = yhteys
            lukija = komento.ExecuteReader


            If lukija.HasRows = True Then
                While lukija.Read() = True
                    '' Tästä määritellään kuvan nimeksi varaosakoodi
                    Koodi = Convert.ToString(lukija.Item("Koodi")).Replace("Ö", "O").Replace("Ä", "A").Replace("Å", "A").Replace("ö", "o").Replace("ä", "a").Replace("å", "a").TrimEnd & ""
                    Rivi = Convert.ToString(lukija.Item("Rivi"))
                    img = viivakoodi.Encode(EncodeType, Koodi, Color.Black, Color.White, Leveys, Korkeus)
                    tiedostoNimi = Koodi
                    ' Slashes and backslashes become underscores so the code cannot create or
                    ' point into subfolders. For example, "AB/12" is saved as "AB_12" plus the
                    ' extension.
                    tiedostoNimi = tiedostoNimi.Replace("/", "_")
                    tiedostoNimi = tiedostoNimi.Replace("\", "_")
                    ' The extension is the combo text itself, so it matches the SaveType chosen
                    ' above only when the text is one of the listed formats.
                    tiedostopolku = Muuttujat.Datapolku & "\Viivakoodit\" & tiedostoNimi & "." & cboImageFormat.Text
                    Dim bar_url As New Uri(tiedostopolku)
                    webtiedostopolku = bar_url.AbsoluteUri
                    ' SaveImage writes the image produced by the latest Encode call, so it must
                    ' follow Encode for the same row.
                    viivakoodi.SaveImage(tiedostopolku, SaveType)

                    Dim Kysely_Komento As SqlCommand
                    Dim Kysely_Kysely As String
                    ' Rivi identifies the row, and the same statement stores both the image URI
                    ' and the cleaned code.
                    Kysely_Kysely = "UPDATE tblVaraosavarasto SET KuvaPolku = @KuvaPolku, " & " Koodi = @Koodi WHERE        (Rivi = @Rivi)"
                    Kysely_Komento = New SqlCommand
                    Kysely_Komento.CommandTimeout = 600
                    Kysely_Komento.CommandText = Kysely_Kysely
                    Kysely_Komento.Connection = Kysely_yhteys
                    Kysely_Komento.Parameters.AddWithValue("@KuvaPolku", webtiedostopolku)
                    Kysely_Komento.Parameters.AddWithValue("@Koodi", Koodi)
                    Kysely_Komento.Parameters.AddWithValue("@Rivi", Rivi)
                    ' This runs on Kysely_yhteys because yhteys is still busy with the open
                    ' reader.
                    Kysely_Komento.ExecuteNonQuery()
                    Kysely_Komento.Dispose()
                    img.Dispose()
                End While
            End If
            lukija.Close()
            komento.Dispose()

            ' The table is refilled so the report sees the new KuvaPolku values. This fill loads
            ' all rows, without the filter used on load.
            tblVaraosaVarastoTableAdapter.Fill(ValraZoDataSet.tblVaraosaVarasto)
            ' External images must be enabled, or the report will not load the file URIs.
            ReportViewer1.LocalReport.EnableExternalImages = True

            ReportViewer1.RefreshReport()

        Catch ex As Exception
            ' The library's error is recognised by its exact message text. It occurs when the
            ' width cannot give each bar at least one pixel, which typically means the code is too
            ' long for the chosen width.
            If ex.Message = "EGENERATE_IMAGE-2: Image size specified not large enough to draw image. (Bar size determined to be less than 1 pixel)" Then
                MessageBox.Show("Joku varaosakoodi on liian pitkä. Isonna leveyttä tai lyhennä koodia ja yritä uudelleen.")
            Else
                MessageBox.Show(ex.Message, "Virhe_btnLuoKoodit_Click")
            End If

        Finally
            ' Both connections are checked separately because an exception may occur before or
            ' between the two Open calls.
            If yhteys.State = ConnectionState.Open Then
                yhteys.Close()
            End If
            If Kysely_yhteys.State = ConnectionState.Open Then
                Kysely_yhteys.Close()
            End If
        End Try
    End Sub


    Private Sub frmVaraosat_viivakoodi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The full table is loaded first. If one of the other form's search options is checked, a
        ' fill filtered by name or by code runs after it with the text of txtOsa.
        tblVaraosaVarastoTableAdapter.Fill(ValraZoDataSet.tblVaraosaVarasto)
        If frmVaraosavarasto.optNimike.Checked = True Then
            tblVaraosaVarastoTableAdapter.FillByNimike(ValraZoDataSet.tblVaraosaVarasto, frmVaraosavarasto.txtOsa.Text)
        End If
        If frmVaraosavarasto.optNumero.Checked = True Then
            tblVaraosaVarastoTableAdapter.FillByKoodi(ValraZoDataSet.tblVaraosaVarasto, frmVaraosavarasto.txtOsa.Text)
        End If

        ReportViewer1.LocalReport.EnableExternalImages = True

        Me.ReportViewer1.RefreshReport()
        ' The form is placed 40 pixels right of the parent and 60 pixels above its top, clamped at
        ' 0. For example, a parent Top of 30 gives 0, and 100 gives 40.
        Me.Left = FrmMDIpää.Left + 40
        If FrmMDIpää.Top - 60 < 0 Then
            Me.Top = 0
        Else
            Me.Top = FrmMDIpää.Top - 60
        End If


        Me.ReportViewer1.RefreshReport()
    End Sub
End Class
