Imports System.IO
Imports AxPDFtoolkitX
Imports UglyToad.PdfPig
Imports UglyToad.PdfPig.Annotations
Imports UglyToad.PdfPig.Content
Imports UglyToad.PdfPig.Tokens

Public Class PageManagementTests
    ''' <summary>
    ''' Joins the page's words with single spaces, so the phrase checks below match text however the
    ''' page breaks it into lines.
    ''' </summary>
    Private Shared Function Text(page As Page) As String
        Return String.Join(" ", page.GetWords().Select(Function(w) w.Text))
    End Function

    ''' <summary>
    ''' Casts the token to an array and each element to a number, rounding to three decimals so that
    ''' literals such as 0.482 compare equal despite floating noise; any non-array or non-numeric
    ''' element throws InvalidCastException.
    ''' </summary>
    Private Shared Function Numbers(array As IToken) As Double()
        Return CType(array, ArrayToken).Data.Select(Function(t) Math.Round(CType(t, NumericToken).Double, 3)).ToArray()
    End Function

    ''' <summary>
    ''' Takes the first four words of each page because a heading such as "InputFile2 - page 1"
    ''' splits into four words, counting the dash, so each entry names the source file and page.
    ''' </summary>
    Private Shared Function Starts(doc As PdfDocument) As String()
        Return doc.GetPages().Select(Function(p) String.Join(" ", p.GetWords().Take(4).Select(Function(w) w.Text))).ToArray()
    End Function

    <Fact>
    Public Sub InsertPagesPutsPagesOneAndTwoOfInputFile2AtTheStart()
        Driver.Job("btnInsPgs")
        Using doc = PdfDocument.Open("Output.pdf")
            ' Take(3) limits the check to the three leading pages: the two inserted pages followed
            ' by the first original page.
            Assert.Equal({"InputFile2 - page 1", "InputFile2 - page 2", "InputFile1 - page 1"}, Starts(doc).Take(3))
        End Using
    End Sub

    <Fact>
    Public Sub DeletePagesRemovesPagesOneToFive()
        Driver.Job("btnDelPgs")
        Using doc = PdfDocument.Open("Output.pdf")
            ' The whole array is compared, so exactly three pages must remain; these are pages 6
            ' to 8 of the original eight.
            Assert.Equal({"InputFile1 - page 6", "InputFile1 - page 7", "InputFile1 - page 8"}, Starts(doc))
        End Using
    End Sub

    <Fact>
    Public Sub AppendPagesAddsPagesOneToFiveOfInputFile2()
        Driver.Job("btnAppendPgs")
        Using doc = PdfDocument.Open("Output.pdf")
            ' Skip(7) passes over the first seven original pages, so the remainder must be
            ' original page 8 followed by exactly five appended pages.
            Assert.Equal({"InputFile1 - page 8", "InputFile2 - page 1", "InputFile2 - page 2", "InputFile2 - page 3", "InputFile2 - page 4", "InputFile2 - page 5"},
                         Starts(doc).Skip(7))
        End Using
    End Sub

    <Fact>
    Public Sub CropPagesSetsTheCropBoxOfPagesOneAndTwoInPoints()
        Driver.Job("btnCropPgs")
        Using doc = PdfDocument.Open("Output.pdf")
            For Each n In {1, 2}
                ' Both cropped pages must carry the box [300 -58 800 442], which is 500 by 500
                ' points.
                Assert.Equal(New Double() {300, -58, 800, 442}, Numbers(doc.GetPage(n).Dictionary.Data("CropBox")))
            Next
            ' The third page must have no CropBox key, so the crop touches only the first two
            ' pages.
            Assert.False(doc.GetPage(3).Dictionary.ContainsKey(NameToken.Create("CropBox")))
        End Using
    End Sub

    <Fact>
    Public Sub TextOutWritesRedTextOnEveryPageAndBlueTextOnPagesOneToThree()
        Driver.Job("btnTextOut")
        Using doc = PdfDocument.Open("Output.pdf")
            For Each page As Page In doc.GetPages()
                ' Letters at exactly 12 points are taken to be the text the job added, which keeps
                ' the page's own text out of the colour checks.
                Dim added = page.Letters.Where(Function(l) l.PointSize = 12).ToList()
                Assert.Contains("TextOut function", String.Concat(added.Where(Function(l) l.Color.ToRGBValues().Equals((1.0, 0.0, 0.0))).Select(Function(l) l.Value)))
                ' Comparing the page-number test with the presence of blue text means blue must
                ' appear on pages 1 to 3 and must be absent from every later page.
                Assert.Equal(page.Number <= 3, String.Concat(added.Where(Function(l) l.Color.ToRGBValues().Equals((0.0, 0.0, 1.0))).Select(Function(l) l.Value)).Contains("TextOut function"))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ExtractTextShowsPageOneLineByLineAndResetsTheDocument()
        Dim form As Form = Driver.Start()
        Dim shown As String = Nothing
        Driver.Run(Sub()
                       ' The handler is registered before the click; it copies the message text
                       ' and closes the box so the click can return.
                       Driver.Answer("MessageBoxForm", Sub(box)
                                                           shown = Driver.MessageText(box)
                                                           box.Close()
                                                       End Sub)
                       Driver.Click(form, "btnExtText")
                       ' After extraction the document control must be unloaded again, which is
                       ' the reset the test name refers to.
                       Assert.False(Driver.Find(Of AxgtPDFDocumentX)(form, "PDFDoc").IsLoaded)
                       form.Close()
                   End Sub)
        ' Each expected line ends in a newline, so the first two lines must appear in that order,
        ' line by line.
        Assert.StartsWith("InputFile1 - page 1" & Environment.NewLine & "This sample document is used by the document management demos." & Environment.NewLine, shown)
    End Sub

    <Fact>
    Public Sub StitchJoinsPageSixBelowPageOneAndPageThreeBesidePageTwo()
        Driver.Job("btnStitch")
        Using doc = PdfDocument.Open("Output.pdf")
            ' Five of seven pages remain, because page 6 is merged into page 1 and page 3 into
            ' page 2.
            Assert.Equal({"InputFile2 - page 1", "InputFile2 - page 2", "InputFile2 - page 4", "InputFile2 - page 5", "InputFile2 - page 7"}, Starts(doc))
            Dim first = doc.GetPage(1), second = doc.GetPage(2)
            ' A height of 1684 is 2 × 842, so the first page is two 595 × 842 pages stacked. With
            ' the origin at the bottom, words with Top < 842 lie in the lower half, where page 6
            ' must appear.
            Assert.Equal({595.0, 1684.0}, {first.Width, first.Height})
            Assert.Contains("InputFile2 - page 6", String.Join(" ", first.GetWords().Where(Function(w) w.BoundingBox.Top < 842).Select(Function(w) w.Text)))
            ' A width of 1190 is 2 × 595, so the second page is two pages side by side, and words
            ' with Left > 595 lie in the right half.
            Assert.Equal({1190.0, 842.0}, {second.Width, second.Height})
            Assert.Contains("InputFile2 - page 3", String.Join(" ", second.GetWords().Where(Function(w) w.BoundingBox.Left > 595).Select(Function(w) w.Text)))
        End Using
    End Sub

    <Fact>
    Public Sub InsertBlankPagePutsAnEmptyPageInInchesFirst()
        Driver.Job("btnInsBlkPg")
        Using doc = PdfDocument.Open("Output.pdf")
            ' There are nine pages: the eight originals plus one blank page.
            Assert.Equal(9, doc.NumberOfPages)
            ' At 72 points per inch, 601.2 × 814.32 points is 8.35 × 11.31 inches; rounding to two
            ' places absorbs float noise.
            Assert.Equal({601.2, 814.32}, {Math.Round(doc.GetPage(1).Width, 2), Math.Round(doc.GetPage(1).Height, 2)})
            Assert.Empty(doc.GetPage(1).Letters)
            Assert.StartsWith("InputFile1 - page 1", Text(doc.GetPage(2)))
        End Using
    End Sub

    <Fact>
    Public Sub FileAttachmentEmbedsInputFile1OnPageOne()
        Driver.Job("btnFileAttach")
        Using doc = PdfDocument.Open("Output.pdf")
            ' Single() requires exactly one annotation on page 1.
            Dim note As Annotation = doc.GetPage(1).ExperimentalAccess.GetAnnotations().Single()
            Dim d As DictionaryToken = note.AnnotationDictionary
            Assert.Equal(AnnotationType.FileAttachment, note.Type)
            ' Rect is 400 × 400 points with its lower-left corner at (300, 142).
            Assert.Equal(New Double() {300, 142, 700, 542}, Numbers(d.Data("Rect")))
            ' Checks the author, subject and contents strings in that key order.
            Assert.Equal({"Fabrikam Software Ltd", "File Attachment InputFile1", "This is File Attachment Demo"},
                         {"T", "Subj", "Contents"}.Select(Function(k) CType(d.Data(k), StringToken).Data))
            Assert.Equal("PushPin", CType(d.Data("Name"), NameToken).Data)
            ' The colour is RGB with only the red channel set, compared after Numbers rounds it to
            ' three decimals.
            Assert.Equal({0.482, 0, 0}, Numbers(d.Data("C")))
            Dim spec = CType(d.Data("FS"), DictionaryToken)
            Assert.Equal("InputFile1.pdf", CType(spec.Data("F"), StringToken).Data)
            ' The embedded file's F entry is an indirect reference, so it is resolved through the
            ' document structure to reach the stream.
            Dim file = CType(doc.Structure.GetObject(CType(CType(spec.Data("EF"), DictionaryToken).Data("F"), IndirectReferenceToken).Data).Data, StreamToken)
            ' The embedded bytes must equal the sample file itself, located by walking five
            ' directories up from the test's base directory.
            Assert.Equal(IO.File.ReadAllBytes(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../SampleDocs/InputFile1.pdf")), file.Data.ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub VariablesInTextoutAreFilledPerPageByTheProgram()
        Driver.Job("btnUsrVar2")
        Using doc = PdfDocument.Open("Output.pdf")
            Assert.Contains("Page 1 My Test Variable is one", Text(doc.GetPage(1)))
            Assert.Contains("Page 2 My Test Variable is two", Text(doc.GetPage(2)))
            Assert.Contains("Page 3 My Test Variable is three", Text(doc.GetPage(3)))
            ' Page 4 ends at "is": the variable receives a value only on pages 1 to 3 and is left
            ' empty on page 4.
            Assert.EndsWith("Page 4 My Test Variable is", Text(doc.GetPage(4)))
        End Using
    End Sub

    ''' <summary>
    ''' Looks up the page's AA dictionary and returns the action stored under the trigger key, "O"
    ''' for open or "C" for close; a missing key throws.
    ''' </summary>
    Private Shared Function Action(page As Page, trigger As String) As DictionaryToken
        Return CType(CType(page.Dictionary.Data("AA"), DictionaryToken).Data(trigger), DictionaryToken)
    End Function

    <Fact>
    Public Sub AddPageActionGoesFromPageThreeToFourAndRunsScriptsOnPageTwo()
        Driver.Job("btnAddPgAct")
        Using doc = PdfDocument.Open("Output.pdf")
            ' Resolves the catalog's Pages reference to the page-tree root. Kids(3) is the
            ' zero-based fourth entry, which is page 4 when the tree is flat.
            Dim pages = CType(doc.Structure.GetObject(CType(doc.Structure.Catalog.CatalogDictionary.Data("Pages"), IndirectReferenceToken).Data).Data, DictionaryToken)
            ' The destination's first element is a page reference, so equality means page 3's open
            ' action jumps to page 4.
            Assert.Equal(CType(pages.Data("Kids"), ArrayToken).Data(3), CType(Action(doc.GetPage(3), "O").Data("D"), ArrayToken).Data(0))
            Assert.Equal("app.alert('Before Page Opens ')", CType(Action(doc.GetPage(2), "O").Data("JS"), StringToken).Data)
            Assert.Equal("app.alert('After Page Close')", CType(Action(doc.GetPage(2), "C").Data("JS"), StringToken).Data)
        End Using
    End Sub

    <Fact>
    Public Sub RemovePageActionDropsOnlyPageTwosOpenAction()
        Driver.Job("btnRemPgAct")
        Using doc = PdfDocument.Open("Output.pdf")
            ' Only the close action "C" may remain, so removing the open action must leave the
            ' close script intact.
            Assert.Equal({"C"}, CType(doc.GetPage(2).Dictionary.Data("AA"), DictionaryToken).Data.Keys)
        End Using
    End Sub
End Class
