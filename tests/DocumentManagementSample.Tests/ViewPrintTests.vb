Imports System.Collections.Generic
Imports System.IO
Imports AxPDFtoolkitX
Imports UglyToad.PdfPig.Actions
Imports UglyToad.PdfPig.Annotations

Public Class ViewPrintTests
    ''' <summary>
    ''' Clicks an Extract … Element button and returns the rows frmPDFElem lists.
    ''' </summary>
    Private Shared Function Elements(button As String) As List(Of String())
        ' Rows are gathered inside the UI run and returned once Driver.Run completes.
        Dim rows As New List(Of String())()
        Dim form As Form = Driver.Start()
        Driver.Run(Sub()
                       ' The handler is registered before the click so it is in place when
                       ' frmPDFElem appears.
                       Driver.Answer("frmPDFElem", Sub(f)
                                                       For Each item As ListViewItem In Driver.Find(Of ListView)(f, "ListView1").Items
                                                           ' Each row holds the text of every sub-item in
                                                           ' column order.
                                                           rows.Add(item.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text).ToArray())
                                                       Next
                                                       ' The list form is closed after reading so the run
                                                       ' can go on to close the main form.
                                                       f.Close()
                                                   End Sub)
                       Driver.Click(form, button)
                       form.Close()
                   End Sub)
        Return rows
    End Function

    ''' <summary>
    ''' Clicks View and uses frmViewer once its licence dialog (shown while it loads) is answered
    ''' with Cancel.
    ''' </summary>
    Private Shared Sub Viewer(use As Action(Of Form))
        Dim form As Form = Driver.Start()
        Driver.Run(Sub()
                       ' Answering the licence dialog with Nothing is the Cancel case described
                       ' above.
                       Driver.AnswerLicence(Nothing)
                       Driver.Answer("frmViewer", Sub(f)
                                                      ' Polls every 100 ms while a frmLic dialog is still
                                                      ' open, so the viewer is used only once its
                                                      ' load-time dialog is gone.
                                                      Dim wait As New Timer With {.Interval = 100}
                                                      AddHandler wait.Tick, Sub(s, e)
                                                                                If Application.OpenForms.Cast(Of Form)().Any(Function(o) o.GetType().Name = "frmLic") Then Return
                                                                                ' The timer is disposed before use so it fires the
                                                                                ' action only once.
                                                                                wait.Dispose()
                                                                                use(f)
                                                                                f.Close()
                                                                            End Sub
                                                      wait.Start()
                                                  End Sub)
                       Driver.Click(form, "btnView")
                       form.Close()
                   End Sub)
    End Sub

    ''' <summary>
    ''' Runs a click with standard output captured and returns the lines written.
    ''' </summary>
    Private Shared Function Printed(click As Action) As String()
        ' Saves the current writer so it can be restored later.
        Dim console As TextWriter = System.Console.Out
        Dim output As New StringWriter()
        System.Console.SetOut(output)
        Try
            click()
        Finally
            ' Restored in Finally, so a failing click still leaves Console.Out as it was.
            System.Console.SetOut(console)
        End Try
        ' Splitting drops empty entries, so the trailing newline adds no blank line.
        Return output.ToString().Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    <Fact>
    Public Sub ActivateLinksMakesTheWebAddressesLinks()
        Driver.Job("btnActLinks")
        Using pdf = UglyToad.PdfPig.PdfDocument.Open("Output.pdf")
            Dim page = pdf.GetPage(1)
            Dim links = page.ExperimentalAccess.GetAnnotations().Where(Function(a) a.Type = AnnotationType.Link).ToList()
            ' Both link annotations must carry these URIs, in page order.
            Assert.Equal({"http://www.example.com", "https://docs.example.org/guide"}, links.Select(Function(a) CType(a.Action, UriAction).Uri))
            For Each link In links
                ' Single() requires each URI to appear as exactly one word on the page.
                Dim word = page.GetWords().Single(Function(w) w.Text = CType(link.Action, UriAction).Uri).BoundingBox
                ' Each link rectangle must enclose its word's box, with a 1-point tolerance on
                ' every side.
                Assert.True(link.Rectangle.Left <= word.Left + 1 AndAlso link.Rectangle.Right >= word.Right - 1 AndAlso link.Rectangle.Bottom <= word.Bottom + 1 AndAlso link.Rectangle.Top >= word.Top - 1)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ExtractTextFormattedShowsPageOneLinesWithTheirFormatting()
        Dim text As String = Nothing
        Dim form As Form = Driver.Start()
        Driver.Run(Sub()
                       Driver.Answer("MessageBoxForm", Sub(f)
                                                           text = Driver.MessageText(f)
                                                           f.Close()
                                                       End Sub)
                       Driver.Click(form, "btnExtText2")
                       ' Formatted extraction also leaves the document unloaded afterwards.
                       Assert.False(Driver.Find(Of AxgtPDFDocumentX)(form, "PDFDoc").IsLoaded)
                       form.Close()
                   End Sub)
        ' Every line reports its font, size and position, and Y rises by 18 per line: 70.86,
        ' 88.86, 106.86.
        Assert.Equal("[Font: Liberation Sans, Size: 12, X: 60, Y: 70.86] InputFile1 - page 1" & Environment.NewLine &
                     "[Font: Liberation Sans, Size: 12, X: 60, Y: 88.86] This sample document is used by the document management demos." & Environment.NewLine &
                     "[Font: Liberation Sans, Size: 12, X: 60, Y: 106.86] It has plain text on every page." & Environment.NewLine, text)
    End Sub

    <Fact>
    Public Sub ExtractTextElementListsTheTextLines()
        ' Columns are index, kind, x, y and line text.
        Assert.Equal({
            New String() {"0", "Text", "60", "70.86", "InputFile1 - page 1"},
            New String() {"1", "Text", "60", "88.86", "This sample document is used by the document management demos."},
            New String() {"2", "Text", "60", "106.86", "It has plain text on every page."}
        }, Elements("btnTxtElem"))
    End Sub

    <Fact>
    Public Sub ExtractFormElementListsTheFields()
        ' Form rows add field name, value and field kind. The two choice fields have empty values
        ' and the unchecked box reads "Off".
        Assert.Equal({
            New String() {"8", "Form", "160", "94", "name", "Jane Smith", "TextField"},
            New String() {"9", "Form", "160", "130", "company", "Example Ltd", "TextField"},
            New String() {"10", "Form", "160", "166", "email_id", "jane@example.com", "TextField"},
            New String() {"11", "Form", "160", "202", "gender", "Female", "Radio"},
            New String() {"12", "Form", "160", "238", "country", "", "Choice"},
            New String() {"13", "Form", "160", "274", "department", "", "Choice"},
            New String() {"14", "Form", "160", "310", "subscribe", "Off", "CheckBox"}
        }, Elements("btnFormElem"))
    End Sub

    <Fact>
    Public Sub ExtractImageElementListsTheJpeg()
        Assert.Equal({New String() {"1", "Image", "60", "80", "JPEG"}}, Elements("btnImgElem"))
    End Sub

    <Fact>
    Public Sub ExtractLineElementListsTheLines()
        ' Line rows give the start and end coordinates.
        Assert.Equal({
            New String() {"2", "Line", "60", "220", "300", "220"},
            New String() {"3", "Line", "60", "250", "300", "300"}
        }, Elements("btnLineElem"))
    End Sub

    <Fact>
    Public Sub ExtractCurveElementListsTheCurvesWithTheirPoints()
        ' The fifth column lists eight coordinates, each followed by ", ", and the last column is
        ' False for both curves.
        Assert.Equal({
            New String() {"4", "Curve", "60", "350", "60, 350, 120, 300, 240, 400, 300, 350, ", "False"},
            New String() {"5", "Curve", "60", "420", "60, 420, 140, 380, 220, 460, 300, 420, ", "False"}
        }, Elements("btnCurElem"))
    End Sub

    <Fact>
    Public Sub ExtractRectangleElementListsTheRectangles()
        ' The last column is True for both rectangles, unlike the curves.
        Assert.Equal({
            New String() {"6", "Rectangle", "60", "480", "260", "560", "True"},
            New String() {"7", "Rectangle", "320", "480", "440", "600", "True"}
        }, Elements("btnRectElem"))
    End Sub

    <Fact>
    Public Sub ViewOpensInputFile1AndPagesZoomsSearchesAndPrints()
        Dim status As New List(Of String)()
        Dim zoom As Single = 0
        Dim widths As Integer() = Nothing
        Dim printed As String() = ViewPrintTests.Printed(
            Sub() Viewer(Sub(f)
                             Dim bar = Driver.Find(Of StatusBar)(f, "statusBar1")
                             Dim pdfViewer = Driver.Find(Of AxgtPDFViewerX)(f, "PDFViewer")
                             Dim panel = Driver.Find(Of AxgtPDFSearchPanelX)(f, "PDFSearchPanel")
                             Driver.Button(f, "btnOpen").PerformClick()
                             ' Records the file name and page after opening, then the page panel
                             ' alone after Next.
                             status.Add(bar.Panels(0).Text & " " & bar.Panels(1).Text)
                             Driver.Button(f, "btnNext").PerformClick()
                             status.Add(bar.Panels(1).Text)
                             Driver.Button(f, "btnZoomIn").PerformClick()
                             ' Two zoom-ins and one zoom-out give a net single step in, which must
                             ' leave the zoom at 125.
                             Driver.Button(f, "btnZoomIn").PerformClick()
                             Driver.Button(f, "btnZoomOut").PerformClick()
                             zoom = pdfViewer.Zoom
                             Driver.Button(f, "btnSearch").PerformClick()
                             ' A hidden panel records 0 instead of a width, so a toggle that
                             ' failed shows up in the widths check.
                             Dim shown As Integer = If(panel.Visible, pdfViewer.Width, 0)
                             Driver.Button(f, "btnSearch").PerformClick()
                             ' The viewer is 496 wide with the search panel open and 760 with it
                             ' closed, so the panel takes 264 pixels.
                             widths = {shown, If(panel.Visible, 0, pdfViewer.Width)}
                             Driver.Button(f, "btnPrint").PerformClick()
                         End Sub))
        Assert.Equal(2, status.Count)
        Assert.EndsWith("InputFile1.pdf Page :1/8", status(0))
        Assert.Equal("Page :2/8", status(1))
        Assert.Equal(125, zoom)
        Assert.Equal({496, 760}, widths)
        ' Printing from the viewer writes one line per page for all eight pages.
        Assert.Equal(Enumerable.Range(1, 8).Select(Function(p) "Printing page " & p), printed)
    End Sub

    <Fact>
    Public Sub ViewerNavigationIsEnabledAsThePageAllows()
        Dim states As New List(Of String)()
        Viewer(Sub(f)
                   ' The state is the page panel text followed by one enabled flag each for First,
                   ' Prev, Next and Last.
                   Dim state As Func(Of String) = Function() Driver.Find(Of StatusBar)(f, "statusBar1").Panels(1).Text & " " &
                       String.Concat({"btnFirst", "btnPrev", "btnNext", "btnLast"}.Select(Function(b) If(Driver.Button(f, b).Enabled, "1", "0")))
                   states.Add(state())
                   For Each button As String In {"btnOpen", "btnLast", "btnPrev", "btnFirst"}
                       Driver.Button(f, button).PerformClick()
                       states.Add(state())
                   Next
               End Sub)
        ' Before opening, the panel is empty and all four buttons are off. On page 1 only Next and
        ' Last are on, on page 8 only First and Prev, and on page 7 all four.
        Assert.Equal({" 0000", "Page :1/8 0011", "Page :8/8 1100", "Page :7/8 1111", "Page :1/8 0011"}, states)
    End Sub

    <Fact>
    Public Sub PrintPrintsPagesTwoToFiveInTwoUncollatedCopies()
        Dim form As Form = Driver.Start()
        Dim printed As String() = ViewPrintTests.Printed(
            Sub() Driver.Run(Sub()
                                 ' The licence answer is registered before the click that brings
                                 ' up the dialog.
                                 Driver.AnswerLicence(Nothing)
                                 Driver.Click(form, "btnPrint")
                                 form.Close()
                             End Sub))
        ' Pages 2 to 5 are printed in two uncollated copies, so each page is printed twice in a
        ' row.
        Assert.Equal({2, 2, 3, 3, 4, 4, 5, 5}.Select(Function(p) "Printing page " & p), printed)
    End Sub
End Class
