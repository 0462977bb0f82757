' Stand-in for the vendor's licence server, which can't be reached here. frmRegister asks it
' whether a registration code is valid for a name; this stand-in refuses every name and code.
Friend Class LicenseServer

    Friend Shared Function IsValid(ByVal fullname As String, ByVal registrationcode As String) As Boolean
        Return False
    End Function

End Class
