Imports System.Security.Cryptography.X509Certificates
Imports System.Net.Security
Imports System.Net.Sockets

''' <summary>
''' Provides two ways to judge a server's TLS certificate. OnRemoteCertificateValidationCallback is
''' the process-wide callback that the HTTPS ORCA request installs, and it accepts a certificate
''' only when there are no policy errors. SslStreamCreator7 opens a TLS stream to port 443 and lets
''' the subscribers of its event decide whether to accept. They decide through a
''' RemoteCertificationValidationArgs object whose IsAccept starts as False.
''' </summary>
Module basSSL7
    Public Function OnRemoteCertificateValidationCallback(ByVal sender As Object, ByVal certificate As X509Certificate, ByVal chain As System.Security.Cryptography.X509Certificates.X509Chain, ByVal sslPolicyErrors As System.Net.Security.SslPolicyErrors) As Boolean
        Return sslPolicyErrors = System.Net.Security.SslPolicyErrors.None
    End Function
End Module

Public Class SslStreamCreator7
    Private Const _defaultPort As Int32 = 443

    Public Event RemoteCertificationValidation(ByVal sender As Object, ByVal e As RemoteCertificationValidationArgs)

    ''' <summary>
    ''' Connects, then runs the client handshake with RemoteHost as the expected server name. On
    ''' success the caller owns the returned stream and must dispose of it.
    ''' </summary>
    Public Function CreateStream(ByVal RemoteHost As String) As SslStream
        Dim tcpClient As TcpClient = New TcpClient()
        tcpClient.Connect(RemoteHost, _defaultPort)

        Dim validationCallback As RemoteCertificateValidationCallback = New RemoteCertificateValidationCallback(AddressOf ConnectionRemoteCertificateValidationCallback)

        ' The stream owns the connection: disposing it closes the socket, and so does a failed handshake.
        Dim sslStream As SslStream = New SslStream(tcpClient.GetStream(), False, validationCallback)
        Try
            sslStream.AuthenticateAsClient(RemoteHost)
        Catch
            ' A failed handshake, including a rejection by the event, closes the socket and
            ' rethrows, so the caller sees the original exception.
            tcpClient.Close()
            Throw
        End Try

        Return sslStream
    End Function

    Private Function ConnectionRemoteCertificateValidationCallback(ByVal sender As Object, ByVal certificate As X509Certificate,
                                                                   ByVal chain As X509Chain, ByVal sslPolicyErrors As SslPolicyErrors) As Boolean
        Dim validationArgs As RemoteCertificationValidationArgs = New RemoteCertificationValidationArgs(certificate, chain, sslPolicyErrors)
        RaiseEvent RemoteCertificationValidation(Me, validationArgs)
        ' With no subscriber, IsAccept stays False and every certificate is rejected. With several
        ' subscribers, all of them share one args object, and whichever sets IsAccept last
        ' decides.
        Return validationArgs.IsAccept
    End Function
End Class

Public Class RemoteCertificationValidationArgs
    Inherits EventArgs

    Private _certificate As X509Certificate
    Public ReadOnly Property Certificate As X509Certificate
        Get
            Return _certificate
        End Get
    End Property

    Private _chain As X509Chain
    Public ReadOnly Property Chain As X509Chain
        Get
            Return _chain
        End Get
    End Property

    Private _errors As SslPolicyErrors
    Public ReadOnly Property SslPolicyErrors As SslPolicyErrors
        Get
            Return _errors
        End Get
    End Property

    Private _isAccept As Boolean = False
    Public Property IsAccept As Boolean
        Get
            Return _isAccept
        End Get
        Set(ByVal value As Boolean)
            _isAccept = value
        End Set
    End Property

    ''' <summary>
    ''' The constructor is Friend, so only code in this assembly creates the args. Handlers can read
    ''' the certificate details and change only IsAccept.
    ''' </summary>
    Friend Sub New(ByVal certificate As X509Certificate, ByVal chain As X509Chain, ByVal errors As SslPolicyErrors)
        _certificate = certificate
        _chain = chain
        _errors = errors
        Me.IsAccept = False
    End Sub
End Class
