Imports System.Text

Namespace PC_Control
''' <summary>
''' Sets the titles of the MsgBox buttons.  Works by queuing a callback
''' on the UI thread that runs once the dialog is being shown.
''' </summary>
''' <remarks>A Timer was not used because it steals a windows message.</remarks>
Public Class MsgBoxButtonLabels

    Private Delegate Sub ThreadCallback(ByVal tid As Integer)
    Private Delegate Function WindowEnumProc(ByVal hWnd As IntPtr, ByVal lp As IntPtr) As Boolean
    Private Shared mLabels() As String
    Private Shared mCount As Integer

    ''' <summary>
    ''' Set the labels of the buttons on a MsgBox dialog.
    ''' </summary>
    ''' <param name="labels">A String array containing the new labels.</param>
    ''' <remarks>The MsgBox must be shown right after calling this
    ''' method.</remarks>
    Public Shared Sub PatchMsgBox(ByVal labels() As String)
        mLabels = labels
        ' At least one form must be open; with none, indexing OpenForms throws.
        Dim form As Form = Application.OpenForms(0)
        ' Queued on the UI thread, so it runs only once the modal MsgBox starts pumping messages
        ' and the dialog exists. The thread id is captured now because the callback searches this
        ' thread's windows.
        form.BeginInvoke(New ThreadCallback(AddressOf TimerDone), New Object() {GetCurrentThreadId})
    End Sub

    Private Shared Sub TimerDone(ByVal tid As Integer)
        EnumThreadWindows(tid, New WindowEnumProc(AddressOf CheckWindow), IntPtr.Zero)
    End Sub

    ' Enumerate the windows of the MsgBox thread
    Private Shared Function CheckWindow(ByVal hWnd As IntPtr, ByVal lp As IntPtr) As Boolean
        Dim buf As New StringBuilder(256)
        GetClassName(hWnd, buf, buf.Capacity)
        ' "#32770" is the standard dialog window class; any other window is skipped and
        ' enumeration continues.
        If buf.ToString <> "#32770" Then Return True
        ' Found it!  Now enumerate the child windows
        mCount = 0
        EnumChildWindows(hWnd, New WindowEnumProc(AddressOf ChildProc), IntPtr.Zero)
        ' Stops enumeration, so only the first dialog found is patched.
        Return False    ' Done
    End Function

    ' Enumerate child windows of the message box
    Private Shared Function ChildProc(ByVal hWnd As IntPtr, ByVal lp As IntPtr) As Boolean
        Dim buf As New StringBuilder(256)
        GetClassName(hWnd, buf, buf.Capacity)
        ' Buttons are of the "Button" class
        If buf.ToString = "Button" And mCount <= UBound(mLabels) Then
            SetWindowText(hWnd, mLabels(mCount))
            mCount += 1
        End If
        Return True
    End Function

    ' P/Invoke declarations
    Private Declare Auto Function EnumThreadWindows Lib "user32.dll" (ByVal tid As Integer, ByVal pc As WindowEnumProc, ByVal lp As IntPtr) As Boolean
    Private Declare Auto Function EnumChildWindows Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal pc As WindowEnumProc, ByVal lp As IntPtr) As Boolean
    Private Declare Auto Function GetClassName Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal buffer As StringBuilder, ByVal buflen As Integer) As Integer
    Private Declare Auto Function GetCurrentThreadId Lib "kernel32.dll" () As Integer
    Private Declare Auto Function SetWindowText Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal text As String) As Boolean
End Class
End Namespace
