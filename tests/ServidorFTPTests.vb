Imports Xunit

Public Class ServidorFTPTests
    <Fact>
    Public Sub SoloDatosDeConexionTomaLosValoresPorDefecto()
        ' Only the four connection arguments are passed, so every later assertion here checks the
        ' default of an optional parameter.
        Dim s As New ServidorFTP("ftp.local", 21, "ana", "clave")
        Assert.Equal({"ftp.local", "ana", "clave"}, {s.Servidor, s.Usuario, s.Contraseña})
        Assert.Equal(21, s.Puerto)
        Assert.Equal(SeguridadFTP.Ninguna, s.Seguridad)
        Assert.False(s.Pasivo)
        Assert.Equal(20000, s.Timeout)
        Assert.Equal(3, s.Reintentos)
    End Sub

    <Fact>
    Public Sub GuardaCadaValorTalComoLlega()
        ' Null, empty, negative and zero arguments are passed to show that the constructor stores
        ' them unchanged instead of rejecting or clamping them.
        Dim s As New ServidorFTP(Nothing, -1, "", Nothing, SeguridadFTP.SoloDatos, True, 0, -5)
        Assert.Null(s.Servidor)
        Assert.Equal(-1, s.Puerto)
        Assert.Equal("", s.Usuario)
        Assert.Null(s.Contraseña)
        Assert.Equal(SeguridadFTP.SoloDatos, s.Seguridad)
        Assert.True(s.Pasivo)
        Assert.Equal(0, s.Timeout)
        Assert.Equal(-5, s.Reintentos)
        ' The Timeout setter is checked too, and it also keeps a negative value.
        s.Timeout = -7
        Assert.Equal(-7, s.Timeout)
    End Sub

    <Fact>
    Public Sub CadaModoDeSeguridadConservaSuNumero()
        ' Pins the underlying values 0 to 6 in declaration order, so inserting, removing or
        ' reordering SeguridadFTP members fails this test.
        Assert.Equal({0, 1, 2, 3, 4, 5, 6}, {SeguridadFTP.Ninguna, SeguridadFTP.Implicita, SeguridadFTP.Explicita,
            SeguridadFTP.ExplicitaConControl, SeguridadFTP.ExplicitaControlOpcional, SeguridadFTP.SoloControl, SeguridadFTP.SoloDatos})
    End Sub
End Class
