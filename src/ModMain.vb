Module ModMain
    Public Sub SetFormFonts(ByVal frm As Form)
        On Error Resume Next
        frm.Font = New Font("Tahoma", 12)
    End Sub
End Module
