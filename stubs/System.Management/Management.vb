' Stand-in for Windows' WMI (System.Management), which Mono does not implement. It answers the six
' queries that A_wmi.Get_WMI makes from this machine's own facts (Linux). A property it cannot
' read is "", never a made-up value; a query for any other class gives an empty collection.
Imports System.Collections
Imports System.Collections.Generic
Imports System.IO
Imports System.Text.RegularExpressions

Namespace System.Management

    Public Class ObjectQuery
        Public Property QueryString As String = ""
    End Class

    Public Class ManagementObject
        Private ReadOnly _props As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New(ParamArray nv() As Object)
            For i = 0 To nv.Length - 2 Step 2
                _props(CStr(nv(i))) = If(nv(i + 1), "")
            Next
        End Sub

        Default Public ReadOnly Property Item(name As String) As Object
            Get
                Return _props(name)
            End Get
        End Property
    End Class

    Public Class ManagementObjectCollection
        Implements IEnumerable
        Friend ReadOnly Items As New List(Of ManagementObject)

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Items.GetEnumerator()
        End Function
    End Class

    Public Class ManagementObjectSearcher
        Public Property Query As New ObjectQuery()

        Public Function [Get]() As ManagementObjectCollection
            Dim c As New ManagementObjectCollection(), o As ManagementObject = Nothing
            Const Dmi = "/sys/class/dmi/id/", Id = "/etc/machine-id"
            Select Case Regex.Match(If(Query.QueryString, ""), "\bFROM\s+(\w+)", RegexOptions.IgnoreCase).Groups(1).Value.ToLowerInvariant()
                Case "win32_operatingsystem"
                    o = New ManagementObject("csname", Environment.MachineName, "caption", Find("/etc/os-release", "PRETTY_NAME", "="c),
                        "serialnumber", Cat(Id), "installdate", If(File.Exists(Id), File.GetLastWriteTimeUtc(Id).ToString("yyyyMMddHHmmss") & ".000000+000", ""),
                        "systemdirectory", Environment.SystemDirectory,
                        "windowsdirectory", Environment.GetFolderPath(Environment.SpecialFolder.Windows))
                Case "win32_logicaldisk"
                    Dim size As Object = ""
                    Try
                        size = CULng(New DriveInfo("/").TotalSize)
                    Catch
                    End Try
                    o = New ManagementObject("size", size, "volumeserialnumber", RootUuid())
                Case "win32_processor"
                    o = New ManagementObject("name", Find("/proc/cpuinfo", "model name", ":"c), "ProcessorId", CpuId())
                Case "win32_baseboard"
                    o = New ManagementObject("Product", Cat(Dmi & "board_name"), "Version", Cat(Dmi & "board_version"))
                Case "win32_computersystemproduct"
                    o = New ManagementObject("IdentifyingNumber", Cat(Dmi & "product_serial"), "UUID", Cat(Dmi & "product_uuid"))
                Case "win32_computersystem"
                    Dim mem As Object = "", kb As ULong
                    If ULong.TryParse(Find("/proc/meminfo", "MemTotal", ":"c).Split(" "c)(0), kb) Then mem = kb * 1024UL
                    o = New ManagementObject("manufacturer", Cat(Dmi & "sys_vendor"), "model", Cat(Dmi & "product_name"), "TotalPhysicalMemory", mem)
            End Select
            If o IsNot Nothing Then c.Items.Add(o)
            Return c
        End Function

        Private Shared Function Cat(path As String) As String
            Try
                Return File.ReadAllText(path).Trim()
            Catch
                Return ""
            End Try
        End Function

        ' The value on the first "key<sep>value" line, unquoted.
        Private Shared Function Find(path As String, key As String, sep As Char) As String
            For Each line In Cat(path).Split(ChrW(10))
                Dim i = line.IndexOf(sep)
                If i > 0 AndAlso line.Substring(0, i).Trim() = key Then Return line.Substring(i + 1).Trim().Trim(""""c, "'"c)
            Next
            Return ""
        End Function

        ' CPUID leaf 1 as WMI shows it, EDX then EAX in hex. The Linux cpuid driver gives 16 bytes
        ' (EAX, EBX, ECX, EDX) per leaf from leaf 0 on; Mono cannot seek there, so read leaves 0 and 1.
        Private Shared Function CpuId() As String
            Try
                Using f As New FileStream("/dev/cpu/0/cpuid", FileMode.Open, FileAccess.Read, FileShare.Read, 1)
                    Dim b(31) As Byte
                    If f.Read(b, 0, 32) = 32 Then Return BitConverter.ToUInt32(b, 28).ToString("X8") & BitConverter.ToUInt32(b, 16).ToString("X8")
                End Using
            Catch
            End Try
            Return ""
        End Function

        ' The root file system's UUID, from udev's record (which /dev/disk/by-uuid is made from) of the
        ' device whose major:minor /proc/self/mountinfo gives for /.
        Private Shared Function RootUuid() As String
            Dim dev = ""
            For Each line In Cat("/proc/self/mountinfo").Split(ChrW(10))
                Dim f = line.Split(" "c)
                If f.Length > 4 AndAlso f(4) = "/" Then dev = f(2)
            Next
            Return If(dev = "", "", Find("/run/udev/data/b" & dev, "E:ID_FS_UUID", "="c))
        End Function
    End Class

End Namespace
