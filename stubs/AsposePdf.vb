' Replacement for Aspose.PDF (a paid library no registry here serves), with only what Form1 calls.
' It reads a PDF's text lines with PdfPig and saves them as the paragraphs of a .docx with DocumentFormat.OpenXml.
Imports DocumentFormat.OpenXml.Packaging
Imports UglyToad.PdfPig
Imports UglyToad.PdfPig.DocumentLayoutAnalysis.TextExtractor
Imports W = DocumentFormat.OpenXml.Wordprocessing

Namespace Aspose.Pdf
    Public Enum SaveFormat
        DocX
    End Enum

    Public Class Document
        Implements IDisposable
        ' Like the library's document, this holds the PDF file open until it is disposed.
        Private ReadOnly file As IO.FileStream

        Public Sub New(filename As String)
            file = IO.File.OpenRead(filename)
        End Sub

        Public Sub Save(outputFileName As String, format As SaveFormat)
            Dim lines As New List(Of String)
            Using pdf = PdfDocument.Open(file)
                For Each page In pdf.GetPages()
                    lines.AddRange(ContentOrderTextExtractor.GetText(page).Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries))
                Next
            End Using
            Using docx = WordprocessingDocument.Create(outputFileName, DocumentFormat.OpenXml.WordprocessingDocumentType.Document)
                docx.AddMainDocumentPart().Document = New W.Document(New W.Body(lines.Select(Function(l) New W.Paragraph(New W.Run(New W.Text(l))))))
            End Using
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            file.Dispose()
        End Sub
    End Class
End Namespace
