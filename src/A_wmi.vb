Imports System.Management

' The machine fields, the identification code DemID built from them, and the licence check.
' The key algorithm that wakuwaku2 checks an ID against is not in the sources, and none is made
' here: wakuwaku2 accepts no ID ("SampleID" and Nothing included), so the program runs in trial
' mode (試用モード, 確率調整 refused, the lottery screens' trial limits).
Module A_wmi

    ''' <summary>
    ''' Fills A_uty's machine fields from WMI. A query that WMI can't answer (none can under Mono)
    ''' leaves its fields empty.
    ''' </summary>
    Public Sub Get_WMI()
        Dim mo As ManagementObject
        WinKey = "" : WinPid = "" : WinVer = "" : WinPro = "" : CmpBios = "" : InstDate = "" : WinDrvSpc = 0
        mo = WmiFirst("SELECT SerialNumber, Version, Caption, InstallDate FROM Win32_OperatingSystem")
        If mo IsNot Nothing Then
            WinPid = CStr(mo("SerialNumber"))
            WinVer = CStr(mo("Version"))
            WinPro = CStr(mo("Caption"))
            InstDate = CStr(mo("InstallDate"))
        End If
        mo = WmiFirst("SELECT OA3xOriginalProductKey FROM SoftwareLicensingService")
        If mo IsNot Nothing Then WinKey = CStr(mo("OA3xOriginalProductKey"))
        mo = WmiFirst("SELECT SerialNumber FROM Win32_BIOS")
        If mo IsNot Nothing Then CmpBios = CStr(mo("SerialNumber"))
        mo = WmiFirst("SELECT Size FROM Win32_LogicalDisk WHERE DeviceID = 'C:'")
        If mo IsNot Nothing Then WinDrvSpc = CDec(mo("Size"))
    End Sub

    ''' <summary>The first answer of a WMI query, or Nothing where WMI can't answer it.</summary>
    Private Function WmiFirst(ByVal Query As String) As ManagementObject
        Try
            For Each mo As ManagementObject In New ManagementObjectSearcher(Query).Get()
                Return mo
            Next
        Catch ex As Exception
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Makes DemID, the identification code that S_id shows, from the machine fields: the same on
    ''' every start of one machine. True when it was made.
    ''' </summary>
    Public Function SikiSet() As Boolean
        Dim src As String = String.Join("|", WinKey, WinPid, WinVer, WinPro, CmpBios, InstDate, WinDrvSpc.ToString())
        Using md5 As Security.Cryptography.MD5 = Security.Cryptography.MD5.Create()
            Dim hash As Byte() = md5.ComputeHash(Text.Encoding.UTF8.GetBytes(src))
            DemID = BitConverter.ToString(hash, 0, 8).Replace("-", "")
        End Using
        Return DemID <> ""
    End Function

    ''' <summary>
    ''' The licence check of UserID against DemID. Its key algorithm is not in the sources and none
    ''' may be made, so no ID passes.
    ''' </summary>
    Public Function wakuwaku2(ByVal SikiCode As String, ByVal ID As String) As Boolean
        Return False
    End Function

End Module
