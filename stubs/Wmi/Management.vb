' Stand-in for System.Management (WMI) where the OS is not Windows: only what A_wmi.Get_WMI calls.
' Each of its six WMI classes is answered from this machine's own facts (host name, /etc/os-release,
' /etc/machine-id, /proc, /sys/class/dmi); a value the machine does not have is an empty string.
Imports System.Collections.Generic
Imports System.IO

Namespace System.Management

    Public Class ObjectQuery
        Public Property QueryString As String
    End Class

    Public Class ManagementObject
        Private ReadOnly values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Default Public Property Item(name As String) As Object
            Get
                Return values(name)
            End Get
            Set(value As Object)
                values(name) = value
            End Set
        End Property
    End Class

    Public Class ManagementObjectCollection
        Inherits List(Of ManagementObject)
    End Class

    Public Class ManagementObjectSearcher
        Public Property Query As New ObjectQuery

        ' Answers "SELECT * FROM <class>" with one object for the classes Get_WMI asks.
        Public Function [Get]() As ManagementObjectCollection
            Dim found As New ManagementObjectCollection
            Dim o As New ManagementObject
            Dim dmi As String = "/sys/class/dmi/id/"
            ' Only the text after the last space is read as the class name, so a query ending in a
            ' WHERE clause matches no class here, whereas System.Management runs the whole WQL
            ' query.
            Select Case Query.QueryString.Substring(Query.QueryString.LastIndexOf(" ") + 1).ToLowerInvariant()
                Case "win32_operatingsystem"
                    o("csname") = Environment.MachineName
                    o("caption") = Field(ReadText("/etc/os-release"), "PRETTY_NAME", "="c).Trim(""""c)
                    o("serialnumber") = ReadText("/etc/machine-id")
                    o("installdate") = If(File.Exists("/etc/machine-id"), File.GetLastWriteTime("/etc/machine-id").ToString("yyyyMMddHHmmss.000000+000"), "")
                    o("systemdirectory") = Environment.SystemDirectory
                    o("windowsdirectory") = Environment.GetFolderPath(Environment.SpecialFolder.Windows)
                Case "win32_logicaldisk"
                    ' Size and TotalPhysicalMemory are strings in this stub, where WMI gives
                    ' UInt64 values.
                    o("size") = New DriveInfo("/").TotalSize.ToString()
                    o("volumeserialnumber") = ""
                Case "win32_processor"
                    Dim cpu As String = ReadText("/proc/cpuinfo")
                    o("name") = Field(cpu, "model name", ":"c)
                    o("ProcessorId") = CpuSignature(cpu)
                Case "win32_baseboard"
                    o("Product") = ReadText(dmi & "board_name")
                    o("Version") = ReadText(dmi & "board_version")
                Case "win32_computersystemproduct"
                    o("IdentifyingNumber") = ReadText(dmi & "product_serial")
                    o("UUID") = ReadText(dmi & "product_uuid")
                Case "win32_computersystem"
                    o("manufacturer") = ReadText(dmi & "sys_vendor")
                    o("model") = ReadText(dmi & "product_name")
                    Dim kb As String = Field(ReadText("/proc/meminfo"), "MemTotal", ":"c).Replace("kB", "").Trim()
                    o("TotalPhysicalMemory") = If(kb = "", "", (CLng(kb) * 1024).ToString())
                ' An unknown class gives an empty collection here, where System.Management throws
                ' a ManagementException for an invalid class.
                Case Else
                    Return found
            End Select
            found.Add(o)
            Return found
        End Function

        Private Shared Function ReadText(path As String) As String
            Try
                Return File.ReadAllText(path).Trim()
            Catch ex As Exception
                Return ""
            End Try
        End Function

        ' The value after the separator on the first line whose key is name, trimmed.
        Private Shared Function Field(text As String, name As String, separator As Char) As String
            For Each line As String In text.Split(ControlChars.Lf)
                Dim at As Integer = line.IndexOf(separator)
                If at > 0 AndAlso line.Substring(0, at).Trim() = name Then Return line.Substring(at + 1).Trim()
            Next
            Return ""
        End Function

        ' The processor signature (CPUID leaf 1 EAX) built from the family, model and stepping that /proc/cpuinfo reports.
        Private Shared Function CpuSignature(cpu As String) As String
            Dim family As String = Field(cpu, "cpu family", ":"c)
            Dim model As String = Field(cpu, "model", ":"c)
            Dim stepping As String = Field(cpu, "stepping", ":"c)
            If family = "" OrElse model = "" OrElse stepping = "" Then Return ""
            Dim f As Integer = CInt(family), m As Integer = CInt(model)
            Dim eax As Integer = CInt(stepping) Or (m And 15) << 4 Or Math.Min(f, 15) << 8 Or (m >> 4) << 16 Or Math.Max(f - 15, 0) << 20
            Return eax.ToString("X8")
        End Function
    End Class
End Namespace
