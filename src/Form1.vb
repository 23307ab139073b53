Imports Microsoft.Office.Interop ' Pastikan referensi ini telah ditambahkan
Imports System.IO

Public Class Form1
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Tampilkan opsi konversi saat aplikasi dimulai
        Dim output As String = InputBox("Pilih jenis konversi: " & vbCrLf & _
                                          "1. DOCX ke PDF" & vbCrLf & _
                                          "2. PDF ke DOCX", "Pilihan Konversi", "")

        ' Validasi input pengguna
        If output <> "1" AndAlso output <> "2" Then
            ' InputBox returns an empty string on Cancel, so cancelling also lands here.
            MessageBox.Show("Pilihan tidak valid. Program akan ditutup.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close() ' Menutup aplikasi jika pilihan tidak valid
        Else
            ' Set isi TextBox1 berdasarkan pilihan
            If output = "1" Then
                ' These two strings are matched literally in BtnBrowse_Click and BtnConvert_Click,
                ' so a change here must be made in all three places.
                TextBox1.Text = "DOCX ke PDF"
            Else
                TextBox1.Text = "PDF ke DOCX"
            End If
        End If
    End Sub
    Private Sub BtnBrowse_Click(sender As Object, e As EventArgs) Handles BtnBrowse.Click
        Dim openFileDialog As New OpenFileDialog()

        ' Filter hanya untuk file .doc, .docx, atau .pdf
        If TextBox1.Text = "DOCX ke PDF" Then
            openFileDialog.Filter = "Word Files|*.doc;*.docx" ' Hanya file DOCX
        Else
            openFileDialog.Filter = "PDF Files|*.pdf" ' Hanya file PDF
        End If

        ' Tampilkan dialog untuk memilih file
        If openFileDialog.ShowDialog() = DialogResult.OK Then
            TxtFilePath.Text = openFileDialog.FileName ' Tampilkan path file yang dipilih
        End If
    End Sub

    Private Sub BtnConvert_Click(sender As Object, e As EventArgs) Handles BtnConvert.Click
        ' The mode comes from TextBox1's exact text. Anything other than "DOCX ke PDF", including
        ' an empty box, takes the PDF to DOCX path.
        If TextBox1.Text = "DOCX ke PDF" Then
            ConvertDocxToPdf(TxtFilePath.Text)
        Else
            ConvertPdfToDocx(TxtFilePath.Text)
        End If

        ' Tanyakan kepada pengguna apakah mereka ingin konversi lagi
        Dim result As DialogResult = MessageBox.Show("Apakah Anda ingin melakukan konversi lagi?", "Konversi Lagi", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        ' This is asked even after a failed conversion, because both convert methods catch and
        ' report their own errors.
        If result = DialogResult.Yes Then
            ' Kosongkan TextBox1 dan TxtFilePath
            TextBox1.Text = ""
            TxtFilePath.Text = ""

            ' Tampilkan opsi konversi kembali
            Dim output As String = InputBox("Pilih jenis konversi: " & vbCrLf & _
                                                "1. DOCX ke PDF" & vbCrLf & _
                                                "2. PDF ke DOCX", "Pilihan Konversi", "")

            ' Validasi input pengguna
            If output <> "1" AndAlso output <> "2" Then
                MessageBox.Show("Pilihan tidak valid. Program akan ditutup.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close() ' Menutup aplikasi jika pilihan tidak valid
            Else
                ' Set isi TextBox1 berdasarkan pilihan
                If output = "1" Then
                    TextBox1.Text = "DOCX ke PDF"
                Else
                    TextBox1.Text = "PDF ke DOCX"
                End If
            End If
        Else
            ' Jika pengguna tidak ingin konversi lagi, tutup aplikasi
            Me.Close() ' Menutup aplikasi
        End If
    End Sub

    Private Sub ConvertDocxToPdf(filePath As String)
        ' Pastikan Microsoft Word terinstal
        Dim wordApp As New Word.Application
        ' This stays Nothing if Open fails, which tells Finally there is no document to close.
        Dim wordDoc As Word.Document = Nothing ' Inisialisasi variabel wordDoc

        ' Word is started before Try, so a failure to start it is not caught here. The output
        ' keeps the folder and name: C:\a\report.docx becomes C:\a\report.pdf.
        Try
            ' Tentukan path output PDF
            Dim outputPdfPath As String = Path.ChangeExtension(filePath, ".pdf")

            ' Membuka dokumen DOCX
            wordDoc = wordApp.Documents.Open(filePath)

            ' Menyimpan sebagai PDF
            wordDoc.ExportAsFixedFormat(OutputFileName:=outputPdfPath, ExportFormat:=Word.WdExportFormat.wdExportFormatPDF)
            MessageBox.Show("File berhasil dikonversi menjadi PDF: " & outputPdfPath)
        Catch ex As Exception
            MessageBox.Show("Terjadi kesalahan: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Tutup dokumen dan aplikasi Word jika tipe dokumen tidak null
            If wordDoc IsNot Nothing Then
                ' The document is closed before Quit and without saving, so this close writes
                ' nothing back to the source file.
                wordDoc.Close(SaveChanges:=False) ' Menutup dokumen tanpa menyimpan perubahan
            End If
            ' This is reached after success and after caught errors, so the Word instance started
            ' above is told to quit.
            wordApp.Quit()
        End Try
    End Sub

    Private Sub ConvertPdfToDocx(filePath As String)
        ' The output sits next to the input: C:\a\scan.pdf becomes C:\a\scan.docx.
        Try
            ' Tentukan path output DOCX
            Dim outputDocxPath As String = Path.ChangeExtension(filePath, ".docx")

            ' Membuka file PDF
            Using pdfDoc As New Aspose.Pdf.Document(filePath)

                ' Metode konversi ke DOCX menggunakan Aspose.PDF
                pdfDoc.Save(outputDocxPath, Aspose.Pdf.SaveFormat.DocX)
            End Using
            MessageBox.Show("File berhasil dikonversi menjadi DOCX: " & outputDocxPath)
        Catch ex As Exception
            MessageBox.Show("Terjadi kesalahan: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged

    End Sub
End Class
