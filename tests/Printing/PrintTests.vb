Namespace Printing

    ' A screen's Print button: the page comes out of the PDF printer that test.sh sets up (CUPS with cups-pdf,
    ' which writes each job into ~/PDF).
    Public Class PrintTests
        <Fact>
        Public Sub PrintButtonPrintsTheScreenOnALandscapePage()
            Dim pdfFolder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
            Dim before = If(Directory.Exists(pdfFolder), Directory.GetFiles(pdfFolder, "*.pdf"), {})
            UiThread.Run(Sub()
                             Dialogs.Reset()
                             ' Mono's print dialog is a form without a name; OK keeps the printer it offers.
                             Dialogs.OnModal("", Sub(f) f.DialogResult = DialogResult.OK)
                             Dim screen As New TIPU2011.P4_30_D()
                             screen.Show()
                             screen.btnPrint.PerformClick()
                             Assert.True(screen.btnPrint.Visible)
                             screen.Close()
                         End Sub)
            Dim page As String = Nothing
            For wait = 1 To 60
                page = If(Directory.Exists(pdfFolder), Directory.GetFiles(pdfFolder, "*.pdf").Except(before).FirstOrDefault(), Nothing)
                If page IsNot Nothing Then Exit For
                Threading.Thread.Sleep(500)
            Next
            Assert.NotNull(page)
            Threading.Thread.Sleep(500)
            Dim pdf = Text.Encoding.ASCII.GetString(File.ReadAllBytes(page))
            Assert.Single(Text.RegularExpressions.Regex.Matches(pdf, "/Type\s*/Page\b"))
            Assert.Contains("/Subtype/Image", pdf)
            ' Landscape: the page is wider than it is high.
            Dim box = Text.RegularExpressions.Regex.Match(pdf, "/MediaBox\s*\[\s*0\s+0\s+(\d+)\s+(\d+)")
            Assert.True(CInt(box.Groups(1).Value) > CInt(box.Groups(2).Value))
        End Sub
    End Class

End Namespace
