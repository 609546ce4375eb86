' Stand-in for user32.dll's GetInputState and SetCapture (modCode.vb), done through Windows Forms.
Module user32

    Private lastMousePosition As Point
    Private captureControl As Control

    ' Nonzero when mouse or keyboard input is waiting: a mouse button or a modifier key is held,
    ' or the pointer has moved since the last call.
    Public Function GetInputState() As Long
        Dim position As Point = Control.MousePosition
        Dim moved As Boolean = position <> lastMousePosition
        lastMousePosition = position
        If moved OrElse Control.MouseButtons <> MouseButtons.None OrElse Control.ModifierKeys <> Keys.None Then Return 1
        Return 0
    End Function

    ' Gives the mouse to the window hWnd and returns the window that held it before (0 for none).
    Public Function SetCapture(ByVal hWnd As Long) As Long
        Dim previous As Long = 0
        If captureControl IsNot Nothing AndAlso captureControl.Capture Then previous = captureControl.Handle.ToInt64
        captureControl = Control.FromHandle(New IntPtr(hWnd))
        If captureControl IsNot Nothing Then captureControl.Capture = True
        Return previous
    End Function

End Module
