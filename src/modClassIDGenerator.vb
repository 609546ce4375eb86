Module modClassIDGenerator
    Public Function GetNextClassDebugID() As Long
        Dim lThisID As Long
        ' lThisID is never assigned, so every caller receives 0.
        Return lThisID
    End Function
End Module
