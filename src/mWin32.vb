Imports System.Runtime.InteropServices
''' <summary>
''' user32 declarations for ListViewEx's header sort arrows.
''' </summary>
Friend Module mWin32
    ''' <summary>
    ''' LVM_GETHEADER returns the list view's header control handle, which the header item messages
    ''' are sent to.
    ''' </summary>
    Friend Const LVM_GETHEADER As Integer = &H101F
    ''' <summary>
    ''' HDI_FORMAT in mask marks fmt as the field to get or set.
    ''' </summary>
    Friend Const HDI_FORMAT As Integer = &H4
    ''' <summary>
    ''' Setting one of these two flags in fmt shows that arrow; clearing both removes it.
    ''' </summary>
    Friend Const HDF_SORTDOWN As Integer = &H200
    Friend Const HDF_SORTUP As Integer = &H400

    ''' <summary>
    ''' Sequential layout keeps the fields in the Win32 HDITEM order, which marshalling depends on.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)>
    Friend Structure HDITEM
        Public mask As Integer
        Public cxy As Integer
        Public pszText As IntPtr
        Public hbm As IntPtr
        Public cchTextMax As Integer
        Public fmt As Integer
        Public lParam As IntPtr
        Public iImage As Integer
        Public iOrder As Integer
    End Structure

    Friend Declare Auto Function SendMessage Lib "user32" (ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    ''' <summary>
    ''' This overload passes the structure by reference, so a header item can be read and changed.
    ''' </summary>
    Friend Declare Auto Function SendMessage Lib "user32" (ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As Integer, ByRef lParam As HDITEM) As Integer
End Module
