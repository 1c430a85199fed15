''' <summary>
''' Holds the settings for one FTP connection, all set through the constructor and still writable
''' afterward through public properties.
''' </summary>
Public Class ServidorFTP
    Public Property Servidor As String
    Public Property Puerto As Integer
    Public Property Seguridad As SeguridadFTP
    Public Property Pasivo As Boolean
    Public Property Timeout As Integer
    Public Property Usuario As String
    Public Property Contraseña As String
    Public Property Reintentos As Integer
    ''' <summary>
    ''' Only server, port, user and password are required; omitted arguments give Ninguna security,
    ''' Pasivo False, a Timeout of 20000 and 3 Reintentos.
    ''' </summary>
    Public Sub New(Servidor As String, Puerto As Integer, Usuario As String, Contraseña As String, Optional Seguridad As SeguridadFTP = SeguridadFTP.Ninguna, Optional Pasivo As Boolean = False, Optional timeout As Integer = 20000, Optional Reintentos As Integer = 3)
        Me.Servidor = Servidor
        Me.Puerto = Puerto
        Me.Seguridad = Seguridad
        Me.Pasivo = Pasivo
        Me.Timeout = timeout
        Me.Usuario = Usuario
        Me.Contraseña = Contraseña
        Me.Reintentos = Reintentos
    End Sub
End Class

''' <summary>
''' Explicit values 0 through 6 keep each member's integer stable if members are reordered.
''' </summary>
Public Enum SeguridadFTP
    Ninguna = 0
    Implicita = 1
    Explicita = 2
    ExplicitaConControl = 3
    ExplicitaControlOpcional = 4
    SoloControl = 5
    SoloDatos = 6
End Enum
