' Stand-in for DevExpress.XtraRichEdit (RichEditControl, DocumentFormat): a Windows Forms RichTextBox that
' loads a .rtf file as rich text and anything else as plain text.
Namespace DevExpress.XtraRichEdit

    Public Enum DocumentFormat
        Undefined
        PlainText
    End Enum

    Public Class DocumentSaveOptions
        Public Property CurrentFormat As DocumentFormat
    End Class

    Public Class RichEditControlOptions
        Public ReadOnly Property DocumentSaveOptions As New DocumentSaveOptions
    End Class

    Public Class RichEditControl
        Inherits RichTextBox

        Public ReadOnly Property Options As New RichEditControlOptions

        Public Sub LoadDocument(fileName As String)
            LoadFile(fileName, If(IO.Path.GetExtension(fileName).ToLower() = ".rtf", RichTextBoxStreamType.RichText, RichTextBoxStreamType.PlainText))
        End Sub
    End Class

End Namespace
