' Partial form class that exposes public report settings (style, batch number, date range, recipe,
' product, station, project, PDF flag) and holds WithEvents references to its buttons, check
' boxes, grid columns, menu items, radio button and text boxes.
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMDIpää
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Public fields that any code holding the form can set; nothing here checks their values, or
    ''' that Startdate comes before EndDate.
    ''' </summary>
    Public ReportStyle As Integer
    ''' <summary>
    ''' Single holds every integer exactly only up to 16,777,216, so larger batch numbers may be
    ''' rounded.
    ''' </summary>
    Public BatchNum As Single
    Public Startdate As Date
    Public EndDate As Date
    Public RecipeName As String
    Public productType As String
    Public stationName As String
    Public projectName As String
    Public pdfRender As Boolean
    ''' <summary>
    ''' A class-level Dim is Private, so only this class can reach this string.
    ''' </summary>
    Dim strAlkuperMäärä As String

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, Handles clauses bind to whatever control the field
    ''' holds, and assigning a new control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents btnTietosuojaseloste As Button
    Friend WithEvents cheMaksuhuomautus As CheckBox
    Friend WithEvents cheEiLaskulle As CheckBox
    Friend WithEvents Kuvaus As DataGridViewTextBoxColumn
    Friend WithEvents Määrä As DataGridViewTextBoxColumn
    Friend WithEvents Yksikkö As DataGridViewTextBoxColumn
    Friend WithEvents Ahinta As DataGridViewTextBoxColumn
    Friend WithEvents Alennus As DataGridViewTextBoxColumn
    Friend WithEvents Yhteensä As DataGridViewTextBoxColumn
    Friend WithEvents Rivi As DataGridViewTextBoxColumn
    Friend WithEvents EiLaskulle As DataGridViewTextBoxColumn
    Friend WithEvents AsentajaRaporttiToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AsentajienTunnitToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents btnSMS As Button
    Friend WithEvents radEiHakua As RadioButton
    Friend WithEvents btnKustannusarvio As Button
    Friend WithEvents txtMaFinvoiceID As TextBox
    Friend WithEvents txtHaFinvoiceID As TextBox
    Friend WithEvents txtFinvoiceID As TextBox
    Friend WithEvents txtHaFinvoiceMediator As TextBox
    Friend WithEvents txtMaFinvoiceMediator As TextBox
    Friend WithEvents txtFinvoiceMediator As TextBox

End Class
