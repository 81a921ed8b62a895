' Fills the server combo box on form load with each distinct IPv4 DNS server address from every
' network interface, and shows any error in a message box.
Partial Class OptionsForm
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub LoadDnsServers() Handles MyBase.Load
        Try
            cbx_SmarterMessaging_ToOCR_Server_IP.Enabled = True

            cbx_SmarterMessaging_ToOCR_Server_IP.Items.Clear()
            For Each netif In System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
                Dim netifProps = netif.GetIPProperties()
                Dim dnsAddrs = netifProps.DnsAddresses
                For Each dnsAddr In dnsAddrs
                    ' Only IPv4 addresses are listed.
                    If dnsAddr.AddressFamily <> System.Net.Sockets.AddressFamily.InterNetwork Then Continue For
                    ' FindStringExact returns -1 when nothing matches, so an address shared by
                    ' several adapters is added once.
                    If cbx_SmarterMessaging_ToOCR_Server_IP.FindStringExact(dnsAddr.ToString) <> -1 Then Continue For

                    cbx_SmarterMessaging_ToOCR_Server_IP.Items.Add(dnsAddr.ToString)
                Next
            Next
        Catch ex As Exception
            DevComponents.DotNetBar.MessageBoxEx.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Class
