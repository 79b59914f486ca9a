' Stand-in for the Scripting.FileSystemObject COM class (scrrun.dll), used on non-Windows machines.
' Mono's CreateObject("Scripting.FileSystemObject") finds this class by its ProgId in the assemblies
' next to the program. A "drive" here is a mount point as listed by DriveInfo (e.g. "/").
Imports System.IO
Imports System.Linq
Imports System.Runtime.InteropServices

Namespace Scripting

    <ProgId("Scripting.FileSystemObject")>
    Public Class FileSystemObject

        ''' <summary>Full path of a path, without a trailing separator (except for the root).</summary>
        Public Function GetAbsolutePathName(pathSpec As String) As String
            Dim full As String = Path.GetFullPath(If(String.IsNullOrEmpty(pathSpec), ".", pathSpec))
            Return If(full.Length > 1, full.TrimEnd("/"c), full)
        End Function

        ''' <summary>The mount point holding an absolute path; "" for a relative one.</summary>
        Public Function GetDriveName(pathSpec As String) As String
            If String.IsNullOrEmpty(pathSpec) OrElse Not pathSpec.StartsWith("/") Then Return ""
            Dim mounts = DriveInfo.GetDrives().Select(Function(d) d.Name).Concat({"/"})
            Return mounts.Where(Function(m) pathSpec = m OrElse pathSpec.StartsWith(m.TrimEnd("/"c) & "/")).
                          OrderByDescending(Function(m) m.Length).First()
        End Function

        ''' <summary>The drive mounted at a mount point (the root always); throws DriveNotFoundException otherwise.</summary>
        Public Function GetDrive(driveSpec As String) As Drive
            Dim spec As String = If(driveSpec, "")
            If spec.Length > 1 Then spec = spec.TrimEnd("/"c)
            If spec = "/" Then Return New Drive(spec)
            For Each d As DriveInfo In DriveInfo.GetDrives()
                If d.Name = spec Then Return New Drive(d.Name)
            Next
            Throw New DriveNotFoundException("Drive not found: " & driveSpec)
        End Function
    End Class

    Public Class Drive
        Public ReadOnly Property Path As String

        Friend Sub New(mountPoint As String)
            Path = mountPoint
        End Sub

        ''' <summary>As FileSystemObject's, a signed 32-bit number: the same value the
        ''' System.Management stand-in gives as Win32_LogicalDisk.VolumeSerialNumber; never 0.</summary>
        Public ReadOnly Property SerialNumber As Integer
            Get
                Return BitConverter.ToInt32(BitConverter.GetBytes(VolumeSerial(Path)), 0)
            End Get
        End Property
    End Class

End Namespace
