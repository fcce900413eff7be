' Stores release files (the program executable, the launcher executable and RTF update notes) as
' binary rows in the FILESTORAGE table, and keeps the four-part version number saved through
' clsVERSIONE. The constructor shows the stored version. Uploading the program executable stores
' it and copies its file version into the four fields, which the confirm button then writes back.
' Every upload goes through InserisciFile, which replaces the row for one ID inside a transaction.
' The confirm and cancel buttons hide the form and record the outcome in Tag.
Imports System.ComponentModel
Imports System.IO
Imports System.Data.SqlClient
Imports DevExpress.Spreadsheet


Public Class frmUpdater
    Dim cNuovo As Boolean = False


    Private Sub frmUpdater_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' The flag can be set but not read back through this property; its value is kept in cNuovo.
    ''' </summary>
    Public WriteOnly Property NUOVO As Boolean
        Set(value As Boolean)
            cNuovo = value
        End Set
    End Property


    Public Sub New()

        InitializeComponent()
        Dim oldVer As New clsVERSIONE()

        ' Aggiungere le informazioni di creazione dell'istanza dopo la chiamata a InitializeComponent().
        dtData.DateTime = Now.Date
        ' Record 1 is read here and written again in SimpleButton3_Click, so both the display and
        ' the save use the same version row.
        oldVer.Locate(1)
        verA.Value = oldVer.VER_A
        verB.Value = oldVer.VER_B
        verC.Value = oldVer.VER_C
        verD.Value = oldVer.VER_D

    End Sub


    Private Sub SimpleButton7_Click(sender As Object, e As EventArgs) Handles SimpleButton7.Click
        Dim aFile As String = ""
        Dim filtro As String = ""
        Dim nomeFile As String
        Dim tipoFile As String = ""
        tipoFile = "B"
        aFile = ".EXE"
        filtro = "Applicazione|*.exe"

        OpenFileDialog1.Filter = filtro
        OpenFileDialog1.Title = "Seleziona il file dell'ultima versione del programma"

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Try

                nomeFile = OpenFileDialog1.FileName

                ' InserisciFile removes the row for this ID in the same transaction as the insert,
                ' so a single stored copy is left.
                InserisciFile(nomeFile, "BPC", txtID.Text, tipoFile, aFile)


                If File.Exists(nomeFile) Then ' Infine, controllo se il file esiste per evitare errori

                    Dim VER As String = FileVersionInfo.GetVersionInfo(nomeFile).FileVersion.Split(" "c)(0).ToString()

                    Dim versione As String() = VER.Split("."c)

                    verA.Value = CInt(versione(0))
                    verB.Value = CInt(versione(1))
                    verC.Value = CInt(versione(2))
                    verD.Value = CInt(versione(3))


                End If

            Catch ex As Exception
                MsgBox("Errore nell'apertura del file", MsgBoxStyle.Critical, xApplicationName)
            End Try
        End If
    End Sub

    Public Sub InserisciFile(ByVal vFile As String, ByVal vNomeModello As String, ByVal vId As String, ByVal vTipo As String, ByVal vEstensione As String)
        ' The file is read before the Try, so a read failure is not handled here and reaches the
        ' caller's Catch. Database errors are reported and rolled back here and never reach the
        ' caller.
        Dim contenuto() As Byte = System.IO.File.ReadAllBytes(vFile)
        Dim myCommand As SqlCommand = New SqlCommand

        myCommand.Connection = Connection
        Dim trans As SqlTransaction = Nothing
        Try
            Connection.Open()
            trans = Connection.BeginTransaction()
            myCommand.Transaction = trans

            ' @id is added once and serves both the DELETE and the INSERT. The other parameters
            ' are added only after the DELETE has run.
            myCommand.Parameters.Add(New SqlParameter("@id", vId))
            myCommand.CommandText = "DELETE FROM FILESTORAGE WHERE ID=@id"
            myCommand.ExecuteNonQuery()
            myCommand.CommandText = "INSERT INTO FILESTORAGE(id, nome_file, contenuto, tipo, estensione)" &
                                    "VALUES(@id, @filename, @content, @tipo, @estensione)"
            myCommand.Parameters.Add(New SqlParameter("@filename", vNomeModello))
            myCommand.Parameters.Add(New SqlParameter("@content", contenuto))
            myCommand.Parameters.Add(New SqlParameter("@tipo", vTipo))
            myCommand.Parameters.Add(New SqlParameter("@estensione", vEstensione))

            myCommand.ExecuteNonQuery()
            ' The commit makes the delete and the insert take effect together. A failure before it
            ' rolls both back and leaves the earlier row for the ID in place.
            trans.Commit()

            MsgBox("Saved")

        Catch ex As Exception
            If trans IsNot Nothing Then trans.Rollback()
            MsgBox(ex.Message)
        Finally
            ' The connection is opened in this method and closed here whether the upload succeeded
            ' or failed.
            Connection.Close()
        End Try

    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Dim oldVer As New clsVERSIONE()

        oldVer.Locate(1) ' Vado in update del record

        oldVer.VER_A = verA.Value
        oldVer.VER_B = verB.Value
        oldVer.VER_C = verC.Value
        oldVer.VER_D = verD.Value
        oldVer.Registra()

        ' The form is hidden rather than closed, so its Tag stays readable: C after the version is
        ' saved, A after a cancel.
        Me.Tag = "C"
        Me.Hide()
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Me.Tag = "A" ' Annulla
        Me.Hide()
    End Sub

    Private Sub SimpleButton6_Click(sender As Object, e As EventArgs) Handles SimpleButton6.Click
        ' Single quotes in the ID are doubled before it goes into the N'...' literal, so an ID
        ' typed as O'K matches the stored value O'K.
        EseguiSql("DELETE FROM FILESTORAGE WHERE ID=N'" & txtID.Text.Replace("'", "''") & "'")
        MsgBox("File eliminato dal data storage", MsgBoxStyle.Critical, cApplicationName)
    End Sub

    Private Sub OpenFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk

    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim aFile As String = ""
        Dim filtro As String = ""
        Dim nomeFile As String
        Dim tipoFile As String = ""
        tipoFile = "L"
        aFile = ".EXE"
        filtro = "Applicazione|*.exe"

        OpenFileDialog1.Filter = filtro
        OpenFileDialog1.Title = "Seleziona il file dell'ultima versione del laucher"

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Try

                nomeFile = OpenFileDialog1.FileName

                ' The launcher is always stored under ID BPL and the release notes under LOG, both
                ' with type L. The program uses the ID in txtID with type B. InserisciFile replaces
                ' any row stored under the ID.
                InserisciFile(nomeFile, "BPTOOL Checker", "BPL", tipoFile, aFile)

            Catch ex As Exception
                MsgBox("Errore nell'apertura del file", MsgBoxStyle.Critical, xApplicationName)
            End Try
        End If
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Dim aFile As String = ""
        Dim filtro As String = ""
        Dim nomeFile As String
        Dim tipoFile As String = ""
        tipoFile = "L"
        aFile = ".rtf"
        filtro = "Aggiornamenti|*.rtf"

        OpenFileDialog1.Filter = filtro
        OpenFileDialog1.Title = "Seleziona il file dell'aggiornamento"

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Try

                nomeFile = OpenFileDialog1.FileName

                InserisciFile(nomeFile, "LOG UPDATE", "LOG", tipoFile, aFile)

            Catch ex As Exception
                MsgBox("Errore nell'apertura del file", MsgBoxStyle.Critical, xApplicationName)
            End Try
        End If
    End Sub

End Class
