Imports System.Collections.Generic
Imports System.Globalization
Imports UglyToad.PdfPig.Tokens

''' <summary>
''' The Annotations tab: each job adds one annotation to page 1 (A4, 842 pt high) of InputFile3;
''' coordinates are given from the top left corner.
''' </summary>
Public Class AnnotationTests
    ''' <summary>
    ''' The entries of the one annotation on page 1 of Output.pdf, each written out as text.
    ''' </summary>
    Private Shared Function Annotation() As Dictionary(Of String, String)
        ' Opens the file written by the job that just ran. Single fails the test unless page 1
        ' carries exactly one annotation. Every value is turned into a string before Using closes
        ' the document.
        Using pdf = UglyToad.PdfPig.PdfDocument.Open("Output.pdf")
            ' Keys keep their bare names, such as "Rect", while values go through Show, so tests
            ' compare strings like "[400 142 600 242]" rather than tokens.
            Return pdf.GetPage(1).ExperimentalAccess.GetAnnotations().Single().AnnotationDictionary.Data.ToDictionary(Function(e) e.Key, Function(e) Show(e.Value))
        End Using
    End Function

    Private Shared Function Show(token As IToken) As String
        If TypeOf token Is NameToken Then Return "/" & CType(token, NameToken).Data
        ' At most two decimals in the invariant culture, so 0.1843 prints as "0.18" and 400.0 as
        ' "400" on any machine.
        If TypeOf token Is NumericToken Then Return CType(token, NumericToken).Double.ToString("0.##", CultureInfo.InvariantCulture)
        ' String values come back without delimiters, while names keep their leading slash.
        If TypeOf token Is StringToken Then Return CType(token, StringToken).Data
        If TypeOf token Is BooleanToken Then Return If(CType(token, BooleanToken).Data, "true", "false")
        If TypeOf token Is ArrayToken Then Return "[" & String.Join(" ", CType(token, ArrayToken).Data.Select(AddressOf Show)) & "]"
        ' Keys are sorted, so a border style always prints as "<< /S /S /Type /Border /W 1 >>"
        ' whatever order the file stores the entries in.
        If TypeOf token Is DictionaryToken Then Return "<<" & String.Concat(CType(token, DictionaryToken).Data.OrderBy(Function(e) e.Key).Select(Function(e) " /" & e.Key & " " & Show(e.Value))) & " >>"
        ' Any other token, such as a reference, falls back to its own ToString.
        Return token.ToString()
    End Function

    ''' <summary>
    ''' Clicks the job's button and checks what every annotation job sets: subtype, title, name,
    ''' contents, colour, border (width 1) and rectangle.
    ''' </summary>
    Private Shared Function Job(button As String, subtype As String, kind As String, color As String, border As String, rect As String) As Dictionary(Of String, String)
        ' Driver.Job deletes Output.pdf before starting, so a file left by an earlier test cannot
        ' pass these checks.
        Driver.Job(button)
        Dim a = Annotation()
        Assert.Equal(subtype, a("Subtype"))
        ' T, NM and Contents all come from the kind word. Kind "Text" expects "Text Annotation",
        ' "TextName" and "This is Text Annotation Demo".
        Assert.Equal(kind & " Annotation", a("T"))
        Assert.Equal(kind & "Name", a("NM"))
        Assert.Equal("This is " & kind & " Annotation Demo", a("Contents"))
        Assert.Equal(color, a("C"))
        ' The border argument is the BS style name: /S solid, /D dashed, /U underline.
        Assert.Equal("<< /S " & border & " /Type /Border /W 1 >>", a("BS"))
        Assert.Equal(rect, a("Rect"))
        Return a
    End Function

    <Fact>
    Public Sub TextIsOpenInvisibleWithCornerRadii()
        ' The rectangle is compared as stored in the file, in PDF's bottom-up points, not in the
        ' top-left coordinates the job is given.
        Dim a = Job("btnTxtAnn", "/Text", "Text", "[0.18 0.55 0.34]", "/S", "[400 142 600 242]")
        Assert.Equal("true", a("Open"))
        ' A Border array holds horizontal corner radius, vertical corner radius and width: 25, 20
        ' and 1.
        Assert.Equal("[25 20 1]", a("Border"))
        ' F 1 sets only annotation flag bit 1, Invisible.
        Assert.Equal("1", a("F"))
    End Sub

    <Fact>
    Public Sub SquareHasInteriorColourAndCloudIntensity()
        Dim a = Job("btnSqrAnn", "/Square", "Square", "[0.54 0.17 0.89]", "/S", "[400 42 600 242]")
        ' IC is the interior fill, as RGB components from 0 to 1.
        Assert.Equal("[1 0.98 0.94]", a("IC"))
        ' BE is the border effect: /S /C is the cloudy style and /I its intensity.
        Assert.Equal("<< /I 5 /S /C >>", a("BE"))
    End Sub

    <Fact>
    Public Sub FreeTextHasFontColoursAndCentredText()
        Dim a = Job("btnFreeTxtAnn", "/FreeText", "FreeText", "[0.88 1 1]", "/D", "[100 92 450 242]")
        ' A default appearance string: a font name with its spaces escaped as #20, size 12, red
        ' fill (rg) and blue stroke (RG).
        Assert.Equal("/Comic#20Sans#20MS 12 Tf 1 0 0 rg 0 0 1 RG", a("DA"))
        ' Q 1 centres the text.
        Assert.Equal("1", a("Q"))
    End Sub

    <Fact>
    Public Sub Stamp()
        Job("btnStmAnn", "/Stamp", "Stamp", "[0.74 0.56 0.56]", "/S", "[300 192 450 342]")
    End Sub

    <Fact>
    Public Sub InkListAndBoundsAreReadInInches()
        ' The rectangle spans 100 to 150 inches. In x that is 100×72 = 7200 to 150×72 = 10800. In
        ' y it is flipped from the top of the 842-point page: 842 − 7200 = −6358 and 842 − 10800 =
        ' −9958.
        Dim a = Job("btnInkAnn", "/Ink", "Ink", "[0 0 1]", "/D", "[7200 -9958 10800 -6358]")
        Dim ink As String = a("InkList")
        Assert.StartsWith("[[72 230 108 194 144 230 ", ink)
        Assert.Contains(" 504 230 540 212 504 194 ", ink)
        Assert.EndsWith(" 108 230 72 194]]", ink)
        ' Splitting on spaces gives 54 pieces, with the brackets attached to the first and last
        ' pieces.
        Assert.Equal(54, ink.Split(" "c).Length)
    End Sub

    <Fact>
    Public Sub LineRunsWithCircleAndSquare()
        Dim a = Job("btnLineAnn", "/Line", "Line", "[0 0 1]", "/S", "[100 692 150 742]")
        ' L is the segment from (100, 342) to (400, 242).
        Assert.Equal("[100 342 400 242]", a("L"))
        ' LE gives the line endings in order: a circle at the start and a square at the end.
        Assert.Equal("[/Circle /Square]", a("LE"))
        Assert.Equal("[0 0 1]", a("IC"))
    End Sub

    <Fact>
    Public Sub CaretHasNoSymbol()
        Dim a = Job("btnCrtAnn", "/Caret", "Caret", "[0.68 0.85 0.9]", "/D", "[400 42 600 242]")
        ' Sy /None means no caret symbol is drawn.
        Assert.Equal("/None", a("Sy"))
    End Sub

    <Fact>
    Public Sub LinkRunsJavaScriptWithInvertHighlight()
        Dim a = Job("btnLinkAnn", "/Link", "Link", "[0 0 1]", "/S", "[300 192 350 242]")
        ' H /I inverts the link area while it is clicked.
        Assert.Equal("/I", a("H"))
        Assert.Equal("<< /JS app.alert('Hi from Fabrikam'); /S /JavaScript /Type /Action >>", a("A"))
    End Sub

    <Fact>
    Public Sub CircleIsCloudyWithInteriorColour()
        Dim a = Job("btnCirAnn", "/Circle", "Circle", "[0.68 0.85 0.9]", "/D", "[300 142 700 542]")
        Assert.Equal("<< /I 5 /S /C >>", a("BE"))
        Assert.Equal("[0.68 0.85 0.9]", a("IC"))
    End Sub

    <Fact>
    Public Sub PolylineEndsInOpenArrowWithinItsVertices()
        Dim a = Job("btnPolyLineAnn", "/PolyLine", "Polyline", "[0.93 0.51 0.93]", "/S", "[100 242 500 342]")
        ' Four x,y vertices. Their x runs from 100 to 500 and their y from 242 to 342, which
        ' matches the Rect checked above.
        Assert.Equal("[100 242 500 242 100 342 100 292]", a("Vertices"))
        ' No ending at the first vertex and an open arrow at the last.
        Assert.Equal("[/None /OpenArrow]", a("LE"))
    End Sub

    <Fact>
    Public Sub MarkUpStrikesOutTheQuad()
        Dim a = Job("btnMarkUpAnn", "/StrikeOut", "MarkUp", "[0.54 0.17 0.89]", "/U", "[100 692 150 742]")
        ' Four corners of a 400 by 100 box, from (200, 442) around to (200, 342).
        Assert.Equal("[200 442 600 442 600 342 200 342]", a("QuadPoints"))
    End Sub

    <Fact>
    Public Sub PolygonEndsInClosedArrowWithoutCloud()
        Dim a = Job("btnPolygonAnn", "/Polygon", "Polygon", "[0.54 0.17 0.89]", "/S", "[100 692 150 742]")
        Assert.Equal("[100 42 600 242 100 442 200 242]", a("Vertices"))
        Assert.Equal("[/None /ClosedArrow]", a("LE"))
        ' BE /S /S is the plain (non-cloudy) border effect.
        Assert.Equal("<< /I 2 /S /S >>", a("BE"))
    End Sub

    <Fact>
    Public Sub AnnotationAfterInkIsReadInPointsAgain()
        ' Both buttons run in one program session. The stamp's Rect must equal the one from the
        ' Stamp test run alone, so the Ink job's inch unit must not carry over.
        Driver.Job("btnInkAnn", "btnStmAnn")
        Assert.Equal("[300 192 450 342]", Annotation()("Rect"))
    End Sub
End Class
