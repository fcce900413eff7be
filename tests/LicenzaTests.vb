' The licence check as the program joins it, on the licensing stand-in that refuses every licence.
Public Class LicenzaTests

    <Fact>
    Public Sub AvvioNonTrovaLicenzaValida()
        Assert.False(Moduli.AvvioProgramma())
        Assert.False(xgl.LicenzaValida())
        Assert.False(xgl.VerificaOpzione("PIANO ORO"))
    End Sub

    <Fact>
    Public Sub LicenzaDigitataRifiutata()
        Dim gl As New clsGestoreLicenza
        gl.Inizializza()
        Assert.False(gl.RegistraLicenza("BPT-7F3A-91C0-55DE-0042"))
        Assert.False(gl.LicenzaValida())
        Assert.False(gl.VerificaOpzione("GESTOREDATI"))
    End Sub

End Class
