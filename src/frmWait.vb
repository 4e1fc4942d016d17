''' <summary>
''' Declares user32's PeekMessage with a structure laid out like the native MSG record.
''' FlushMouseMessages calls it with PM_REMOVE over the WM_MOUSEFIRST to WM_MOUSELAST range, and a
''' zero window handle covers all of the thread's windows. It loops until no such message is left,
''' discarding all pending mouse input.
''' </summary>
Public Class frmWait

    Private Structure NativeMessage
        Public handle As IntPtr
        Public msg As UInteger
        Public wParam As IntPtr
        Public lParam As IntPtr
        Public time As UInteger
        Public p As Point
    End Structure

    Private Declare Auto Function PeekMessage Lib "user32.dll" (ByRef lpMsg As NativeMessage, ByVal hWnd As IntPtr, ByVal wMsgFilterMin As UInteger, ByVal wMsgFilterMax As UInteger, ByVal flags As UInteger) As Boolean
    Private Const WM_MOUSEFIRST As UInteger = &H200
    Private Const WM_MOUSELAST As UInteger = &H20D
    Private Const PM_REMOVE As Integer = &H1
    Private Sub FlushMouseMessages()
        Dim m As NativeMessage
        While PeekMessage(m, IntPtr.Zero, WM_MOUSEFIRST, WM_MOUSELAST, PM_REMOVE)
        End While
    End Sub
End Class
