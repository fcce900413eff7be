' Every form of the program can be created, shown and closed: its resources (.resx, My.Resources) load.
Public Class FormsTests

    <Fact>
    Public Sub OgniFormSiApreESiChiude()
        TestDb.Connetti()
        ' The report forms read the model workbook that their caller has opened: sheet BCTool with the
        ' number of companies (L18) and where the chart of accounts goes (F28:H28).
        xWorkBook = New DevExpress.Spreadsheet.Workbook
        xcl.Aggiungi("BCTool")
        xcl.VaiAFoglio("BCTool")
        xcl.ScriviNumero("L18", 1)
        xcl.ScriviTesto("F28", "BCTool")
        xcl.ScriviTesto("G28", "A")
        xcl.ScriviNumero("H28", 40)
        Dim errori As New List(Of String)
        For Each t In GetType(frmAvvio).Assembly.GetTypes().Where(Function(x) GetType(Form).IsAssignableFrom(x) AndAlso Not x.IsAbstract)
            ConDialoghi(Sub()
                            Try
                                Using f As Form = CType(Activator.CreateInstance(t), Form)
                                    f.Show()
                                    Application.DoEvents()
                                    f.Close()
                                End Using
                            Catch ex As Exception
                                errori.Add(t.Name & ": " & ex.GetBaseException().Message)
                            End Try
                        End Sub)
        Next
        Assert.Empty(errori)
    End Sub

End Class
