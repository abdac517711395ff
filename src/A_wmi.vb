' Reads hardware and OS identifiers through WMI into module fields, folds them into a short
' machine code in DemID, and picks volume-control command lines by Windows version. Get_WMI has to
' run before SikiSet, because SikiSet reads the SK_ fields and sets OS_Level, and VolSet reads
' OS_Level, so it belongs after SikiSet. SikiSet turns each text field into a digit by summing its
' character codes and keeping the last decimal digit. It returns False when the OS serial sum ends
' in 00.
Imports System.Management

Module A_wmi

    Public SK_DiskSize, SK_DiskSerial, SK_Pname, SK_Pid, SK_BoadPrd, SK_BoadVer, SK_OSVER As Object
    Public SK_OSSerial, SK_OSInstDate As Object, CK_Ositch1, CK_Ositch2 As String, SK_Model, SK_Memry As Object
    Public SK_CID1, SK_CID2 As Object
    Public strComputerName, strManufacturer, strSystemType, strTPM As String


    Public OS_Level As Integer
    ''' <summary>
    ''' Digit slots filled by SikiSet from index 1 up. DemID joins CL2 slots 1 to 5, 7 and 8; CL1
    ''' and CL2(6) are filled but not joined into it.
    ''' </summary>
    Public CL1(25), CL2(25) As String
    ''' <summary>
    ''' Runs five WMI queries. For the OS, board, product and computer-system classes, each returned
    ''' row overwrites the fields, so the last row wins. Calling ToString on a property whose value
    ''' is Nothing throws a NullReferenceException.
    ''' </summary>
    Sub Get_WMI()
        Dim objWMIService As New ManagementObjectSearcher
        Dim objItems As ManagementObjectCollection
        Dim objItem As ManagementObject
        Dim i As Int16
        Dim objWMIService1 As New ManagementObjectSearcher
        Dim objWMIService2 As New ManagementObjectSearcher
        Dim objWMIService3 As New ManagementObjectSearcher
        Dim objWMIService4 As New ManagementObjectSearcher
        Dim objWMIService5 As New ManagementObjectSearcher

        objWMIService.Query.QueryString = "SELECT * FROM Win32_OperatingSystem"
        objItems = objWMIService.Get
        For Each objItem In objItems
            strComputerName = objItem("csname").ToString
            SK_OSVER = objItem("caption").ToString
            SK_OSSerial = objItem("serialnumber").ToString
            SK_OSInstDate = objItem("installdate").ToString
            CK_Ositch1 = objItem("systemdirectory").ToString
            CK_Ositch2 = objItem("windowsdirectory").ToString
        Next

        objWMIService1.Query.QueryString = "Select * from Win32_LogicalDisk"
        objItems = objWMIService1.Get
        For Each objItem In objItems
            SK_DiskSize = objItem("size").ToString
            SK_DiskSerial = objItem("volumeserialnumber").ToString
            ' i starts at 0, so it becomes 1 after the first disk and the loop exits: only the
            ' first logical disk is read.
            i += 1
            If i >= 1 Then Exit For
        Next

        objWMIService2.Query.QueryString = "Select * from Win32_Processor"
        objItems = objWMIService2.Get
        For Each objItem In objItems
            SK_Pname = objItem("name").ToString
            SK_Pid = objItem("ProcessorId").ToString
            ' i is already at least 1 here, so the loop exits after the first processor.
            i += 1
            If i >= 1 Then Exit For
        Next

        objWMIService3.Query.QueryString = "Select * from Win32_BaseBoard"
        objItems = objWMIService3.Get
        For Each objItem In objItems
            SK_BoadPrd = objItem("Product").ToString
            SK_BoadVer = objItem("Version").ToString
        Next

        objWMIService4.Query.QueryString = "Select * from Win32_ComputerSystemProduct"
        objItems = objWMIService4.Get
        For Each objItem In objItems
            SK_CID1 = objItem("IdentifyingNumber").ToString
            SK_CID2 = objItem("UUID").ToString
        Next

        objWMIService5.Query.QueryString = "SELECT * FROM Win32_ComputerSystem"
        objItems = objWMIService5.Get
        For Each objItem In objItems
            strManufacturer = objItem("manufacturer").ToString

            SK_Model = objItem("model").ToString
            SK_Memry = objItem("TotalPhysicalMemory").ToString

        Next

    End Sub

    ''' <summary>
    ''' The paths start with a backslash, so they resolve against the root of the current drive. An
    ''' OS_Level of 0 leaves VolSndNam and VolCtlNam as they were, and the function returns True in
    ''' every case.
    ''' </summary>
    Public Function VolSet() As Boolean
        If OS_Level = 1 Then
            VolSndNam = "\windows\system32\sndvol32.exe /s"
            VolCtlNam = "\windows\system32\sndvol32.exe /r"
        End If
        If OS_Level >= 2 Then
            VolSndNam = "\windows\system32\sndvol.exe"
            VolCtlNam = "\windows\system32\CONTROL.EXE mmsys.cpl,,1"
        End If
        Return True
    End Function

    Public Function SikiSet() As Boolean
        Dim i As Integer
        Dim sumAsc As Long
        Dim lenChk As Integer
        Dim AA As String = "DiskSize:" & SK_DiskSize & vbCrLf
        Dim BB As String = "DiskSerial:" & SK_DiskSerial & vbCrLf
        Dim CC As String = "Pname:" & SK_Pname & vbCrLf
        Dim DD As String = "Pid:" & SK_Pid & vbCrLf
        Dim EE As String = "BoadPrd:" & SK_BoadPrd & vbCrLf
        Dim FF As String = "BoadVer:" & SK_BoadVer & vbCrLf
        Dim GG As String = "OSVER:" & SK_OSVER & vbCrLf
        Dim HH As String = "OSInstDate:" & SK_OSInstDate & vbCrLf
        Dim JJ As String = "Ositch1:" & CK_Ositch1 & vbCrLf
        Dim KK As String = "Ositch2:" & CK_Ositch2 & vbCrLf
        Dim LL As String = "Model:" & SK_Model & vbCrLf
        Dim MM As String = "Memry:" & SK_Memry & vbCrLf
        Dim NN As String = "CID1:" & SK_CID1 & vbCrLf
        Dim OO As String = "CID2:" & SK_CID2 & vbCrLf
        Dim PP As String = "Serial:" & SK_OSSerial
        ' The checks run in order and a later match overwrites an earlier one. "Windows 7" does
        ' not match a "Windows 10" caption. If nothing matches, CL2(1) stays empty and the Val
        ' test below selects level 5 with code "37".
        If (InStr(SK_OSVER, "Windows XP")) > 0 Then
            OS_Level = 1 : CL2(1) = "31"
        End If
        If (InStr(SK_OSVER, "Windows Vi")) > 0 Then
            OS_Level = 2 : CL2(1) = "32"
        End If
        If (InStr(SK_OSVER, "Windows 7")) > 0 Then
            OS_Level = 3 : CL2(1) = "33"
        End If
        If (InStr(SK_OSVER, "Windows 8")) > 0 Then
            OS_Level = 4 : CL2(1) = "34"
        End If
        If (InStr(SK_OSVER, "Windows 10")) > 0 Then
            OS_Level = 5 : CL2(1) = "35"
        End If
        If (InStr(SK_OSVER, "Windows 11")) > 0 Then
            OS_Level = 6 : CL2(1) = "36"
        End If
        If Val(CL2(1)) = 0 Then
            OS_Level = 5 : CL2(1) = "37"
        End If
        ' Keeps the last character of the disk size text, and the "00" padding turns an empty size
        ' into "0". For example, "500105216000" gives "0".
        CL2(2) = Right("00" & SK_DiskSize, 1)
        sumAsc = 0
        ' For example, a name of "AB" sums 65+66=131, and Trim strips the leading space Str adds,
        ' so the digit kept is "1".
        lenChk = Len(SK_Pname)
        For i = 1 To lenChk
            sumAsc = sumAsc + Asc(Mid(SK_Pname, i, 1))
        Next i
        CL2(3) = Right("0000" & Trim(Str(sumAsc)), 1)

        sumAsc = 0
        lenChk = Len(SK_Model)
        For i = 1 To lenChk
            sumAsc = sumAsc + Asc(Mid(SK_Model, i, 1))
        Next i
        CL2(4) = Right("0000" & Trim(Str(sumAsc)), 1)

        sumAsc = 0
        lenChk = Len(SK_Memry)
        For i = 1 To lenChk
            sumAsc = sumAsc + Asc(Mid(SK_Memry, i, 1))
        Next i
        CL2(5) = Right("0000" & Trim(Str(sumAsc)), 1)

        sumAsc = 0
        lenChk = Len(SK_Pid)
        For i = 1 To lenChk
            sumAsc = sumAsc + Asc(Mid(SK_Pid, i, 1))
        Next i
        CL2(6) = Right("0000" & Trim(Str(sumAsc)), 1)

        sumAsc = 0
        lenChk = Len(SK_OSSerial)
        For i = 1 To lenChk
            sumAsc = sumAsc + Asc(Mid(SK_OSSerial, i, 1))
        Next i
        ' Keeps two digits here. A sum of 4100, or an empty serial whose sum is 0, gives "00", and
        ' the function returns False before DemID is assigned.
        CL2(7) = Right("0000" & Trim(Str(sumAsc)), 2)
        If CL2(7) = "00" Then Return False

        sumAsc = 0
        lenChk = Len(SK_BoadPrd)
        For i = 1 To lenChk
            sumAsc = sumAsc + Asc(Mid(SK_BoadPrd, i, 1))
        Next i
        CL2(8) = Right("0000" & Trim(Str(sumAsc)), 1)

        ' Val reads a trailing hex letter as 0, so a serial ending in "A" gives "0".
        CL1(1) = Trim(Str(Val(Right("0" & SK_DiskSerial, 1))))

        sumAsc = 0
        lenChk = Len(SK_Pid)
        For i = 1 To lenChk
            sumAsc = sumAsc + Asc(Mid(SK_Pid, i, 1))
        Next i
        CL1(2) = Right("0000" & Trim(Str(sumAsc)), 1)

        sumAsc = 0
        lenChk = Len(SK_CID1)
        For i = 1 To lenChk
            sumAsc = sumAsc + Asc(Mid(SK_CID1, i, 1))
        Next i
        CL1(3) = Right("0000" & Trim(Str(sumAsc)), 1)

        ' Two version digits, four single digits, a dash, then three digits. Windows 10 could give
        ' a result such as "351234-567".
        DemID = CL2(1) & CL2(2) & CL2(3) & CL2(4) & CL2(5) & "-" & CL2(7) & CL2(8)
        Return True
    End Function

    ''' <summary>
    ''' Returns s cut just before the first eos, which is a null character by default, or s
    ''' unchanged when no eos is found.
    ''' </summary>
    Function GetString(ByVal s As String, Optional eos As String = vbNullChar) As String
        Dim lng As Long
        lng = InStr(s, eos)
        If (lng >= 1) Then
            GetString = Left(s, lng - 1)
        Else
            GetString = s
        End If
    End Function

End Module
