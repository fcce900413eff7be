' The program's database on the SQL Server stand-in: the login of frmLogin, a report's PIVOT query
' and an error on a missing table, all through the program's own classes.
Imports System.Data.SqlClient

Public Class DatabaseTests

    ''' <summary>
    ''' xUnit builds a new instance of the class for each Fact, so TestDb.Connetti runs before every
    ''' test and no test depends on another's connection state.
    ''' </summary>
    Public Sub New()
        TestDb.Connetti()
    End Sub

    <Fact>
    Public Sub LoginConPasswordGiustaEErrata()
        Assert.Equal(1L, xSys.ID)
        Dim f As New frmLogin
        f.Show()
        f.txtDatabaseName.Text = xDatabaseName
        f.txtCatalog.Text = xCatalog
        f.txtUserName.Text = xUsername
        Dim giusta As String = xUserPassword
        ' Appending "x" gives a password that surely differs from the right one, so the first
        ' click must fail while the login fields stay otherwise valid.
        f.txtPassword.Text = giusta & "x"
        ' The click goes through ConDialoghi so that the error box opened by the failed login is
        ' answered and its text lands in Messaggi, which the next assertions read.
        ConDialoghi(Sub() f.SimpleButton30.PerformClick())
        Assert.False(xConnessione)
        Assert.Contains(Messaggi, Function(m) m.Contains("Errore di connessione"))
        f.txtPassword.Text = giusta
        ConDialoghi(Sub() f.SimpleButton30.PerformClick())
        ' A Tag of "C" is what the form leaves after a successful login; the stored password must
        ' still be the right one afterwards.
        Assert.Equal("C", f.Tag)
        Assert.Equal(giusta, xUserPassword)
        f.Close()
    End Sub

    <Fact>
    Public Sub PivotDelReportUnaColonnaPerMese()
        ' A fresh ticket keeps this financing's rows apart from rows left by other runs, so the
        ' pivot sees only the two rows inserted below.
        Dim idFinanziamento As Long = xSys.GetNextTicket(0)
        For mese As Integer = 1 To 2
            ' Example: mese 1 gives DATA 202501 and QUOTA_CAPITALE 100.25, mese 2 gives DATA
            ' 202502 and 200.50.
            Dim d As New clsPREVISIONALI_FIN_BANCA_DATI With {.ID_PREVISIONALE_FIN_BANCA = idFinanziamento, .ID_AZIENDA = 7, .ANNO = 2025, .MESE = xMesiAnno(mese), .DATA = 202500 + mese, .QUOTA_CAPITALE = mese * 100.25D}
            ConDialoghi(Sub() d.Inserisci())
        Next
        ' the query as frmVisBudgetTesoreria writes it
        Dim dt As New DataTable
        ' The inner query projects only DATA and QUOTA_CAPITALE, so PIVOT has no grouping column
        ' left: it yields one row, with one column per IN value, each holding the average of a
        ' single row or NULL.
        RiempiDataTable(dt, "SELECT        *" & vbCrLf &
            "FROM            (SELECT        TOP (100) PERCENT dbo.PREVISIONALI_FIN_BANCA_DATI.DATA, dbo.PREVISIONALI_FIN_BANCA_DATI.QUOTA_CAPITALE" & vbCrLf &
            "                          FROM            dbo.PREVISIONALI_FIN_BANCA_DATI" & vbCrLf &
            "                          WHERE        (dbo.PREVISIONALI_FIN_BANCA_DATI.ID_AZIENDA = 7) AND (dbo.PREVISIONALI_FIN_BANCA_DATI.ID_PREVISIONALE_FIN_BANCA = " & idFinanziamento.ToString & ")" & vbCrLf &
            "                          ORDER BY dbo.PREVISIONALI_FIN_BANCA_DATI.DATA) AS source_table PIVOT (avg(QUOTA_CAPITALE) FOR DATA IN ([202501],[202502],[202503])) AS PIVOTTABLE")
        Assert.Equal({"202501", "202502", "202503"}, dt.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal(100.25D, CDec(dt.Rows(0)("202501")))
        Assert.Equal(200.5D, CDec(dt.Rows(0)("202502")))
        ' No row has DATA 202503, so its column exists but holds NULL.
        Assert.True(IsDBNull(dt.Rows(0)("202503")))
    End Sub

    <Fact>
    Public Sub TabellaMancanteDaErrore()
        ' EseguiSql must let the SqlException through, and 208 is SQL Server's number for an
        ' invalid object name.
        Dim ex As SqlException = Assert.Throws(Of SqlException)(Sub() EseguiSql("DELETE FROM RIGHE_TEMPLATE WHERE ID_TEMPLATE=1"))
        Assert.Equal(208, ex.Number)
        Assert.Contains("Invalid object name 'RIGHE_TEMPLATE'.", ex.Message)
    End Sub

End Class
