' Stand-in for AxMSWinsockLib.AxWinsock, the AxHost wrapper of the MSWINSCK.OCX ActiveX control
' (not to be had here: no ActiveX). It takes what LoginForm's designer sets (OcxState, BeginInit /
' EndInit and the ordinary control properties) and gives this machine's LocalIP and LocalHostName,
' the only members the program reads.
Namespace AxMSWinsockLib
    Public Class AxWinsock
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        ' The control's saved state from the form's resources; nothing in it is needed here.
        Public Property OcxState As AxHost.State

        ' The first IPv4 address of this machine that is not a loopback one, else 127.0.0.1.
        Public ReadOnly Property LocalIP As String
            Get
                Try
                    For Each nic In System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
                        If nic.OperationalStatus <> System.Net.NetworkInformation.OperationalStatus.Up Then Continue For
                        For Each a In nic.GetIPProperties().UnicastAddresses
                            If a.Address.AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork AndAlso
                                    Not System.Net.IPAddress.IsLoopback(a.Address) Then Return a.Address.ToString()
                        Next
                    Next
                Catch ex As System.Net.NetworkInformation.NetworkInformationException
                End Try
                Return "127.0.0.1"
            End Get
        End Property

        Public ReadOnly Property LocalHostName As String
            Get
                Return System.Net.Dns.GetHostName()
            End Get
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
