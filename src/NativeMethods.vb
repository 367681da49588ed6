Imports System.Runtime.InteropServices

#Region "Window Messaging"
Public NotInheritable Class NativeMethods

    <DllImport("User32.dll", EntryPoint:="RegisterWindowMessage")> _
    Private Shared Function RegisterWindowMessage(ByVal lpString As String) As Integer
    End Function

    <DllImport("User32.dll", EntryPoint:="FindWindow")> _
    Public Shared Function FindWindow(ByVal className As String, ByVal winName As String) As Integer
    End Function

    <DllImport("User32.dll", EntryPoint:="SendMessage")> _
    Public Shared Function SendMessage(ByVal hWnd As Integer, ByVal Msg As Integer, ByVal wParam As Integer, ByRef lParam As CopyDataStruct) As Integer
    End Function

    ''' <summary>
    ''' Laid out like the WM_COPYDATA structure. Text is sent as a pointer to an ANSI string.
    ''' </summary>
    Public Structure CopyDataStruct
        Dim ExtraData As IntPtr
        Dim DataLength As Integer
        <MarshalAs(UnmanagedType.LPStr)> Dim Text As String
    End Structure

End Class
#End Region
