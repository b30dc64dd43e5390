' Stand-in for HelperFunctions.MachineConfiguration (part of the HelperFunctions library), written
' from its callers: this machine's CPU, disk, board and network identifiers, as this system
' exposes them (/proc, /sys and /dev on Linux), and all four as one XML text.
' An identifier the system does not expose is the empty string.
Imports System.Net.NetworkInformation

Namespace HelperFunctions

    Public Class MachineConfiguration

        Public Function GetCPUId() As String
            If Not File.Exists("/proc/cpuinfo") Then Return ""
            ' The first processor's signature: vendor, family, model and stepping (or its serial).
            Dim values As New Dictionary(Of String, String)
            For Each line As String In File.ReadAllLines("/proc/cpuinfo")
                If line.Trim().Length = 0 AndAlso values.Count > 0 Then Exit For
                Dim p As Integer = line.IndexOf(":"c)
                If p > 0 Then values(line.Substring(0, p).Trim()) = line.Substring(p + 1).Trim()
            Next
            If values.ContainsKey("Serial") Then Return values("Serial")
            Dim parts As New List(Of String)
            For Each key As String In New String() {"vendor_id", "cpu family", "model", "stepping"}
                If values.ContainsKey(key) Then parts.Add(values(key))
            Next
            Return String.Join("-", parts.ToArray())
        End Function

        Public Function GetDiskSerialNumber() As String
            ' The first whole disk named by its model and serial.
            If Directory.Exists("/dev/disk/by-id") Then
                Dim names As New List(Of String)
                For Each f As String In Directory.GetFileSystemEntries("/dev/disk/by-id")
                    Dim n As String = Path.GetFileName(f)
                    If Not n.Contains("-part") AndAlso Not n.StartsWith("wwn-") Then names.Add(n)
                Next
                names.Sort(StringComparer.Ordinal)
                If names.Count > 0 Then Return names(0)
            End If
            Return ""
        End Function

        Public Function GetMotherBoardSerialNumber() As String
            Try
                Return File.ReadAllText("/sys/class/dmi/id/board_serial").Trim()
            Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException
                Return ""
            End Try
        End Function

        Public Function GetMACAddress() As String
            ' The first network adapter that is up and has a hardware address.
            For Each nic As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
                If nic.NetworkInterfaceType = NetworkInterfaceType.Loopback OrElse nic.OperationalStatus <> OperationalStatus.Up Then Continue For
                Dim bytes() As Byte = nic.GetPhysicalAddress().GetAddressBytes()
                If bytes.Length = 0 Then Continue For
                Return BitConverter.ToString(bytes).Replace("-", ":")
            Next
            Return ""
        End Function

        ''' <summary>The four identifiers as &lt;config&gt; with idC, idD, idB and idM elements.</summary>
        Public Function GetFullConfigXml() As String
            Dim doc As New Xml.XmlDocument()
            Dim root As Xml.XmlElement = doc.CreateElement("config")
            doc.AppendChild(root)
            root.AppendChild(doc.CreateElement("idC")).InnerText = GetCPUId()
            root.AppendChild(doc.CreateElement("idD")).InnerText = GetDiskSerialNumber()
            root.AppendChild(doc.CreateElement("idB")).InnerText = GetMotherBoardSerialNumber()
            root.AppendChild(doc.CreateElement("idM")).InnerText = GetMACAddress()
            Return doc.OuterXml
        End Function
    End Class

End Namespace
