' Runs a set of independent demonstrations, one per button, against a single PDFtoolkitX document
' control named PDFDoc. They cover document information, thumbnails, encryption, merging,
' bookmarks, actions, page edits, form fields, annotations, text and element extraction, viewing
' and printing. On load the form builds the sample input paths and offers a license dialog. After
' that, most handlers call LoadFromFile on PDFDoc, configure helper objects that the control
' creates, and finish by saving to the same OutputFile, so each click replaces the previous
' result. Because PDFDoc is shared, properties such as MeasurementUnit, ShowSetupDialog and
' OpenAfterSave keep whatever value the last handler left unless a handler sets them itself. Some
' handlers instead pass PDFDoc or a path to other dialog forms, and PDFDoc_OnCalcVariables
' supplies a page variable that TextOut placeholders request.
Imports PDFtoolkitX
Imports System.Runtime.InteropServices
Imports System.Drawing.Imaging
Imports System.IO

''' <summary>
''' Main window whose button handlers each run one self-contained demonstration; across clicks they
''' share the path fields set in frmMain_Load and any properties left set on PDFDoc and PDFPrinter.
''' </summary>
Public Class frmMain

    ''' <summary>
    ''' InitializeComponent builds the designer-defined controls, so it has to run before any
    ''' handler touches PDFDoc or the picture boxes.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ' global variables
    Dim InputFile1, InputFile2, InputFile3, InputFile4, InputFile5, InputFile6, InputFile7, InputFile8, InputFile9, OutputFile As String

    ''' <summary>
    ''' Entry point. STAThread puts the UI thread in a single-threaded apartment, which Windows
    ''' Forms and hosted ActiveX controls such as PDFDoc require.
    ''' </summary>
    <STAThread()> Public Shared Sub Main()
        Application.Run(New frmMain())
    End Sub

    ' Document Management functions
    Private Sub btnDocInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDocInfo.Click
        ' Loads the third sample and writes an explanatory line at (100, 100) on the pages listed
        ' in the string "1". It then sets Author, Title and Subject on DocInfo before SaveToFile
        ' writes the output.
        PDFDoc.LoadFromFile(InputFile3)
        PDFDoc.TextOutOnPage("This file demonstrates modification of document information. Please Check Document Properties.", "1", 100, 100)
        PDFDoc.DocInfo.Author = "Fabrikam Software Ltd"
        PDFDoc.DocInfo.Title = "Document Information"
        PDFDoc.DocInfo.Subject = "Testing Document Information"
        PDFDoc.ShowSetupDialog = False
        PDFDoc.OpenAfterSave = True
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    ''' <summary>
    ''' Runs once when the form loads. It fills the nine input paths and OutputFile that every
    ''' handler reads, then offers the license dialog for PDFDoc.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each path is the running executable's full path followed by a fixed relative climb into
        ' a SampleDocs folder; only the file name changes, from InputFile1.pdf to InputFile9.pdf.
        InputFile1 = Application.ExecutablePath & "\\" & "..\\..\\..\\..\\..\\..\\SampleDocs\\" & "InputFile1.pdf"
        InputFile2 = Application.ExecutablePath & "\\" & "..\\..\\..\\..\\..\\..\\SampleDocs\\" & "InputFile2.pdf"
        InputFile3 = Application.ExecutablePath & "\\" & "..\\..\\..\\..\\..\\..\\SampleDocs\\" & "InputFile3.pdf"
        InputFile4 = Application.ExecutablePath & "\\" & "..\\..\\..\\..\\..\\..\\SampleDocs\\" & "InputFile4.pdf"
        InputFile5 = Application.ExecutablePath & "\\" & "..\\..\\..\\..\\..\\..\\SampleDocs\\" & "InputFile5.pdf"
        InputFile6 = Application.ExecutablePath & "\\" & "..\\..\\..\\..\\..\\..\\SampleDocs\\" & "InputFile6.pdf"
        InputFile7 = Application.ExecutablePath & "\\" & "..\\..\\..\\..\\..\\..\\SampleDocs\\" & "InputFile7.pdf"
        InputFile8 = Application.ExecutablePath & "\\" & "..\\..\\..\\..\\..\\..\\SampleDocs\\" & "InputFile8.pdf"
        InputFile9 = Application.ExecutablePath & "\\" & "..\\..\\..\\..\\..\\..\\SampleDocs\\" & "InputFile9.pdf"
        ' A bare file name with no folder, so it resolves against the process's current directory,
        ' and every handler that saves overwrites it.
        OutputFile = "Output.pdf"

        ' The license dialog is modal. Only a DialogResult.OK result passes its LicKey to
        ' ActivateLicense, so on cancel PDFDoc gets no activation call and the demos still run.
        Dim objfrmLic As New frmLic
        objfrmLic.Text = "Gnostice PDFtoolkit ActiveX Control"
        If objfrmLic.ShowDialog() = DialogResult.OK Then
            PDFDoc.ActivateLicense(objfrmLic.LicKey)
        End If
        ' A form shown with ShowDialog is hidden rather than disposed when it closes, so the form
        ' is disposed explicitly once its key has been read.
        objfrmLic.Dispose()
    End Sub

    ''' <summary>
    ''' Adds thumbnail images for pages 1 to 3 of the first sample. Each picture box's image is
    ''' encoded into memory, and the control receives a raw address and byte count instead of a
    ''' managed array.
    ''' </summary>
    Private Sub btnThumb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnThumb.Click
        PDFDoc.LoadFromFile(InputFile1)
        ' Long is 64-bit, so the pinned address fits whether the process is 32-bit or 64-bit.
        Dim address As Long
        Dim data() As Byte
        Dim pin As GCHandle
        Dim memoryStream As MemoryStream = New MemoryStream()
        ' Page 1's thumbnail is encoded as BMP and tagged TxgtImageType.Bmp below; the format
        ' given to Save and the type given to AddThumbnailByStream have to agree, because the
        ' control receives only bytes.
        pictureBox1.Image.Save(memoryStream, ImageFormat.Bmp)
        data = memoryStream.ToArray()
        ' Pinning stops the garbage collector from moving data while the native control reads it
        ' through address. The handle stays allocated until AddThumbnailByStream returns and is
        ' then freed; if that call threw, pin.Free would be skipped and the array would stay fixed
        ' in memory.
        pin = GCHandle.Alloc(data, GCHandleType.Pinned)
        ' The address of element 0 is the start of the encoded image, and together with
        ' data.Length it describes the whole buffer.
        address = Marshal.UnsafeAddrOfPinnedArrayElement(data, 0).ToInt64()
        PDFDoc.AddThumbnailByStream(1, address, data.Length, PDFtoolkitX.TxgtImageType.Bmp)
        pin.Free()

        ' A new stream for each image keeps each byte array to a single encoding; writing into the
        ' old stream would append to the previous image's bytes. Pages 2 and 3 use JPEG with the
        ' matching Jpg type.
        memoryStream = New MemoryStream()
        pictureBox2.Image.Save(memoryStream, ImageFormat.Jpeg)
        data = memoryStream.ToArray()
        pin = GCHandle.Alloc(data, GCHandleType.Pinned)
        address = Marshal.UnsafeAddrOfPinnedArrayElement(data, 0).ToInt64()
        PDFDoc.AddThumbnailByStream(2, address, data.Length, PDFtoolkitX.TxgtImageType.Jpg)
        pin.Free()

        memoryStream = New MemoryStream()
        pictureBox3.Image.Save(memoryStream, ImageFormat.Jpeg)
        data = memoryStream.ToArray()
        pin = GCHandle.Alloc(data, GCHandleType.Pinned)
        address = Marshal.UnsafeAddrOfPinnedArrayElement(data, 0).ToInt64()
        PDFDoc.AddThumbnailByStream(3, address, data.Length, PDFtoolkitX.TxgtImageType.Jpg)
        pin.Free()

        ' The page mode is set after all three thumbnails are added, so a viewer that honours
        ' ShowThumbnails opens with the pane showing them.
        PDFDoc.SetPageMode(PDFtoolkitX.TxgtPageMode.ShowThumbnails)
        PDFDoc.ShowSetupDialog = False
        PDFDoc.OpenAfterSave = True
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    ''' <summary>
    ''' Turns on strong encryption with separate owner and user passwords and grants the user copy
    ''' and modify rights. These are properties on the shared control's Encryption object and are
    ''' set after LoadFromFile, just before saving.
    ''' </summary>
    Private Sub btnEncr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEncr.Click
        PDFDoc.LoadFromFile(InputFile1)
        PDFDoc.Encryption.Enabled = True
        PDFDoc.Encryption.Level = PDFtoolkitX.TxgtPDFEncryptionLevel.Strong
        PDFDoc.Encryption.OwnerPassword = "OWNER_PASSWORD"
        PDFDoc.Encryption.UserPassword = "USER_PASSWORD"
        PDFDoc.Encryption.UserPermission.AllowCopy = True
        PDFDoc.Encryption.UserPermission.AllowModify = True
        PDFDoc.ShowSetupDialog = False
        PDFDoc.OpenAfterSave = True
        PDFDoc.SaveToFile(OutputFile)

    End Sub

    ''' <summary>
    ''' Merges three samples without calling LoadFromFile first. sArray(2) declares an upper bound
    ''' of 2, giving three slots that are filled as InputFile1, InputFile2, InputFile4, which is the
    ''' order handed to MergeDocs.
    ''' </summary>
    Private Sub btnMerge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMerge.Click
        Dim sArray(2) As String
        sArray(0) = InputFile1
        sArray(1) = InputFile2
        sArray(2) = InputFile4

        ' The merge options are set before MergeDocs runs: form fields are excluded and outlines
        ' are kept.
        PDFDoc.MergeOptions.IncludeFormFields = False
        PDFDoc.MergeOptions.IncludeOutlines = True
        PDFDoc.MergeDocs(sArray)
        ' ShowSetupDialog and OpenAfterSave are not set in this handler, so the save uses whatever
        ' values an earlier click left on PDFDoc.
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    ''' <summary>
    ''' Builds an outline on the second sample from one bold, non-italic attribute object and one
    ''' destination object that is reconfigured before every creation call.
    ''' </summary>
    Private Sub btnBookmark_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBookmark.Click
        Dim bookmarkAttribute As gtBookmarkAttributeX = PDFDoc.CreateBookmarkAttribute()
        bookmarkAttribute = PDFDoc.CreateBookmarkAttribute()
        bookmarkAttribute.IsBold = True
        bookmarkAttribute.IsItalic = False
        Dim dest As gtPDFDestinationX

        PDFDoc.LoadFromFile(InputFile2)

        Dim bm1 As gtPDFOutlineX
        Dim bm2 As gtPDFOutlineX
        Dim bm3 As gtPDFOutlineX
        ' After this block, later steps change only Page and DestinationType, so Left, Top and
        ' Zoom stay at 0, 0 and 200 for every entry.
        dest = PDFDoc.GetDestination()
        dest.Page = 1
        dest.DestinationType = PDFtoolkitX.TxgtPDFDestinationType.XYZ
        dest.Left = 0
        dest.Top = 0
        dest.Zoom = 200
        ' bm1, titled Chapter 1, targets page 1 with XYZ at zoom 200. AddChild on bm1 adds Section
        ' 1 for page 2 with FitVert, and AddNext on bm1 returns bm2, Chapter 2, for page 3.
        bm1 = PDFDoc.CreateNewBookmark("Chapter 1", dest, bookmarkAttribute)
        dest.Page = 2
        dest.DestinationType = PDFtoolkitX.TxgtPDFDestinationType.FitVert
        bm1.AddChild("Section 1", dest, bookmarkAttribute)
        dest.Page = 3
        dest.DestinationType = PDFtoolkitX.TxgtPDFDestinationType.FitHorz
        bm2 = bm1.AddNext("Chapter 2", dest, bookmarkAttribute)
        dest.Page = 4
        dest.DestinationType = PDFtoolkitX.TxgtPDFDestinationType.FitHorz
        ' AddChild on bm2 returns bm3, Section 1 for page 4, and AddNext on bm3 adds Section 2 for
        ' page 5, so the five entries target pages 1 to 5 in creation order.
        bm3 = bm2.AddChild("Section 1", dest, bookmarkAttribute)
        dest.Page = 5
        dest.DestinationType = PDFtoolkitX.TxgtPDFDestinationType.FitHorz
        bm3.AddNext("Section 2", dest, bookmarkAttribute)
        ' ShowBookmarks page mode asks viewers to open with the outline pane. OpenAfterSave is not
        ' set here, so it keeps its value from earlier clicks.
        PDFDoc.SetPageMode(PDFtoolkitX.TxgtPageMode.ShowBookmarks)
        PDFDoc.ShowSetupDialog = False
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    ''' <summary>
    ''' Shows outline entries driven by actions. Each Set...Action call is made on an existing node,
    ''' then an ...ByAction call on that same node adds the next titled entry, so every title names
    ''' the action that was set just before it.
    ''' </summary>
    Private Sub btnBookmark2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBookmark2.Click
        Dim bookmarkAttribute As gtBookmarkAttributeX = PDFDoc.CreateBookmarkAttribute()
        bookmarkAttribute = PDFDoc.CreateBookmarkAttribute()
        bookmarkAttribute.IsBold = True
        bookmarkAttribute.IsItalic = False

        PDFDoc.LoadFromFile(InputFile2)
        Dim goToAction As gtPDFGoToActionX
        ' The go-to action is cast to the class type and given page 4 with the PageNoFromTop
        ' destination type.
        goToAction = CType(PDFDoc.CreatePDFGoToAction(), gtPDFGoToActionX)
        goToAction.DestinationType = PDFtoolkitX.TxgtPDFDestinationType.PageNoFromTop
        goToAction.PageNo = 4

        Dim javascriptAction1 As gtPDFJavaScriptActionX
        ' Two separate JavaScript action objects carry different alert text; bm2 gets the first
        ' and bm3 the second.
        javascriptAction1 = PDFDoc.CreatePDFJavaScriptAction()
        javascriptAction1.JavaScript = "app.alert('Hello Team Fabrikam.')"
        Dim javascriptAction2 As gtPDFJavaScriptActionX
        javascriptAction2 = PDFDoc.CreatePDFJavaScriptAction()
        javascriptAction2.JavaScript = "app.alert('Hello Fabrikam Team.')"

        Dim bm1 As gtPDFOutlineX
        Dim bm2 As gtPDFOutlineX
        Dim bm3 As gtPDFOutlineX
        Dim bm4 As gtPDFOutlineX
        Dim dest As gtPDFDestinationX
        ' bm1 is created with a destination (page 1, XYZ, zoom 200) and is then also given the
        ' go-to action built above.
        dest = PDFDoc.GetDestination()
        dest.Page = 1
        dest.DestinationType = PDFtoolkitX.TxgtPDFDestinationType.XYZ
        dest.Left = 0
        dest.Top = 0
        dest.Zoom = 200
        bm1 = PDFDoc.CreateNewBookmark("Chapter 1", dest, bookmarkAttribute)

        bm1.SetGoToAction(goToAction)
        bm2 = bm1.AddNextByAction("GoTo Action", bookmarkAttribute)
        bm2.SetJavaScriptAction(javascriptAction1)
        bm3 = bm2.AddNextByAction("JavaScript Action 1", bookmarkAttribute)
        bm3.SetJavaScriptAction(javascriptAction2)
        bm4 = bm3.AppendChildByAction("JavaScript Action 2", bookmarkAttribute)

        Dim uriAction As gtPDFURIActionX
        uriAction = PDFDoc.CreatePDFURIAction()
        uriAction.URI = "www.fabrikam.example"
        ' The URI action is set on bm3 after its child entry was appended, so bm3 receives two Set
        ' calls, JavaScript first and URI second, before AddNextByAction adds the URI Action
        ' entry.
        bm3.SetURIAction(uriAction)
        bm3.AddNextByAction("URI Action", bookmarkAttribute)

        PDFDoc.ShowSetupDialog = False
        PDFDoc.OpenAfterSave = True
        ' Here ShowBookmarks is set after OpenAfterSave, and both are set before SaveToFile.
        PDFDoc.SetPageMode(PDFtoolkitX.TxgtPageMode.ShowBookmarks)
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    ''' <summary>
    ''' Places a 60-point bold Arial "Confidential" at 45 degrees, centred horizontally and
    ''' vertically, over the first sample's content. Points are chosen explicitly because
    ''' MeasurementUnit persists on PDFDoc and another handler may have left it at inches.
    ''' </summary>
    Private Sub btnWatermark_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWatermark.Click
        PDFDoc.LoadFromFile(InputFile1)
        PDFDoc.MeasurementUnit = TxgtMeasurementUnit.TxMeasurementPoint
        Dim objTextWatermark As gtTextWatermarkTemplateX
        objTextWatermark = PDFDoc.GetTextWatermark()
        objTextWatermark.Text = "Confidential"
        objTextWatermark.Angle = 45
        objTextWatermark.Font.Name = "Arial"
        objTextWatermark.Font.Size = 60
        objTextWatermark.Font.Bold = True
        ' ToOle turns Color.Red (R 255, G 0, B 0) into the OLE integer 255, with red in the low
        ' byte and blue in the third; the ToString and Integer.Parse pair gives back that same
        ' integer.
        objTextWatermark.TextColor = Integer.Parse(System.Drawing.ColorTranslator.ToOle(Color.Red).ToString())
        ' With Stroke render mode the glyph outlines use StrokeColor. MediumBlue (0, 0, 205)
        ' becomes 205 * 65536 = 13434880 as an OLE integer.
        objTextWatermark.RenderMode = TxgtRenderMode.Stroke
        objTextWatermark.StrokeColor = Integer.Parse(System.Drawing.ColorTranslator.ToOle(Color.MediumBlue).ToString())
        objTextWatermark.Overlay = True
        objTextWatermark.HorizPos = TxgtHorizontalPosition.Center
        objTextWatermark.VertPos = TxgtVerticalPosition.Middle
        objTextWatermark.WritingMode = TxgtWrtMode.Horizontal
        ' All template properties are set before InsertTextWatermark; the template is read at
        ' insertion time.
        PDFDoc.InsertTextWatermark(objTextWatermark)
        PDFDoc.ShowSetupDialog = False
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    ''' <summary>
    ''' Recompresses the first sample with the Flate filter at the Best level and saves, with no
    ''' other change.
    ''' </summary>
    Private Sub btnComp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnComp.Click
        PDFDoc.LoadFromFile(InputFile1)
        PDFDoc.CompressDocument(TxgtCompressionFilter.Flate, TxgtCompressionLevel.Best)
        PDFDoc.ShowSetupDialog = False
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    ''' <summary>
    ''' Uses the watermark template as a footer line whose text holds the &lt;%PageNo%&gt;,
    ''' &lt;%totPage%&gt; and &lt;%Longdate%&gt; placeholders for the control to fill in.
    ''' </summary>
    Private Sub btnUsrVar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUsrVar.Click
        PDFDoc.LoadFromFile(InputFile1)
        PDFDoc.MeasurementUnit = TxgtMeasurementUnit.TxMeasurementPoint
        Dim objTextWatermark As gtTextWatermarkTemplateX
        objTextWatermark = PDFDoc.GetTextWatermark()
        objTextWatermark.Text = "Page <%PageNo%> of <%totPage%> , Date - <%Longdate%>"
        objTextWatermark.Font.Name = "Times New Roman"
        objTextWatermark.Font.Size = 16
        ' Maroon is (128, 0, 0), so ToOle yields 128, and the string round trip keeps it at 128.
        objTextWatermark.TextColor = Integer.Parse(System.Drawing.ColorTranslator.ToOle(Color.Maroon).ToString())
        objTextWatermark.RenderMode = TxgtRenderMode.Fill
        objTextWatermark.Overlay = True
        objTextWatermark.HorizPos = TxgtHorizontalPosition.Center
        objTextWatermark.VertPos = TxgtVerticalPosition.Bottom
        ' Y = 100 is read in points, the unit set at the start of this handler, and combines with
        ' the Bottom vertical position.
        objTextWatermark.Y = 100
        objTextWatermark.WritingMode = TxgtWrtMode.Horizontal
        PDFDoc.InsertTextWatermark(objTextWatermark)
        PDFDoc.OpenAfterSave = True
        PDFDoc.ShowSetupDialog = False
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    ''' <summary>
    ''' Builds a custom metadata entry before any file is loaded and adds it only after
    ''' LoadFromFile, so it goes onto the freshly loaded second sample. The object is cast from its
    ''' interface type to the class type that AddCustomPDFInfo takes.
    ''' </summary>
    Private Sub btnMetadata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMetadata.Click
        'dimension the custom pdf info and set the properties
        Dim customPdfInfo As IgtCustomPDFInfoX
        customPdfInfo = PDFDoc.CreateCustomPDFInfo()
        customPdfInfo.Name = "CustomInfo"
        customPdfInfo.Value = "Custom Value"
        customPdfInfo.URI = "www.fabrikam.example"
        customPdfInfo.Schema = TxgtCustomInfoSchema.CustomSchema

        PDFDoc.LoadFromFile(InputFile2)
        PDFDoc.AddCustomPDFInfo(CType(customPdfInfo, gtCustomPDFInfoX))
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    Private Sub btnAddDocAct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddDocAct.Click
        'dimension the pdf document level action objects and set the properties
        PDFDoc.LoadFromFile(InputFile2)
        ' One document-level action object carries a main JavaScript alert plus an additional
        ' alert bound to the DocWillClose trigger.
        Dim docLvlAct As gtPDFDocumentLevelActionX
        docLvlAct = PDFDoc.CreatePDFDocumentLevelAction()
        Dim pdfGoToActn As gtPDFGoToActionX
        pdfGoToActn = CType(PDFDoc.CreatePDFGoToAction(), gtPDFGoToActionX)
        pdfGoToActn.DestinationType = PDFtoolkitX.TxgtPDFDestinationType.PageNoFromTop
        pdfGoToActn.PageNo = 4
        Dim JavaScriptAction As gtPDFJavaScriptActionX
        JavaScriptAction = PDFDoc.CreatePDFJavaScriptAction()
        JavaScriptAction.JavaScript = "app.alert('Hello Team Fabrikam. Before Doc Opens')"
        Dim JavaScriptAction2 As gtPDFJavaScriptActionX
        JavaScriptAction2 = PDFDoc.CreatePDFJavaScriptAction()
        JavaScriptAction2.JavaScript = "app.alert('Additional Doc Action Before Doc Closes')"
        docLvlAct.SetJavaScriptAction(JavaScriptAction)
        docLvlAct.SetAddtionalAction(JavaScriptAction2, PDFtoolkitX.TxgtDocActionTriggers.DocWillClose)

        ' The same objects are reused. After the first AddDocumentLevelAction, the
        ' JavaScriptAction text is changed, set on docLvlAct again and added a second time, while
        ' the DocWillClose action set earlier stays on docLvlAct for both calls.
        PDFDoc.AddDocumentLevelAction(docLvlAct)
        JavaScriptAction.JavaScript = "app.alert('Hello Team Fabrikam. Before Doc Opens once again.')"
        docLvlAct.SetJavaScriptAction(JavaScriptAction)
        PDFDoc.AddDocumentLevelAction(docLvlAct)
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    ''' <summary>
    ''' Loads the sixth sample and removes its existing actions for the DocWillClose trigger, the
    ''' trigger btnAddDocAct_Click attaches its closing alert to.
    ''' </summary>
    Private Sub btnRemDocAct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemDocAct.Click
        PDFDoc.LoadFromFile(InputFile6)
        PDFDoc.RemoveExistingDocActions(PDFtoolkitX.TxgtDocActionTriggers.DocWillClose)
        PDFDoc.ShowSetupDialog = False
        PDFDoc.OpenAfterSave = True
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    ' Page Functions demonstration
    Private Sub btnInsPgs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsPgs.Click
        ' Inserts pages 1 and 2 of the second sample into the first at position 0. Page lists are
        ' strings, with commas separating pages and hyphens giving ranges.
        PDFDoc.LoadFromFile(InputFile1)
        PDFDoc.InsertPagesFrom(InputFile2, "1,2", 0)
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    ''' <summary>
    ''' Removes pages 1 to 5 of the first sample using a hyphenated range string.
    ''' </summary>
    Private Sub btnDelPgs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelPgs.Click
        PDFDoc.LoadFromFile(InputFile1)
        PDFDoc.DeletePages("1-5")
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    ''' <summary>
    ''' Adds pages 1 to 5 of the second sample after the pages of the first.
    ''' </summary>
    Private Sub btnAppendPgs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAppendPgs.Click
        PDFDoc.LoadFromFile(InputFile1)
        PDFDoc.AppendPagesFrom(InputFile2, "1-5")
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    ''' <summary>
    ''' Sets the crop box of pages 1 and 2 from 300, 400, 800 and 900. These are read in the current
    ''' MeasurementUnit, which persists from earlier clicks.
    ''' </summary>
    Private Sub btnCropPgs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCropPgs.Click
        PDFDoc.LoadFromFile(InputFile1)
        PDFDoc.SetPageCropBox("1-2", 300, 400, 800, 900)
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    ''' <summary>
    ''' The text carries a Font markup tag with face, size and colour; doubled quotes are VB's way
    ''' to put a quote inside a string literal. TextOut writes it in red at (100, 200), and
    ''' TextOutOnPage writes it in blue at (100, 300) on pages 1, 2 and 3 only.
    ''' </summary>
    Private Sub btnTextOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextOut.Click
        PDFDoc.LoadFromFile(InputFile2)
        PDFDoc.TextOut("<Font Face = ""Comic Sans MS"" Size=12 Color = red> This file demonstrates the TextOut function of Gnostice PDFtoolkit ActiveX Control</Font>", 100, 200)
        PDFDoc.TextOutOnPage("<Font Face = ""Comic Sans MS"" Size=12 Color = blue> This file demonstrates the TextOut function of Gnostice PDFtoolkit ActiveX Control</Font>", "1,2,3", 100, 300)
        PDFDoc.OpenAfterSave = True
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    ''' <summary>
    ''' Reads page 1's text as a string array, joins the parts with no separator, and shows the
    ''' result in a message box; nothing is saved.
    ''' </summary>
    Private Sub btnExtText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExtText.Click
        PDFDoc.LoadFromFile(InputFile1)
        Dim strArr() As String
        strArr = PDFDoc.ExtractText("1")
        Dim strText As String
        strText = ""
        Dim i As Integer
        ' The loop runs from 0 to Length - 1 and visits each element. An empty array gives 0 To
        ' -1, which runs no iterations and shows an empty message; a Nothing result would throw at
        ' strArr.Length.
        For i = 0 To strArr.Length - 1 Step 1
            strText += strArr(i)
        Next
        MessageBox.Show(strText, "Demo for ExtractText")
        ' Called in place of SaveToFile, because this handler writes no output file.
        PDFDoc.ResetDocument()
    End Sub

    ''' <summary>
    ''' Calls Stitch with 1 and 6, then StitchSideBySide with 2 and 3, on the second sample; the
    ''' second call works on the document as the first call left it.
    ''' </summary>
    Private Sub btnStitch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStitch.Click
        PDFDoc.LoadFromFile(InputFile2)
        PDFDoc.Stitch(1, 6)
        PDFDoc.StitchSideBySide(2, 3)
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    ''' <summary>
    ''' Switches to inches so that 8.35 by 11.31 is read in inches when the blank page goes in at
    ''' position 1, then restores points after saving. If SaveToFile throws, the restore is skipped
    ''' and later handlers inherit inches.
    ''' </summary>
    Private Sub btnInsBlkPg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsBlkPg.Click
        PDFDoc.LoadFromFile(InputFile1)
        PDFDoc.MeasurementUnit = TxgtMeasurementUnit.TxMeasurementInch
        PDFDoc.InsertBlankPageAt(1, 8.35, 11.31)
        PDFDoc.SaveToFile(OutputFile)
        PDFDoc.MeasurementUnit = TxgtMeasurementUnit.TxMeasurementPoint
    End Sub

    ''' <summary>
    ''' Embeds the first sample as a file attachment on page 1 of the second sample, shown with a
    ''' filetack icon inside the bounds 300, 300, 700, 700 in the current unit.
    ''' </summary>
    Private Sub btnFileAttach_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFileAttach.Click
        PDFDoc.LoadFromFile(InputFile2)
        Dim pdfFileAttach As gtPDFFileAttachmentX
        pdfFileAttach = PDFDoc.CreatePDFFileAttachment()
        pdfFileAttach.FileName = InputFile1
        pdfFileAttach.Author = "Fabrikam Software Ltd"
        pdfFileAttach.Subject = "File Attachment InputFile1"
        pdfFileAttach.Contents = "This is File Attachment Demo"
        pdfFileAttach.FileAttachmentIcon = PDFtoolkitX.TxgtFileAttachmentIcon.FiletackIcon
        pdfFileAttach.IconColor = (123)
        pdfFileAttach.SetBounds(300, 300, 700, 700)
        PDFDoc.InsertFileAttachment(pdfFileAttach, 1)
        PDFDoc.ShowSetupDialog = False
        PDFDoc.OpenAfterSave = True
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    ''' <summary>
    ''' Writes text holding &lt;%PageNo%&gt; and &lt;%TestVar%&gt;. TestVar is supplied by
    ''' PDFDoc_OnCalcVariables, which answers one, two or three for pages 1 to 3 and leaves the
    ''' value untouched on other pages.
    ''' </summary>
    Private Sub btnUsrVar2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUsrVar2.Click
        PDFDoc.LoadFromFile(InputFile2)
        PDFDoc.TextOut("Page <%PageNo%> My Test Variable is <%TestVar%>", 100, 200)
        PDFDoc.OpenAfterSave = True
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    ''' <summary>
    ''' Attaches a go-to-page-4 action to page 3's BeforePageOpens trigger, then two JavaScript
    ''' alerts to page 2: the closing alert for AfterPageCloses, added first, and the opening alert
    ''' for BeforePageOpens.
    ''' </summary>
    Private Sub btnAddPgAct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddPgAct.Click
        PDFDoc.LoadFromFile(InputFile1)
        Dim goToAction As gtPDFGoToActionX
        goToAction = CType(PDFDoc.CreatePDFGoToAction(), gtPDFGoToActionX)
        goToAction.DestinationType = PDFtoolkitX.TxgtPDFDestinationType.PageNoFromTop
        goToAction.PageNo = 4
        PDFDoc.AddPageLevelGoToAction(goToAction, PDFtoolkitX.TxgtPageActionTriggers.BeforePageOpens, 3)
        Dim JavaScriptAction As gtPDFJavaScriptActionX
        JavaScriptAction = PDFDoc.CreatePDFJavaScriptAction()
        JavaScriptAction.JavaScript = "app.alert('Before Page Opens ')"
        Dim JavaScriptAction2 As gtPDFJavaScriptActionX
        JavaScriptAction2 = PDFDoc.CreatePDFJavaScriptAction()
        JavaScriptAction2.JavaScript = "app.alert('After Page Close')"
        PDFDoc.AddPageLevelJavaScriptAction(JavaScriptAction2, PDFtoolkitX.TxgtPageActionTriggers.AfterPageCloses, 2)
        PDFDoc.AddPageLevelJavaScriptAction(JavaScriptAction, PDFtoolkitX.TxgtPageActionTriggers.BeforePageOpens, 2)
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    ''' <summary>
    ''' Loads the seventh sample and removes page 2's BeforePageOpens actions, the same page and
    ''' trigger that btnAddPgAct_Click uses for its opening alert.
    ''' </summary>
    Private Sub btnRemPgAct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemPgAct.Click
        PDFDoc.LoadFromFile(InputFile7)
        PDFDoc.RemoveExistingPageActions(2, PDFtoolkitX.TxgtPageActionTriggers.BeforePageOpens)
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    'Form Fields demonstration
    Private Sub btnTXTFLD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTXTFLD.Click
        ' Adds a single-line text field named MyName to page 1 of the third sample, with a
        ' 40-character limit and a JavaScript alert tied to OnFieldFormat. Each form-field demo
        ' reloads the same sample, so the shared name MyName never meets another demo's field.
        PDFDoc.LoadFromFile(InputFile3)
        Dim TextField As gtPDFFormTextFieldX
        TextField = PDFDoc.CreateTextField()
        TextField.FieldName = "MyName"
        TextField.Value = "Fabrikam Software Ltd"
        TextField.AltFieldName = "FSL"
        ' ColorTranslator.ToOle gives the OLE integer form the colour properties take. Aqua (0,
        ' 255, 255) becomes 255 * 256 + 255 * 65536 = 16776960.
        TextField.BackgroundColor = (System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Aqua))
        TextField.BorderColor = (System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.BurlyWood))
        TextField.DefaultValue = "A l i c e"
        TextField.Font.Name = "Comic Sans MS"
        TextField.Font.Size = 12
        TextField.Preferences.ReadOnly = False
        TextField.Preferences.Required = False
        TextField.Preferences.NoExport = False
        TextField.IsPassword = False
        TextField.IsDoNotScroll = False
        TextField.IsDoNotSpellCheck = False
        TextField.IsFileSelect = False
        TextField.IsMultiline = False
        TextField.MaxLength = 40
        ' The coordinate pairs 200, 700 and 600, 750 span 400 by 50 in the current
        ' MeasurementUnit.
        TextField.SetRect(200, 700, 600, 750)

        Dim javaScriptAction1 As gtPDFJavaScriptActionX
        javaScriptAction1 = PDFDoc.CreatePDFJavaScriptAction()
        javaScriptAction1.JavaScript = "app.alert('Hello Team Fabrikam. FormField Actions ')"
        ' The trigger is set to OnFieldFormat, and then the alert action is attached; both happen
        ' before AddTextField places the field.
        TextField.TriggerType = PDFtoolkitX.TxgtFormFieldActionTriggers.OnFieldFormat
        TextField.SetJavaScriptAction(javaScriptAction1)
        PDFDoc.AddTextField(TextField, 1)
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    ''' <summary>
    ''' Adds a checked check box with a circle symbol in the 50-unit square from 200, 600 to 250,
    ''' 650. ShowSetupDialog and OpenAfterSave are set before AddCheckBox, which makes no difference
    ''' because only SaveToFile follows.
    ''' </summary>
    Private Sub btnCHKBOX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCHKBOX.Click
        PDFDoc.LoadFromFile(InputFile3)
        Dim pdfCheckBox As gtPDFFormCheckBoxX
        pdfCheckBox = PDFDoc.CreateCheckBox()
        pdfCheckBox.FieldName = "MyName"
        pdfCheckBox.AltFieldName = "Ally"
        pdfCheckBox.Symbol = PDFtoolkitX.TxgtPDFFormCheckboxSymbol.Circle
        pdfCheckBox.Checked = True
        pdfCheckBox.BackgroundColor = (System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Yellow))
        pdfCheckBox.BorderColor = (System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.MidnightBlue))
        pdfCheckBox.SymbolSize = 36
        pdfCheckBox.TextColor = (System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Red))
        pdfCheckBox.Preferences.ReadOnly = False
        pdfCheckBox.Preferences.Required = False
        pdfCheckBox.Preferences.NoExport = False
        pdfCheckBox.SetRect(200, 600, 250, 650)
        PDFDoc.ShowSetupDialog = False
        PDFDoc.OpenAfterSave = True
        PDFDoc.AddCheckBox(pdfCheckBox, 1)
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    ''' <summary>
    ''' Builds a list box whose six items appear in the order they are added. Value and DefaultValue
    ''' are set separately from the item list.
    ''' </summary>
    Private Sub btnLSTBOX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLSTBOX.Click
        PDFDoc.LoadFromFile(InputFile3)
        Dim listbox As gtPDFFormListBoxX
        listbox = PDFDoc.CreateListBox()

        listbox.FieldName = "MyName"
        listbox.Value = "Fabrikam Software Ltd"
        listbox.AltFieldName = "Ally"
        listbox.BackgroundColor = (System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Aqua))
        listbox.BorderColor = (System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.BurlyWood))
        listbox.DefaultValue = "A l i c e"
        listbox.Font.Name = "Times New Roman"
        listbox.Font.Size = 14
        listbox.Preferences.ReadOnly = False
        listbox.Preferences.Required = False
        listbox.Preferences.NoExport = False
        listbox.AddItem("Alice")
        listbox.AddItem("Bruno")
        listbox.AddItem("Carla")
        listbox.AddItem("Dmitri")
        listbox.AddItem("Elena")
        listbox.AddItem("Farid")
        listbox.SetRect(200, 700, 600, 730)
        PDFDoc.AddListBox(listbox, 1)
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    ''' <summary>
    ''' Builds one radio group named MyName with two buttons whose export strings are 11 and 22.
    ''' Each sits in its own 50-unit square, at x 200 and x 300 on the same row from y 600 to 650.
    ''' </summary>
    Private Sub btnRadBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRadBtn.Click
        PDFDoc.LoadFromFile(InputFile3)
        Dim pdfRadioButton As gtPDFFormRadioButtonX
        pdfRadioButton = PDFDoc.CreateRadioButton()
        pdfRadioButton.FieldName = "MyName"
        pdfRadioButton.AltFieldName = "Ally"
        pdfRadioButton.SymbolSize = 30
        pdfRadioButton.TextColor = (System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Red))
        pdfRadioButton.Preferences.ReadOnly = False
        pdfRadioButton.Preferences.Required = False
        pdfRadioButton.Preferences.NoExport = False
        pdfRadioButton.Symbol = PDFtoolkitX.TxgtPDFFormCheckboxSymbol.Square
        pdfRadioButton.AddItem("11", (System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.DeepSkyBlue)), (System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.MidnightBlue)), 200, 600, 250, 650)
        pdfRadioButton.AddItem("22", (System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.DeepSkyBlue)), (System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.MidnightBlue)), 300, 600, 350, 650)
        PDFDoc.ShowSetupDialog = False
        PDFDoc.OpenAfterSave = True
        PDFDoc.AddRadioButton(pdfRadioButton, 1)
        ' DecompressDocument runs after the field is added and before the save.
        PDFDoc.DecompressDocument()
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    ''' <summary>
    ''' SelectedItemIndex refers into the six items added just above, so it is set after the AddItem
    ''' calls.
    ''' </summary>
    Private Sub btnCMBBOX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCMBBOX.Click
        PDFDoc.LoadFromFile(InputFile3)
        Dim pdfComboBox As gtPDFFormComboBoxX
        pdfComboBox = PDFDoc.CreateComboBox()
        pdfComboBox.FieldName = "MyName"
        pdfComboBox.Value = "Fabrikam Software Ltd"
        pdfComboBox.AltFieldName = "Ally"
        pdfComboBox.BackgroundColor = (System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.MediumSpringGreen))
        pdfComboBox.BorderColor = (System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.DarkOliveGreen))
        pdfComboBox.DefaultValue = "A l i c e"
        pdfComboBox.Font.Name = "Comic Sans MS"
        pdfComboBox.Font.Size = 12
        pdfComboBox.Preferences.ReadOnly = False
        pdfComboBox.Preferences.Required = False
        pdfComboBox.Preferences.NoExport = False
        pdfComboBox.AddItem("Alice")
        pdfComboBox.AddItem("Bruno")
        pdfComboBox.AddItem("Carla")
        pdfComboBox.AddItem("Dmitri")
        pdfComboBox.AddItem("Elena")
        pdfComboBox.AddItem("Farid")
        pdfComboBox.SelectedItemIndex = 2
        pdfComboBox.SetRect(100, 600, 400, 625)
        PDFDoc.ShowSetupDialog = False
        PDFDoc.OpenAfterSave = True
        PDFDoc.AddComboBox(pdfComboBox, 1)
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    ''' <summary>
    ''' Creates the push button through its interface type and sets three captions, HTML submit
    ''' format with a URL, and a JavaScript action type. It then casts the button to the class type
    ''' that AddPushButton expects; CType throws InvalidCastException if the object doesn't support
    ''' that type.
    ''' </summary>
    Private Sub btnPushBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPushBtn.Click
        PDFDoc.LoadFromFile(InputFile3)
        Dim pdfPushButton As IgtPDFFormPushButtonX
        pdfPushButton = PDFDoc.CreatePushButton()
        pdfPushButton.FieldName = "MyName"
        pdfPushButton.AltFieldName = "Ally"
        pdfPushButton.BackgroundColor = (System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.DeepSkyBlue))
        pdfPushButton.BorderColor = (System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.MidnightBlue))
        pdfPushButton.Font.Name = "Verdana"
        pdfPushButton.Font.Size = 14
        pdfPushButton.Preferences.ReadOnly = False
        pdfPushButton.Preferences.Required = False
        pdfPushButton.Preferences.NoExport = False
        pdfPushButton.DownCaption = "DOWN"
        pdfPushButton.NormalCaption = "Normal"
        pdfPushButton.RolloverCaption = "Rollover"
        pdfPushButton.FormSubmitFormat = PDFtoolkitX.TxgtFormSubmitFormat.ftHTML
        pdfPushButton.SubmitURL = "www.fabrikam.example"
        pdfPushButton.ActionType = PDFtoolkitX.TxgtPushButtonAction.ftjavascript
        pdfPushButton.JavaScript = "app.alert('hi')"
        pdfPushButton.SetRect(100, 600, 400, 650)
        PDFDoc.AddPushButton(CType(pdfPushButton, gtPDFFormPushButtonX), 1)
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    ''' <summary>
    ''' Flattens fields of the fourth sample by index 0, then index 2, then by the name company. The
    ''' index calls run in order, so the second one targets whatever field is at index 2 after the
    ''' first flatten.
    ''' </summary>
    Private Sub btnFlatten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFlatten.Click
        PDFDoc.LoadFromFile(InputFile4)
        PDFDoc.FlattenFormFieldsByIndex(0)
        PDFDoc.FlattenFormFieldsByIndex(2)
        PDFDoc.FlattenFormFieldsByName("company")
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    ''' <summary>
    ''' Flattens the form fields on the pages listed in the string "1" of the fourth sample with a
    ''' single call.
    ''' </summary>
    Private Sub btnFlatten2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFlatten2.Click
        PDFDoc.LoadFromFile(InputFile4)
        PDFDoc.FlattenFormFieldsOnPage("1")
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    ''' <summary>
    ''' Passes the shared PDFDoc without loading a file, so the dialog works on whatever document
    ''' the control holds at the time. The Boolean argument is the only difference from
    ''' btnGet_n_SetAttrib_Click.
    ''' </summary>
    Private Sub btnGet_n_SetMethods_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGet_n_SetMethods.Click
        ' Open a form filling functions form
        Dim f As frmFormFill = New frmFormFill(PDFDoc, False)
        ' ShowDialog is modal, so Dispose runs only once the dialog has closed.
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub btnGet_n_SetAttrib_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGet_n_SetAttrib.Click
        ' Open a form filling properties form
        Dim f As frmFormFill = New frmFormFill(PDFDoc, True)
        f.ShowDialog()
        f.Dispose()
    End Sub

    'Annotation demonstration
    Private Sub btnTxtAnn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTxtAnn.Click
        ' Inserts an open text annotation on page 1 with border corner radii of 25 and 20 and the
        ' Invisible flag. Like the other annotation demos, it is built through its interface type
        ' and cast to the class type for insertion.
        PDFDoc.LoadFromFile(InputFile3)
        Dim textAnnot As IgtPDFTextAnnotationX
        textAnnot = PDFDoc.CreateTextAnnotation()
        textAnnot.AnnotTitle = "Text Annotation"
        textAnnot.Name = "TextName"
        textAnnot.Contents = "This is Text Annotation Demo"
        textAnnot.BackgroundColor = (System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.SeaGreen))
        textAnnot.BorderStyle = TxgtAnnotBorderStyle.Solid
        textAnnot.BorderWidth = 1
        textAnnot.SetBounds(400, 600, 600, 700)
        textAnnot.Open = True
        textAnnot.BorderHorizontalCornerRadius = 25
        textAnnot.BorderVerticalCornerRadius = 20
        textAnnot.AnnotationFlag = PDFtoolkitX.TxgtAnnotationFlag.Invisible
        PDFDoc.ShowSetupDialog = False
        PDFDoc.OpenAfterSave = True
        PDFDoc.InsertTextAnnotation(CType(textAnnot, gtPDFTextAnnotationX), 1)
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    ''' <summary>
    ''' Square annotation spanning 400, 600 to 600, 800 with a FloralWhite interior and Intensity 5.
    ''' </summary>
    Private Sub btnSqrAnn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSqrAnn.Click
        PDFDoc.LoadFromFile(InputFile3)
        Dim squareAnnot As IgtPDFSquareAnnotationX
        squareAnnot = PDFDoc.CreateSquareAnnotation()
        squareAnnot.AnnotTitle = "Square Annotation"
        squareAnnot.Name = "SquareName"
        squareAnnot.Contents = "This is Square Annotation Demo"
        squareAnnot.BackgroundColor = (System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.BlueViolet))
        squareAnnot.BorderStyle = PDFtoolkitX.TxgtAnnotBorderStyle.Solid
        squareAnnot.BorderWidth = 1
        squareAnnot.SetBounds(400, 600, 600, 800)
        squareAnnot.SquareInteriorColor = (System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.FloralWhite))
        squareAnnot.Intensity = 5
        PDFDoc.ShowSetupDialog = False
        PDFDoc.OpenAfterSave = True
        PDFDoc.InsertSquareAnnotation(CType(squareAnnot, gtPDFSquareAnnotationX), 1)
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    ''' <summary>
    ''' Free-text annotation with centred red Comic Sans text in a dashed blue border. Unlike most
    ''' annotation demos it leaves ShowSetupDialog unset, so that property keeps its last value.
    ''' </summary>
    Private Sub btnFreeTxtAnn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFreeTxtAnn.Click
        PDFDoc.LoadFromFile(InputFile3)
        Dim freeTextAnnot As IgtPDFFreeTextAnnotationX
        freeTextAnnot = PDFDoc.CreateFreeTextAnnotation()
        freeTextAnnot.AnnotTitle = "FreeText Annotation"
        freeTextAnnot.Name = "FreeTextName"
        freeTextAnnot.Contents = "This is FreeText Annotation Demo"
        freeTextAnnot.BackgroundColor = (System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.LightCyan))
        freeTextAnnot.BorderStyle = PDFtoolkitX.TxgtAnnotBorderStyle.Dashed
        freeTextAnnot.BorderWidth = 1
        freeTextAnnot.SetBounds(100, 600, 450, 750)
        freeTextAnnot.FreeTextFont.Name = "Comic Sans MS"
        freeTextAnnot.FreeTextFont.Size = 12
        freeTextAnnot.BorderColor = (System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Blue))
        freeTextAnnot.TextColor = (System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Red))
        freeTextAnnot.FreeTextAlignment = PDFtoolkitX.TxgtFreeTextAlignment.Centered
        PDFDoc.OpenAfterSave = True
        PDFDoc.InsertFreeTextAnnotation(CType(freeTextAnnot, gtPDFFreeTextAnnotationX), 1)
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    ''' <summary>
    ''' Stamp annotation in the box from 300, 500 to 450, 650, with the usual title, name and
    ''' contents.
    ''' </summary>
    Private Sub btnStmAnn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStmAnn.Click
        PDFDoc.LoadFromFile(InputFile3)
        Dim stampAnnot As IgtPDFStampAnnotationX
        stampAnnot = PDFDoc.CreateStampAnnotation()
        stampAnnot.AnnotTitle = "Stamp Annotation"
        stampAnnot.Name = "StampName"
        stampAnnot.Contents = "This is Stamp Annotation Demo"
        stampAnnot.BackgroundColor = (System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.RosyBrown))
        stampAnnot.BorderStyle = PDFtoolkitX.TxgtAnnotBorderStyle.Solid
        stampAnnot.BorderWidth = 1
        stampAnnot.SetBounds(300, 500, 450, 650)
        PDFDoc.ShowSetupDialog = False
        PDFDoc.OpenAfterSave = True
        PDFDoc.InsertStampAnnotation(CType(stampAnnot, gtPDFStampAnnotationX), 1)
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    ''' <summary>
    ''' Switches to inches so the InkList coordinates are read in inches. Read as x,y pairs, the
    ''' list steps x by 0.5 from 1 to 7 with y alternating between 8.5 and 9, turns at (7.5, 8.75),
    ''' and comes back to (1, 9).
    ''' </summary>
    Private Sub btnInkAnn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInkAnn.Click
        PDFDoc.LoadFromFile(InputFile3)
        PDFDoc.MeasurementUnit = TxgtMeasurementUnit.TxMeasurementInch
        Dim inkAnnot As IgtPDFInkAnnotationX
        inkAnnot = PDFDoc.CreateInkAnnotation()
        inkAnnot.AnnotTitle = "Ink Annotation"
        inkAnnot.Name = "InkName"
        inkAnnot.Contents = "This is Ink Annotation Demo"
        inkAnnot.BackgroundColor = (System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Blue))
        inkAnnot.BorderStyle = PDFtoolkitX.TxgtAnnotBorderStyle.Dashed
        inkAnnot.BorderWidth = 1
        inkAnnot.SetBounds(100, 100, 150, 150)
        inkAnnot.InkList = "1,8.5,1.5,9,2,8.5,2.5,9,3,8.5,3.5,9,4,8.5,4.5,9,5,8.5,5.5,9,6,8.5,6.5,9,7,8.5,7.5, 8.75,7,9,6.5,8.5,6,9,5.5,8.5,5,9,4.5,8.5,4,9,3.5,8.5,3,9,2.5,8.5,2,9,1.5,8.5,1,9"
        PDFDoc.ShowSetupDialog = False
        PDFDoc.OpenAfterSave = True
        PDFDoc.InsertInkAnnotation(CType(inkAnnot, gtPDFInkAnnotationX), 1)
        PDFDoc.SaveToFile(OutputFile)
        ' Points are restored after the save; if SaveToFile throws, this line is skipped.
        PDFDoc.MeasurementUnit = TxgtMeasurementUnit.TxMeasurementPoint
    End Sub

    ''' <summary>
    ''' Line annotation. The line itself runs from (100, 500) to (400, 600) with a circle at the
    ''' start and a square at the end, separate from the SetBounds rectangle.
    ''' </summary>
    Private Sub btnLineAnn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLineAnn.Click
        PDFDoc.LoadFromFile(InputFile3)
        Dim lineAnnot As IgtPDFLineAnnotationX
        lineAnnot = PDFDoc.CreateLineAnnotation()
        lineAnnot.AnnotTitle = "Line Annotation"
        lineAnnot.Name = "LineName"
        lineAnnot.Contents = "This is Line Annotation Demo"
        lineAnnot.BackgroundColor = (System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Blue))
        lineAnnot.BorderStyle = PDFtoolkitX.TxgtAnnotBorderStyle.Solid
        lineAnnot.BorderWidth = 1
        lineAnnot.SetBounds(100, 100, 150, 150)
        lineAnnot.LineBeginingStyle = PDFtoolkitX.TxgtLineStyle.CircleLine
        lineAnnot.LineEndingStyle = PDFtoolkitX.TxgtLineStyle.SquareLine
        lineAnnot.LineInteriorColor = (System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Blue))
        lineAnnot.Line(100, 500, 400, 600)
        PDFDoc.ShowSetupDialog = False
        PDFDoc.OpenAfterSave = True
        PDFDoc.InsertLineAnnotation(CType(lineAnnot, gtPDFLineAnnotationX), 1)
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    ''' <summary>
    ''' Caret annotation with no caret symbol, in a dashed light blue box from 400, 600 to 600, 800.
    ''' </summary>
    Private Sub btnCrtAnn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCrtAnn.Click
        PDFDoc.LoadFromFile(InputFile3)
        Dim caretAnnot As IgtPDFCaretAnnotationX
        caretAnnot = PDFDoc.CreateCaretAnnotation()
        caretAnnot.AnnotTitle = "Caret Annotation"
        caretAnnot.Name = "CaretName"
        caretAnnot.Contents = "This is Caret Annotation Demo"
        caretAnnot.BackgroundColor = (System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.LightBlue))
        caretAnnot.BorderStyle = PDFtoolkitX.TxgtAnnotBorderStyle.Dashed
        caretAnnot.BorderWidth = 1
        caretAnnot.CaretSymbol = PDFtoolkitX.TxgtCaretSymbol.None
        caretAnnot.SetBounds(400, 600, 600, 800)
        PDFDoc.ShowSetupDialog = False
        PDFDoc.OpenAfterSave = True
        PDFDoc.InsertCaretAnnotation(CType(caretAnnot, gtPDFCaretAnnotationX), 1)
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    ''' <summary>
    ''' Link annotation whose activation runs a JavaScript alert, with the Invert highlight type, in
    ''' the box from 300, 600 to 350, 650.
    ''' </summary>
    Private Sub btnLinkAnn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLinkAnn.Click
        PDFDoc.LoadFromFile(InputFile3)
        Dim linkAnnot As IgtPDFLinkAnnotationX
        linkAnnot = PDFDoc.CreateLinkAnnotation()
        linkAnnot.AnnotTitle = "Link Annotation"
        linkAnnot.Name = "LinkName"
        linkAnnot.Contents = "This is Link Annotation Demo"
        linkAnnot.BackgroundColor = (System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Blue))
        linkAnnot.BorderStyle = PDFtoolkitX.TxgtAnnotBorderStyle.Solid
        linkAnnot.BorderWidth = 1
        linkAnnot.SetBounds(300, 600, 350, 650)
        linkAnnot.LinkHighlightType = PDFtoolkitX.TxgtLinkHighlightType.Invert
        ' Dimension the gtPDFJavaScriptActionX object that will be used in linkannot.
        Dim javaScriptAction As gtPDFJavaScriptActionX
        javaScriptAction = PDFDoc.CreatePDFJavaScriptAction()
        javaScriptAction.JavaScript = "app.alert('Hi from Fabrikam');"
        linkAnnot.SetJavaScriptAction(javaScriptAction)
        PDFDoc.ShowSetupDialog = False
        PDFDoc.OpenAfterSave = True
        PDFDoc.InsertLinkAnnotation(CType(linkAnnot, gtPDFLinkAnnotationX), 1)
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    ''' <summary>
    ''' Circle annotation with a cloudy border of intensity 5 and a light blue interior over the 400
    ''' by 400 area from 300, 300 to 700, 700.
    ''' </summary>
    Private Sub btnCirAnn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCirAnn.Click
        PDFDoc.LoadFromFile(InputFile3)
        Dim circleAnnot As IgtPDFCircleAnnotationX
        circleAnnot = PDFDoc.CreateCircleAnnotation()
        circleAnnot.AnnotTitle = "Circle Annotation"
        circleAnnot.Name = "CircleName"
        circleAnnot.Contents = "This is Circle Annotation Demo"
        circleAnnot.BackgroundColor = (System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.LightBlue))
        circleAnnot.BorderStyle = PDFtoolkitX.TxgtAnnotBorderStyle.Dashed
        circleAnnot.BorderWidth = 1
        circleAnnot.IsCloudy = True
        circleAnnot.Intensity = 5
        circleAnnot.CircleInteriorColor = (System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.LightBlue))
        circleAnnot.SetBounds(300, 300, 700, 700)
        PDFDoc.ShowSetupDialog = False
        PDFDoc.OpenAfterSave = True
        PDFDoc.InsertCircleAnnotation(CType(circleAnnot, gtPDFCircleAnnotationX), 1)
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    ''' <summary>
    ''' Vertices is a flat list of x,y pairs, here (100,600), (500,600), (100,500) and (100,550),
    ''' four points ending in an open arrow.
    ''' </summary>
    Private Sub btnPolyLineAnn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPolyLineAnn.Click
        PDFDoc.LoadFromFile(InputFile3)
        Dim polylineAnnot As IgtPDFPolylineAnnotationX
        polylineAnnot = PDFDoc.CreatePolylineAnnotation()
        polylineAnnot.AnnotTitle = "Polyline Annotation"
        polylineAnnot.Name = "PolylineName"
        polylineAnnot.Contents = "This is Polyline Annotation Demo"
        polylineAnnot.BackgroundColor = (System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Violet))
        polylineAnnot.BorderStyle = PDFtoolkitX.TxgtAnnotBorderStyle.Solid
        polylineAnnot.BorderWidth = 1
        polylineAnnot.PolyLineEndingStyle = PDFtoolkitX.TxgtLineStyle.OpenArrowLine
        polylineAnnot.Vertices = "100,600,500,600,100,500,100,550"
        PDFDoc.ShowSetupDialog = False
        PDFDoc.OpenAfterSave = True
        PDFDoc.InsertPolylineAnnotation(CType(polylineAnnot, gtPDFPolylineAnnotationX), 1)
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    ''' <summary>
    ''' SetQuad takes four corner points, (200,400), (600,400), (600,500) and (200,500), marking the
    ''' region to strike out.
    ''' </summary>
    Private Sub btnMarkUpAnn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMarkUpAnn.Click
        PDFDoc.LoadFromFile(InputFile3)
        Dim markupAnnot As IgtPDFMarkUpAnnotationX
        markupAnnot = PDFDoc.CreateMarkUpAnnotation()
        markupAnnot.AnnotTitle = "MarkUp Annotation"
        markupAnnot.Name = "MarkUpName"
        markupAnnot.Contents = "This is MarkUp Annotation Demo"
        markupAnnot.BackgroundColor = (System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.BlueViolet))
        markupAnnot.BorderStyle = PDFtoolkitX.TxgtAnnotBorderStyle.Underline
        markupAnnot.BorderWidth = 1
        markupAnnot.SetBounds(100, 100, 150, 150)
        markupAnnot.MarkUpType = PDFtoolkitX.TxgtMarkUpType.StrikeOut
        markupAnnot.SetQuad(200, 400, 600, 400, 600, 500, 200, 500)
        PDFDoc.ShowSetupDialog = False
        PDFDoc.OpenAfterSave = True
        PDFDoc.InsertMarkUpAnnotation(CType(markupAnnot, gtPDFMarkUpAnnotationX), 1)
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    ''' <summary>
    ''' Polygon annotation with vertices (100,800), (600,600), (100,400) and (200,600), not cloudy,
    ''' with Intensity 2.
    ''' </summary>
    Private Sub btnPolygonAnn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPolygonAnn.Click
        PDFDoc.LoadFromFile(InputFile3)
        Dim polygonAnnot As IgtPDFPolygonAnnotationX
        polygonAnnot = PDFDoc.CreatePolygonAnnotation()
        polygonAnnot.AnnotTitle = "Polygon Annotation"
        polygonAnnot.Name = "PolygonName"
        polygonAnnot.Contents = "This is Polygon Annotation Demo"
        polygonAnnot.BackgroundColor = (System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.BlueViolet))
        polygonAnnot.BorderStyle = PDFtoolkitX.TxgtAnnotBorderStyle.Solid
        polygonAnnot.BorderWidth = 1
        polygonAnnot.SetBounds(100, 100, 150, 150)
        polygonAnnot.PolygonLineEndingStyle = PDFtoolkitX.TxgtLineStyle.ClosedArrowLine
        polygonAnnot.Vertices = "100,800,600,600,100,400,200,600"
        polygonAnnot.IsCloudy = False
        polygonAnnot.Intensity = 2
        PDFDoc.ShowSetupDialog = False
        PDFDoc.OpenAfterSave = True
        PDFDoc.InsertPolygonAnnotation(CType(polygonAnnot, gtPDFPolygonAnnotationX), 1)
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    'ProPlus functions demonstration

    ' Activates the active links in the given PDF document.
    Private Sub btnActLinks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActLinks.Click
        ' Loads the ninth sample and saves straight after ActivateLinks, with no other options
        ' set.
        PDFDoc.LoadFromFile(InputFile9)
        PDFDoc.ActivateLinks()
        PDFDoc.SaveToFile(OutputFile)
    End Sub

    'Extract all text with the formatting information.
    Private Sub btnExtText2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExtText2.Click
        ' Same join-and-show steps as btnExtText_Click, but ExtractTextFormatted takes the page as
        ' the number 1 instead of the string "1".
        PDFDoc.LoadFromFile(InputFile1)
        Dim strArr() As String
        strArr = PDFDoc.ExtractTextFormatted(1)
        Dim strText As String
        strText = ""
        Dim i As Integer
        For i = 0 To strArr.Length - 1 Step 1
            strText += strArr(i)
        Next
        MessageBox.Show(strText, "Demo for ExtractTextFormatted")
        PDFDoc.ResetDocument()
    End Sub

    ''' <summary>
    ''' Each element demo loads a sample and then passes the shared PDFDoc and an element type to
    ''' frmPDFElem, so the load has to come before the dialog opens.
    ''' </summary>
    Private Sub btnTxtElem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTxtElem.Click
        PDFDoc.LoadFromFile(InputFile1)
        Dim f As New frmPDFElem(PDFDoc, PDFtoolkitX.TxPDFElementType.Text)
        f.ShowDialog()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Form elements are read from the fourth sample, the same file the flatten demos use.
    ''' </summary>
    Private Sub btnFormElem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFormElem.Click
        PDFDoc.LoadFromFile(InputFile4)
        Dim f As New frmPDFElem(PDFDoc, PDFtoolkitX.TxPDFElementType.Form)
        f.ShowDialog()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' The image, line, curve and rectangle element demos all read the eighth sample.
    ''' </summary>
    Private Sub btnImgElem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImgElem.Click
        PDFDoc.LoadFromFile(InputFile8)
        Dim f As New frmPDFElem(PDFDoc, PDFtoolkitX.TxPDFElementType.Image)
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub btnLineElem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLineElem.Click
        PDFDoc.LoadFromFile(InputFile8)
        Dim f As New frmPDFElem(PDFDoc, PDFtoolkitX.TxPDFElementType.Line)
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub btnCurElem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCurElem.Click
        PDFDoc.LoadFromFile(InputFile8)
        Dim f As New frmPDFElem(PDFDoc, PDFtoolkitX.TxPDFElementType.Curve)
        f.ShowDialog()
        f.Dispose()
    End Sub

    Private Sub btnRectElem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRectElem.Click
        PDFDoc.LoadFromFile(InputFile8)
        Dim f As New frmPDFElem(PDFDoc, PDFtoolkitX.TxPDFElementType.Rectangle)
        f.ShowDialog()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' frmViewer receives the path of the first sample, not the PDFDoc control.
    ''' </summary>
    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        ' Open a PDF viewer
        Dim f As New frmViewer(InputFile1)
        f.ShowDialog()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Prints pages 2 to 5 of the first sample as two uncollated copies through a separate
    ''' PDFPrinter control, which gets its own license prompt. Printing goes ahead whether or not
    ''' that prompt returned OK.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Enter a valid license key and activate the license
        Dim objfrmLic As New frmLic
        objfrmLic.Text = "Gnostice PDFPrinter ActiveX Control"
        If objfrmLic.ShowDialog() = DialogResult.OK Then
            PDFPrinter.ActivateLicense(objfrmLic.LicKey)
        End If
        objfrmLic.Dispose()

        'Load the PDF file
        PDFDoc.LoadFromFile(InputFile1)

        'Set the PDFDocument property
        PDFPrinter.PDFDocument = CType(PDFDoc.GetOcx(), gtPDFDocumentX)

        'Set and read dialog values if needed
        PDFPrinter.Collate = False
        ' PDFDocument has already been set from PDFDoc.GetOcx(), cast to gtPDFDocumentX, so the
        ' settings below and PrintDoc apply to the file just loaded.
        PDFPrinter.Copies = 2
        PDFPrinter.FromPage = 2
        PDFPrinter.ToPage = 5
        PDFPrinter.Scaling = PDFtoolkitX.TxgtPDFPageScaling.CustomScale
        ' Unlike the save handlers, this sets ShowSetupDialog to True, so the print setup dialog
        ' is shown before printing.
        PDFPrinter.ShowSetupDialog = True
        PDFPrinter.TextOutputPrecision = PDFtoolkitX.TxgtTextOutputPrecision.None

        'Use the PrintDoc to print the document.
        PDFPrinter.PrintDoc()

    End Sub

    'PDFDoc.OnCalcVariables() event handler, used to calculate the dynamic page variable values
    Private Sub PDFDoc_OnCalcVariables(ByVal sender As Object, ByVal e As AxPDFtoolkitX.IgtPDFDocumentXEvents_OnCalcVariablesEvent) Handles PDFDoc.OnCalcVariables
        ' Answers only the TestVar variable, by page: page 1 gives one, page 2 gives two and page
        ' 3 gives three. For page 4, or for any other variable, e.value stays as the event
        ' delivered it.
        If (e.variable = "TestVar") Then
            If (e.pageNo = 1) Then
                e.value = "one"
            End If
            If (e.pageNo = 2) Then
                e.value = "two"
            End If
            If (e.pageNo = 3) Then
                e.value = "three"
            End If
        End If
    End Sub

End Class
