' Activates the program on this machine and shows the machine ID used for activation. On load, a
' background worker reads the CPU, disk and motherboard identifiers into the shared strID field,
' and a timer copies it into txtMachineID once it is set. Activation trims and uppercases the
' entered key and checks it with SecurityManager.IsKeyValid. A valid key is written to license.lic
' in the startup folder, and then the application exits. The activation-file button saves the
' displayed machine ID to a text file the user picks.
Imports Hindi_English_Typing_Tool.EncString

Public Class LicenceForm
    Private IsFreeTrail As Boolean = True
    Private TrialStartDate As DateTime
    Private TrialRegistryKeyValue As String
    Dim m_SecurityMAnager As New SecurityManager
    ''' <summary>
    ''' Written by the background worker and read by the timer; Timer1_Tick treats empty as "not
    ''' ready yet".
    ''' </summary>
    Private strID As String = ""

    Private Sub LicenceForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub BtnActivateNow_Click(sender As Object, e As EventArgs) Handles BtnActivateNow.Click
        If txtActivationKey.Text.Trim = "" Then
            Dim msgResult As MsgBoxResult = MsgBox("Please Enter Your Activation Key", MsgBoxStyle.Critical, AssemblyTitle)
            Exit Sub
        End If

        Try
            ' The uppercased form is both validated and written to the file, so license.lic holds
            ' exactly the text that passed IsKeyValid.
            Dim strActivateKey As String = txtActivationKey.Text.Trim.ToUpper
            Dim SecurityManager As New SecurityManager
            If SecurityManager.IsKeyValid(strActivateKey) Then
                'Create License File
                Dim LicenseFilePath As String = Application.StartupPath + "\license.lic"
                ' File.CreateText replaces any existing license.lic rather than adding to it.
                Dim strWriter As IO.StreamWriter = IO.File.CreateText(LicenseFilePath)
                strWriter.WriteLine(strActivateKey)
                strWriter.Close()
                ' Records the current time in LicenceDate.dat, which Form1's licence check needs
                ' before it reads the key.
                ClockManipulationDetector.DetectClockManipulation()
                Dim msgResult As MsgBoxResult = MsgBox("Software Has been Activated", MsgBoxStyle.Information, AssemblyTitle)
                txtActivationKey.ReadOnly = True
                BtnActivateNow.Enabled = False
                Me.Text = AssemblyTitle & " v" & AssemblyVersion
                Psuche = "License file found"
                Application.Exit()
            Else
                MsgBox("Key is InValid, Please Check", MsgBoxStyle.Critical, AssemblyTitle)
                Psuche = "License file not found"
            End If
        Catch ex As Exception
            Dim msgResult As MsgBoxResult = MsgBox("Error in Key ", MsgBoxStyle.Critical, AssemblyTitle)
        End Try

    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Process.Start("http://www.typing-software.example")
    End Sub

    Private Sub btn_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("http://www.typing-software.example")
    End Sub

    Private Sub BtnActivationFile_Click(sender As Object, e As EventArgs) Handles BtnActivationFile.Click
        Dim strfile As String
        ' If the timer has not filled txtMachineID yet, the saved file contains an empty ID line.
        strfile = "The " & AssemblyTitle & " Version " & AssemblyVersion & " Activation File As below" & vbCrLf & txtMachineID.Text & vbCrLf
        SaveFileDialog1.Title = "Save Text File"
        SaveFileDialog1.FileName = "ActivationFile.txt"
        SaveFileDialog1.Filter = "Text Files(*.txt)|*.txt|All Files (*.*)|*.*"
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The True argument appends, so saving over an existing file adds another block
            ' instead of replacing it.
            My.Computer.FileSystem.WriteAllText(
                  SaveFileDialog1.FileName, strfile, True)
        End If
    End Sub
    Private Sub Backgroundworker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            Dim str_CPU_ID As String = ""
            Dim str_HDD_ID As String = ""
            Dim str_MOTHER_BOARD_ID As String = ""

            str_CPU_ID = m_SecurityMAnager.GetCPUID.ToUpper
            str_HDD_ID = m_SecurityMAnager.GetHDSerial.ToUpper
            str_MOTHER_BOARD_ID = m_SecurityMAnager.GetMotherBoard.ToUpper

            ' Each part is trimmed separately, e.g. "ABC", "123 " and "XYZ" give "ABC-123-XYZ".
            strID = str_CPU_ID.Trim & "-" & str_HDD_ID.Trim & "-" & str_MOTHER_BOARD_ID.Trim

        Catch ex As Exception
            ' This fallback is non-empty, so the timer still stops and shows it.
            strID = "CPU-HDD-BOARD"
        End Try
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Polling is used because the worker thread does not set the control itself.
        If Not strID = "" Then
            txtMachineID.Text = strID.ToUpper
            Timer1.Enabled = False
            Timer1.Stop()
        End If
    End Sub

    Private Sub BtnActivationKeyLink_Click(sender As Object, e As System.EventArgs) Handles Button1.Click
        Process.Start("http://www.typing-software.example")
    End Sub
End Class
