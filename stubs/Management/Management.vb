' Stand-in for the WMI service (System.Management and the "winmgmts:" moniker of GetObject),
' which Mono cannot provide. It answers the Win32_LogicalDisk queries of the activation check
' from this machine: its fixed drives, each with a volume serial number derived from the
' machine id and the drive name, the same on every run.
Imports System.IO
Imports System.Text.RegularExpressions

Namespace System.Management

    Public Class ManagementException
        Inherits Global.System.Exception

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class ManagementObject
        Private ReadOnly properties As New Global.System.Collections.Generic.Dictionary(Of String, Object)(Global.System.StringComparer.OrdinalIgnoreCase)

        Friend Sub New(ByVal values As Global.System.Collections.Generic.Dictionary(Of String, Object))
            For Each pair In values
                properties(pair.Key) = pair.Value
            Next
        End Sub

        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                If Not properties.ContainsKey(propertyName) Then Throw New ManagementException("Nicht gefunden: " & propertyName)
                Return properties(propertyName)
            End Get
        End Property
    End Class

    Public Class ManagementObjectCollection
        Implements Global.System.Collections.Generic.IEnumerable(Of ManagementObject)

        Private ReadOnly items As Global.System.Collections.Generic.List(Of ManagementObject)

        Friend Sub New(ByVal found As Global.System.Collections.Generic.List(Of ManagementObject))
            items = found
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return items.Count
            End Get
        End Property

        Public Function GetEnumerator() As Global.System.Collections.Generic.IEnumerator(Of ManagementObject) Implements Global.System.Collections.Generic.IEnumerable(Of ManagementObject).GetEnumerator
            Return items.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return items.GetEnumerator()
        End Function
    End Class

    Public Class ManagementObjectSearcher
        Private ReadOnly scope, query As String

        Public Sub New(ByVal scope As String, ByVal queryString As String)
            Me.scope = scope
            Me.query = queryString
        End Sub

        ' Answers "SELECT * FROM Win32_LogicalDisk [WHERE property = value]"; any other query
        ' raises ManagementException, as WMI does for an invalid class or query.
        Public Function [Get]() As ManagementObjectCollection
            ' Only SELECT * with at most one equality test is understood; WQL also takes column
            ' lists, AND/OR, LIKE and other comparisons, which this stub rejects as an invalid
            ' query.
            Dim m As Match = Regex.Match(query, "^\s*select\s+\*\s+from\s+(\w+)(?:\s+where\s+(\w+)\s*=\s*(?:'((?:\\.|[^'\\])*)'|(\d+)))?\s*$", RegexOptions.IgnoreCase)
            If Not m.Success Then Throw New ManagementException("Ungültige Abfrage")
            ' The scope must read root\CIMV2, ignoring case; WMI also accepts forms such as
            ' \\.\root\cimv2, which fail here.
            If Not String.Equals(scope, "root\CIMV2", StringComparison.OrdinalIgnoreCase) OrElse
               Not String.Equals(m.Groups(1).Value, "Win32_LogicalDisk", StringComparison.OrdinalIgnoreCase) Then
                Throw New ManagementException("Ungültige Klasse")
            End If
            Dim found As New Global.System.Collections.Generic.List(Of ManagementObject)
            For Each disk In LogicalDisks()
                If m.Groups(2).Success Then
                    If Not disk.ContainsKey(m.Groups(2).Value) Then Throw New ManagementException("Ungültige Abfrage")
                    Dim wanted As String = If(m.Groups(3).Success, Regex.Unescape(m.Groups(3).Value), m.Groups(4).Value)
                    If Not String.Equals(Convert.ToString(disk(m.Groups(2).Value)), wanted, StringComparison.OrdinalIgnoreCase) Then Continue For
                End If
                found.Add(New ManagementObject(disk))
            Next
            Return New ManagementObjectCollection(found)
        End Function

        Private Shared Function LogicalDisks() As Global.System.Collections.Generic.List(Of Global.System.Collections.Generic.Dictionary(Of String, Object))
            Dim disks As New Global.System.Collections.Generic.List(Of Global.System.Collections.Generic.Dictionary(Of String, Object))
            Dim machine As String = If(File.Exists("/etc/machine-id"), File.ReadAllText("/etc/machine-id").Trim(), Environment.MachineName)
            For Each drive As DriveInfo In DriveInfo.GetDrives()
                Dim type As Integer
                Select Case drive.DriveType
                    Case DriveType.Removable : type = 2
                    Case DriveType.Fixed : type = 3
                    Case DriveType.Network : type = 4
                    Case DriveType.CDRom : type = 5
                    Case DriveType.Ram : type = 6
                    ' WMI reports 1 for a drive with no root directory; this stub gives 0 for that
                    ' and for any type not listed.
                    Case Else : type = 0
                End Select
                Dim disk As New Global.System.Collections.Generic.Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                ' WMI gives DeviceID and Name as C: with no separator, but DriveInfo.Name ends in
                ' one (C:\ or /), so WHERE DeviceID = 'C:' finds nothing here.
                disk("DeviceID") = drive.Name
                disk("Name") = drive.Name
                disk("DriveType") = type
                disk("VolumeSerialNumber") = SerialOf(machine & "|" & drive.Name)
                disks.Add(disk)
            Next
            Return disks
        End Function

        ' FNV-1a over the text, shown as eight hex digits like a volume serial number.
        Private Shared Function SerialOf(ByVal text As String) As String
            Dim hash As UInteger = 2166136261UI
            For Each b As Byte In Global.System.Text.Encoding.UTF8.GetBytes(text)
                hash = CUInt((CULng(hash Xor b) * 16777619UL) And &HFFFFFFFFUL)
            Next
            Return hash.ToString("X8")
        End Function
    End Class

End Namespace

Namespace Energieprofil

    ' The "winmgmts:" moniker of GetObject: found before Microsoft.VisualBasic.Interaction.GetObject
    ' for code in the Energieprofil namespace. Any other moniker raises error 429 as COM would.
    Public Module WmiMoniker
        Public Function GetObject(Optional ByVal PathName As String = Nothing, Optional ByVal [Class] As String = Nothing) As Object
            If PathName IsNot Nothing AndAlso PathName.StartsWith("winmgmts:", StringComparison.OrdinalIgnoreCase) Then
                Return New Global.System.Management.ManagementObjectSearcher("root\CIMV2", "SELECT * FROM Win32_LogicalDisk")
            End If
            Throw New Global.System.Exception("ActiveX-Komponente kann kein Objekt erstellen.")
        End Function
    End Module

End Namespace
