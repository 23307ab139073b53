Imports DocumentFormat.OpenXml.Packaging
Imports UglyToad.PdfPig
Imports W = DocumentFormat.OpenXml.Wordprocessing

' Answers the modal dialogs that Form1 opens, in order, as a user would: types the answer's text
' into the focused box, when it has one, and presses the button with the answer's caption.
Friend Class Dialogs
    Implements IDisposable
    ''' <summary>
    ''' Each entry records one answered dialog: the private msgbox_text field read by reflection
    ''' (empty when the form has none), then "|" and the Text of every nested control joined by "|".
    ''' Tests index it by the dialog's order, so Seen(1) is the second dialog.
    ''' </summary>
    Public ReadOnly Seen As New List(Of String)
    ''' <summary>
    ''' Each entry is one (typed text, button caption) pair, used up by exactly one dialog.
    ''' </summary>
    Private ReadOnly answers As New Queue(Of String())
    ''' <summary>
    ''' A WinForms Timer ticks through the message loop, so it keeps firing while a modal dialog
    ''' runs its own loop. That lets the test answer dialogs that would otherwise block it.
    ''' </summary>
    Private ReadOnly timer As New Timer With {.Interval = 100}
    ''' <summary>
    ''' Ticks can come again before a clicked dialog has closed, and this reference stops the same
    ''' dialog from being answered twice.
    ''' </summary>
    Private answered As Form

    ''' <summary>
    ''' Arguments come in pairs, so an odd count puts the final i + 1 out of range. For example,
    ''' ("2", "OK", Nothing, "No") queues two answers.
    ''' </summary>
    Sub New(ParamArray typedThenButton As String())
        For i = 0 To typedThenButton.Length - 1 Step 2
            answers.Enqueue({typedThenButton(i), typedThenButton(i + 1)})
        Next
        AddHandler timer.Tick, AddressOf Answer
        timer.Start()
    End Sub

    Private Sub Answer(sender As Object, e As EventArgs)
        ' The last modal form in OpenForms is the most recently opened one, so a dialog shown over
        ' another is answered first.
        Dim dialog = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal)
        If dialog Is Nothing OrElse dialog Is answered Then Return
        answered = dialog
        Dim message = dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Seen.Add(If(message?.GetValue(dialog), "") & "|" & String.Join("|", AllText(dialog)))
        ' A dialog beyond the script is closed unanswered, so the test continues instead of
        ' waiting on it.
        If answers.Count = 0 Then dialog.Close() : Return
        Dim answer = answers.Dequeue()
        ' Nothing means nothing is typed and only the button is pressed. Otherwise the text goes
        ' into whichever control has focus.
        If answer(0) IsNot Nothing Then dialog.ActiveControl.Text = answer(0)
        ' First throws unless a button's caption matches the answer exactly.
        AllControls(dialog).OfType(Of Button).First(Function(b) b.Text = answer(1)).PerformClick()
    End Sub

    Private Shared Function AllControls(parent As Control) As IEnumerable(Of Control)
        ' This walks depth-first, yielding each control before its own children.
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    Private Shared Function AllText(parent As Control) As IEnumerable(Of String)
        Return AllControls(parent).Select(Function(c) c.Text)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
        ' This fails the test if any scripted answer was never used, meaning Form1 opened fewer
        ' dialogs than scripted.
        Assert.Empty(answers)
    End Sub
End Class

Public Class Form1Tests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own empty random temp
    ''' folder.
    ''' </summary>
    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName

    ''' <summary>
    ''' Show runs the form's Load, which opens a dialog at once. Every test therefore creates its
    ''' Dialogs before calling this, so the timer is already polling.
    ''' </summary>
    Private Shared Function Opened() As gass.Form1
        Dim form As New gass.Form1()
        form.Show()
        Return form
    End Function

    <Theory>
    <InlineData("1", "DOCX ke PDF")>
    <InlineData("2", "PDF ke DOCX")>
    Sub ChoiceSetsTheMode(choice As String, mode As String)
        Using dialogs As New Dialogs(choice, "OK")
            Dim form = Opened()
            Assert.Contains("Pilih jenis konversi", dialogs.Seen(0))
            Assert.Equal(mode, form.Controls("TextBox1").Text)
            form.Close()
        End Using
    End Sub

    <Fact>
    Sub CancelledChoiceIsInvalidAndCloses()
        ' Cancel closes the choice prompt, then OK dismisses the invalid-choice message that
        ' follows.
        Using dialogs As New Dialogs(Nothing, "Cancel", Nothing, "OK")
            Dim form = Opened()
            Assert.StartsWith("Pilihan tidak valid", dialogs.Seen(1))
            Assert.True(form.IsDisposed)
        End Using
    End Sub

    <Theory>
    <InlineData("1", "Word Files", "a.docx")>
    <InlineData("2", "PDF Files", "a.pdf")>
    Sub BukaFiltersByModeAndShowsThePickedPath(choice As String, filter As String, name As String)
        Dim picked = Path.Combine(folder, name)
        File.WriteAllText(picked, "")
        Using dialogs As New Dialogs(choice, "OK", picked, "Open")
            Dim form = Opened()
            CType(form.Controls("BtnBrowse"), Button).PerformClick()
            ' Wrapping the filter in "|" makes it match only a whole control text within the
            ' second dialog's record.
            Assert.Contains("|" & filter & "|", dialogs.Seen(1))
            Assert.Equal(picked, form.Controls("TxtFilePath").Text)
            form.Close()
        End Using
    End Sub

    <Fact>
    Sub AnotherRoundClearsAndAsksAgain()
        ' The script answers choice "2" and OK, then OK on the next message, then Yes to another
        ' round, and finally "1" on the fresh choice prompt.
        Using dialogs As New Dialogs("2", "OK", Nothing, "OK", Nothing, "Yes", "1", "OK")
            Dim form = Opened()
            form.BtnConvert.PerformClick()
            Assert.StartsWith("Apakah Anda ingin melakukan konversi lagi?", dialogs.Seen(2))
            Assert.Contains("Pilih jenis konversi", dialogs.Seen(3))
            Assert.Equal("DOCX ke PDF", form.Controls("TextBox1").Text)
            Assert.Equal("", form.Controls("TxtFilePath").Text)
            form.Close()
        End Using
    End Sub

    <Fact>
    Sub NoMoreRoundsCloses()
        Using dialogs As New Dialogs("2", "OK", Nothing, "OK", Nothing, "No")
            Dim form = Opened()
            form.BtnConvert.PerformClick()
            Assert.True(form.IsDisposed)
        End Using
    End Sub

    ''' <summary>
    ''' The path is set directly, skipping the browse dialog. The outcome message is expected as the
    ''' second dialog, and the "No" answer to another round closes the form.
    ''' </summary>
    Private Sub Convert(choice As String, input As String)
        Using dialogs As New Dialogs(choice, "OK", Nothing, "OK", Nothing, "No")
            Dim form = Opened()
            form.Controls("TxtFilePath").Text = input
            form.BtnConvert.PerformClick()
            Assert.StartsWith(If(File.Exists(input), "File berhasil dikonversi", "Terjadi kesalahan"), dialogs.Seen(1))
        End Using
    End Sub

    <Fact>
    Sub DocxToPdfWritesTheParagraphsBesideTheInput()
        Dim docx = Path.Combine(folder, "report.docx")
        Using word = WordprocessingDocument.Create(docx, DocumentFormat.OpenXml.WordprocessingDocumentType.Document)
            word.AddMainDocumentPart().Document = New W.Document(New W.Body(
                New W.Paragraph(New W.Run(New W.Text("Halo dunia"))), New W.Paragraph(New W.Run(New W.Text("Baris kedua")))))
        End Using
        Convert("1", docx)
        Using pdf = PdfDocument.Open(Path.Combine(folder, "report.pdf"))
            ' Words are joined with single spaces, so the check ignores where lines and pages
            ' break.
            Dim text = String.Join(" ", pdf.GetPages().SelectMany(Function(p) p.GetWords()).Select(Function(w) w.Text))
            Assert.Equal("Halo dunia Baris kedua", text)
        End Using
    End Sub

    <Fact>
    Sub DocxToPdfReportsAMissingFileAndWritesNothing()
        Convert("1", Path.Combine(folder, "missing.docx"))
        ' An empty folder shows that no output file was created beside the missing input.
        Assert.Empty(Directory.GetFiles(folder))
    End Sub

    <Fact>
    Sub PdfToDocxWritesEachLineAsAParagraph()
        Dim builder As New Writer.PdfDocumentBuilder()
        Dim font = builder.AddStandard14Font(Fonts.Standard14Fonts.Standard14Font.Helvetica)
        Dim page = builder.AddPage(Content.PageSize.A4)
        ' The two lines sit 20 points apart (y 700, then 680), so text extraction yields them as
        ' separate lines.
        page.AddText("Baris pertama", 12, New Core.PdfPoint(50, 700), font)
        page.AddText("Baris kedua", 12, New Core.PdfPoint(50, 680), font)
        Dim pdfPath = Path.Combine(folder, "scan.pdf")
        File.WriteAllBytes(pdfPath, builder.Build())
        Convert("2", pdfPath)
        ' Opening with FileShare.None succeeds only when nothing still holds the PDF open, so this
        ' checks that conversion released the input file.
        File.Open(pdfPath, FileMode.Open, FileAccess.ReadWrite, FileShare.None).Dispose()
        Using word = WordprocessingDocument.Open(Path.Combine(folder, "scan.docx"), False)
            ' Elements reads only the body's direct paragraphs, not nested ones.
            Dim paragraphs = word.MainDocumentPart.Document.Body.Elements(Of W.Paragraph)().Select(Function(p) p.InnerText)
            Assert.Equal({"Baris pertama", "Baris kedua"}, paragraphs)
        End Using
    End Sub

    <Fact>
    Sub PdfToDocxWithTheFirstPathTextReportsAndWritesNothing()
        ' "Display" names no existing file in the working directory, so Convert expects the error
        ' message.
        Convert("2", "Display")
        Assert.False(File.Exists("Display.docx"))
    End Sub
End Class
