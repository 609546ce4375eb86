''' <summary>
''' Sets the current cursor, defaulting to the wait cursor, and keeps the cursor that was showing
''' before the first change.
''' </summary>
Public Class cMouse

    'mouse cursor
    Dim m_OldPointer As Object

    Sub SetPointer(Optional NewPointer As System.Windows.Forms.Cursor = Nothing)
        'change the cursor

        If IsNothing(NewPointer) Then NewPointer = Cursors.WaitCursor
        If IsNothing(m_OldPointer) Then m_OldPointer = Cursor.Current
        Cursor.Current = NewPointer
    End Sub

End Class
