Public Class ClockManipulationDetector
    ' LicenceDate.dat beside the program keeps the latest time that the program has seen. The
    ' clock was set back when it now reads earlier than that; otherwise the current time is
    ' recorded as the latest.
    Public Shared Function DetectClockManipulation() As Boolean
        Dim applicationpath As String = Application.StartupPath + "\LicenceDate.dat"
        Dim latest As String = If(IO.File.Exists(applicationpath), IO.File.ReadAllText(applicationpath).Trim(), "")
        If latest <> "" AndAlso Now < DateTime.Parse(latest, Nothing, Globalization.DateTimeStyles.RoundtripKind) Then
            Return True
        End If
        IO.File.WriteAllText(applicationpath, Now.ToString("o"))
        Return False
    End Function
End Class
