Imports System.Drawing.Printing

''' <summary>
''' Prints the visible columns and rows of a DataGridView on the default printer through a
''' PrintDocument: the title and subtitle at the top of each page, then the column headers and the
''' rows, as many pages as the rows need.
''' </summary>
Public Class DataGridViewPrinter
    Private ReadOnly Taulukko As DataGridView
    Private ReadOnly KaikkiRivit As Boolean
    Private ReadOnly SovitaLeveys As Boolean
    Private ReadOnly Otsikko As String
    Private ReadOnly Alaotsikko As String
    Private SeuraavaRivi As Integer
    Private Sivu As Integer

    ''' <summary>
    ''' printAllRows False prints only the selected rows; fitToPageWidth scales the columns to the
    ''' width of the page.
    ''' </summary>
    Public Shared Sub StartPrint(ByVal dgv As DataGridView, ByVal printAllRows As Boolean, ByVal fitToPageWidth As Boolean, ByVal title As String, ByVal subTitle As String)
        Dim tulostin As New DataGridViewPrinter(dgv, printAllRows, fitToPageWidth, title, subTitle)
        Using doc As New PrintDocument()
            doc.DocumentName = title
            AddHandler doc.PrintPage, AddressOf tulostin.TulostaSivu
            doc.Print()
        End Using
    End Sub

    Private Sub New(ByVal dgv As DataGridView, ByVal printAllRows As Boolean, ByVal fitToPageWidth As Boolean, ByVal title As String, ByVal subTitle As String)
        Taulukko = dgv
        KaikkiRivit = printAllRows
        SovitaLeveys = fitToPageWidth
        Otsikko = title
        Alaotsikko = subTitle
    End Sub

    Private Function Rivit() As List(Of DataGridViewRow)
        Dim lista As New List(Of DataGridViewRow)
        For Each rivi As DataGridViewRow In Taulukko.Rows
            If rivi.IsNewRow OrElse Not rivi.Visible Then Continue For
            If KaikkiRivit OrElse rivi.Selected Then lista.Add(rivi)
        Next
        Return lista
    End Function

    Private Sub TulostaSivu(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        ' Drawn in points, the margins (hundredths of an inch) turned into points: Mono places text on a
        ' printer page in points whatever the page unit, so lines and text meet only in points.
        e.Graphics.PageUnit = GraphicsUnit.Point
        Dim alue As New RectangleF(e.MarginBounds.X * 0.72F, e.MarginBounds.Y * 0.72F, e.MarginBounds.Width * 0.72F, e.MarginBounds.Height * 0.72F)
        Dim sarakkeet = Taulukko.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList()
        Dim leveys As Integer = sarakkeet.Sum(Function(c) c.Width)
        Dim kerroin As Single = If(SovitaLeveys AndAlso leveys > 0, CSng(alue.Width / leveys), 1.0F)
        Dim y As Single = alue.Top
        Sivu += 1

        Using otsikkoFontti As New Font(Taulukko.Font.FontFamily, 14, FontStyle.Bold), lihava As New Font(Taulukko.Font, FontStyle.Bold)
            e.Graphics.DrawString(Otsikko, otsikkoFontti, Brushes.Black, alue.Left, y)
            y += otsikkoFontti.GetHeight(e.Graphics)
            e.Graphics.DrawString(Alaotsikko & "    " & Date.Now.ToShortDateString & "    " & Sivu.ToString, Taulukko.Font, Brushes.Black, alue.Left, y)
            y += Taulukko.Font.GetHeight(e.Graphics) * 2

            Dim korkeus As Single = lihava.GetHeight(e.Graphics) + 4
            Dim x As Single = alue.Left
            For Each sarake In sarakkeet
                Dim solu As New RectangleF(x, y, sarake.Width * kerroin, korkeus)
                e.Graphics.DrawString(sarake.HeaderText, lihava, Brushes.Black, solu)
                e.Graphics.DrawRectangle(Pens.Black, solu.X, solu.Y, solu.Width, solu.Height)
                x += solu.Width
            Next
            y += korkeus

            Dim lista As List(Of DataGridViewRow) = Rivit()
            Do While SeuraavaRivi < lista.Count AndAlso y + korkeus <= alue.Bottom
                x = alue.Left
                For Each sarake In sarakkeet
                    Dim solu As New RectangleF(x, y, sarake.Width * kerroin, korkeus)
                    e.Graphics.DrawString(Convert.ToString(lista(SeuraavaRivi).Cells(sarake.Index).FormattedValue), Taulukko.Font, Brushes.Black, solu)
                    e.Graphics.DrawRectangle(Pens.Black, solu.X, solu.Y, solu.Width, solu.Height)
                    x += solu.Width
                Next
                y += korkeus
                SeuraavaRivi += 1
            Loop
            e.HasMorePages = SeuraavaRivi < lista.Count
        End Using
    End Sub
End Class
