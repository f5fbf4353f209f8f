' Stand-in for the maker's licence key check, which can't be had here.
' It refuses every key, so the program stays unlicensed.
Module LicenseCheck
    Function Check(ByVal key As String) As Boolean
        Return False
    End Function
End Module
