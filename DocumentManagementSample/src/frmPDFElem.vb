' Lists the elements of one kind found on page 1 of a PDF document control as rows in a ListView.
' The constructor stores the document and the wanted element type. Load adds type-specific columns
' and hands off to one of four fill routines. Each routine walks every element index on page 1,
' checks its type and adds a row with the index, a kind label, the origin X and Y, then
' kind-specific values. Lines, rectangles and curves live inside path elements, so ShowPath serves
' all three and filters them by ElemType.
Imports AxPDFtoolkitX
Imports PDFtoolkitX


Public Class frmPDFElem
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Document and element type come from the constructor and are read by Load and every Show
    ''' routine, so they must be set before the form loads.
    ''' </summary>
    Dim PDFDoc As AxPDFtoolkitX.AxgtPDFDocumentX
    Dim ElemType As PDFtoolkitX.TxPDFElementType
    ''' <summary>
    ''' InitializeComponent runs before the fields are stored so that ListView1 exists by the time
    ''' Load adds columns and rows.
    ''' </summary>
    Public Sub New(ByVal APDFDoc As AxPDFtoolkitX.AxgtPDFDocumentX, ByVal AElemType As TxPDFElementType)
        InitializeComponent()

        PDFDoc = APDFDoc
        ElemType = AElemType
    End Sub
    ''' <summary>
    ''' Declaring with upper bound 6 gives seven slots, 0 to 6, of which Load fills 0 to 5. ShowForm
    ''' indexes this array with a form field's FieldType.
    ''' </summary>
    Dim FieldTypes(6) As String

    ''' <summary>
    ''' FieldTypes is filled first because ShowForm reads it. The type checks are independent Ifs,
    ''' but ElemType holds one value, so at most one branch runs. Any other type, pedPath included,
    ''' gets no extra columns and no rows.
    ''' </summary>
    Private Sub frmPDFElem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        FieldTypes(0) = "Button"
        FieldTypes(1) = "Radio"
        FieldTypes(2) = "CheckBox"
        FieldTypes(3) = "TextField"
        FieldTypes(4) = "Choice"
        FieldTypes(5) = "Signature"


        If ElemType = TxPDFElementType.pedText Then
            ListView1.Columns.Add("Text", 370, HorizontalAlignment.Left)
            Call ShowText()
        End If
        If ElemType = TxPDFElementType.pedLine Then
            ListView1.Columns.Add("XCordDestination", 100, HorizontalAlignment.Left)
            ListView1.Columns.Add("YCordDestination", 100, HorizontalAlignment.Left)
            Call ShowPath()
        End If


        If ElemType = TxPDFElementType.pedRectangle Then
            ListView1.Columns.Add("XCordDestination", 100, HorizontalAlignment.Left)
            ListView1.Columns.Add("YCordDestination", 100, HorizontalAlignment.Left)
            ListView1.Columns.Add("Is Closed", 100, HorizontalAlignment.Left)
            Call ShowPath()
        End If

        If ElemType = TxPDFElementType.pedImage Then
            ListView1.Columns.Add("ImageType", 100, HorizontalAlignment.Left)
            ListView1.Columns.Add("YCordDestination", 100, HorizontalAlignment.Left)
            Call ShowImage()
        End If

        If ElemType = TxPDFElementType.pedCurve Then
            ListView1.Columns.Add("Points", 100, HorizontalAlignment.Left)
            ListView1.Columns.Add("Is Closed", 100, HorizontalAlignment.Left)
            Call ShowPath()
        End If

        If ElemType = TxPDFElementType.pedForm Then
            ListView1.Columns.Add("Field Name", 100, HorizontalAlignment.Left)
            ListView1.Columns.Add("Field Value", 100, HorizontalAlignment.Left)
            ListView1.Columns.Add("Field Type", 100, HorizontalAlignment.Left)
            Call ShowForm()
        End If


    End Sub
    Private Sub ShowText()
        Dim lTotalElems As Integer
        Dim i As Integer
        Dim lListItem As ListViewItem
        Dim lPDFTextElement As PDFtoolkitX.gtPDFTextElementX

        ' Element count minus one is the last zero-based index. On an empty page this is -1 and
        ' the loop body never runs. Every call here uses page 1.
        lTotalElems = PDFDoc.GetTotalPDFElementsInPage(1) - 1

        For i = 0 To lTotalElems
            ' Try sits inside the loop so a failure on one element shows a message and the scan
            ' moves on to the next index.
            Try


                ' The type is checked before calling the typed getter, so GetPDFTextElementAt is
                ' only asked for indexes that hold text.
                If PDFDoc.GetPDFElementTypeAt(i, 1) = TxPDFElementType.pedText Then

                    lPDFTextElement = PDFDoc.GetPDFTextElementAt(i, 1)
                    lListItem = ListView1.Items.Add(i.ToString)
                    lListItem.SubItems.Add("Text")
                    lListItem.SubItems.Add(lPDFTextElement.XCordOrigin.ToString)
                    lListItem.SubItems.Add(lPDFTextElement.YCordOrigin.ToString)
                    lListItem.SubItems.Add(lPDFTextElement.Text)


                End If
            Catch Ex As System.Exception
                MessageBox.Show(Ex.Message)
            End Try
        Next i

    End Sub
    Private Sub ShowForm()
        Dim lTotalElems As Integer
        Dim lPDFFormElement As gtPDFFormElementX
        Dim i As Integer
        Dim lListItem As ListViewItem
        lTotalElems = PDFDoc.GetTotalPDFElementsInPage(1) - 1

        For i = 0 To lTotalElems
            Try


                If PDFDoc.GetPDFElementTypeAt(i, 1) = TxPDFElementType.pedForm Then

                    lPDFFormElement = PDFDoc.GetPDFFormElementAt(i, 1)
                    lListItem = ListView1.Items.Add(i.ToString)
                    lListItem.SubItems.Add("Form")
                    lListItem.SubItems.Add(lPDFFormElement.FormFieldBox.XCordOrigin.ToString)
                    lListItem.SubItems.Add(lPDFFormElement.FormFieldBox.YCordOrigin.ToString)
                    lListItem.SubItems.Add(lPDFFormElement.FieldName)
                    lListItem.SubItems.Add(lPDFFormElement.Text.Text)
                    ' FieldType picks the label by position, e.g. a FieldType of 3 shows
                    ' "TextField". A value past the array's end throws, and the Catch below
                    ' reports it.
                    lListItem.SubItems.Add(FieldTypes(lPDFFormElement.FieldType))

                End If
            Catch Ex As System.Exception
                MessageBox.Show(Ex.Message)
            End Try
        Next i

    End Sub
    Private Sub ShowImage()
        Dim lTotalElems As Integer
        Dim i As Integer
        Dim lListItem As ListViewItem
        Dim lPDFImageElement As PDFtoolkitX.gtPDFImageElementX

        lTotalElems = PDFDoc.GetTotalPDFElementsInPage(1) - 1

        For i = 0 To lTotalElems
            Try


                If PDFDoc.GetPDFElementTypeAt(i, 1) = TxPDFElementType.pedImage Then

                    lPDFImageElement = PDFDoc.GetPDFImageElementAt(i, 1)
                    lListItem = ListView1.Items.Add(i.ToString)
                    lListItem.SubItems.Add("Image")
                    lListItem.SubItems.Add(lPDFImageElement.XCordOrigin.ToString)
                    lListItem.SubItems.Add(lPDFImageElement.YCordOrigin.ToString)
                    ' The JPEG and BMP checks are separate, so a row gets no image-type value when
                    ' both are false, or two values when both are true.
                    If lPDFImageElement.IsJPEGImage Then
                        lListItem.SubItems.Add("JPEG")
                    End If

                    If lPDFImageElement.IsBMPImage Then
                        lListItem.SubItems.Add("BMP")
                    End If
                End If
            Catch Ex As System.Exception
                MessageBox.Show(Ex.Message)
            End Try
        Next i

    End Sub
    Private Sub ShowPath()
        Dim lTotalElems As Integer
        Dim i, j As Integer
        Dim lPDFLineElement As PDFtoolkitX.gtPDFLineElementX
        Dim lListItem As ListViewItem
        Dim lPDFPathElement As PDFtoolkitX.gtPDFPathElementX
        Dim lPDFRectangleElement As PDFtoolkitX.gtPDFRectangleElementX
        Dim lPDFCurveElement As PDFtoolkitX.gtPDFCurveElementX
        Dim i1 As Integer
        Dim lPointArray As Integer()
        Dim lPts As String

        lTotalElems = PDFDoc.GetTotalPDFElementsInPage(1) - 1

        For i = 0 To lTotalElems
            Try


                If PDFDoc.GetPDFElementTypeAt(i, 1) = TxPDFElementType.pedPath Then

                    lPDFPathElement = PDFDoc.GetPDFPathElementAt(i, 1)
                    ' A path holds its own list of sub-elements indexed by j. Rows take the outer
                    ' index i, so several rows can share the same index when one path has several
                    ' matching parts.
                    For j = 0 To lPDFPathElement.GetTotalPathElements - 1
                        If lPDFPathElement.GetPathElementTypeAt(j) = TxPDFElementType.pedLine Then

                            lPDFLineElement = lPDFPathElement.GetLineElementAt(j)

                            ' The line is fetched for every line sub-element, but a row is added
                            ' only when the form was opened for lines.
                            If ElemType = TxPDFElementType.pedLine Then

                                lListItem = ListView1.Items.Add(i.ToString)
                                lListItem.SubItems.Add("Line")
                                lListItem.SubItems.Add(lPDFLineElement.XCordOrigin.ToString)
                                lListItem.SubItems.Add(lPDFLineElement.YCordOrigin.ToString)
                                lListItem.SubItems.Add(lPDFLineElement.XCordDestination.ToString)
                                lListItem.SubItems.Add(lPDFLineElement.YCordDestination.ToString)

                            End If
                        End If
                        If lPDFPathElement.GetPathElementTypeAt(j) = TxPDFElementType.pedCurve Then
                            lPDFCurveElement = lPDFPathElement.GetCurveElementAt(j)
                            lPointArray = lPDFCurveElement.Points
                            ' lPts is reset for each curve. Points {10, 20, 30} become "10, 20,
                            ' 30, " with a trailing separator, and an empty array gives an empty
                            ' string. The text is built even when ElemType is not pedCurve.
                            lPts = ""
                            For i1 = 0 To lPointArray.Length - 1
                                lPts = lPts & lPointArray(i1).ToString & ", "
                            Next
                            If ElemType = TxPDFElementType.pedCurve Then
                                lListItem = ListView1.Items.Add(i.ToString)
                                lListItem.SubItems.Add("Curve")
                                lListItem.SubItems.Add(lPDFCurveElement.XCordOrigin.ToString)
                                lListItem.SubItems.Add(lPDFCurveElement.YCordOrigin.ToString)
                                lListItem.SubItems.Add(lPts)
                                ' Closed state is read from the containing path, not from the
                                ' curve, so every part of one path shows the same value.
                                lListItem.SubItems.Add(lPDFPathElement.IsClosePath.ToString)
                            End If
                        End If
                        ' Each sub-element type is tested on its own, so the three checks cover
                        ' the line, curve and rectangle parts of the same path in one pass.
                        If lPDFPathElement.GetPathElementTypeAt(j) = TxPDFElementType.pedRectangle Then

                            lPDFRectangleElement = lPDFPathElement.GetRectangleElementAt(j)
                            If ElemType = TxPDFElementType.pedRectangle Then

                                lListItem = ListView1.Items.Add(i.ToString)
                                lListItem.SubItems.Add("Rectangle")
                                lListItem.SubItems.Add(lPDFRectangleElement.XCordOrigin.ToString)
                                lListItem.SubItems.Add(lPDFRectangleElement.YCordOrigin.ToString)
                                lListItem.SubItems.Add(lPDFRectangleElement.XCordDestination.ToString)
                                lListItem.SubItems.Add(lPDFRectangleElement.YCordDestination.ToString)
                                ' Rectangle rows add the path's closed flag after the destination
                                ' corner, matching the extra "Is Closed" column that Load adds for
                                ' rectangles.
                                lListItem.SubItems.Add(lPDFPathElement.IsClosePath.ToString)
                            End If
                        End If

                    Next j
                End If


            Catch Ex As System.Exception
                ' A failure anywhere inside one path stops the rest of that path's sub-elements,
                ' and the outer loop resumes with the next page element.
                MessageBox.Show(Ex.Message)
            End Try
        Next i


    End Sub

End Class
