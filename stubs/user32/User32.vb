' A small managed replacement for the user32 window functions that ribbonpad calls without a
' Declare, written for ribbonpad (there is no user32.dll under Mono). Handles are those of
' WinForms controls and forms.
Friend Module User32

    ''' <summary>
    ''' Makes the window hWndChild a child of hWndNewParent: a top-level form stops being top-level
    ''' and is placed inside the new parent. Returns the previous parent's handle, or zero when
    ''' there was none or hWndChild is not a window of this program.
    ''' </summary>
    Public Function SetParent(ByVal hWndChild As IntPtr, ByVal hWndNewParent As IntPtr) As IntPtr
        Dim child As Control = Control.FromHandle(hWndChild)
        If child Is Nothing Then Return IntPtr.Zero
        Dim oldParent As Control = child.Parent
        Dim childForm As Form = TryCast(child, Form)
        If childForm IsNot Nothing AndAlso childForm.TopLevel Then childForm.TopLevel = False
        child.Parent = Control.FromHandle(hWndNewParent)
        If oldParent Is Nothing Then Return IntPtr.Zero
        Return oldParent.Handle
    End Function

End Module
