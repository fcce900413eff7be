' Dialogs that end with Me.Hide (issue 16): the windows under them take clicks again, as on Windows.
Public Class DialoghiTests

    Public Sub New()
        Connetti()
    End Sub

    ''' <summary>Each dialog is answered from its own message loop, so the dialogs a click opens are answered too.</summary>
    Private Shared Sub Dialoghi(azione As Action, risposta As Action(Of Form))
        ConDialoghi(azione, Sub(f) f.BeginInvoke(New MethodInvoker(Sub() risposta(f))))
    End Sub

    ''' <summary>Past the licence, Timer1_Tick shows frmLogin over the shown main window.</summary>
    <Fact>
    Public Sub DopoIlLoginLaFinestraPrincipaleRiceveIClic()
        Dim a As New frmAvvio
        a.Timer1.Enabled = False
        a.Show()
        Dim frmL As New frmLogin
        Dim server As String = xDatabaseName, catalogo As String = xCatalog, utente As String = xUsername, password As String = xUserPassword
        Dialoghi(Sub() frmL.ShowDialog(), Sub(f)
                                              If f IsNot frmL Then f.Close() : Return
                                              frmL.txtDatabaseName.Text = server
                                              frmL.txtCatalog.Text = catalogo
                                              frmL.txtUserName.Text = utente
                                              frmL.txtPassword.Text = password
                                              frmL.SimpleButton30.PerformClick()
                                          End Sub)
        Assert.Equal("C", frmL.Tag)
        frmL.Dispose()
        Assert.True(a.Enabled)
        a.Close()
    End Sub

    ''' <summary>frmLicenze → Aggiungi → frmEditLicenza → Conferma, then Aggiungi again.</summary>
    <Fact>
    Public Sub DopoUnDialogoNascostoLaFinestraSottoRiceveIClic()
        xAppLicenzaDeveloper = True
        Dim lic As New frmLicenze
        Dim abilitata As Boolean = False
        Dim aperti As Integer = 0
        Dialoghi(Sub() lic.ShowDialog(), Sub(f)
                                             If f Is lic Then
                                                 lic.SimpleButton5.PerformClick()
                                                 abilitata = lic.Enabled
                                                 lic.SimpleButton5.PerformClick()
                                                 lic.Hide()
                                             ElseIf TypeOf f Is frmEditLicenza Then
                                                 Dim e = DirectCast(f, frmEditLicenza)
                                                 aperti += 1
                                                 e.IDCODE = "DIALOGHI01"
                                                 e.UTENZA = "Cliente dialoghi"
                                                 If aperti = 1 Then e.SimpleButton3.PerformClick() Else e.SimpleButton4.PerformClick()
                                             Else
                                                 f.Close()
                                             End If
                                         End Sub)
        xAppLicenzaDeveloper = False
        Assert.True(abilitata)
        Assert.Equal(2, aperti)
        Assert.Equal(1, FunzionidiBase.RowCountSqlGenerico("SELECT ID FROM LICENZE WHERE IDCODE='DIALOGHI01'"))
    End Sub

End Class
