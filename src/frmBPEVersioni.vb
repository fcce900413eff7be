Imports System.ComponentModel

''' <summary>
''' Chart-of-accounts versions (BPE_VER). Call AggiornaDati before ShowDialog. Tag "C" on confirm,
''' "A" on cancel; the form is hidden, so the caller reads Id afterwards.
''' </summary>
Public Class frmBPEVersioni

    Private ds As New DataSet
    Private cSoloStandard As Boolean = False

    ''' <summary>
    ''' Picking a version for a company: the versions cannot be created or changed from here.
    ''' </summary>
    Public WriteOnly Property SelezioneAzienda As Boolean
        Set(value As Boolean)
            SimpleButton7.Visible = Not value
            SimpleButton9.Visible = Not value
        End Set
    End Property

    ''' <summary>
    ''' True lists the STANDARD versions only; otherwise the versions of the current IDCODE.
    ''' </summary>
    Public WriteOnly Property SelezionaSoloVersioniStandardBPExcel As Boolean
        Set(value As Boolean)
            cSoloStandard = value
        End Set
    End Property

    Public Sub AggiornaDati()
        Dim cTesto As String = "SELECT * FROM BPE_VER WHERE ID>0"

        If cSoloStandard Then
            cTesto += " AND STANDARD=1"
        Else
            cTesto += " AND IDCODE='" + Replace(xAppIDCODE, "'", "''") + "'"
        End If
        cTesto += " ORDER BY DESCRIZIONE"

        BindData(cTesto)
    End Sub

    Private Sub PuntaRecord(ByVal vid As Long)
        Dim cm As CurrencyManager
        Dim pd As PropertyDescriptor

        cm = Me.BindingContext(GridControl1.DataSource, GridControl1.DataMember)
        pd = cm.GetItemProperties()("ID")
        GridView1.FocusedRowHandle = GridView1.GetRowHandle(CType(cm.List, IBindingList).Find(pd, vid))
    End Sub

    Private Sub BindData(ByVal vTesto As String)
        ds.Clear()

        AggiungiTabella(ds, "documenti", vTesto)

        ' Clearing DataSource first forces a full rebind to the reused DataSet.
        Me.GridControl1.DataSource = Nothing
        Me.GridControl1.DataSource = ds
        Me.GridControl1.DataMember = "documenti"
        Me.GridControl1.Views(0).RefreshData()
    End Sub

    Friend Function Id() As Long
        If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then
            Return CLng(Me.GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "ID"))
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' A new version is opened on a reserved id (clsBPE_VER.Nuovo) and stored only on confirm.
    ''' </summary>
    Private Sub SimpleButton7_Click(sender As Object, e As EventArgs) Handles SimpleButton7.Click
        Dim cVersione As New clsBPE_VER
        Dim vId As Long = cVersione.Nuovo()
        If vId > 0 Then
            AggiornaDati()
            PuntaRecord(vId)
        End If
    End Sub

    Private Sub SimpleButton9_Click(sender As Object, e As EventArgs) Handles SimpleButton9.Click
        Dim cVersione As New clsBPE_VER
        Dim vId As Long = Id()
        If vId <> 0 Then
            cVersione.Edit(vId)
            AggiornaDati()
            PuntaRecord(vId)
        End If
    End Sub

    Public Sub Conferma()
        If Id() > 0 Then
            Me.Tag = "C"
            Me.Hide()
        End If
    End Sub

    Private Sub SimpleButton10_Click(sender As Object, e As EventArgs) Handles SimpleButton10.Click
        Conferma()
    End Sub

    Private Sub SimpleButton8_Click(sender As Object, e As EventArgs) Handles SimpleButton8.Click
        Me.Tag = "A"
        Me.Hide()
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        Conferma()
    End Sub
End Class
