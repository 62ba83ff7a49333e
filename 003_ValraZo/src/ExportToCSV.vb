' Writes a DataTable to a text file as delimited rows, with an optional header row of column
' names. The three-argument overload passes a semicolon separator to the four-argument one. Each
' line is built in a StringBuilder, and each cell value goes through CsvField, which quotes it
' when needed.
Imports System.IO
Imports System.Text
Module ExportToCSV
    ' Datatableen tallentaminen CSV tiedostoon
    Public Sub DataTable2CSV(ByVal table As DataTable, ByVal filename As String, ByVal otsikot As Boolean)
        ' Semicolon is the default separator when the caller does not give one.
        DataTable2CSV(table, filename, ";", otsikot)
    End Sub

    Public Sub DataTable2CSV(ByVal table As DataTable, ByVal filename As String, ByVal sepChar As String, ByVal otsikot As Boolean)
        ' The StreamWriter replaces any existing file of that name, and the Finally block closes
        ' it even if writing a row throws.
        Dim writer As System.IO.StreamWriter = New System.IO.StreamWriter(filename)
        Dim sSep As String
        Dim sb As StringBuilder

        Try
            ' Luodaan ensin kentän arvot
            sSep = ""
            sb = New StringBuilder()

            ' Kirjoitetaan mahdolliset otsikot
            If otsikot = True Then
                For Each col As DataColumn In table.Columns
                    sb.Append(sSep).Append(col.ColumnName)
                    sSep = sepChar
                Next
                writer.WriteLine(sb.ToString())
            End If

            For Each row As DataRow In table.Rows
                sSep = ""
                sb = New StringBuilder()

                For Each col As DataColumn In table.Columns
                    ' Each value is read by column name and quoted by CsvField. The header names
                    ' above are written without quoting.
                    sb.Append(sSep).Append(CsvField(row(col.ColumnName), sepChar))
                    sSep = sepChar
                Next
                writer.WriteLine(sb.ToString())
            Next
        Finally
            If writer IsNot Nothing Then writer.Close()
        End Try
    End Sub

    ' Lainausmerkitään arvo, jos se sisältää erottimen, lainausmerkin tai rivinvaihdon
    Private Function CsvField(ByVal value As Object, ByVal sep As String) As String
        ' Convert.ToString turns Nothing and DBNull into an empty string, so empty cells add no
        ' text between the separators.
        Dim s As String = Convert.ToString(value)
        If (Not String.IsNullOrEmpty(sep) AndAlso s.Contains(sep)) OrElse s.Contains("""") OrElse s.Contains(vbCr) OrElse s.Contains(vbLf) Then
            ' Inner quotes are doubled and the whole value is wrapped: with separator ";", the
            ' value a;"b" becomes "a;""b""".
            Return """" & s.Replace("""", """""") & """"
        End If
        Return s
    End Function



End Module
