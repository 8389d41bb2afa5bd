''' <summary>
''' Sends Windows UI-state messages so the underlined access-key letters show without the user
''' having to press Alt.
''' </summary>
Public Class MakeAcceleratorsVisible

    Public Const WM_CHANGEUISTATE As Integer = &H127
    Public Const WM_QUERYUISTATE As Integer = &H129
    Public Const WM_UPDATEUISTATE As Integer = &H128
    Public Const UIS_SET As Integer = 1
    Public Const UIS_CLEAR As Integer = 2
    Public Const UIS_INITIALIZE As Integer = 3
    Public Const UISF_HIDEFOCUS As Short = &H1
    Public Const UISF_HIDEACCEL As Short = &H2
    Public Const UISF_ACTIVE As Short = &H4

    Private Declare Function SendMessage Lib "user32.dll" Alias "SendMessageA" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer

    ''' <summary>
    ''' Clears the hide-accelerator flag on this control. wParam carries the action UIS_CLEAR in its
    ''' low word and the flag UISF_HIDEACCEL in its high word. The return value is not used.
    ''' </summary>
    Public Shared Sub ShowAccel(ByVal c As Control) 'APR 26
        SendMessage(c.Handle, WM_CHANGEUISTATE, MAKELONG(UIS_CLEAR, UISF_HIDEACCEL), 0)
    End Sub

    Public Shared Function LOWORD(ByVal dw As Integer) As Short
        If dw And &H8000 Then Return CShort(&HFFFF8000 Or (dw And &H7FFF))
        Return CShort(dw And &HFFFF)
    End Function

    Public Shared Function HIWORD(ByVal dw As Integer) As Short
        If dw And &H80000000 Then Return CShort(dw >> 16)
        Return CShort(dw \ 65536)
    End Function

    ''' <summary>
    ''' Puts wLow in bits 0-15 and wHigh in bits 16-31. For example, MAKELONG(2, 2) = 2 Or (2 *
    ''' &amp;H10000) = &amp;H20002.
    ''' </summary>
    Public Shared Function MAKELONG(ByVal wLow As Integer, ByVal wHigh As Integer) As Integer
        Return LOWORD(wLow) Or (LOWORD(wHigh) * &H10000)
    End Function

    ''' <summary>
    ''' Walks the control tree depth first and recurses into every child that has controls of its
    ''' own.
    ''' </summary>
    Public Shared Sub Iterate(ByVal ParentControl As Control) 'this is for buttons, not menu items
        Dim ctrl As Control
        For Each ctrl In ParentControl.Controls
            If TypeOf ctrl Is Button Then
                ShowAccel(ctrl)
            End If
            If ctrl.Controls.Count > 0 Then
                Iterate(ctrl)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Menu overload: walks the MenuItems collection instead of Controls. A menu item has no window
    ''' of its own, so the accelerators are shown on the form that holds its main menu.
    ''' </summary>
    Public Shared Sub Iterate(ByVal ParentControl As MenuItem) 'this is for menus only
        Dim ctrl As MenuItem
        For Each ctrl In ParentControl.MenuItems
            If ctrl.GetMainMenu IsNot Nothing AndAlso ctrl.GetMainMenu.GetForm IsNot Nothing Then
                ShowAccel(ctrl.GetMainMenu.GetForm)
            End If
            If ctrl.MenuItems.Count > 0 Then
                Iterate(ctrl)
            End If
        Next
    End Sub

End Class
