' Builds a machine identifier from WMI hardware data and checks a stored key against it.
' MakeSystemID joins the first IP-enabled adapter's MAC address with the processor ID, and can
' encrypt the result with the ID passphrase. Is_Reg_Key_OK decrypts sSystemKey, re-encrypts it
' under that same ID passphrase and compares the result with sSystemID, setting bRegKeyOK. Each
' WMI helper returns a fixed error token instead of raising, so a failed read still yields a
' string.
Imports System.Management

Module modSerial

    Public Sub Is_Reg_Key_OK()

        On Error GoTo LocalErr:

        Dim myCrytpo As clsCrypto = New clsCrypto
        Dim sMyKey As String = ""
        ' A key passes only if decrypting it and then encrypting it under the ID passphrase gives
        ' back sSystemID exactly. Any exception, such as a malformed key, lands in LocalErr with
        ' bRegKeyOK False.
        sMyKey = myCrytpo.DecryptString128Bit(sSystemKey, "YOUR_KEY_PASSPHRASE")
        sMyKey = myCrytpo.EncryptString128Bit(sMyKey, "YOUR_ID_PASSPHRASE")
        If sMyKey = sSystemID Then
            bRegKeyOK = True
        Else
            bRegKeyOK = False
        End If

        Exit Sub

LocalErr:

        bRegKeyOK = False
        MsgBox("Error validating Key Code", MsgBoxStyle.Exclamation, "RconMax(MW)")

    End Sub

    ''' <summary>
    ''' Declared without a return type, so it returns Object: either the plain ID string or its
    ''' encrypted form.
    ''' </summary>
    Public Function MakeSystemID(ByVal Crypto As Boolean)

        On Error GoTo LocalErr:

        Dim sSystemIDString As String = ""
        Dim sNewSystemID As String = ""
        Dim sHDDID As String
        Dim sProcessorID As String
        Dim sMACAddress As String
        Dim myCrytpo As clsCrypto

        sProcessorID = ""
        sMACAddress = ""
        sHDDID = ""

        sProcessorID = GetProcessorId()
        sMACAddress = GetMACAddress()

        ' Layout is MAC chars 0-5, dash, processor ID, dash, MAC chars 6-11, e.g. "001122AABBCC"
        ' and "CPUID" give "001122-CPUID-AABBCC". A MAC shorter than 12 characters, such as an
        ' empty one, makes Substring throw, so the result becomes "SYSTEM_ID_ERROR". The
        ' 12-character "MACADDERRORX" token splits as "MACADD-...-ERRORX".
        sSystemIDString = sMACAddress.Substring(0, 6) & "-" & sProcessorID & "-" & sMACAddress.Substring(6, 6)

        If Crypto = True Then

            myCrytpo = New clsCrypto

            sNewSystemID = myCrytpo.EncryptString128Bit(sSystemIDString, "YOUR_ID_PASSPHRASE")
            myCrytpo = Nothing

            MakeSystemID = sNewSystemID

        Else

            MakeSystemID = sSystemIDString

        End If

        Exit Function

LocalErr:

        MakeSystemID = "SYSTEM_ID_ERROR"

    End Function

    Public Function GetProcessorId()

        On Error GoTo LocalErr:

        Dim strCpu As String = String.Empty

        Dim Sq As New SelectQuery("Win32_processor")
        Dim objSearch As New ManagementObjectSearcher(Sq)
        Dim objReturn As ManagementObject
        Dim Sr As ManagementObjectCollection = objSearch.Get

        ' With several processors the last one's ID wins; with none the result is an empty string.
        ' A missing processorId makes ToString throw, which gives "PROCESSORERROR".
        For Each objReturn In Sr
            strCpu = objReturn("processorId").ToString
        Next

        GetProcessorId = strCpu

        Exit Function

LocalErr:

        GetProcessorId = "PROCESSORERROR"

    End Function

    Public Function GetMACAddress() As String

        On Error GoTo LocalErr:

        Dim mc As System.Management.ManagementClass = New System.Management.ManagementClass("Win32_NetworkAdapterConfiguration")
        Dim moc As System.Management.ManagementObjectCollection = mc.GetInstances()
        Dim sMACAddress As String = String.Empty
        For Each mo As System.Management.ManagementObject In moc
            ' Only the first adapter with IPEnabled set supplies the address. Once sMACAddress is
            ' filled, later adapters are skipped.
            If (sMACAddress.Equals(String.Empty)) Then
                If CBool(mo("IPEnabled")) Then sMACAddress = mo("MacAddress").ToString()
                mo.Dispose()
            End If
            ' Strips colons, so "00:11:22:AA:BB:CC" becomes "001122AABBCC". Repeating this on
            ' every pass leaves the value unchanged.
            sMACAddress = sMACAddress.Replace(":", String.Empty)
        Next

        GetMACAddress = sMACAddress

        Exit Function

LocalErr:

        GetMACAddress = "MACADDERRORX"

    End Function

    Public Function GetVolumeSerial(Optional ByVal strDriveLetter As String = "C") As String

        On Error GoTo LocalErr:

        ' Builds a WMI path such as win32_logicaldisk.deviceid="C:". Get loads its properties, and
        ' a missing drive raises, which gives "HDDERROR".
        Dim disk As ManagementObject = New ManagementObject(String.Format("win32_logicaldisk.deviceid=""{0}:""", strDriveLetter))
        disk.Get()
        GetVolumeSerial = (disk("VolumeSerialNumber").ToString())

        Exit Function

LocalErr:

        GetVolumeSerial = "HDDERROR"

    End Function

    Public Function GetMotherBoardID() As String

        On Error GoTo LocalErr:

        Dim strMBInfo As String = String.Empty
        Dim Sq As New SelectQuery("Win32_BaseBoard")
        Dim objSearch As New ManagementObjectSearcher(Sq)
        Dim objReturn As ManagementObject
        Dim Sr As ManagementObjectCollection = objSearch.Get
        ' As with the processor, the last board row's serial is kept, and an empty collection
        ' gives an empty string.
        For Each objReturn In Sr
            strMBInfo = objReturn("SerialNumber").ToString
        Next
        GetMotherBoardID = strMBInfo

        Exit Function

LocalErr:

        GetMotherBoardID = "MBERROR"

    End Function

End Module
