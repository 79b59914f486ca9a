' Stand-in helper shared by the System.Management and Scripting.FileSystemObject stand-ins, used on
' non-Windows machines: identifiers read from this machine, and stable non-empty substitutes where the
' machine exposes none. Also compiled into the Scripting stand-in, so both report the same volume serial.
Imports System.IO
Imports System.Runtime.InteropServices

Friend Module MachineIds

    ''' <summary>Trimmed first line of a /sys or /proc file; "" when missing or unreadable.</summary>
    Function ReadSys(path As String) As String
        Try
            If File.Exists(path) Then Return File.ReadAllText(path).Split(ChrW(10))(0).Trim()
        Catch ex As Exception
        End Try
        Return ""
    End Function

    Function MachineId() As String
        Dim id As String = ReadSys("/etc/machine-id")
        If id = "" Then id = ReadSys("/var/lib/dbus/machine-id")
        If id = "" Then id = Environment.MachineName
        Return id
    End Function

    ''' <summary>64 bits of a SHA-256 of this machine's id and a seed: stable, specific to the machine.</summary>
    Function Hash(seed As String) As ULong
        Using sha = Security.Cryptography.SHA256.Create()
            Return BitConverter.ToUInt64(sha.ComputeHash(Text.Encoding.UTF8.GetBytes(MachineId() & "|" & seed)), 0)
        End Using
    End Function

    ''' <summary>A 16-hex-digit substitute for a serial the machine does not expose.</summary>
    Function DerivedSerial(seed As String) As String
        Return Hash(seed).ToString("X16")
    End Function

    <DllImport("libc", EntryPoint:="statvfs")>
    Private Function statvfs(path As String, <Out> buf As Byte()) As Integer
    End Function

    ''' <summary>32-bit volume serial of the file system mounted at a mount point: its statvfs file
    ''' system id folded to 32 bits, or, if that is zero or unavailable, a value derived from the
    ''' machine id and the mount point. Never zero.</summary>
    Function VolumeSerial(mountPoint As String) As UInteger
        Dim v As UInteger = 0
        Try
            Dim buf(255) As Byte
            If statvfs(mountPoint, buf) = 0 Then
                Dim at As Integer = 8 * IntPtr.Size ' f_fsid follows eight word-sized fields
                v = BitConverter.ToUInt32(buf, at)
                If IntPtr.Size = 8 Then v = v Xor BitConverter.ToUInt32(buf, at + 4)
            End If
        Catch ex As Exception
        End Try
        If v = 0 Then v = CUInt(Hash("volume:" & mountPoint) And &HFFFFFFFFUL)
        If v = 0 Then v = 1
        Return v
    End Function

End Module
