' Stand-in for the maker's shared library pelnodexVarSetup (the signed-in user's record), written
' from the calls in src/, not from the maker's code.
Namespace pelnodexVarSetup
    Public Class clsVarSetup
        ''' <summary>The signed-in user: ID, name, and the id of the login-log row (plogAuto).</summary>
        Public Structure userRecord
            Dim ID As String
            Dim Name As String
            Dim plogAuto As Long
        End Structure
    End Class
End Namespace
