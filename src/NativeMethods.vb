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

    Private Const WM_COPYDATA As Integer = &H4A
    ' The keyboard program's window, found by its title.
    Private Const KeyboardWindow As String = "Keyboard"

    ''' <summary>
    ''' The keyboard switch: SwitchToEnglish tells the keyboard program to type English,
    ''' SwitchFromEnglish to type its own script (the mode goes in ExtraData of a WM_COPYDATA
    ''' message). Where User32.dll is absent (as here) the calls fail and nothing is switched.
    ''' </summary>
    Public Shared Sub SwitchToEnglish()
        SwitchKeyboard(1)
    End Sub

    Public Shared Sub SwitchFromEnglish()
        SwitchKeyboard(0)
    End Sub

    Private Shared Sub SwitchKeyboard(ByVal mode As Integer)
        On Error Resume Next
        Dim data As New CopyDataStruct
        data.ExtraData = New IntPtr(mode)
        SendMessage(FindWindow(Nothing, KeyboardWindow), WM_COPYDATA, 0, data)
    End Sub

End Class
#End Region
