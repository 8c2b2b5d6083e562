Imports System.Windows.Forms

''' <summary>
''' State is shared, so disposing any instance clears the wait cursor, even if another is still
''' alive.
''' </summary>
Public Class HourGlass
    Implements IDisposable


    Private Declare Function SendMessage Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wp As IntPtr, ByVal lp As IntPtr) As IntPtr

    ' Public Sub New - Turns on the hourglass
    Public Sub New()
        Enabled = True
    End Sub
    ' Public Overloads Sub Dispose - Turns off the hourglass
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Enabled = False
        GC.SuppressFinalize(Me)
    End Sub
    ' Public Shared Property Enabled As Boolean
    '     Get - Returns True if the hourglass is visible
    '     Set - Turns the hourglass on or off
    Public Shared Property Enabled() As Boolean
        Get
            Enabled = Application.UseWaitCursor
        End Get
        Set(ByVal Value As Boolean)
            If Value <> Application.UseWaitCursor Then
                Application.UseWaitCursor = Value
                Dim LForm As Form = Form.ActiveForm
                ' Nothing is sent while another application has focus.
                If Not LForm Is Nothing Then
                    ' WM_SETCURSOR makes the active form show the new cursor at once rather than
                    ' on the next mouse move.
                    SendMessage(LForm.Handle, &H20, LForm.Handle, 1)
                End If
            End If
        End Set
    End Property
End Class
