' Fills the IP address drop-down with the IPv4 DNS server addresses of every network interface on
' the machine when the form loads, listing each address once.
Option Strict Off
Imports System.Net
Imports DevComponents.DotNetBar

Partial Public Class OptionsForm2
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub LoadDnsServers() Handles MyBase.Load

        Try

            cboIPAddress.Enabled = True
            ' Clearing first means a repeated Load event rebuilds the list instead of appending to
            ' it.
            cboIPAddress.Items.Clear()

            Dim oNetInterface As Net.NetworkInformation.NetworkInterface

            For Each oNetInterface In Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces

                Dim oProperties As Net.NetworkInformation.IPInterfaceProperties
                oProperties = oNetInterface.GetIPProperties()

                Dim oIP As Net.NetworkInformation.IPAddressCollection
                oIP = oProperties.DnsAddresses

                Dim thisIP As IPAddress
                For Each thisIP In oIP

                    ' Not with <> -1 means the text was not found, so duplicates shared by several
                    ' interfaces are added once; IPv6 addresses are then dropped.
                    If Not cboIPAddress.FindStringExact(thisIP.ToString) <> -1 Then
                        If thisIP.AddressFamily = Net.Sockets.AddressFamily.InterNetwork Then
                            cboIPAddress.Items.Add(thisIP.ToString)
                        End If

                    End If

                Next

            Next

        Catch ex As Exception
            ' Any failure is shown as a warning, and addresses added before it stay in the list.
            MessageBoxEx.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

End Class
