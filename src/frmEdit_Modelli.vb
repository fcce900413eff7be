''' <summary>
''' Edits one model record as a modal dialog whose public properties read and write the form's
''' controls directly, so a caller fills them, shows the form, then reads them back. Picking a model
''' type through ButtonProprietario sets ID_TIPOLOGIA and also overwrites the type text and the
''' Excel and feedable flags, while ButtonPdC sets ID_VERSIONE; each of these setters looks up a
''' description to show on its button. Uploading or deleting the model file writes to FILESTORAGE at
''' once, keyed by the ID text and apart from saving. Saving checks the fields, and for a new model
''' also checks that the ID is unused, then sets Tag to "C" and hides the form; cancelling sets "A".
''' </summary>
Public Class frmEdit_Modelli

    ''' <summary>
    ''' Set only through NUOVO; when True, saving also rejects an ID already present in dbo.MODELLI.
    ''' </summary>
    Private cNuovo As Boolean = False
    ''' <summary>
    ''' Backing field for ID_TIPOLOGIA.
    ''' </summary>
    Private cIdTipologia As Long = 0
    Public Property ID_VERSIONE As Long
        Get
            Return cIdVersione
        End Get
        Set(value As Long)
            cIdVersione = value
            ButtonPdC.Text = ""
            ' Zero or negative IDs skip the lookup and leave the button text empty.
            If cIdVersione > 0 Then
                Dim obj As New clsBPE_VER()
                obj.Locate(value)
                ButtonPdC.Text = obj.DESCRIZIONE
            End If

        End Set
    End Property
    Private Sub frmEdit_Modelli_Load(sender As Object, e As EventArgs) Handles Me.Load
    End Sub
    ''' <summary>
    ''' Backing field for ID_VERSIONE, which starts at 0, so ButtonPdC stays empty until a version
    ''' is set.
    ''' </summary>
    Private cIdVersione As Long = 0
    Public Property OPZIONE As String
        Get
            Return txtOpzione.Text
        End Get
        Set(value As String)
            txtOpzione.Text = value
        End Set
    End Property
    Public WriteOnly Property NUOVO As Boolean
        Set(value As Boolean)
            cNuovo = value
            ' Goes through the property, so marking a record as new also looks up version 1 and
            ' shows its description on ButtonPdC.
            If value Then ID_VERSIONE = 1
        End Set
    End Property
    Public Property EXCEL As Boolean
        Get
            ' Assigning to the property name sets the value the getter returns.
            EXCEL = chkExcel.Checked
        End Get
        Set(value As Boolean)
            chkExcel.Checked = value
        End Set
    End Property
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        dtData.DateTime = Now.Date
        ' Compares only the build part of the application version: for example, 1.0.4.x disables
        ' the version picker and 1.0.5.x leaves it enabled.
        If My.Application.Info.Version.Build < 5 Then
            ButtonPdC.Enabled = False
        End If
    End Sub

    Public Property ID As String
        Get
            Return txtID.Text
        End Get
        Set(value As String)
            txtID.Text = value
        End Set
    End Property
    Public Property DATA As Date
        Get
            Return dtData.DateTime
        End Get
        Set(value As Date)
            dtData.DateTime = value
        End Set
    End Property

    Public Property DESCRIZIONE As String
        Get
            Return txtDescrizione.Text
        End Get
        Set(value As String)
            txtDescrizione.Text = value
        End Set
    End Property
    Public Property VERSIONE As String
        Get
            Return txtVersione.Text
        End Get
        Set(value As String)
            txtVersione.Text = value
        End Set
    End Property
    Public Property NOME_FILE As String
        Get
            Return txtNOME_FILE.Text
        End Get
        Set(value As String)
            txtNOME_FILE.Text = value
        End Set
    End Property
    Public Property TIPOLOGIA As String
        Get
            Return txtTIPOLOGIA.Text
        End Get
        Set(value As String)
            txtTIPOLOGIA.Text = value
        End Set
    End Property
    Public Property ALIMENTABILE As Boolean
        Get
            Return chkAlimentabile.Checked
        End Get
        Set(value As Boolean)
            chkAlimentabile.Checked = value
        End Set
    End Property
    Public Property ID_TIPOLOGIA As Long
        Get
            Return cIdTipologia
        End Get
        Set(value As Long)
            cIdTipologia = value
            ' Unlike ID_VERSIONE, the lookup runs for every value, 0 included, and its description
            ' replaces the button text.
            Dim objTipologiaModello As New clsTIPOLOGIA_MODELLI
            objTipologiaModello.Locate(cIdTipologia)
            ButtonProprietario.Text = objTipologiaModello.DESCRIZIONE
        End Set
    End Property
    Private Sub SimpleButton7_Click(sender As Object, e As EventArgs) Handles SimpleButton7.Click
        Dim estensione As String = ""
        Dim filtro As String = ""
        Dim tipo As String = ""
        If Len(Trim(txtTIPOLOGIA.Text)) = 0 Then
            MsgBox("Selezionare prima la tipologia di file", vbCritical, cApplicationName)
            Return
        End If
        ' Any other type text leaves tipo, estensione and filtro empty, so the dialog gets an
        ' empty filter and the row is stored with empty type and extension.
        Select Case txtTIPOLOGIA.Text
            Case "EXCEL", "SP EXCEL", "AL EXCEL"
                tipo = "E"
                estensione = ".XLSX"
                filtro = "File Excel|*.xlsx"
            Case "POWER BI"
                tipo = "P"
                estensione = ".PBIX"
                filtro = "File Power Bi|*.pbix"
        End Select
        OpenFileDialog1.Filter = filtro
        OpenFileDialog1.Title = "Seleziona il file del modello aggiornato"
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            Try
                Dim vFile As String = OpenFileDialog1.FileName
                ' Only the name without its folder is shown, but the nome_file column is filled
                ' from the description text that InserisciFile receives, not from this name.
                txtNOME_FILE.Text = System.IO.Path.GetFileName(OpenFileDialog1.FileName)
                ' InserisciFile removes any stored file under this ID in the same transaction as the
                ' insert, so one row per ID is left.
                InserisciFile(vFile, txtDescrizione.Text, txtID.Text, tipo, estensione)
            Catch ex As Exception
                ' Database errors are reported inside InserisciFile, so this message mainly covers
                ' failures of ReadAllBytes, which runs before InserisciFile's own Try.
                MsgBox("Errore nell'inserimento del file", vbCritical, xApplicationName)
            End Try
        End If

    End Sub


    Public Sub InserisciFile(vFile As String, vNomeModello As String, vId As String, vTipo As String, vEstensione As String)
        ' The whole file is loaded into memory before any database work starts.
        Dim file_data As Byte() = System.IO.File.ReadAllBytes(vFile)
        Dim cmd As New SqlClient.SqlCommand()
        cmd.Connection = Connection
        Dim trans As SqlClient.SqlTransaction = Nothing
        Try
            ' Connection must be closed on entry, since opening an already open SqlConnection
            ' throws; the Finally block closes it whatever happens.
            Connection.Open()
            trans = Connection.BeginTransaction()
            cmd.Transaction = trans
            ' @id is added once and used by both statements; the other parameters are added only
            ' after the DELETE has run.
            cmd.Parameters.Add(New SqlClient.SqlParameter("@id", vId))
            cmd.CommandText = "DELETE FROM FILESTORAGE WHERE ID=@id"
            cmd.ExecuteNonQuery()
            cmd.CommandText = "INSERT INTO FILESTORAGE(id, nome_file, contenuto, tipo, estensione)VALUES(@id, @filename, @content, @tipo, @estensione)"
            cmd.Parameters.Add(New SqlClient.SqlParameter("@filename", vNomeModello))
            cmd.Parameters.Add(New SqlClient.SqlParameter("@content", file_data))
            cmd.Parameters.Add(New SqlClient.SqlParameter("@tipo", vTipo))
            cmd.Parameters.Add(New SqlClient.SqlParameter("@estensione", vEstensione))
            cmd.ExecuteNonQuery()
            trans.Commit()
            MsgBox("Saved")
        Catch ex As Exception
            ' If Open or BeginTransaction fails, trans is still Nothing and there is nothing to
            ' roll back.
            If trans IsNot Nothing Then trans.Rollback()
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            Connection.Close()
        End Try

    End Sub


    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        If cNuovo Then
            ' The uniqueness check runs only for new models, and single quotes are doubled inside
            ' the N'...' literal: an ID of O'Neil is sent as N'O''Neil'.
            If VerificaEsistenzaSQL("SELECT ID FROM dbo.MODELLI WHERE (ID = N'" & Replace(txtID.Text, "'", "''") & "')") Then
                MsgBox("Esiste già un modello con lo stesso ID. Si prega di modificarlo", vbCritical, cApplicationName)
                Return
            End If
        End If
        If Len(Trim(txtDescrizione.Text)) = 0 Then
            MsgBox("Inserire la descrizione", vbCritical, cApplicationName)
            Return
        End If
        If Len(Trim(txtVersione.Text)) = 0 Then
            MsgBox("Inserire la versione", vbCritical, cApplicationName)
            Return
        End If
        If Len(Trim(txtNOME_FILE.Text)) = 0 Then
            MsgBox("Inserire il nome del file", vbCritical, cApplicationName)
            Return
        End If
        If Len(Trim(txtTIPOLOGIA.Text)) = 0 Then
            MsgBox("Selezionare la tipoligia del file", vbCritical, cApplicationName)
            Return
        End If
        ' Tag tells the caller how the dialog ended; Hide keeps the form and its controls alive,
        ' so the properties can still be read afterwards.
        Me.Tag = "C"
        Me.Hide()

    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Me.Tag = "A"
        Me.Hide()
    End Sub

    Private Sub txtTIPOLOGIA_EditValueChanged(sender As Object, e As EventArgs) Handles txtTIPOLOGIA.EditValueChanged
    End Sub

    Private Sub txtTIPOLOGIA_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTIPOLOGIA.KeyDown
        ' Every keystroke is dropped, so the type text can change only through the
        ' ButtonProprietario selection or the TIPOLOGIA property.
        e.SuppressKeyPress = True
    End Sub

    Private Sub SimpleButton6_Click(sender As Object, e As EventArgs) Handles SimpleButton6.Click
        ' Removes every stored file row with this ID; the message appears whatever the statement
        ' affected.
        Call EseguiSql("DELETE FROM FILESTORAGE WHERE ID=N'" & Replace(txtID.Text, "'", "''") & "'")
        MsgBox("File eliminato dal data storage", vbCritical, cApplicationName)
    End Sub

    Private Sub ButtonProprietario_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonProprietario.EditValueChanged

    End Sub

    Private Sub ButtonProprietario_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonProprietario.ButtonClick
        Dim obj As New clsTIPOLOGIA_MODELLI
        Call obj.Seleziona(0)
        ' The form is changed only when a type was actually chosen in the selection list.
        If obj.SELEZIONATO Then
            ID_TIPOLOGIA = obj.ID
            txtTIPOLOGIA.Text = obj.TIPOLOGIA
            chkAlimentabile.Checked = obj.ALIMENTABILI
            chkExcel.Checked = obj.EXCEL
        End If
    End Sub

    Private Sub ButtonPdC_EditValueChanged(sender As Object, e As EventArgs) Handles ButtonPdC.EditValueChanged

    End Sub

    Private Sub ButtonPdC_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonPdC.ButtonClick
        Dim obj As New clsBPE_VER
        Call obj.Seleziona(True)
        If obj.SELEZIONATO Then
            ' Set through the property, so the button text is refreshed from the chosen version.
            ID_VERSIONE = obj.ID
        End If
    End Sub
End Class
