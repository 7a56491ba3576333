Public Class StringLib
    ' WMI classes and properties that identify the machine.
    Public Const Win32_Processor As String = "Win32_Processor"
    Public Const ProcessorId As String = "ProcessorId"
    Public Const Win32_PhysicalDrive As String = "Win32_PhysicalMedia.Tag='\\.\PHYSICALDRIVE0'"
    Public Const Win32_PhysicalDrive_SerialNumber As String = "SerialNumber"
    Public Const Win32_BaseBoard As String = "Win32_BaseBoard"
    Public Const Win32_BaseBoard_Serialnumber As String = "SerialNumber"
    ' Key of the Simple3Des cipher that activation keys are derived with.
    Public Const PassPhrase As String = "Hindi English Typing Tool Activation"
    Public Const LetterM As String = "M"
    ' The century put before a two-digit year.
    Public Const LetterM20 As String = "20"
    ' The licence file beside the program, written by the activation dialog.
    Public Const Configurationfile As String = "\license.lic"
End Class
