' Stand-in for the vendor's licence server, which cannot be had here: it refuses every key.
Friend Module LicenseServer

    Friend Function IsValidKey(pKey As String) As Boolean
        Return False
    End Function

End Module
