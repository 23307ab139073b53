' Stand-in for Microsoft Word's interop (Microsoft.Office.Interop.Word): Word and COM are not to be had here.
' It reads a .docx's paragraphs with DocumentFormat.OpenXml and writes them as a PDF's text with PdfPig.
Imports DocumentFormat.OpenXml.Packaging
Imports UglyToad.PdfPig.Content
Imports UglyToad.PdfPig.Core
Imports UglyToad.PdfPig.Fonts.Standard14Fonts
Imports UglyToad.PdfPig.Writer

Namespace Microsoft.Office.Interop.Word
    Public Enum WdExportFormat
        wdExportFormatPDF = 17
    End Enum

    Public Class Application
        Public ReadOnly Property Documents As New Documents

        Public Sub Quit()
        End Sub
    End Class

    Public Class Documents
        Public Function Open(FileName As String) As Document
            Using docx = WordprocessingDocument.Open(FileName, False)
                Return New Document(docx.MainDocumentPart.Document.Body.Descendants(Of DocumentFormat.OpenXml.Wordprocessing.Paragraph)().Select(Function(p) p.InnerText).ToList())
            End Using
        End Function
    End Class

    Public Class Document
        Private ReadOnly paragraphs As List(Of String)

        Friend Sub New(paragraphs As List(Of String))
            Me.paragraphs = paragraphs
        End Sub

        ''' <summary>
        ''' Unlike Word, which keeps the document's own layout and fonts, this stub writes each
        ''' paragraph as one unwrapped Helvetica line, 16 points apart on A4 pages.
        ''' </summary>
        Public Sub ExportAsFixedFormat(OutputFileName As String, ExportFormat As WdExportFormat)
            Const FontSize As Double = 12, LineHeight As Double = 16, Margin As Double = 56
            Dim builder As New PdfDocumentBuilder()
            Dim font = builder.AddStandard14Font(Standard14Font.Helvetica)
            Dim page As PdfPageBuilder = Nothing
            Dim y As Double = 0
            For Each paragraph In paragraphs
                If page Is Nothing OrElse y < Margin Then
                    page = builder.AddPage(PageSize.A4)
                    y = page.PageSize.Height - Margin
                End If
                If paragraph <> "" Then page.AddText(paragraph, FontSize, New PdfPoint(Margin, y), font)
                y -= LineHeight
            Next
            If page Is Nothing Then builder.AddPage(PageSize.A4)
            IO.File.WriteAllBytes(OutputFileName, builder.Build())
        End Sub

        ''' <summary>
        ''' This Close does nothing and ignores SaveChanges, whereas Word closes the document.
        ''' </summary>
        Public Sub Close(SaveChanges As Boolean)
        End Sub
    End Class
End Namespace
