''' <summary>
''' Centers the next standard dialog shown on the owner form's thread over that form. The
''' constructor posts findDialog to the owner's message queue, so it runs after the caller has gone
''' on to show the dialog and messages are being pumped. findDialog enumerates the thread's
''' top-level windows, and checkWindow moves the first window of dialog class "#32770" so it sits
''' centered on the form. While no dialog is found, findDialog reposts itself up to ten times.
''' Dispose stops any pending attempt.
''' </summary>
Class Centered_MessageBox
    Implements IDisposable
    Private mTries As Integer = 0
    Private mOwner As Form

    Public Sub New(owner As Form)
        mOwner = owner
        ' BeginInvoke queues the call instead of running it now, so the search happens only once
        ' the dialog exists.
        owner.BeginInvoke(New MethodInvoker(AddressOf findDialog))
    End Sub

    ' P/Invoke declarations
    Private Delegate Function EnumThreadWndProc(hWnd As IntPtr, lp As IntPtr) As Boolean
    <System.Runtime.InteropServices.DllImport("user32.dll")> _
    Private Shared Function EnumThreadWindows(tid As Integer, callback As EnumThreadWndProc, lp As IntPtr) As Boolean
    End Function
    <System.Runtime.InteropServices.DllImport("kernel32.dll")> _
    Private Shared Function GetCurrentThreadId() As Integer
    End Function
    <System.Runtime.InteropServices.DllImport("user32.dll")> _
    Private Shared Function GetClassName(hWnd As IntPtr, buffer As System.Text.StringBuilder, buflen As Integer) As Integer
    End Function
    <System.Runtime.InteropServices.DllImport("user32.dll")> _
    Private Shared Function GetWindowRect(hWnd As IntPtr, ByRef rc As RECT) As Boolean
    End Function
    <System.Runtime.InteropServices.DllImport("user32.dll")> _
    Private Shared Function MoveWindow(hWnd As IntPtr, x As Integer, y As Integer, w As Integer, h As Integer, repaint As Boolean) As Boolean
    End Function
    Private Structure RECT
        Public Left As Integer
        Public Top As Integer
        Public Right As Integer
        Public Bottom As Integer
    End Structure

    Private Sub findDialog()
        ' Enumerate windows to find the message box
        If mTries < 0 Then Return
        Dim callback As New EnumThreadWndProc(AddressOf checkWindow)
        ' EnumThreadWindows returns True only if every callback returned True, meaning no dialog
        ' was found, so only then is a retry queued.
        If EnumThreadWindows(GetCurrentThreadId(), callback, IntPtr.Zero) Then
            ' Increment returns the new count, so at most ten calls to findDialog are made in all.
            If System.Threading.Interlocked.Increment(mTries) < 10 Then
                mOwner.BeginInvoke(New MethodInvoker(AddressOf findDialog))
            End If
        End If
    End Sub
    Private Function checkWindow(hWnd As IntPtr, lp As IntPtr) As Boolean
        ' Checks if <hWnd> is a dialog
        Dim sb As New System.Text.StringBuilder(260)
        GetClassName(hWnd, sb, sb.Capacity)
        ' Returning True keeps the enumeration going past windows that are not dialogs.
        If sb.ToString() <> "#32770" Then Return True
        ' Got it
        Dim frmRect = New Rectangle(mOwner.Location, mOwner.Size)
        Dim dlgRect As RECT
        GetWindowRect(hWnd, dlgRect)
        ' Keeps the dialog's size and centers it. For example, a form with Left 100 and Width 800
        ' and a dialog 300 wide gives x = 100 + (800 - 300) \ 2 = 350.
        MoveWindow(hWnd, frmRect.Left + (frmRect.Width - dlgRect.Right + dlgRect.Left) \ 2, frmRect.Top + (frmRect.Height - dlgRect.Bottom + dlgRect.Top) \ 2, dlgRect.Right - dlgRect.Left, dlgRect.Bottom - dlgRect.Top, True)
        ' Returning False stops the enumeration, so findDialog sees False and queues no retry.
        Return False
    End Function

    ''' <summary>
    ''' A negative count makes any queued findDialog return at once.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Trigger only once
        mTries = -1
    End Sub
End Class
