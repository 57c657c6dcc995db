' Reads machine identifiers through WMI queries: the first disk drive's Model, a logical disk's
' volume serial number, the MAC address of the first IP-enabled adapter without colons, and the
' first processor's UniqueId. Each function catches its own exceptions and then returns Nothing,
' and GetDiskID first passes the exception to CatchErr.
Imports System
Imports System.Management

Public Class GetInfo

    '获取硬盘序列号
    Public Shared Function GetDiskID() As String
        Try

            Dim HDID As String = String.Empty
            Dim mc As New ManagementClass("Win32_DiskDrive")
            Dim moc As ManagementObjectCollection = mc.GetInstances()
            For Each mo As ManagementObject In moc
                ' The empty check and Exit For mean that only the first drive returned is read.
                If HDID = String.Empty Then
                    HDID = DirectCast(mo.Properties("Model").Value, String)
                    Exit For
                End If
            Next
            Return HDID
        Catch ex As Exception
            CatchErr(ex)
        End Try
    End Function


    Public Shared Function GetVolumeSerial(ByVal strDriveLetter As String) As String
        Try
            'check to see if nothing was passed in and, if so, assign "C" as a default
            If strDriveLetter = "" OrElse strDriveLetter Is Nothing Then
                strDriveLetter = "C"
            End If

            'create disk object and initialize to C drive (or whatever was passed in)
            Dim disk As New ManagementObject(("win32_logicaldisk.deviceid=""" & strDriveLetter & ":"""))
            ' Loads the instance from WMI before its properties are read. Any exception here leads
            ' to the catch, and the function returns Nothing.
            disk.[Get]()

            Debug.WriteLine("Serial = " & disk("VolumeSerialNumber").ToString())
            Return disk("VolumeSerialNumber").ToString()
        Catch ex As Exception
        End Try
    End Function

    Public Shared Function GetMACAddress() As String
        Try
            Dim mc As ManagementClass = New ManagementClass("Win32_NetworkAdapterConfiguration")
            Dim moc As ManagementObjectCollection = mc.GetInstances()
            Dim MACAddress As [String] = [String].Empty
            For Each mo As ManagementObject In moc
                If mo("MacAddress") IsNot Nothing Then
                    Debug.WriteLine("MacAddress:" & mo("MacAddress").ToString() & Chr(13) & mo("MacAddress").ToString())
                End If
                ' The first adapter with IPEnabled true wins, and later adapters are only logged.
                If MACAddress = [String].Empty Then
                    Dim tmp As Boolean = mo("IPEnabled")
                    If tmp Then
                        MACAddress = mo("MacAddress").ToString()
                    End If
                End If
                mo.Dispose()
            Next

            ' For example, 00:1A:2B:3C:4D:5E becomes 001A2B3C4D5E. If no adapter qualified, the
            ' result is an empty string, not Nothing.
            MACAddress = MACAddress.Replace(":", "")
            Return MACAddress
        Catch ex As Exception
        End Try
    End Function

    Public Shared Function GetCPUId() As String
        Try
            Dim CpuID As String = String.Empty
            Dim OriginalCpuID As [String] = [String].Empty
            Dim mc As ManagementClass = New ManagementClass("Win32_Processor")
            Dim moc As ManagementObjectCollection = mc.GetInstances()
            For Each mo As ManagementObject In moc
                ' ToString on a missing ExtClock or Manufacturer value throws, and the function
                ' then returns Nothing.
                Debug.WriteLine("ExtClock" & mo.Properties("ExtClock").Value.ToString())
                Debug.WriteLine("Manufacturer" & mo.Properties("Manufacturer").Value.ToString())
                If CpuID = String.Empty Then
                    CpuID = mo.Properties("UniqueId").Value.ToString()
                End If
            Next
            ' Appends the ID to the shared madeinfo value on every call, even when it is empty.
            madeinfo = madeinfo & "cpuid " & CpuID
            Return CpuID
        Catch ex As Exception
        End Try
    End Function


End Class
