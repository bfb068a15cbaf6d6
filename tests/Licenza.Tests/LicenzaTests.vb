' The licence libraries as MilaNo calls them: every path here must refuse; no serial or key is valid.
Public Class RegSwTests

    ''' <summary>
    ''' Each case builds a fresh RegSw and passes "0" as the fifth argument. It checks that
    ''' registration is refused and that no software type is reported, then returns ErrState so the
    ''' caller can match its code.
    ''' </summary>
    Private Shared Function Rifiuto(user As String, serial As String, sw As String, ver As String, hk As Boolean) As String
        Dim reg As New RegSw.RegSw
        Assert.False(reg.IsSoftwareRegistered(user, serial, sw, ver, "0", hk))
        Assert.Equal("", reg.VerifySwType)
        Return reg.ErrState
    End Function

    <Fact>
    Sub SenzaNomeOVersioneRifiuta()
        ' An empty software name and an empty version each give the same Ax001 code.
        Assert.Contains("Errore Ax001", Rifiuto("utente", "seriale", "", "1", False))
        Assert.Contains("Errore Ax001", Rifiuto("utente", "seriale", "PROVA", "", False))
    End Sub

    <Fact>
    Sub SerialeSenzaUtenteOSerialeRifiuta()
        Assert.Contains("Errore Hx001", Rifiuto("", "ABCD", "PROVA", "1", False))
    End Sub

    <Fact>
    Sub SerialeErratoRifiuta()
        ' A non-empty user with a serial that matches nothing gives Ix001.
        Assert.Contains("Errore Ix001", Rifiuto("Mario Rossi", "0123-4567-89AB-CDEF", "PROVA", "1", False))
    End Sub

    <Fact>
    Sub VersioneNonNumericaRifiuta()
        Assert.Contains("Errore Jx001", Rifiuto("Mario Rossi", "0123", "PROVA", "uno", False))
    End Sub

    <Fact>
    Sub ChiaveHardwareAssenteRifiuta()
        ' With the hardware flag set and no user or serial, the refusal carries the upper-case
        ' ERRORE Ax002 code.
        Assert.Contains("ERRORE Ax002", Rifiuto("", "", "PROVA", "1", True))
        ' With user and serial the wrong serial falls back to the key, which is absent too.
        Assert.Contains("ERRORE Ax002", Rifiuto("Mario Rossi", "0123", "PROVA", "1", True))
    End Sub
End Class

Public Class ReadSwTests

    <Fact>
    Sub SerialeCheNonCorrispondeRifiuta()
        Dim sw As New swKey.ReadSw
        ' VerifySN refuses whether the values are passed to it or to the constructor, and
        ' getTipoSw stays Nothing after either refusal.
        Assert.False(sw.VerifySN("Mario Rossi", "PROVA", "1", "0123456789ABCDEF0123456789ABCDEF"))
        Assert.Equal(Nothing, sw.getTipoSw)

        Dim sw2 As New swKey.ReadSw("Mario Rossi", "PROVA", "1", "0123-4567-89AB-CDEF")
        Assert.False(sw2.VerifySN)
        Assert.Equal(Nothing, sw2.getTipoSw)
    End Sub
End Class

Public Class ReadHwTests

    <Fact>
    Sub SenzaChiaveGliAccessiFalliscono()
        ' With no key present, ReadHw is still built, and each accessor gives its empty answer:
        ' False, empty strings or position -1.
        Dim hw As New hwKey.ReadHw("ETICHETTA", "PAROLA")
        Assert.Equal("Errore HW: 0", hw.ErrState)
        Assert.False(hw.getHwKey)
        Assert.Equal("", hw.getSNKey)
        Assert.Equal("", hw.ReadKeyData)
        Assert.Equal(-1, hw.getPosSw("PROVA", "1"))
        Assert.Equal("", hw.getNominativoCliente(False))
    End Sub
End Class
