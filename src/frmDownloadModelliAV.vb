Imports System.IO

''' <summary>
''' Models the licence allows (MODELLI_AV, rebuilt from MODELLI on the first Timer1 tick); the chosen
''' one is saved from FILESTORAGE into the company's folder. Tag "C" when a file was saved, and its
''' path is in NomeCompleto.
''' </summary>
Public Class frmDownloadModelliAV

    Private ds As New DataSet
    Private cIdAzienda As Long = 0
    Private cSoloAlimentabili As Boolean = False
    Private cNomeCompleto As String = ""

    Public WriteOnly Property ID_AZIENDA As Long
        Set(value As Long)
            cIdAzienda = value
        End Set
    End Property

    Public WriteOnly Property SOLO_ALIMENTABILI As Boolean
        Set(value As Boolean)
            cSoloAlimentabili = value
        End Set
    End Property

    Public ReadOnly Property NomeCompleto As String
        Get
            Return cNomeCompleto
        End Get
    End Property

    Private Sub frmDownloadModelliAV_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The list is rebuilt once the form shows, whether or not the caller started the timer.
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Dim cModelli As New clsMODELLI_AV
        cModelli.Aggiorna()
        AggiornaDati()
    End Sub

    Public Sub AggiornaDati()
        Dim cTesto As String

        cTesto = "SELECT * FROM MODELLI_AV WHERE IDCODE='" + Replace(xAppIDCODELicenza, "'", "''") + "' AND LICENZA=1"
        If cSoloAlimentabili Then cTesto += " AND ALIMENTABILE=1"
        cTesto += " ORDER BY DESCRIZIONE"

        ds.Clear()
        AggiungiTabella(ds, "documenti", cTesto)

        Me.GridControl1.DataSource = Nothing
        Me.GridControl1.DataSource = ds
        Me.GridControl1.DataMember = "documenti"
        Me.GridControl1.Views(0).RefreshData()
    End Sub

    ''' <summary>
    ''' The model code (MODELLI.ID, the FILESTORAGE key) of the focused row, or "".
    ''' </summary>
    Friend Function Id() As String
        If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then
            Return CStr(Me.GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "CODICE"))
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' The company's default folder (the current company when none was given), else the user's
    ''' documents folder of the program.
    ''' </summary>
    Private Function Cartella() As String
        Dim vCartella As String = xAppUserDocument
        Dim vIdAzienda As Long = If(cIdAzienda > 0, cIdAzienda, xIdAzienda)
        If vIdAzienda > 0 Then
            Dim cAzienda As New clsAZIENDE
            cAzienda.Locate(vIdAzienda)
            If cAzienda.CARTELLA_PREDEFINITA <> "" Then vCartella = cAzienda.CARTELLA_PREDEFINITA
        End If
        Directory.CreateDirectory(vCartella)
        Return vCartella
    End Function

    Private Sub SimpleButton10_Click(sender As Object, e As EventArgs) Handles SimpleButton10.Click
        Dim vCodice As String = Id()
        If vCodice = "" Then Exit Sub

        Dim vFile As String = Path.Combine(Cartella(), CStr(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "NOME_FILE")))
        If File.Exists(vFile) Then
            If MsgBox("Il file " & vFile & " esiste già. Sovrascriverlo ?", vbYesNo + vbDefaultButton2, Variabili.cApplicationName) = vbNo Then Exit Sub
        End If

        Dim cFile As New clsFILESTORAGE
        If cFile.DownloadFile(vCodice, vFile, True) Then
            cNomeCompleto = vFile
            Me.Tag = "C"
            Me.Hide()
        Else
            MsgBox("Impossibile scaricare il modello selezionato", MsgBoxStyle.Critical, Variabili.cApplicationName)
        End If
    End Sub

    Private Sub SimpleButton8_Click(sender As Object, e As EventArgs) Handles SimpleButton8.Click
        Me.Tag = "A"
        Me.Hide()
    End Sub

    Private Sub GridControl1_DoubleClick(sender As Object, e As EventArgs) Handles GridControl1.DoubleClick
        SimpleButton10_Click(sender, e)
    End Sub
End Class
