Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.Logging
Imports System.Data.OleDb
Partial Class FrmMDIpää
    Inherits System.Windows.Forms.Form

    Private WithEvents ReportViewer2 As ReportViewer
End Class

''' <summary>
''' Reports how long the whole session has had no keyboard or mouse input, not just this window,
''' using the Win32 last-input time.
''' </summary>
Public Class IdleTime
    Public Structure LASTINPUTINFO
        ' type the structure
        Public cbSize As Integer
        ' DWORD = uint = int
        Public dwTime As Integer
    End Structure

    ' this is a win32 dll call
    Private Declare Function GetLastInputInfo Lib "User32.dll" (ByRef lastInput As LASTINPUTINFO) As Boolean

    Public ReadOnly Property IdleSeconds As Integer
        ' gets the idle time in seconds
        ' returns 0 if the call did not work
        Get
            ' Stays 0 when the call fails, so 0 can mean failure as well as fresh input.
            Dim ret As Integer = 0

            Dim lastInput As New LASTINPUTINFO()
            ' The call fails unless cbSize holds the structure size, 8 bytes for these two
            ' Integers, so it must be set first.
            lastInput.cbSize = Marshal.SizeOf(lastInput)
            ' get the last input
            If GetLastInputInfo(lastInput) Then
                ' if it worked, ... (win98/NT I think)
                ret = ((Environment.TickCount - lastInput.dwTime) / 1000)
            End If
            ' The millisecond difference is divided with /, so the result is rounded to the
            ' nearest even second: 2500 ms gives 2, 3500 ms gives 4.
            Return ret
        End Get
    End Property
End Class
