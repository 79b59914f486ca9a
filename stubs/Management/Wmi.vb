' Stand-in for System.Management (WMI queries), used on non-Windows machines, where Mono's
' System.Management is unimplemented. Supports "SELECT * FROM <class>" and key paths
' "<class>.<key>=""<value>""" for Win32_DiskDrive, Win32_PhysicalMedia, Win32_Processor,
' Win32_BaseBoard and Win32_LogicalDisk, with values read from this machine (/sys, /proc, statvfs).
' Serial numbers and ProcessorId are never empty: when the machine exposes none, a stable value is
' derived from /etc/machine-id (see MachineIds.vb).
Imports System.Collections.Generic
Imports System.IO
Imports System.Linq
Imports System.Text.RegularExpressions

Namespace System.Management

    Public Class SelectQuery
        Public Property ClassName As String = ""

        ''' <summary>Takes a class name, or a query of the form SELECT * FROM class.</summary>
        Public Sub New(queryOrClassName As String)
            Dim m As Match = Regex.Match(queryOrClassName, "^\s*select\s+\*\s+from\s+(\w+)\s*(.*)$", RegexOptions.IgnoreCase)
            If Not m.Success Then
                ClassName = queryOrClassName.Trim()
            ElseIf m.Groups(2).Value <> "" Then
                Throw New NotSupportedException("Only SELECT * FROM <class> is supported: " & queryOrClassName)
            Else
                ClassName = m.Groups(1).Value
            End If
        End Sub
    End Class

    Public Class ManagementObjectSearcher
        Private ReadOnly _query As SelectQuery

        Public Sub New()
        End Sub

        Public Sub New(queryString As String)
            _query = New SelectQuery(queryString)
        End Sub

        Public Sub New(query As SelectQuery)
            _query = query
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            If _query Is Nothing OrElse _query.ClassName = "" Then Throw New InvalidOperationException("Invalid query")
            Return New ManagementObjectCollection(
                Wmi.Instances(_query.ClassName).Select(Function(p) New ManagementObject(p)).ToList())
        End Function
    End Class

    Public Class ManagementObjectCollection
        Implements IEnumerable(Of ManagementObject)

        Private ReadOnly _items As List(Of ManagementObject)

        Friend Sub New(items As List(Of ManagementObject))
            _items = items
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of ManagementObject) Implements IEnumerable(Of ManagementObject).GetEnumerator
            Return _items.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As Collections.IEnumerator Implements Collections.IEnumerable.GetEnumerator
            Return _items.GetEnumerator()
        End Function
    End Class

    Public Class ManagementObject
        Private ReadOnly _path As String
        Private _props As Dictionary(Of String, Object)

        Friend Sub New(props As Dictionary(Of String, Object))
            _props = props
        End Sub

        ''' <summary>A key path such as win32_logicaldisk.deviceid="/:"; its properties load on Get().</summary>
        Public Sub New(path As String)
            _path = path
        End Sub

        ''' <summary>Loads the instance named by the path; throws if there is none.</summary>
        Public Sub [Get]()
            If _path Is Nothing Then Return
            Dim m As Match = Regex.Match(_path, "^\s*(\w+)\.(\w+)\s*=\s*[""'](.*)[""']\s*$")
            If Not m.Success Then Throw New ArgumentException("Invalid object path: " & _path)
            Dim value As String = m.Groups(3).Value
            For Each p In Wmi.Instances(m.Groups(1).Value)
                Dim key As Object = Nothing
                If p.TryGetValue(m.Groups(2).Value, key) AndAlso Wmi.KeyMatches(CStr(key), value) Then
                    _props = p
                    Return
                End If
            Next
            Throw New InvalidOperationException("Not found: " & _path)
        End Sub

        Default Public ReadOnly Property Item(propertyName As String) As Object
            Get
                If _props Is Nothing Then [Get]()
                Dim v As Object = Nothing
                If Not _props.TryGetValue(propertyName, v) Then Throw New ArgumentException("Not found: property " & propertyName)
                Return v
            End Get
        End Property
    End Class

    ''' <summary>Builds the instances of each supported class from this machine.</summary>
    Friend Module Wmi

        Function Instances(className As String) As List(Of Dictionary(Of String, Object))
            Select Case className.ToLowerInvariant()
                Case "win32_diskdrive" : Return DiskDrives()
                Case "win32_physicalmedia"
                    Return DiskDrives().Select(Function(d) Props("Tag", d("DeviceID"), "SerialNumber", d("SerialNumber"))).ToList()
                Case "win32_processor" : Return Processors()
                Case "win32_baseboard" : Return BaseBoards()
                Case "win32_logicaldisk" : Return LogicalDisks()
                Case Else : Throw New NotSupportedException("WMI class not supported by this stand-in: " & className)
            End Select
        End Function

        ''' <summary>Logical disks are keyed by mount point; the value may also carry one trailing
        ''' colon, as in the Windows form "C:" ("/:" for the root).</summary>
        Function KeyMatches(key As String, value As String) As Boolean
            If String.Equals(key, value, StringComparison.OrdinalIgnoreCase) Then Return True
            Return value.EndsWith(":") AndAlso key = value.Substring(0, value.Length - 1)
        End Function

        Private Function Props(ParamArray nameValues As Object()) As Dictionary(Of String, Object)
            Dim d As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            For i As Integer = 0 To nameValues.Length - 2 Step 2
                d(CStr(nameValues(i))) = nameValues(i + 1)
            Next
            Return d
        End Function

        Private Function FirstNonEmpty(ParamArray values As String()) As String
            Return values.FirstOrDefault(Function(v) Not String.IsNullOrEmpty(v))
        End Function

        ''' <summary>Block devices backed by a device (not loop, ram or zram), in name order.</summary>
        Private Function DiskDrives() As List(Of Dictionary(Of String, Object))
            Dim list As New List(Of Dictionary(Of String, Object))
            If Not Directory.Exists("/sys/block") Then Return list
            Dim names = Directory.GetDirectories("/sys/block").Where(Function(d) Directory.Exists(d & "/device")).OrderBy(Function(d) d, StringComparer.Ordinal)
            For Each dir As String In names
                Dim name As String = Path.GetFileName(dir)
                Dim model As String = ReadSys(dir & "/device/model")
                If model = "" Then model = name Else model = (ReadSys(dir & "/device/vendor") & " " & model).Trim()
                Dim serial As String = FirstNonEmpty(ReadSys(dir & "/serial"), ReadSys(dir & "/device/serial"),
                                                     ReadSys(dir & "/device/wwid"), DerivedSerial("disk:" & name))
                Dim sectors As ULong = 0
                ULong.TryParse(ReadSys(dir & "/size"), sectors)
                Dim id As String = "\\.\PHYSICALDRIVE" & list.Count
                list.Add(Props("DeviceID", id, "Index", CUInt(list.Count), "Model", model, "Caption", model,
                               "SerialNumber", serial, "Size", sectors * 512UL))
            Next
            Return list
        End Function

        ''' <summary>One instance per physical package listed in /proc/cpuinfo.</summary>
        Private Function Processors() As List(Of Dictionary(Of String, Object))
            Dim blocks As New List(Of Dictionary(Of String, String))
            Dim text As String = ""
            Try
                text = File.ReadAllText("/proc/cpuinfo")
            Catch ex As Exception
            End Try
            For Each block As String In Regex.Split(text, "\n\s*\n")
                Dim b As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                For Each line As String In block.Split(ChrW(10))
                    Dim i As Integer = line.IndexOf(":"c)
                    If i > 0 Then b(line.Substring(0, i).Trim()) = line.Substring(i + 1).Trim()
                Next
                If b.Count > 0 Then blocks.Add(b)
            Next
            If blocks.Count = 0 Then blocks.Add(New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase))
            Dim list As New List(Of Dictionary(Of String, Object))
            For Each pkg In blocks.GroupBy(Function(b) Field(b, "physical id"))
                Dim first = pkg.First()
                Dim cores As UInteger = 0
                If Not UInteger.TryParse(Field(first, "cpu cores"), cores) Then cores = CUInt(pkg.Count())
                list.Add(Props("DeviceID", "CPU" & list.Count,
                               "Name", FirstNonEmpty(Field(first, "model name"), Field(first, "Processor"), "Processor"),
                               "Manufacturer", Field(first, "vendor_id"),
                               "ProcessorId", ProcessorId(first, pkg.Key),
                               "NumberOfCores", cores, "NumberOfLogicalProcessors", CUInt(pkg.Count())))
            Next
            Return list
        End Function

        Private Function Field(b As Dictionary(Of String, String), name As String) As String
            Dim v As String = Nothing
            Return If(b.TryGetValue(name, v), v, "")
        End Function

        ''' <summary>As on Windows, CPUID leaf 1 EDX then EAX in hex, rebuilt from the cpuinfo flags
        ''' and family/model/stepping on x86; elsewhere a value derived from the machine id.</summary>
        Private Function ProcessorId(b As Dictionary(Of String, String), package As String) As String
            Dim family, model, stepping As Integer
            If Integer.TryParse(Field(b, "cpu family"), family) AndAlso Integer.TryParse(Field(b, "model"), model) AndAlso
               Integer.TryParse(Field(b, "stepping"), stepping) AndAlso Field(b, "flags") <> "" Then
                Dim bits As String() = ("fpu vme de pse tsc msr pae mce cx8 apic - sep mtrr pge mca cmov " &
                                        "pat pse36 pn clflush - dts acpi mmx fxsr sse sse2 ss ht tm ia64 pbe").Split(" "c)
                Dim flags As New HashSet(Of String)(Field(b, "flags").Split(" "c))
                Dim edx As UInteger = 0
                For i As Integer = 0 To 31
                    If flags.Contains(bits(i)) Then edx = edx Or (1UI << i)
                Next
                Dim baseFamily As Integer = Math.Min(family, 15)
                Dim extModel As Integer = If(family = 6 OrElse family >= 15, model >> 4, 0)
                Dim eax As UInteger = CUInt((stepping And &HF) Or ((model And &HF) << 4) Or (baseFamily << 8) Or
                                            (extModel << 16) Or ((family - baseFamily) << 20))
                Return edx.ToString("X8") & eax.ToString("X8")
            End If
            Return DerivedSerial("cpu:" & package)
        End Function

        Private Function BaseBoards() As List(Of Dictionary(Of String, Object))
            Const dmi As String = "/sys/class/dmi/id/"
            Dim serial As String = FirstNonEmpty(ReadSys(dmi & "board_serial"), DerivedSerial("board:" & ReadSys(dmi & "product_uuid")))
            Return New List(Of Dictionary(Of String, Object)) From {
                Props("Tag", "Base Board", "Manufacturer", ReadSys(dmi & "board_vendor"), "Product", ReadSys(dmi & "board_name"),
                      "Version", ReadSys(dmi & "board_version"), "SerialNumber", serial)}
        End Function

        ''' <summary>The drives DriveInfo lists (My.Computer.FileSystem.Drives), keyed by mount point.</summary>
        Private Function LogicalDisks() As List(Of Dictionary(Of String, Object))
            Dim list As New List(Of Dictionary(Of String, Object))
            For Each d As DriveInfo In DriveInfo.GetDrives()
                Dim p = Props("DeviceID", d.Name, "VolumeSerialNumber", VolumeSerial(d.Name).ToString("X8"),
                              "DriveType", CUInt(d.DriveType), "FileSystem", Nothing, "VolumeName", Nothing,
                              "Size", Nothing, "FreeSpace", Nothing)
                Try
                    p("FileSystem") = d.DriveFormat
                    p("VolumeName") = d.VolumeLabel
                    p("Size") = CULng(d.TotalSize)
                    p("FreeSpace") = CULng(d.TotalFreeSpace)
                Catch ex As Exception
                End Try
                list.Add(p)
            Next
            Return list
        End Function

    End Module

End Namespace
