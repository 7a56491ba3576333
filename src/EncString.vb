Public Module EncString
    Private ReadOnly Info As New ApplicationServices.AssemblyInfo(GetType(EncString).Assembly)
    Public ReadOnly AssemblyTitle As String = Info.Title
    Public ReadOnly AssemblyVersion As String = Info.Version.ToString()
    ' The licence file status that the activation dialog reports.
    Public Psuche As String = ""
End Module
