Imports System.Net.NetworkInformation

''' <summary>
''' The interface details dialog that ShowInterfaceDetails opens: the interface's IPv4
''' statistics and its IP properties, each as a branch of the tree.
''' </summary>
Public Class DetailTree
    Inherits Form

    Friend WithEvents detailsTree As TreeView

    ''' <summary>
    ''' The tree fills the whole form. Each loader adds its own top-level branch, so calling a
    ''' loader twice adds a second copy of that branch.
    ''' </summary>
    Public Sub New()
        detailsTree = New TreeView With {.Name = "detailsTree", .Dock = DockStyle.Fill}
        Controls.Add(detailsTree)
        Text = "Interface Details"
        ClientSize = New Size(420, 380)
        StartPosition = FormStartPosition.CenterParent
    End Sub

    Public Sub LoadIPv4InterfaceStats(ByVal stats As IPv4InterfaceStatistics)
        Dim node As TreeNode = detailsTree.Nodes.Add("IPv4 Statistics")
        ' Each value is passed as a lambda, not read here, so the property getter runs inside
        ' AddValue's Try. A counter this system does not support then shows n/a without stopping
        ' the rest of the branch.
        AddValue(node, "Bytes Received", Function() stats.BytesReceived)
        AddValue(node, "Bytes Sent", Function() stats.BytesSent)
        AddValue(node, "Incoming Packets Discarded", Function() stats.IncomingPacketsDiscarded)
        AddValue(node, "Incoming Packets With Errors", Function() stats.IncomingPacketsWithErrors)
        AddValue(node, "Incoming Unknown Protocol Packets", Function() stats.IncomingUnknownProtocolPackets)
        AddValue(node, "Non Unicast Packets Received", Function() stats.NonUnicastPacketsReceived)
        AddValue(node, "Non Unicast Packets Sent", Function() stats.NonUnicastPacketsSent)
        AddValue(node, "Outgoing Packets Discarded", Function() stats.OutgoingPacketsDiscarded)
        AddValue(node, "Outgoing Packets With Errors", Function() stats.OutgoingPacketsWithErrors)
        AddValue(node, "Output Queue Length", Function() stats.OutputQueueLength)
        AddValue(node, "Unicast Packets Received", Function() stats.UnicastPacketsReceived)
        AddValue(node, "Unicast Packets Sent", Function() stats.UnicastPacketsSent)
        ' Expanding after all children are added shows the branch open when the dialog appears.
        node.Expand()
    End Sub

    Public Sub LoadIPProperties(ByVal props As IPInterfaceProperties)
        Dim node As TreeNode = detailsTree.Nodes.Add("IP Properties")
        AddValue(node, "DNS Suffix", Function() props.DnsSuffix)
        AddValue(node, "DNS Enabled", Function() props.IsDnsEnabled)
        AddValue(node, "Dynamic DNS Enabled", Function() props.IsDynamicDnsEnabled)
        ' Select is lazy, so the address collection is only read when AddList enumerates it,
        ' inside its Try; a failing collection is caught there.
        AddList(node, "Unicast Addresses", Function() props.UnicastAddresses.Select(Function(a) a.Address.ToString))
        AddList(node, "Multicast Addresses", Function() props.MulticastAddresses.Select(Function(a) a.Address.ToString))
        AddList(node, "Anycast Addresses", Function() props.AnycastAddresses.Select(Function(a) a.Address.ToString))
        AddList(node, "DNS Servers", Function() props.DnsAddresses.Select(Function(a) a.ToString))
        AddList(node, "Gateways", Function() props.GatewayAddresses.Select(Function(a) a.Address.ToString))
        AddList(node, "DHCP Servers", Function() props.DhcpServerAddresses.Select(Function(a) a.ToString))
        AddList(node, "WINS Servers", Function() props.WinsServersAddresses.Select(Function(a) a.ToString))
        node.Expand()
    End Sub

    ''' <summary>Adds "name: value"; a figure that this system does not keep shows as n/a.</summary>
    Private Shared Sub AddValue(ByVal parent As TreeNode, ByVal name As String, ByVal value As Func(Of Object))
        Dim text As String
        Try
            ' Convert.ToString turns a Boolean into "True" or "False" and a Nothing value into an
            ' empty string, so an unset DNS suffix shows as "DNS Suffix: " with nothing after it.
            text = Convert.ToString(value())
        Catch ex As Exception When TypeOf ex Is NotImplementedException OrElse TypeOf ex Is PlatformNotSupportedException OrElse TypeOf ex Is NetworkInformationException
            text = "n/a"
        End Try
        parent.Nodes.Add(name & ": " & text)
    End Sub

    Private Shared Sub AddList(ByVal parent As TreeNode, ByVal name As String, ByVal values As Func(Of IEnumerable(Of String)))
        ' The branch is added before enumeration, so an empty collection still shows its heading
        ' with no children under it.
        Dim node As TreeNode = parent.Nodes.Add(name)
        Try
            For Each value As String In values()
                node.Nodes.Add(value)
            Next
        Catch ex As Exception When TypeOf ex Is NotImplementedException OrElse TypeOf ex Is PlatformNotSupportedException OrElse TypeOf ex Is NetworkInformationException
            ' If enumeration fails partway, the addresses already added stay, and n/a follows
            ' them.
            node.Nodes.Add("n/a")
        End Try
    End Sub
End Class
