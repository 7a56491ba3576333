' Stand-in for System.Management (WMI, Windows Management Instrumentation), which Mono does not
' implement. Only what SecurityManager calls, answered from this machine's kernel: the processor
' id from /proc/cpuinfo, physical drive 0's serial from the first disk under /sys/block that has
' one, and the base board's serial from /sys/class/dmi. A value the kernel does not expose is "".
Imports System.IO

Namespace System.Management
    Public Class ManagementClass
        Private ReadOnly path As String

        Public Sub New(ByVal path As String)
            Me.path = path
        End Sub

        ' This machine has one instance of each class that is asked for.
        Public Function GetInstances() As ManagementObjectCollection
            Return New ManagementObjectCollection From {New ManagementObject(path)}
        End Function
    End Class

    Public Class ManagementObjectCollection
        Inherits List(Of ManagementObject)
    End Class

    Public Class ManagementObject
        Private ReadOnly path As String

        Public Sub New(ByVal path As String)
            Me.path = path
        End Sub

        Public ReadOnly Property Properties(ByVal name As String) As PropertyData
            Get
                Select Case path & "." & name
                    Case "Win32_Processor.ProcessorId"
                        Return New PropertyData(ProcessorId())
                    Case "Win32_PhysicalMedia.Tag='\\.\PHYSICALDRIVE0'.SerialNumber"
                        Dim serials = From disk In Directory.GetDirectories("/sys/block") Order By disk
                                      Select serial = ReadValue(disk & "/serial") Where serial <> ""
                        Return New PropertyData(If(serials.FirstOrDefault(), ""))
                    Case "Win32_BaseBoard.SerialNumber"
                        Return New PropertyData(ReadValue("/sys/class/dmi/id/board_serial"))
                End Select
                Throw New NotSupportedException(path & "." & name)
            End Get
        End Property

        ' The first processor's vendor, then its family, model and stepping in hexadecimal.
        Private Shared Function ProcessorId() As String
            Dim fields As New Dictionary(Of String, String)
            For Each line In File.ReadLines("/proc/cpuinfo").TakeWhile(Function(l) l.Trim() <> "")
                Dim parts = line.Split(New Char() {":"c}, 2)
                If parts.Length = 2 Then fields(parts(0).Trim()) = parts(1).Trim()
            Next
            Dim id As String = If(fields.ContainsKey("vendor_id"), fields("vendor_id"), "")
            For Each number In {"cpu family", "model", "stepping"}
                If fields.ContainsKey(number) Then id &= CInt(fields(number)).ToString("X2")
            Next
            Return id
        End Function

        Private Shared Function ReadValue(ByVal file As String) As String
            Return If(IO.File.Exists(file), IO.File.ReadAllText(file).Trim(), "")
        End Function
    End Class

    Public Class PropertyData
        Public ReadOnly Property Value As Object

        Public Sub New(ByVal value As Object)
            Me.Value = value
        End Sub
    End Class
End Namespace
