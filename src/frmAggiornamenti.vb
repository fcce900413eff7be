Imports System.IO


Public Class frmAggiornamenti
    ''' <summary>
    ''' Where the download form saves its file: BPCtemp.exe in the startup folder for the program,
    ''' then BPL.exe there for the launcher.
    ''' </summary>
    Dim cFileDestinazione As String = ""
    ''' <summary>
    ''' Taken from the second line of info.txt; AggiornaProgramma copies the downloaded program here
    ''' before comparing versions.
    ''' </summary>
    Dim cFileAggiornamento As String = ""
    ''' <summary>
    ''' Set by AggiornaProgramma when the downloaded build is newer; read by TimerClose_Tick to
    ''' decide between offering the update and hiding.
    ''' </summary>
    Dim cAggiornaProgramma As Boolean = False
    ''' <summary>
    ''' Both the file replaced by AggiornaLauncher and the program started when the user accepts the
    ''' update.
    ''' </summary>
    Dim cFileDaAggiornare As String = Application.StartupPath & "\BPTOOL Checker.exe"

    Private Sub frmAggiornamenti_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Public Sub New()


        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        ' Starts the chain TimerProgramma, then TimerLauncher, then TimerClose; each tick disables
        ' itself and enables the next, so the steps run once and in that order.
        AvviaProcedure()
        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

    End Sub
    ''' <summary>
    ''' Recupero percorso file da aggiornare
    ''' </summary>
    ''' <remarks></remarks>
    Sub AvviaProcedure()
        TimerProgramma.Enabled = True

    End Sub
    ''' <summary>
    ''' Recupera Percorso File e destinazione da file di informazione
    ''' </summary>
    ''' <remarks></remarks>
    Sub RecuperaPercorsoAggiornamento()
        Dim cFileInfo As String
        Dim DirApp As String = System.AppDomain.CurrentDomain.BaseDirectory
        If File.Exists(DirApp & "\info.txt") Then
            cFileInfo = DirApp & "\info.txt"
            Dim StreamR As New StreamReader(cFileInfo)
            ' This first line is read only to move the reader forward; the next statement
            ' overwrites the value.
            cFileDestinazione = StreamR.ReadLine
            cFileDestinazione = Application.StartupPath & "\BPCtemp.exe"
            ' If info.txt is absent, both paths keep their previous values.
            cFileAggiornamento = StreamR.ReadLine()
            StreamR.Close()
        End If
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles TimerProgramma.Tick
        TimerProgramma.Enabled = False

        RecuperaPercorsoAggiornamento()
        Dim frmDownload As New frmWebUpdate
        Dim File_WEB As String = "https://updates.example/software/BPC.exe"

        frmDownload.FileDestinazione = cFileDestinazione
        frmDownload.FileRequest = File_WEB
        frmDownload.Info = "Aggiornamento Programma"
        frmDownload.Attiva()

        ' ShowDialog blocks until the download form closes; the copy and version check run only if
        ' it leaves Tag set to "C".
        frmDownload.ShowDialog()

        If frmDownload.Tag Is "C" Then
            Me.chkProgramma.Checked = True
            ' Lets the ticked checkbox repaint before the file work below holds the UI thread.
            Application.DoEvents()
            AggiornaProgramma()
        End If
        frmDownload.Dispose()

        ' The launcher step starts whether or not the program download completed.
        TimerLauncher.Enabled = True

    End Sub
    Sub AggiornaProgramma()
        If File.Exists(cFileAggiornamento) Then
            File.Delete(cFileAggiornamento)
        End If
        File.Copy(cFileDestinazione, cFileAggiornamento, True)

        Dim page As String = String.Empty
        Dim ExecInfoNew As FileVersionInfo
        Dim ExecInfoOld As FileVersionInfo

        Dim FileDaAggiornare As String = Application.ExecutablePath
        Dim Aggiorna As Boolean

        ExecInfoOld = FileVersionInfo.GetVersionInfo(FileDaAggiornare)
        ExecInfoNew = FileVersionInfo.GetVersionInfo(cFileAggiornamento)
        If New Version(ExecInfoOld.FileMajorPart, ExecInfoOld.FileMinorPart, ExecInfoOld.FileBuildPart, ExecInfoOld.FilePrivatePart) < New Version(ExecInfoNew.FileMajorPart, ExecInfoNew.FileMinorPart, ExecInfoNew.FileBuildPart, ExecInfoNew.FilePrivatePart) Then Aggiorna = True

        If Aggiorna = True Then
            cAggiornaProgramma = True
        End If


    End Sub

    Sub AggiornaLauncher()

        Dim ExecInfoNew As FileVersionInfo
        Dim ExecInfoOld As FileVersionInfo

        Dim Aggiorna As Boolean

        ExecInfoOld = FileVersionInfo.GetVersionInfo(cFileDaAggiornare)
        ExecInfoNew = FileVersionInfo.GetVersionInfo(cFileDestinazione)
        ' Only a downloaded launcher with a higher version than the current file triggers the
        ' replacement.
        If New Version(ExecInfoOld.FileMajorPart, ExecInfoOld.FileMinorPart, ExecInfoOld.FileBuildPart, ExecInfoOld.FilePrivatePart) < New Version(ExecInfoNew.FileMajorPart, ExecInfoNew.FileMinorPart, ExecInfoNew.FileBuildPart, ExecInfoNew.FilePrivatePart) Then Aggiorna = True

        If Aggiorna = True Then
            Try
                ' Overwrites the existing launcher, then deletes the downloaded copy; an error in
                ' either shows a message and leaves the files as they are at that point.
                File.Copy(cFileDestinazione, cFileDaAggiornare, True)

                If File.Exists(cFileDestinazione) Then
                    File.Delete(cFileDestinazione)
                End If

            Catch ex As Exception
                MsgBox(ex.Message, vbExclamation, cApplicationName)
            End Try

        End If


    End Sub

    Private Sub TimerClose_Tick(sender As Object, e As EventArgs) Handles TimerClose.Tick
        TimerClose.Enabled = False

        If cAggiornaProgramma Then

            If MsgBox("Il programma non è aggiornato. Procedere all'aggiornamento ?", vbYesNo + vbDefaultButton2, cApplicationName) = MsgBoxResult.Yes Then

                ' Yes starts the executable in cFileDaAggiornare and quits this application; No
                ' leaves the form shown without setting Tag.
                Shell(cFileDaAggiornare, vbNormalFocus)
                Application.Exit()
            End If


        Else
            ' Tag "C" together with Hide tells whoever showed this form that the checks finished
            ' without a pending program update.
            Me.Tag = "C"
            Me.Hide()
        End If

    End Sub

    Private Sub TimerLauncher_Tick(sender As Object, e As EventArgs) Handles TimerLauncher.Tick
        TimerLauncher.Enabled = False

        RecuperaPercorsoAggiornamento()
        Dim frmDownload As New frmWebUpdate
        Dim File_WEB As String = "https://updates.example/software/BPL.exe"
        ' Replaces the destination set by RecuperaPercorsoAggiornamento, so the launcher downloads
        ' to its own file.
        cFileDestinazione = Application.StartupPath & "\BPL.exe"
        Try
            File.Delete(File_WEB)
        Catch ex As Exception

        End Try


        frmDownload.FileDestinazione = cFileDestinazione
        frmDownload.FileRequest = File_WEB
        frmDownload.Info = "Aggiornamento Launcher"
        frmDownload.Attiva()

        frmDownload.ShowDialog()

        If frmDownload.Tag Is "C" Then
            Me.chkLoader.Checked = True
            Application.DoEvents()
            AggiornaLauncher()
        End If
        frmDownload.Dispose()


        ' The last step of the chain: TimerClose decides whether to offer the program update or
        ' hide the form.
        TimerClose.Enabled = True
    End Sub

    Private Sub chkLoader_CheckedChanged(sender As Object, e As EventArgs) Handles chkLoader.CheckedChanged

    End Sub
End Class
