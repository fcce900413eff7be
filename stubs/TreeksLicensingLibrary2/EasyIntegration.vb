' Stand-in for the licensing library: it always refuses. It holds no licence, reads none and accepts
' none, so IsLicenseValid is always False and Register never answers "OK". Only what
' clsGestoreLicenza calls is here.
Imports System.Collections.Generic
Imports System.Net.NetworkInformation
Imports System.Security.Cryptography
Imports System.Text

Namespace TreeksLicensingLibrary2.EasyIntegration

    Public Class TLLInterface

        Private ReadOnly mLicense As New License()
        Private ReadOnly mHWID As New HardwareID()

        ''' <summary>The init data, key and flag are taken and not used: no licence can be read with them.</summary>
        Public Sub New(ByVal initChunk As Byte(), ByVal secretKey As String, ByVal flag As Boolean)
        End Sub

        ''' <summary>The licence in use: always the empty one.</summary>
        Public ReadOnly Property MyLicense As License
            Get
                Return mLicense
            End Get
        End Property

        Public ReadOnly Property HWID As HardwareID
            Get
                Return mHWID
            End Get
        End Property

        Public ReadOnly Property IsLicenseValid As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>Any key typed is refused.</summary>
        Public Function Register(ByVal licenseKey As String) As String
            Return "INVALID"
        End Function

        ''' <summary>This machine's id: a hash of its name and first MAC address, e.g. "3F2A-91C0-...".</summary>
        Public Function GetActualHardwareID() As String
            Dim mac As String = ""
            For Each nic As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
                Dim a As String = nic.GetPhysicalAddress().ToString()
                If a <> "" AndAlso a.Trim("0"c) <> "" Then
                    mac = a
                    Exit For
                End If
            Next
            Dim hash As Byte()
            Using sha As SHA256 = SHA256.Create()
                hash = sha.ComputeHash(Encoding.UTF8.GetBytes(Environment.MachineName & "|" & mac))
            End Using
            Dim parti As New List(Of String)
            For i As Integer = 0 To 7 Step 2
                parti.Add(hash(i).ToString("X2") & hash(i + 1).ToString("X2"))
            Next
            Return String.Join("-", parti)
        End Function

        ''' <summary>No licence is held, so there is nothing to deactivate.</summary>
        Public Sub DeactivateLicense()
        End Sub

        ''' <summary>No licence is stored, so there is nothing to delete.</summary>
        Public Sub DeleteLicenseInRegistry()
        End Sub

    End Class

    ''' <summary>The fields of a licence; the stand-in only ever has an empty one.</summary>
    Public Class License
        Public ReadOnly Property ProductName As String = ""
        Public ReadOnly Property OwnerName As String = ""
        Public ReadOnly Property SerialNumber As String = ""
        Public ReadOnly Property Info1 As String = ""
        Public ReadOnly Property Info2 As String = ""
        Public ReadOnly Property Info3 As String = ""
        Public ReadOnly Property Info4 As String = ""
        Public ReadOnly Property Info5 As String = ""
        Public ReadOnly Property Info6 As String = ""
        Public ReadOnly Property Info7 As String = ""
        Public ReadOnly Property Info8 As String = ""
        Public ReadOnly Property Info9 As String = ""
        Public ReadOnly Property Info10 As String = ""
        Public ReadOnly Property ExpirationDate As Date = Date.MinValue
        Public ReadOnly Property ExpirationDateEnabled As Boolean = False
        Public ReadOnly Property HardwareID As New List(Of String)
        Public ReadOnly Property AllowedFeatures As New List(Of String)
    End Class

    ''' <summary>Hardware id options; the mode is kept but does not change the stand-in's id.</summary>
    Public Class HardwareID
        Public Property EnableTerminalServicesMode As Boolean = False
    End Class

End Namespace
