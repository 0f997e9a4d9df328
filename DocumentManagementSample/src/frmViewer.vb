' Shows one PDF file whose name is given to the constructor, and loads it only when Open is
' clicked. On load the form runs a license dialog, disables every toolbar button and hides the
' search panel. Open points the viewer, outline and search panel at the same document object, then
' enables the buttons. After each page move, ShowPageRange refreshes the status bar and calls
' UpdateControls to enable or disable the navigation buttons.
Imports PDFtoolkitX
Imports System.Drawing.Printing

Partial Public Class frmViewer
    Private FileName As String

    ''' <summary>
    ''' Only stores the file name; nothing is read until Open is clicked.
    ''' </summary>
    Public Sub New(ByVal AFileName As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        FileName = AFileName
    End Sub

    ''' <summary>
    ''' The outline and search panel get both the document and the viewer, so they can move the
    ''' viewer. Each one is given its sources before Active is set to True.
    ''' </summary>
    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click

        PDFDoc.LoadFromFile(FileName)

        PDFViewer.PDFDocument = PDFDoc.GetOcx()
        PDFViewer.Active = True

        PDFOutline.PDFDocument = PDFDoc.GetOcx()
        PDFOutline.PDFViewer = PDFViewer.GetOcx()
        PDFOutline.Active = True

        PDFSearchPanel.PDFDocument = PDFDoc.GetOcx()
        PDFSearchPanel.PDFViewer = PDFViewer.GetOcx()
        PDFSearchPanel.Active = True


        ' This sets the status text and the First/Prev/Next/Last buttons; the other buttons are
        ' enabled below.
        ShowPageRange()

        btnPrint.Enabled = True
        btnZoomIn.Enabled = True
        btnZoomOut.Enabled = True
        btnSearch.Enabled = True

    End Sub

    Private Sub frmViewer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim frmL As New frmLic()

        frmL.Text = "Gnostice PDFViewer ActiveX Control"

        ' The key goes to the viewer only if the dialog returns OK; on cancel the form still
        ' opens.
        If Windows.Forms.DialogResult.OK = frmL.ShowDialog Then
            PDFViewer.ActivateLicense(frmL.LicKey)
        End If
        frmL.Dispose()
        btnFirst.Enabled = False
        btnLast.Enabled = False
        btnNext.Enabled = False
        btnPrev.Enabled = False
        btnPrint.Enabled = False
        btnZoomIn.Enabled = False
        btnZoomOut.Enabled = False
        btnSearch.Enabled = False
        'Make Search Panel Invisible at Startup
        PDFSearchPanel.Visible = False
    End Sub

    ''' <summary>
    ''' Every navigation handler moves first and then refreshes, so the status bar and buttons show
    ''' the new page.
    ''' </summary>
    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        PDFViewer.First()
        ShowPageRange()
    End Sub

    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        PDFViewer.Prior()
        ShowPageRange()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        PDFViewer.Next()
        ShowPageRange()
    End Sub

    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        PDFViewer.Last()
        ShowPageRange()
    End Sub

    Private Sub btnZoomIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZoomIn.Click
        ' Each click adds 25, for example 100 to 125; no bounds are checked here.
        PDFViewer.Zoom = PDFViewer.Zoom + 25
    End Sub

    Private Sub btnZoomOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZoomOut.Click
        PDFViewer.Zoom = PDFViewer.Zoom - 25
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        PDFViewer.PrintDoc()
    End Sub

    Private Sub ShowPageRange()
        statusBar1.Panels(0).Text = FileName
        ' Gives text such as "Page :3/10".
        statusBar1.Panels(1).Text = "Page :" & PDFViewer.PageNo.ToString & "/" & _
                                    PDFDoc.GetPageCount
        UpdateControls()
    End Sub

    ''' <summary>
    ''' With a one-page document both tests are true, so all four navigation buttons are disabled.
    ''' </summary>
    Private Sub UpdateControls()
        If PDFViewer.PageNo = 1 Then
            btnFirst.Enabled = False
            btnPrev.Enabled = False
        Else
            btnFirst.Enabled = True
            btnPrev.Enabled = True
        End If

        If PDFViewer.PageNo = PDFDoc.GetPageCount Then
            btnLast.Enabled = False
            btnNext.Enabled = False
        Else
            btnLast.Enabled = True
            btnNext.Enabled = True
        End If
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' Opening the panel narrows the viewer to 496 to make room for it; closing it restores
        ' 760.
        PDFSearchPanel.Visible = Not PDFSearchPanel.Visible
        If PDFSearchPanel.Visible = True Then
            PDFViewer.Width = 496
        Else
            PDFViewer.Width = 760
        End If
    End Sub

End Class
