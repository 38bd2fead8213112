' Stand-in for the licence-key check (the key algorithm is not part of this program and can't be had here).
' It refuses every key, so the program always runs as edition 1.
Public Class CGenericRegistration

    Public Function IsKeyOK(ByVal sKey As String, ByVal sText As String) As Boolean
        Return False
    End Function

End Class
