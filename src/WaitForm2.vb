''' <summary>
''' The wait form shown by the SplashScreenManagers: SetWaitFormCaption and SetWaitFormDescription
''' reach SetCaption and SetDescription, which show the text in the two labels.
''' </summary>
Public Class WaitForm2

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Overrides Sub SetCaption(ByVal caption As String)
        MyBase.SetCaption(caption)
        lblCaption.Text = caption
    End Sub

    Public Overrides Sub SetDescription(ByVal description As String)
        MyBase.SetDescription(description)
        lblDescrizione.Text = description
    End Sub

End Class
