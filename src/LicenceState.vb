Module LicenceState
    ' The licence state that Form1's background check writes and LicenceTimer reads. "No" means
    ' the check is still running.
    Public CON_LICENCE_EXPIRE_BY_DATE As String = "No"
    ' True only in the "Registered" state, which lifts the fixed trial time limit.
    Public expired As Boolean = False
End Module
