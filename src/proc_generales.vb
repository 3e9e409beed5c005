Imports System
Imports System.Management
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word
Imports System.Configuration.Install
Imports System.Runtime.InteropServices


Module proc_generales

    ''' <summary>
    ''' Mode letter ("C", "A" or "R") set by frmSplash.Levantar before frmMain opens.
    ''' </summary>
    Public strTipoEstado As String
    Public strTemplate As String
    ''' <summary>
    ''' Message text that frmSplash sets before showing frmSerial.
    ''' </summary>
    Public strMensaje As String
    Public strVersion As String
    Public decFees As Decimal
    Public decFeesFactura As Decimal
    Public strServicios As String
    Public intGastos As Integer
    Public intGastosAnt As Integer
    Public intGastosAntAnt As Integer
    Public intIGN As Integer
    Public intIGNIndex() As Integer

    ''' <summary>
    ''' Returns the ID of the last processor WMI reports, or an empty string when none is listed.
    ''' </summary>
    Public Function GetProcessorID() As String
        Dim result As String = String.Empty
        Dim query = New SelectQuery("Win32_processor")
        Dim search = New ManagementObjectSearcher(query)
        For Each info As ManagementObject In search.Get()
            result = info("processorId").ToString()
        Next
        Return result
    End Function

    ''' <summary>
    ''' Takes the MAC address of the first IP-enabled adapter and strips its colons; the result is
    ''' empty if no adapter is IP-enabled.
    ''' </summary>
    Public Function GetMACAddress() As String
        Dim mc As ManagementClass = New ManagementClass("Win32_NetworkAdapterConfiguration")
        Dim moc As ManagementObjectCollection = mc.GetInstances()
        Dim MacAddress As String = String.Empty

        For Each mo As ManagementObject In moc
            If (MacAddress.Equals(String.Empty)) Then

                If (CBool(mo("IPEnabled"))) Then
                    MacAddress = CStr(mo("MacAddress".ToString()))
                End If

                mo.Dispose()
            End If

            MacAddress = MacAddress.Replace(":", String.Empty)
        Next

        Return MacAddress
    End Function

    Public Function GetVolumeSerial(Optional strDriveLetter As String = "C") As String
        ' Builds a WMI object path such as win32_logicaldisk.deviceid="C:", and Get loads its
        ' properties before VolumeSerialNumber is read.
        Dim disk As ManagementObject = New ManagementObject(String.Format("win32_logicaldisk.deviceid=""{0}:""", strDriveLetter))
        disk.Get()

        Return disk("VolumeSerialNumber").ToString()
    End Function

''' <summary>
''' Turns an activation code like EFP-PI-&lt;id&gt; into a serial: characters 5 to 7, the tag and
''' its dash such as "PI-", are kept, and the rest is encoded.
''' </summary>
Public Function Codificador(strId As String)

        Dim chrDriver As String = ""
        Dim strSerial As String
        Dim strSerial2 As String = ""
        Dim x As Integer

        chrDriver = Mid(strId, 5, 3)
        strSerial = Mid(strId, 8)

        ' Concatenates the decimal character codes of the ID, so "AB" gives "6566", then adds a
        ' fixed constant to that number.
        For x = 0 To Len(strSerial) - 1
            strSerial2 &= Trim(Str(Asc(Mid(strSerial, x + 1, 1))))
        Next
        strSerial2 = Trim(Str(Val(strSerial2) + 8438650824768912896))

        ' Each character of the sum text is passed through Val and Hex, so a decimal digit comes
        ' out unchanged and any other character comes out as 0.
        For x = 0 To Len(strSerial2) - 1
            chrDriver &= Hex(Val(Mid(strSerial2, x + 1, 1)))
        Next

        ' Prefixes the current date as yyyyMMdd plus a fixed offset and a dash, so the serial
        ' changes daily; frmSplash skips this prefix when comparing.
        strSerial = Format(Now, "yyyyMMdd")
        strSerial = Trim(Str(Val(strSerial) + 73593160))
        chrDriver = strSerial & "-" & chrDriver

        Codificador = chrDriver

    End Function

End Module
