Imports System.IO
Imports System.Security.Cryptography
Imports System.Management
Imports Microsoft.VisualBasic
Public Class SecurityManager

    'Gets the processor id of the first processor
    Public Function GetCPUID() As String

        Dim cpu As String

        'Using System.Management namespace
        'Search for ManagementObjects using ManagementClass
        Dim mc As New ManagementClass(StringLib.Win32_Processor)

        Dim moc As ManagementObjectCollection = mc.GetInstances()

        cpu = String.Empty
        Dim mo As ManagementObject

        For Each mo In moc

            If cpu = String.Empty Then

                'We only get the unique key as a whole, any other default
                ' keys, we ignore
                cpu = mo.Properties(StringLib.ProcessorId).Value.ToString()

            End If

        Next

        Return cpu


    End Function

    'We get the Hard Drive Serial no on the Physical Drive #0
    Public Function GetHDSerial() As String

        'We would use the Physical Drive 0
        Dim hd As New ManagementObject(StringLib.Win32_PhysicalDrive)
        Dim hdPropertyData As PropertyData

        'Get the Serial no of the above specified Physical Drive and return it
        hdPropertyData = hd.Properties(StringLib.Win32_PhysicalDrive_SerialNumber)

        Return hdPropertyData.Value.ToString()

    End Function

    'Gets the motherboard serial no
    Public Function GetMotherBoard() As String

        'Using System.Management namespace
        'Search for ManagementObjects using ManagementClass
        Dim mc As New ManagementClass(StringLib.Win32_BaseBoard)

        'Get the system instances of WMI base board object
        Dim moc As ManagementObjectCollection = mc.GetInstances()

        'This is going to be the string that would hold the motherboard serial
        'no that is the Primary Identifier
        Dim strMotherboard As String = String.Empty

        'Enumerate all the Instances and Note the Serial No of those
        'instances return by the Property Value Serial No of the Baseboard
        For Each mo In moc

            strMotherboard = mo.Properties(StringLib.Win32_BaseBoard_Serialnumber).Value.ToString()

        Next

        Return strMotherboard

    End Function

    'Validate New ActivationKey Function
    Public Function IsKeyValid(ByVal ActivationKey As String) As Boolean

        Dim serial As String = String.Empty

        Dim first3desText As String = ""
        Dim second3desText As String = ""
        Dim third3desText As String = ""

        Dim simpleObj As Simple3Des = New Simple3Des(StringLib.PassPhrase)

        first3desText = simpleObj.EncryptData(GetCPUID().ToUpper().Trim()).ToUpper()
        second3desText = simpleObj.EncryptData(GetHDSerial().ToUpper().Trim()).ToUpper()
        third3desText = simpleObj.EncryptData(StringLib.LetterM & GetMotherBoard().ToUpper().Trim()).ToUpper()

        first3desText = Right(first3desText, 8)
        second3desText = Right(second3desText, 8)
        third3desText = Right(third3desText, 8)

        serial = first3desText + second3desText + third3desText

        If ActivationKey <> Nothing Then
            'We use a de-hyphenated key string
            'Hence this key needs to be rearranged 24 string chars
            ActivationKey = ActivationKey.Substring(0, 4) & ActivationKey.Substring(5, 4) & _
                                ActivationKey.Substring(10, 4) & ActivationKey.Substring(15, 4) & _
                                ActivationKey.Substring(20, 4) & ActivationKey.Substring(25, 4)
        End If

        If ActivationKey = serial Then
            Return True
        Else
            Return False
        End If


    End Function

    'Reads the activation key from the configuration file
    'and validates it against the key of the current machine
    Public Function IsRegisteredApplication() As Boolean

        Dim ActivationKey As String
        Dim filepath As String = Application.StartupPath & StringLib.Configurationfile
        Dim sw As StreamWriter
        If Not File.Exists(filepath) Then
            sw = File.AppendText(filepath)
            sw.Close()
        End If
        Dim sr As StreamReader = New StreamReader(filepath)
        Try
            ActivationKey = sr.ReadLine()
            sr.Close()
        Finally
            If Not sr Is Nothing Then
                DirectCast(sr, IDisposable).Dispose()
            End If
        End Try
        Return New SecurityManager().IsKeyValid(ActivationKey)

    End Function

    'Checks the expiration date in the configuration file
    Public Function IsApplicationExpired() As Boolean
        Dim Enddate As String
        Dim currDate As DateTime
        Dim currDay, currYear, currmonth As String
        currDay = Now.Day.ToString()
        currmonth = Now.Month.ToString()
        currYear = Right(Now.Year.ToString(), 2)

        If currDay < 10 Then
            currDay = "0" & currDay
        End If
        If currmonth < 10 Then
            currmonth = "0" & currmonth
        End If

        currDate = New DateTime(CInt(StringLib.LetterM20 & currYear), _
                                CInt(currmonth), _
                                CInt(currDay), _
                                23, 59, 59)
        ' Unless a dated licence line says otherwise, the licence runs to the end of today.
        currYear = StringLib.LetterM20 & currYear

        Dim filepath As String = Application.StartupPath & StringLib.Configurationfile
        Dim sr As StreamReader = New StreamReader(filepath)
        Try
            Enddate = sr.ReadLine()
            sr.Close()
        Finally
            If Not sr Is Nothing Then
                DirectCast(sr, IDisposable).Dispose()
            End If
        End Try



        Dim DayNo As Integer = 0
        Dim yearNo As Integer = 1
        Dim MonthNo As Integer = 0
        Dim monthlastno As Integer = 2


        Dim yearfirstno As Integer = 1
        Dim yearlastno As Integer = 4

        If Enddate.ToString().Length = 30 Then
            DayNo = Enddate.Substring(29, 1)
            yearNo = Enddate.Substring(14, 1)
            MonthNo = Enddate.Substring(24, 1)
            monthlastno = Enddate.Substring(9, 1)
            yearfirstno = Enddate.Substring(19, 1)
            yearlastno = Enddate.Substring(4, 1)

            currDay = DayNo & yearNo
            currmonth = MonthNo & monthlastno
            currYear = StringLib.LetterM20 & yearfirstno & yearlastno

        End If

        Dim RegistrationExpirationDate As DateTime = New DateTime(CInt(currYear), _
                                                        CInt(currmonth), _
                                                        CInt(currDay), _
                                                        23, 59, 59)
        If currDate > RegistrationExpirationDate Then

            Return True
        Else
            Return False

        End If
      End Function
End Class
