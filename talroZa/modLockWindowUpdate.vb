Module modLockWindowUpdate

    ''' <summary>
    ''' Only one window can be locked at a time. Passing 0 unlocks.
    ''' </summary>
    Private Declare Function LockWindowUpdate Lib "user32" (ByVal hWndLock As Integer) As Integer
    Private Declare Function GetDesktopWindow Lib "user32" () As Integer

    Public Sub LockUpdate(ByVal LockIt As Boolean)
        'if true then disable painting
        If LockIt = True Then
            ' Locking the desktop window stops repainting of every window until unlocked.
            LockWindowUpdate(GetDesktopWindow)

            'else re-enable painting
        Else
            LockWindowUpdate(0)
        End If
    End Sub

    Public Sub LockUpdate(ByVal LockIt As Boolean, ByVal hWnd As Integer)
        'if true then disable painting
        If LockIt = True Then
            LockWindowUpdate(hWnd)

            'else re-enable painting
        Else
            LockWindowUpdate(0)
        End If
    End Sub
End Module
