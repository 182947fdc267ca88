' Stand-in for Windows Management (WMI), a host service of Windows that these machines lack: Mono's
' System.Management throws NotImplementedException from ManagementObject.Get. It serves only what
' the registration form calls, in the namespace System.Management (the project's name): a
' Win32_LogicalDisk object named by its DeviceID path, Get(), and reading a property by name.
' The logical disks come from a plain text file whose path the environment variable LOGICAL_DISKS
' gives, one disk a line: its DeviceID and its VolumeSerialNumber, e.g. "C: 1A2B3C4D".
Public Class ManagementObject
    Private ReadOnly path As String
    Private ReadOnly properties As New Dictionary(Of String, Object)

    Public Sub New(path As String)
        Me.path = path
    End Sub

    ' Binds to the disk whose DeviceID the path names (Win32_LogicalDisk.DeviceID="C:"), and
    ' throws when no disk has it.
    Public Sub [Get]()
        Dim deviceId As String = path.Substring(path.IndexOf("="c) + 1).Trim(""""c)
        For Each line As String In File.ReadAllLines(Environment.GetEnvironmentVariable("LOGICAL_DISKS"))
            Dim fields As String() = line.Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
            If fields.Length = 2 AndAlso String.Equals(fields(0), deviceId, StringComparison.OrdinalIgnoreCase) Then
                properties("VolumeSerialNumber") = fields(1)
                Return
            End If
        Next
        Throw New InvalidOperationException("Not found: " & path)
    End Sub

    Default Public ReadOnly Property Item(propertyName As String) As Object
        Get
            Return properties(propertyName)
        End Get
    End Property
End Class
