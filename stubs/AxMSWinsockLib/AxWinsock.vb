' Stand-in for the MSWINSCK.OCX ActiveX control wrapper (not to be had here).
' SKELETON - to be filled in.
Namespace AxMSWinsockLib
    Public Class AxWinsock
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Public Property OcxState As Object
        Public ReadOnly Property LocalIP As String
            Get
                Return "127.0.0.1"
            End Get
        End Property
        Public ReadOnly Property LocalHostName As String
            Get
                Return Environment.MachineName
            End Get
        End Property
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
