Module ModMain
    Public Sub SetFormFonts(ByVal frm As Form)
        On Error Resume Next
        frm.Font = New Font("Tahoma", 12)
    End Sub

    ''' <summary>
    ''' The Tahoma font of the given size and style for a resize handler: current itself while it
    ''' has that size, else a new font, with current handed back in old for the handler to dispose
    ''' once its controls hold the new one. A control given a font equal to its own keeps the old
    ''' object, so an equal font is never made and nothing in use is disposed.
    ''' </summary>
    Public Function ScaledFont(ByVal current As Font, ByVal size As Single, ByRef old As Font, Optional ByVal style As FontStyle = FontStyle.Regular) As Font
        If current IsNot Nothing AndAlso current.Size = size Then Return current
        old = current
        Return New Font("Tahoma", size, style)
    End Function
End Module
