Imports Hindi_English_Typing_Tool

' The Activation dialog's jobs, through LicenceForm as the program opens it, unregistered.
Public Class ActivationTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so every test gets its own dialog,
    ''' and Dispose closes it afterwards.
    ''' </summary>
    Private ReadOnly activation As New LicenceForm()

    Public Sub New()
        ' Deleting both files first makes the dialog open as on an unregistered machine, with no
        ' licence and no recorded time.
        SetFiles(Nothing, Nothing)
        activation.Show()
        ' The machine id may be filled in only after the dialog shows, so waiting up to five
        ' seconds keeps a test from reading an empty box.
        Wait(5, Function() activation.txtMachineID.Text <> "")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        activation.Dispose()
    End Sub

    <Fact>
    Public Sub MachineIdIsMadeOfThisMachinesValues()
        Dim machine As New SecurityManager()
        Dim values = {machine.GetCPUID(), machine.GetHDSerial(), machine.GetMotherBoard()}

        ' The id is the processor, drive and board values, each trimmed, joined by hyphens and
        ' upper-cased; for example "x ", "y" and "z" give "X-Y-Z".
        Assert.Equal(String.Join("-", values.Select(Function(value) value.Trim())).ToUpper(), activation.txtMachineID.Text)
        ' Checked against /proc/cpuinfo directly, so the id must lead with this machine's
        ' processor vendor and not merely agree with SecurityManager.
        Assert.StartsWith(IO.File.ReadLines("/proc/cpuinfo").First(Function(line) line.StartsWith("vendor_id")).Split(":"c)(1).Trim().ToUpper(), activation.txtMachineID.Text)
    End Sub

    <Theory>
    <InlineData("  ", "Please Enter Your Activation Key")>
    <InlineData("aaaa-bbbb-cccc-dddd-eeee-ffff", "Key is InValid, Please Check")>
    <InlineData("AAAA-BBBB", "Error in Key ")>
    Public Sub ActivateNowAnswersEachKeyThatFailsWithItsOwnMessage(ByVal key As String, ByVal message As String)
        activation.txtActivationKey.Text = key

        ' Answering clicks the message box's first button and records the box as caption|message.
        Dim seen = Answering(AddressOf activation.BtnActivateNow.PerformClick)

        Assert.Equal({EncString.AssemblyTitle & "|" & message}, seen)
        ' A failed key must write no licence file and must leave the button usable for another
        ' try.
        Assert.False(IO.File.Exists(IO.Path.Combine(Application.StartupPath, "license.lic")))
        Assert.True(activation.BtnActivateNow.Enabled)
    End Sub

    <Fact>
    Public Sub ActivationFileAppendsTheActivationTextWithTheMachineId()
        Dim file = IO.Path.GetTempFileName()
        IO.File.WriteAllText(file, "Earlier" & vbCrLf)

        ' Answering types the temporary file's name into the save dialog; the activation text must
        ' follow the existing line rather than replace it.
        Answering(AddressOf activation.BtnActivationFile.PerformClick, file)

        Assert.Equal("Earlier" & vbCrLf & "The Hindi English Typing Tool Version " & EncString.AssemblyVersion & " Activation File As below" & vbCrLf &
                     activation.txtMachineID.Text & vbCrLf, IO.File.ReadAllText(file))
    End Sub
End Class
