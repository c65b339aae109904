''' <summary>
''' Stand-in for the licence check, whose scheme is not among the program's files. It refuses
''' every serial number: no key exists for it.
''' </summary>
Public Class serialNumber
    Public Shared Function verify(ByVal text As String) As Boolean
        Return False
    End Function
End Class
