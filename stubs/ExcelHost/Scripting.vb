' Stand-in for Windows' Scripting.FileSystemObject (COM, not to be had here), loaded with the host so
' that the add-in's CreateObject("Scripting.FileSystemObject") finds it by its ProgId. Only the
' members the add-in calls: the drive of a path and that drive's serial number, read from this
' machine (its machine id).
Imports System.IO
Imports System.Runtime.InteropServices

Namespace Scripting
    <ProgId("Scripting.FileSystemObject")>
    Public Class FileSystemObject
        Public Function GetAbsolutePathName(ByVal yol As String) As String
            Return Path.GetFullPath(yol)
        End Function

        Public Function GetDriveName(ByVal yol As String) As String
            Return Path.GetPathRoot(yol)
        End Function

        Public Function GetDrive(ByVal surucu As String) As Drive
            Return New Drive()
        End Function
    End Class

    Public Class Drive
        ''' <summary>The first 32 bits of this machine's id, as a volume serial number is.</summary>
        Public ReadOnly Property SerialNumber As Integer
            Get
                Dim LcKimlik As String = {"/etc/machine-id", "/var/lib/dbus/machine-id"}.Where(AddressOf File.Exists).Select(Function(d) File.ReadAllText(d).Trim()).First()
                Return Convert.ToInt32(LcKimlik.Substring(0, 8), 16)
            End Get
        End Property
    End Class
End Namespace
