Imports System.Collections.Generic
Imports System.Xml.Linq
Imports UglyToad.PdfPig
Imports UglyToad.PdfPig.Content
Imports UglyToad.PdfPig.Core
Imports UglyToad.PdfPig.Outline
Imports UglyToad.PdfPig.Tokens

Public Class DocumentManagementTests
    ''' <summary>
    ''' Follows only one level of indirection; a token that is not a reference is returned
    ''' unchanged.
    ''' </summary>
    Private Shared Function Resolve(doc As PdfDocument, token As IToken) As IToken
        Dim r = TryCast(token, IndirectReferenceToken)
        Return If(r Is Nothing, token, doc.Structure.GetObject(r.Data).Data)
    End Function

    Private Shared Function Dict(doc As PdfDocument, token As IToken) As DictionaryToken
        Dim value = Resolve(doc, token)
        ' Stream objects, such as thumbnail images or content streams, answer with their stream
        ' dictionary. Anything else must be a dictionary, or the cast throws.
        Return If(TypeOf value Is StreamToken, CType(value, StreamToken).StreamDictionary, CType(value, DictionaryToken))
    End Function

    Private Shared Function Catalog(doc As PdfDocument) As DictionaryToken
        Return doc.Structure.Catalog.CatalogDictionary
    End Function

    ''' <summary>
    ''' A PDF value as text: names, numbers, strings, arrays; page references as p and the page
    ''' number.
    ''' </summary>
    Private Shared Function Show(doc As PdfDocument, token As IToken) As String
        ' A reference that is one of the root Pages node's direct Kids prints as "p" and its
        ' 1-based position, so the third kid becomes "p3". Pages under a nested page-tree node are
        ' not in this list and would be resolved and printed in full.
        If TypeOf token Is IndirectReferenceToken Then
            Dim kids As List(Of IndirectReference) = CType(Dict(doc, Catalog(doc).Data("Pages")).Data("Kids"), ArrayToken).Data _
                .Select(Function(k) CType(k, IndirectReferenceToken).Data).ToList()
            Dim target = CType(token, IndirectReferenceToken).Data
            ' Any other reference is resolved and its target shown recursively.
            Return If(kids.Contains(target), "p" & (kids.IndexOf(target) + 1), Show(doc, Resolve(doc, token)))
        ElseIf TypeOf token Is NameToken Then
            Return CType(token, NameToken).Data
        ElseIf TypeOf token Is NumericToken Then
            ' Rounds to three decimals, so a colour component of 0.80392 shows as "0.804".
            ' ToString uses the current culture here, unlike AnnotationTests.
            Return Math.Round(CType(token, NumericToken).Double, 3).ToString()
        ElseIf TypeOf token Is IDataToken(Of String) Then
            ' Catches the remaining string-carrying tokens, such as string literals. Names were
            ' already handled above.
            Return CType(token, IDataToken(Of String)).Data
        ElseIf TypeOf token Is ArrayToken Then
            Return String.Join(" ", CType(token, ArrayToken).Data.Select(Function(t) Show(doc, t)))
        ElseIf TypeOf token Is DictionaryToken Then
            ' Type is left out to keep lines short. Next is left out so an action does not print
            ' its whole chain inside itself; Actions walks that chain entry by entry.
            Return String.Join(" ", CType(token, DictionaryToken).Data.Where(Function(e) e.Key <> "Type" AndAlso e.Key <> "Next") _
                .Select(Function(e) e.Key & "=" & Show(doc, e.Value)))
        End If
        Return token.ToString()
    End Function

    ''' <summary>
    ''' The outline entries from the first one on, children indented, each with the given keys.
    ''' </summary>
    Private Shared Function Outline(doc As PdfDocument, first As IToken, indent As String, ParamArray keys As String()) As List(Of String)
        Dim lines As New List(Of String)
        Dim [next] As IToken = first
        ' Walks one level of siblings through Next, and recurses into each item's First with two
        ' more spaces of indent.
        While [next] IsNot Nothing
            Dim item = Dict(doc, [next])
            ' Each line is the title followed by " key: value" for every requested key the item
            ' actually has, in the order the keys were given.
            lines.Add(indent & Show(doc, item.Data("Title")) & String.Concat(keys.Where(AddressOf item.Data.ContainsKey).Select(Function(k) " " & k & ": " & Show(doc, item.Data(k)))))
            If item.Data.ContainsKey("First") Then lines.AddRange(Outline(doc, item.Data("First"), indent & "  ", keys))
            ' When there is no Next entry, TryGetValue sets [next] to Nothing, which ends the
            ' loop.
            item.Data.TryGetValue("Next", [next])
        End While
        Return lines
    End Function

    Private Shared Function Actions(doc As PdfDocument, action As IToken) As List(Of String)
        Dim list As New List(Of String)
        ' Each action in the chain is shown without its Next entry, and the loop follows Next the
        ' same way Outline does.
        While action IsNot Nothing
            list.Add(Show(doc, Dict(doc, action)))
            Dict(doc, action).Data.TryGetValue("Next", action)
        End While
        Return list
    End Function

    <Fact>
    Public Sub DocumentInformationWritesTheTextAndSetsAuthorTitleAndSubject()
        Driver.Job("btnDocInfo")
        Using doc = PdfDocument.Open("Output.pdf")
            Dim page = doc.GetPage(1)
            ' This index into Text is reused as an index into Letters. That works as long as each
            ' letter adds exactly one character to the page text.
            Dim start = page.Text.IndexOf("This file demonstrates modification of document information.")
            ' Precision 0 compares whole points: the sentence must start at x = 100.
            Assert.Equal(100, page.Letters(start).StartBaseLine.X, 0)
            Assert.Equal({"Fabrikam Software Ltd", "Document Information", "Testing Document Information"},
                         {doc.Information.Author, doc.Information.Title, doc.Information.Subject})
        End Using
    End Sub

    <Fact>
    Public Sub ThumbnailGivesPagesOneToThreeTheirImagesAndOpensWithThumbnails()
        Driver.Job("btnThumb")
        Using doc = PdfDocument.Open("Output.pdf")
            ' PageMode UseThumbs makes a viewer open with the thumbnail pane shown.
            Assert.Equal("UseThumbs", Show(doc, Catalog(doc).Data("PageMode")))
            ' Pages 1 to 3 each carry a Thumb image 32 pixels wide. The first is Flate-encoded and
            ' the other two are DCT (JPEG) encoded.
            Assert.Equal({"FlateDecode 32", "DCTDecode 32", "DCTDecode 32"}, Enumerable.Range(1, 3).Select(
                Function(n)
                    Dim image = Dict(doc, doc.GetPage(n).Dictionary.Data("Thumb"))
                    Return Show(doc, image.Data("Filter")) & " " & Show(doc, image.Data("Width"))
                End Function))
            ' Page 4 gets no thumbnail.
            Assert.False(doc.GetPage(4).Dictionary.ContainsKey(NameToken.Create("Thumb")))
        End Using
    End Sub

    <Fact>
    Public Sub EncryptionNeedsAPasswordAndLetsTheUserCopyAndModifyOnly()
        Driver.Job("btnEncr")
        ' Without a password, reading the first page must throw.
        Assert.ThrowsAny(Of Exception)(Function() PdfDocument.Open("Output.pdf").GetPage(1))
        Using doc = PdfDocument.Open("Output.pdf", New ParsingOptions With {.Password = "USER_PASSWORD"})
            Assert.StartsWith("InputFile1 - page 1", doc.GetPage(1).Text)
            Dim encrypt = Dict(doc, doc.Structure.Trailer.EncryptionToken)
            ' V 2 with Length 128 is the standard handler's RC4 encryption with a 128-bit key.
            Assert.Equal("2 128", Show(doc, encrypt.Data("V")) & " " & Show(doc, encrypt.Data("Length")))
            ' P is stored as a signed number. Reading it as Long and converting to Integer keeps
            ' the low bits that the mask tests below need.
            Dim p = CInt(CType(encrypt.Data("P"), NumericToken).Long)
            ' Bits 3 (print), 4 (modify), 5 (copy), 6 (annotations).
            Assert.Equal({False, True, True, False}, {4, 8, 16, 32}.Select(Function(bit) (p And bit) <> 0))
        End Using
    End Sub

    <Fact>
    Public Sub MergeDocumentsJoinsThreeFilesWithOutlinesAndNoFormFields()
        Driver.Job("btnMerge")
        Using doc = PdfDocument.Open("Output.pdf")
            ' The merged file has 16 pages: the second input starts at page 9 and the third
            ' input's text is on page 16.
            Assert.Equal(16, doc.NumberOfPages)
            Assert.StartsWith("InputFile1 - page 1", doc.GetPage(1).Text)
            Assert.StartsWith("InputFile2 - page 1", doc.GetPage(9).Text)
            Assert.StartsWith("InputFile4", doc.GetPage(16).Text)
            Dim bookmarks As Bookmarks = Nothing
            Assert.True(doc.TryGetBookmarks(bookmarks))
            ' Only two top-level bookmarks survive, pointing to pages 1 and 3.
            Assert.Equal({"Introduction 1", "Details 3"},
                         bookmarks.GetNodes().Select(Function(b) b.Title & " " & CType(b, DocumentBookmarkNode).PageNumber))
            Dim form As AcroForms.AcroForm = Nothing
            ' The result has no AcroForm at all, and the last page has no annotations.
            Assert.False(doc.TryGetForm(form))
            Assert.Empty(doc.GetPage(16).ExperimentalAccess.GetAnnotations())
        End Using
    End Sub

    <Fact>
    Public Sub BookmarksBuildTheTwoChaptersWithTheirDestinationsInBold()
        Driver.Job("btnBookmark")
        Using doc = PdfDocument.Open("Output.pdf")
            Assert.Equal("UseOutlines", Show(doc, Catalog(doc).Data("PageMode")))
            ' XYZ 0 842 2 means left 0, top 842, zoom 2; FitV 0 fits the height at left 0; FitH
            ' 842 fits the width at top 842. F 2 sets the bold bit, and C 0 0 0 is black text.
            Assert.Equal({
                "Chapter 1 Dest: p1 XYZ 0 842 2 F: 2 C: 0 0 0",
                "  Section 1 Dest: p2 FitV 0 F: 2 C: 0 0 0",
                "Chapter 2 Dest: p3 FitH 842 F: 2 C: 0 0 0",
                "  Section 1 Dest: p4 FitH 842 F: 2 C: 0 0 0",
                "  Section 2 Dest: p5 FitH 842 F: 2 C: 0 0 0"
            }, Outline(doc, Dict(doc, Catalog(doc).Data("Outlines")).Data("First"), "", "Dest", "F", "C"))
        End Using
    End Sub

    <Fact>
    Public Sub BookmarksUsingActionGiveEachEntryTheActionSetBeforeItWasAdded()
        Driver.Job("btnBookmark2")
        Using doc = PdfDocument.Open("Output.pdf")
            ' The first entry keeps a plain Dest, and every later one carries an A action
            ' dictionary instead. The second JavaScript entry sits one level down, as a child of
            ' the first.
            Assert.Equal({
                "Chapter 1 Dest: p1 XYZ 0 842 2",
                "GoTo Action A: S=GoTo D=p4 XYZ 0 842 0",
                "JavaScript Action 1 A: S=JavaScript JS=app.alert('Hello Team Fabrikam.')",
                "  JavaScript Action 2 A: S=JavaScript JS=app.alert('Hello Fabrikam Team.')",
                "URI Action A: S=URI URI=www.fabrikam.example"
            }, Outline(doc, Dict(doc, Catalog(doc).Data("Outlines")).Data("First"), "", "Dest", "A"))
        End Using
    End Sub

    <Fact>
    Public Sub WatermarkPutsConfidentialOverEveryPageTurnedAndCentredInOutline()
        Driver.Job("btnWatermark")
        Using doc = PdfDocument.Open("Output.pdf")
            For Each page In doc.GetPages()
                ' The watermark's letters are picked out by their 60-point size.
                Dim mark = page.Letters.Where(Function(l) l.PointSize = 60).ToList()
                Assert.Equal("Confidential", String.Concat(mark.Select(Function(l) l.Value)))
                ' They must be the page's last letters, so the watermark is drawn after the page
                ' content.
                Assert.Equal(page.Letters.Skip(page.Letters.Count - mark.Count), mark)
                For Each l In mark
                    Assert.Equal(TextRenderingMode.Stroke, l.RenderingMode)
                    ' The fill colour is red, but the letters are drawn in stroke mode, so only
                    ' the outline colour shows.
                    Assert.Equal((1.0, 0.0, 0.0), l.FillColor.ToRGBValues())
                    Assert.Equal(0.804, Math.Round(l.StrokeColor.ToRGBValues().b, 3))
                    Assert.Contains("Bold", l.FontName)
                    ' The glyph boxes are turned 45 degrees, within one degree.
                    Assert.Equal(45, l.GlyphRectangle.Rotation, 1)
                Next
                ' The middle of the baseline lies on the page's centre line across the text, half
                ' the text's height below the page's centre.
                Dim dx = (mark(0).StartBaseLine.X + mark.Last().EndBaseLine.X) / 2 - 297.5
                ' 297.5 and 421 are half of the 595 by 842 point page.
                Dim dy = (mark(0).StartBaseLine.Y + mark.Last().EndBaseLine.Y) / 2 - 421
                ' At 45 degrees, (dx + dy)/√2 is the offset along the text. A range of ±2 keeps
                ' the midpoint within about 1.4 points of the centre line.
                Assert.InRange(dx + dy, -2, 2)
                ' (dx − dy)/√2 is the offset across the text. A range of 20 to 40 puts the
                ' baseline about 14 to 28 points below the centre.
                Assert.InRange(dx - dy, 20, 40)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' The control is shared, so the unit Watermark leaves is the one Text Field's rectangle is read in.
    ''' </summary>
    <Fact>
    Public Sub WatermarkLeavesTheNextJobMeasuringInPoints()
        Driver.Job("btnWatermark", "btnTXTFLD")
        Using doc = PdfDocument.Open("Output.pdf")
            Dim box = doc.GetPage(1).ExperimentalAccess.GetAnnotations().Single().Rectangle
            ' This equals the rectangle from the Text Field job run alone.
            Assert.Equal({200.0, 92.0, 600.0, 142.0}, {box.Left, box.Bottom, box.Right, box.Top})
        End Using
    End Sub

    <Fact>
    Public Sub CompressDocumentEncodesThePagesWithFlate()
        Driver.Job("btnComp")
        Using doc = PdfDocument.Open("Output.pdf")
            For Each page In doc.GetPages()
                ' Contents must be one stream, since an array of streams would fail the cast in
                ' Dict, and that stream must be Flate-encoded.
                Assert.Equal("FlateDecode", Show(doc, Dict(doc, page.Dictionary.Data("Contents")).Data("Filter")))
                ' The text still reads back page by page, so compression kept the content.
                Assert.StartsWith("InputFile1 - page " & page.Number, page.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub VariablesInWatermarkFillInEachPageCentredOneHundredPointsUp()
        Driver.Job("btnUsrVar")
        Using doc = PdfDocument.Open("Output.pdf")
            For Each page In doc.GetPages()
                ' The watermark's letters are picked out by their 16-point size.
                Dim mark = page.Letters.Where(Function(l) l.PointSize = 16).ToList()
                ' Each page shows its own number, the total of 8 pages and the long date in the
                ' current culture.
                Assert.Equal("Page " & page.Number & " of 8 , Date - " & DateTime.Now.ToLongDateString(), String.Concat(mark.Select(Function(l) l.Value)))
                Assert.Contains("Serif", mark(0).FontName)
                Dim color = mark(0).FillColor.ToRGBValues()
                ' Red is 128/255 = 0.50196, which rounds to 0.502; green and blue must be exactly
                ' zero.
                Assert.Equal((0.502, 0.0, 0.0), (Math.Round(color.r, 3), color.g, color.b))
                ' The text's midpoint must be within one point of x = 297.5, the page's horizontal
                ' centre.
                Assert.InRange((mark(0).StartBaseLine.X + mark.Last().EndBaseLine.X) / 2, 296.5, 298.5)
                ' The baseline starts 100 to 106 points above the bottom edge.
                Assert.InRange(mark(0).StartBaseLine.Y, 100, 106)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub CustomMetadataAddsTheEntryToTheInformationAndTheXmpInTheCustomSchema()
        Driver.Job("btnMetadata")
        Using doc = PdfDocument.Open("Output.pdf")
            ' The custom key is written into the Info dictionary.
            Assert.Equal("Custom Value", Show(doc, doc.Information.DocumentInformationDictionary.Data("CustomInfo")))
            Dim xmp As XmpMetadata = Nothing
            Assert.True(doc.TryGetXmpMetadata(xmp))
            ' Exactly one CustomInfo element must exist in the XMP, in the pdfx namespace.
            Assert.Equal("Custom Value", xmp.GetXDocument().Descendants(XName.Get("CustomInfo", "http://ns.adobe.com/pdfx/1.3/")).Single().Value)
        End Using
    End Sub

    <Fact>
    Public Sub AddDocActionAddsBothOpenScriptsAndTheCloseScriptTwice()
        Driver.Job("btnAddDocAct")
        Using doc = PdfDocument.Open("Output.pdf")
            ' The OpenAction chain holds two scripts linked by Next, in the order they were added.
            Assert.Equal({
                "S=JavaScript JS=app.alert('Hello Team Fabrikam. Before Doc Opens')",
                "S=JavaScript JS=app.alert('Hello Team Fabrikam. Before Doc Opens once again.')"
            }, Actions(doc, Catalog(doc).Data("OpenAction")))
            ' The WC (will close) entry of the catalog's AA dictionary chains the same script
            ' twice.
            Assert.Equal(Enumerable.Repeat("S=JavaScript JS=app.alert('Additional Doc Action Before Doc Closes')", 2),
                         Actions(doc, Dict(doc, Catalog(doc).Data("AA")).Data("WC")))
        End Using
    End Sub

    <Fact>
    Public Sub RemoveDocActionRemovesTheCloseActionAndKeepsTheOpenAction()
        Driver.Job("btnRemDocAct")
        Using doc = PdfDocument.Open("Output.pdf")
            ' Only the input file's own open script remains.
            Assert.Equal({"S=JavaScript JS=app.alert('InputFile6 opened');"}, Actions(doc, Catalog(doc).Data("OpenAction")))
            ' AA itself stays in the catalog, but its WC entry is gone.
            Assert.False(Dict(doc, Catalog(doc).Data("AA")).Data.ContainsKey("WC"))
        End Using
    End Sub
End Class
