''' <summary>
''' The cold-test program image that the EMM-type list loads into a blank EMM. No image ships
''' with the program: it is read from coldtest.bin beside it.
''' </summary>
Public Class coldTestBin
    Public Shared Function getBin() As Byte()
        Return IO.File.ReadAllBytes(App_Path() & "coldtest.bin")
    End Function
End Class
