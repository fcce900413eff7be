' Lists the rows of the licenze table in a DevExpress grid and lets the user add, edit, delete,
' expire and print them. Each change goes through clsLICENZE or direct SQL. AggiornaDati then
' reloads the table into the shared cDataSet, and BindData rebinds the grid to it, so row handles
' only hold until the next reload. Id reads the focused row's ID, and PuntaRecord refocuses a
' given ID after a reload.
Imports System.ComponentModel

Public Class frmLicenze


Private Sub frmLicenze_Load(sender As Object, e As EventArgs) Handles Me.Load

End Sub

    ''' <summary>
    ''' One DataSet is reused across reloads. BindData clears it and refills its "documenti" table,
    ''' so the grid always binds to this same object.
    ''' </summary>
    Private cDataSet As New DataSet

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If xAppLicenzaDeveloper Then
            Panel1.Visible = True
        Else
            Panel1.Visible = False
        End If
        ' The default cutoff for the expiry update is today's date with no time part.
        dtData.DateTime = Now.Date

        AggiornaDati()
    End Sub

    Sub AggiornaDati()

        Dim vStringaSql As String = "SELECT * from licenze order by utenza"
        BindData(vStringaSql)
        ' After every reload, focus lands on the last row in utenza order.
        GridViewLicenze.MoveLast()
    End Sub

    ''' <summary>
    ''' An empty string falls back to the parametri query, but AggiornaDati always passes the
    ''' licenze query.
    ''' </summary>
    Private Sub BindData(Optional vStringaSql As String = "")
        cDataSet.Clear()
        Dim vquery As String
        If Len(vStringaSql) > 0 Then
            vquery = vStringaSql
        Else
            vquery = "Select * from parametri order by id"
        End If
        AggiungiTabella(cDataSet, "documenti", vquery)
        ' Clearing DataSource before reassigning makes the grid rebind even though the DataSet
        ' object itself is unchanged.
        GridLicenze.DataSource = Nothing
        GridLicenze.DataSource = cDataSet
        GridLicenze.DataMember = "documenti"
        GridLicenze.Views(0).RefreshData()
    End Sub

    ''' <summary>
    ''' Returns 0 when the table is empty or reading the focused cell throws, for example when the
    ''' cell is null, so callers treat 0 as no selection.
    ''' </summary>
    Friend Function Id() As Long
        Try
            If cDataSet.Tables(0).Rows.Count > 0 Then
                Id = GridViewLicenze.GetRowCellValue(GridViewLicenze.FocusedRowHandle, "ID")
            Else
                Id = 0
            End If
        Catch ex As Exception
            Id = 0
        End Try
    End Function

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        ' The form is hidden rather than closed, so the instance and its Tag of "C" stay readable.
        Me.Tag = "C"
        Me.Hide()
    End Sub

    Private Sub SimpleButton9_Click(sender As Object, e As EventArgs) Handles SimpleButton9.Click
        Dim cLicenze As New clsLICENZE
        If Not Id() = 0 Then
            Dim vId As Long = Id()
            cLicenze.Edit(vId)
            ' The reload moves focus to the last row, so PuntaRecord puts it back on the edited
            ' ID.
            AggiornaDati()
            PuntaRecord(vId)
        End If

    End Sub

    Private Sub SimpleButton5_Click(sender As Object, e As EventArgs) Handles SimpleButton5.Click
        Dim cLicenze As New clsLICENZE
        ' Only a Nuovo result above 0 is treated as a new ID; otherwise nothing is refreshed.
        Dim vId As Long = cLicenze.Nuovo
        If vId > 0 Then

            AggiornaDati()
            PuntaRecord(vId)
        End If

    End Sub

    Private Sub PuntaRecord(vid As Long)

        Dim vIRow As Int32
        ' The ID is searched in the bound list through the CurrencyManager, and the list index
        ' found is then turned into a grid row handle.
        Dim cmBinder As CurrencyManager = BindingContext(GridLicenze.DataSource, GridLicenze.DataMember)
        Dim props As PropertyDescriptorCollection = cmBinder.GetItemProperties()
        Dim pdSSN As PropertyDescriptor = props("ID")
        vIRow = CType(cmBinder.List, IBindingList).Find(pdSSN, vid)
        GridViewLicenze.FocusedRowHandle = GridViewLicenze.GetRowHandle(vIRow)

    End Sub

    Private Sub SimpleButton6_Click(sender As Object, e As EventArgs) Handles SimpleButton6.Click
        Dim vId As Long = Id()
        If Not (vId = 0) Then
            ' The dialog defaults to No, so pressing Enter cancels.
            If MsgBox("Eliminare la licenza selezionata ?", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, cApplicationName) = vbNo Then Exit Sub
            Dim cLicenze As New clsLICENZE
            cLicenze.Locate(vId)
            cLicenze.Elimina(vId)

            AggiornaDati()
        End If

    End Sub

    Private Sub btnScadenze_Click(sender As Object, e As EventArgs) Handles btnScadenze.Click
        If MsgBox("Aggiornare lo status delle licenze in base alla data di scadenza indicata ?", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, cApplicationName) = vbNo Then Exit Sub
        ' Rows whose SCADENZA is strictly earlier than the dtData date get SCADUTO=1, so rows
        ' dated exactly that day are left unchanged.
        EseguiSql("update LICENZE set SCADUTO=1 WHERE SCADENZA<" & GeneraDataSql(CDate(dtData.Text)))

        AggiornaDati()
    End Sub

    Private Sub SimpleButton11_Click(sender As Object, e As EventArgs) Handles SimpleButton11.Click
        If MsgBox("Eliminare le licenze già scadute ?", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, cApplicationName) = vbNo Then Exit Sub
        Dim vDT As New DataTable
        ' For each expired licence, the LICENZE_HWID rows with its IDCODE are deleted before the
        ' LICENZE row itself.
        RiempiDataTable(vDT, "SELECT ID, IDCODE FROM LICENZE WHERE SCADUTO=1")
        Dim vRow As DataRow
        For Each vRow In vDT.Rows
            EseguiSql("DELETE FROM LICENZE_HWID WHERE IDCODE='" & vRow("IDCODE").ToString & "'")
            EseguiSql("DELETE FROM LICENZE WHERE ID=" & vRow("ID").ToString)
        Next
        AggiornaDati()
    End Sub


    Private Sub SimpleButton7_Click(sender As Object, e As EventArgs) Handles SimpleButton7.Click
        If Id() <> 0 Then
            Dim cLicenze As New clsLICENZE
            cLicenze.Locate(Id)
            ' When xAppLicenzaDeveloper is set, the ACC_Q check is skipped; otherwise the IDCODE
            ' is taken only if ACC_Q is true.
            If xAppLicenzaDeveloper = False Then
                If Not cLicenze.ACC_Q Then
                    MsgBox("L'utente non ha autorizzato l'accesso ai propri dati", 16, cApplicationName)
                    Exit Sub
                End If
            End If
            xAppIDCODE = cLicenze.IDCODE
            MsgBox("Impostato IDCODE: " & xAppIDCODE.ToString, , cApplicationName)
        End If

    End Sub


    Private Sub SimpleButton35_Click(sender As Object, e As EventArgs) Handles SimpleButton35.Click
        Dim cLICENZE As New clsLICENZE

        If Not Id() = 0 Then
            Dim vId As Long
            vId = Id()
            cLICENZE.Locate(vId)
            ' frmPostazioni opens modally with the selected licence's IDCODE.
            Dim f As New frmPostazioni With {.IDCODE = cLICENZE.IDCODE}
            f.ShowDialog()
        End If
    End Sub

    Private Sub dtData_EditValueChanged(sender As Object, e As EventArgs) Handles dtData.EditValueChanged

    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim ps As New DevExpress.XtraPrinting.PrintingSystem
        Dim compositeLink As New DevExpress.XtraPrinting.PrintableComponentLink(ps)
        compositeLink.PrintingSystem = ps
        compositeLink.PrintingSystemBase = ps
        compositeLink.Component = GridLicenze
        compositeLink.CreateDocument()
        ' The grid is printed as displayed, scaled to one page width, in a preview window.
        ps.Document.AutoFitToPagesWidth = 1
        compositeLink.ShowPreview()
    End Sub
End Class
