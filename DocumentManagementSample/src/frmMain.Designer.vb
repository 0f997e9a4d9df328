Partial Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnTxtElem As System.Windows.Forms.Button
    Friend WithEvents btnActLinks As System.Windows.Forms.Button
    Friend WithEvents pictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents btnExtText2 As System.Windows.Forms.Button
    Friend WithEvents btnFormElem As System.Windows.Forms.Button
    Friend WithEvents pictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents btnImgElem As System.Windows.Forms.Button
    Friend WithEvents btnLineElem As System.Windows.Forms.Button
    Friend WithEvents btnCurElem As System.Windows.Forms.Button
    Friend WithEvents PDFDoc As AxPDFtoolkitX.AxgtPDFDocumentX
    Friend WithEvents PDFPrinter As AxPDFtoolkitX.AxgtPDFPrinterX
    Friend WithEvents btnRectElem As System.Windows.Forms.Button
    Friend WithEvents btnView As System.Windows.Forms.Button
    Friend WithEvents pictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents tsAllFeatures As System.Windows.Forms.TabControl
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents gbProPlusFeatures As System.Windows.Forms.GroupBox
    Friend WithEvents tsProPlusFeatures As System.Windows.Forms.TabPage
    Friend WithEvents btnCrtAnn As System.Windows.Forms.Button
    Friend WithEvents btnCirAnn As System.Windows.Forms.Button
    Friend WithEvents btnFreeTxtAnn As System.Windows.Forms.Button
    Friend WithEvents btnInkAnn As System.Windows.Forms.Button
    Friend WithEvents btnLineAnn As System.Windows.Forms.Button
    Friend WithEvents btnDelPgs As System.Windows.Forms.Button
    Friend WithEvents btnLinkAnn As System.Windows.Forms.Button
    Friend WithEvents btnMarkUpAnn As System.Windows.Forms.Button
    Friend WithEvents btnPolygonAnn As System.Windows.Forms.Button
    Friend WithEvents tsDocumentManagement As System.Windows.Forms.TabPage
    Friend WithEvents btnPolyLineAnn As System.Windows.Forms.Button
    Friend WithEvents btnSqrAnn As System.Windows.Forms.Button
    Friend WithEvents gbDocMgt As System.Windows.Forms.GroupBox
    Friend WithEvents btnCropPgs As System.Windows.Forms.Button
    Friend WithEvents btnTextOut As System.Windows.Forms.Button
    Friend WithEvents btnStmAnn As System.Windows.Forms.Button
    Friend WithEvents btnStitch As System.Windows.Forms.Button
    Friend WithEvents btnInsBlkPg As System.Windows.Forms.Button
    Friend WithEvents btnExtText As System.Windows.Forms.Button
    Friend WithEvents btnTxtAnn As System.Windows.Forms.Button
    Friend WithEvents btnRemPgAct As System.Windows.Forms.Button
    Friend WithEvents btnAddPgAct As System.Windows.Forms.Button
    Friend WithEvents btnUsrVar As System.Windows.Forms.Button
    Friend WithEvents btnUsrVar2 As System.Windows.Forms.Button
    Friend WithEvents gbAnnotation As System.Windows.Forms.GroupBox
    Friend WithEvents btnAppendPgs As System.Windows.Forms.Button
    Friend WithEvents btnFileAttach As System.Windows.Forms.Button
    Friend WithEvents tsAnnotation As System.Windows.Forms.TabPage
    Friend WithEvents gbPage As System.Windows.Forms.GroupBox
    Friend WithEvents tsPageFunctions As System.Windows.Forms.TabPage
    Friend WithEvents btnThumb As System.Windows.Forms.Button
    Friend WithEvents btnComp As System.Windows.Forms.Button
    Friend WithEvents btnDocInfo As System.Windows.Forms.Button
    Friend WithEvents btnEncr As System.Windows.Forms.Button
    Friend WithEvents tsFormField As System.Windows.Forms.TabPage
    Friend WithEvents btnMetadata As System.Windows.Forms.Button
    Friend WithEvents gbFormField As System.Windows.Forms.GroupBox
    Friend WithEvents btnGet_n_SetAttrib As System.Windows.Forms.Button
    Friend WithEvents btnGet_n_SetMethods As System.Windows.Forms.Button
    Friend WithEvents btnFlatten2 As System.Windows.Forms.Button
    Friend WithEvents btnBookmark2 As System.Windows.Forms.Button
    Friend WithEvents btnLSTBOX As System.Windows.Forms.Button
    Friend WithEvents btnWatermark As System.Windows.Forms.Button
    Friend WithEvents btnBookmark As System.Windows.Forms.Button
    Friend WithEvents btnFlatten As System.Windows.Forms.Button
    Friend WithEvents btnMerge As System.Windows.Forms.Button
    Friend WithEvents btnPushBtn As System.Windows.Forms.Button
    Friend WithEvents btnRemDocAct As System.Windows.Forms.Button
    Friend WithEvents btnInsPgs As System.Windows.Forms.Button
    Friend WithEvents btnCMBBOX As System.Windows.Forms.Button
    Friend WithEvents btnAddDocAct As System.Windows.Forms.Button
    Friend WithEvents btnRadBtn As System.Windows.Forms.Button
    Friend WithEvents btnCHKBOX As System.Windows.Forms.Button
    Friend WithEvents btnTXTFLD As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.pictureBox1 = New System.Windows.Forms.PictureBox
        Me.tsAllFeatures = New System.Windows.Forms.TabControl
        Me.tsDocumentManagement = New System.Windows.Forms.TabPage
        Me.gbDocMgt = New System.Windows.Forms.GroupBox
        Me.btnUsrVar = New System.Windows.Forms.Button
        Me.btnBookmark2 = New System.Windows.Forms.Button
        Me.btnAddDocAct = New System.Windows.Forms.Button
        Me.btnRemDocAct = New System.Windows.Forms.Button
        Me.btnMerge = New System.Windows.Forms.Button
        Me.btnBookmark = New System.Windows.Forms.Button
        Me.btnWatermark = New System.Windows.Forms.Button
        Me.btnMetadata = New System.Windows.Forms.Button
        Me.btnEncr = New System.Windows.Forms.Button
        Me.btnDocInfo = New System.Windows.Forms.Button
        Me.btnComp = New System.Windows.Forms.Button
        Me.btnThumb = New System.Windows.Forms.Button
        Me.tsPageFunctions = New System.Windows.Forms.TabPage
        Me.gbPage = New System.Windows.Forms.GroupBox
        Me.btnFileAttach = New System.Windows.Forms.Button
        Me.btnUsrVar2 = New System.Windows.Forms.Button
        Me.btnAddPgAct = New System.Windows.Forms.Button
        Me.btnRemPgAct = New System.Windows.Forms.Button
        Me.btnExtText = New System.Windows.Forms.Button
        Me.btnInsBlkPg = New System.Windows.Forms.Button
        Me.btnStitch = New System.Windows.Forms.Button
        Me.btnTextOut = New System.Windows.Forms.Button
        Me.btnCropPgs = New System.Windows.Forms.Button
        Me.btnDelPgs = New System.Windows.Forms.Button
        Me.btnInsPgs = New System.Windows.Forms.Button
        Me.btnAppendPgs = New System.Windows.Forms.Button
        Me.tsFormField = New System.Windows.Forms.TabPage
        Me.gbFormField = New System.Windows.Forms.GroupBox
        Me.btnGet_n_SetAttrib = New System.Windows.Forms.Button
        Me.btnGet_n_SetMethods = New System.Windows.Forms.Button
        Me.btnFlatten2 = New System.Windows.Forms.Button
        Me.btnFlatten = New System.Windows.Forms.Button
        Me.btnPushBtn = New System.Windows.Forms.Button
        Me.btnCMBBOX = New System.Windows.Forms.Button
        Me.btnRadBtn = New System.Windows.Forms.Button
        Me.btnCHKBOX = New System.Windows.Forms.Button
        Me.btnTXTFLD = New System.Windows.Forms.Button
        Me.btnLSTBOX = New System.Windows.Forms.Button
        Me.tsAnnotation = New System.Windows.Forms.TabPage
        Me.gbAnnotation = New System.Windows.Forms.GroupBox
        Me.btnTxtAnn = New System.Windows.Forms.Button
        Me.btnStmAnn = New System.Windows.Forms.Button
        Me.btnSqrAnn = New System.Windows.Forms.Button
        Me.btnPolyLineAnn = New System.Windows.Forms.Button
        Me.btnPolygonAnn = New System.Windows.Forms.Button
        Me.btnMarkUpAnn = New System.Windows.Forms.Button
        Me.btnLinkAnn = New System.Windows.Forms.Button
        Me.btnLineAnn = New System.Windows.Forms.Button
        Me.btnInkAnn = New System.Windows.Forms.Button
        Me.btnFreeTxtAnn = New System.Windows.Forms.Button
        Me.btnCirAnn = New System.Windows.Forms.Button
        Me.btnCrtAnn = New System.Windows.Forms.Button
        Me.tsProPlusFeatures = New System.Windows.Forms.TabPage
        Me.gbProPlusFeatures = New System.Windows.Forms.GroupBox
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnView = New System.Windows.Forms.Button
        Me.btnRectElem = New System.Windows.Forms.Button
        Me.btnCurElem = New System.Windows.Forms.Button
        Me.btnLineElem = New System.Windows.Forms.Button
        Me.btnImgElem = New System.Windows.Forms.Button
        Me.btnFormElem = New System.Windows.Forms.Button
        Me.btnExtText2 = New System.Windows.Forms.Button
        Me.btnActLinks = New System.Windows.Forms.Button
        Me.btnTxtElem = New System.Windows.Forms.Button
        Me.pictureBox3 = New System.Windows.Forms.PictureBox
        Me.pictureBox2 = New System.Windows.Forms.PictureBox
        Me.PDFDoc = New AxPDFtoolkitX.AxgtPDFDocumentX
        Me.PDFPrinter = New AxPDFtoolkitX.AxgtPDFPrinterX
        Me.tsAllFeatures.SuspendLayout()
        Me.tsDocumentManagement.SuspendLayout()
        Me.gbDocMgt.SuspendLayout()
        Me.tsPageFunctions.SuspendLayout()
        Me.gbPage.SuspendLayout()
        Me.tsFormField.SuspendLayout()
        Me.gbFormField.SuspendLayout()
        Me.tsAnnotation.SuspendLayout()
        Me.gbAnnotation.SuspendLayout()
        Me.tsProPlusFeatures.SuspendLayout()
        Me.gbProPlusFeatures.SuspendLayout()
        CType(Me.PDFDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PDFPrinter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pictureBox1
        '
        Me.pictureBox1.Image = CType(resources.GetObject("pictureBox1.Image"), System.Drawing.Image)
        Me.pictureBox1.Location = New System.Drawing.Point(446, 112)
        Me.pictureBox1.Name = "pictureBox1"
        Me.pictureBox1.Size = New System.Drawing.Size(127, 100)
        Me.pictureBox1.TabIndex = 59
        Me.pictureBox1.TabStop = False
        '
        'tsAllFeatures
        '
        Me.tsAllFeatures.Controls.Add(Me.tsDocumentManagement)
        Me.tsAllFeatures.Controls.Add(Me.tsPageFunctions)
        Me.tsAllFeatures.Controls.Add(Me.tsFormField)
        Me.tsAllFeatures.Controls.Add(Me.tsAnnotation)
        Me.tsAllFeatures.Controls.Add(Me.tsProPlusFeatures)
        Me.tsAllFeatures.Location = New System.Drawing.Point(3, 4)
        Me.tsAllFeatures.Name = "tsAllFeatures"
        Me.tsAllFeatures.SelectedIndex = 0
        Me.tsAllFeatures.Size = New System.Drawing.Size(427, 285)
        Me.tsAllFeatures.TabIndex = 58
        '
        'tsDocumentManagement
        '
        Me.tsDocumentManagement.Controls.Add(Me.gbDocMgt)
        Me.tsDocumentManagement.Location = New System.Drawing.Point(4, 22)
        Me.tsDocumentManagement.Name = "tsDocumentManagement"
        Me.tsDocumentManagement.Size = New System.Drawing.Size(419, 259)
        Me.tsDocumentManagement.TabIndex = 0
        Me.tsDocumentManagement.Text = "Document Management"
        '
        'gbDocMgt
        '
        Me.gbDocMgt.Controls.Add(Me.btnUsrVar)
        Me.gbDocMgt.Controls.Add(Me.btnBookmark2)
        Me.gbDocMgt.Controls.Add(Me.btnAddDocAct)
        Me.gbDocMgt.Controls.Add(Me.btnRemDocAct)
        Me.gbDocMgt.Controls.Add(Me.btnMerge)
        Me.gbDocMgt.Controls.Add(Me.btnBookmark)
        Me.gbDocMgt.Controls.Add(Me.btnWatermark)
        Me.gbDocMgt.Controls.Add(Me.btnMetadata)
        Me.gbDocMgt.Controls.Add(Me.btnEncr)
        Me.gbDocMgt.Controls.Add(Me.btnDocInfo)
        Me.gbDocMgt.Controls.Add(Me.btnComp)
        Me.gbDocMgt.Controls.Add(Me.btnThumb)
        Me.gbDocMgt.Location = New System.Drawing.Point(0, 0)
        Me.gbDocMgt.Name = "gbDocMgt"
        Me.gbDocMgt.Size = New System.Drawing.Size(418, 258)
        Me.gbDocMgt.TabIndex = 61
        Me.gbDocMgt.TabStop = False
        '
        'btnUsrVar
        '
        Me.btnUsrVar.Location = New System.Drawing.Point(50, 176)
        Me.btnUsrVar.Name = "btnUsrVar"
        Me.btnUsrVar.Size = New System.Drawing.Size(140, 30)
        Me.btnUsrVar.TabIndex = 99
        Me.btnUsrVar.Text = "Variables in Watermark"
        '
        'btnBookmark2
        '
        Me.btnBookmark2.Location = New System.Drawing.Point(224, 96)
        Me.btnBookmark2.Name = "btnBookmark2"
        Me.btnBookmark2.Size = New System.Drawing.Size(140, 30)
        Me.btnBookmark2.TabIndex = 98
        Me.btnBookmark2.Text = "Bookmarks using Action"
        '
        'btnAddDocAct
        '
        Me.btnAddDocAct.Location = New System.Drawing.Point(50, 216)
        Me.btnAddDocAct.Name = "btnAddDocAct"
        Me.btnAddDocAct.Size = New System.Drawing.Size(140, 30)
        Me.btnAddDocAct.TabIndex = 97
        Me.btnAddDocAct.Text = "Add Doc Action"
        '
        'btnRemDocAct
        '
        Me.btnRemDocAct.Location = New System.Drawing.Point(224, 216)
        Me.btnRemDocAct.Name = "btnRemDocAct"
        Me.btnRemDocAct.Size = New System.Drawing.Size(140, 30)
        Me.btnRemDocAct.TabIndex = 96
        Me.btnRemDocAct.Text = "Remove Doc Action"
        '
        'btnMerge
        '
        Me.btnMerge.Location = New System.Drawing.Point(224, 56)
        Me.btnMerge.Name = "btnMerge"
        Me.btnMerge.Size = New System.Drawing.Size(140, 30)
        Me.btnMerge.TabIndex = 95
        Me.btnMerge.Text = "Merge Documents"
        '
        'btnBookmark
        '
        Me.btnBookmark.Location = New System.Drawing.Point(50, 96)
        Me.btnBookmark.Name = "btnBookmark"
        Me.btnBookmark.Size = New System.Drawing.Size(140, 30)
        Me.btnBookmark.TabIndex = 94
        Me.btnBookmark.Text = "Bookmarks"
        '
        'btnWatermark
        '
        Me.btnWatermark.Location = New System.Drawing.Point(50, 136)
        Me.btnWatermark.Name = "btnWatermark"
        Me.btnWatermark.Size = New System.Drawing.Size(140, 30)
        Me.btnWatermark.TabIndex = 65
        Me.btnWatermark.Text = "Watermark"
        '
        'btnMetadata
        '
        Me.btnMetadata.Location = New System.Drawing.Point(224, 176)
        Me.btnMetadata.Name = "btnMetadata"
        Me.btnMetadata.Size = New System.Drawing.Size(140, 30)
        Me.btnMetadata.TabIndex = 64
        Me.btnMetadata.Text = "Custom Metadata"
        '
        'btnEncr
        '
        Me.btnEncr.Location = New System.Drawing.Point(50, 56)
        Me.btnEncr.Name = "btnEncr"
        Me.btnEncr.Size = New System.Drawing.Size(140, 30)
        Me.btnEncr.TabIndex = 63
        Me.btnEncr.Text = "Encryption"
        '
        'btnDocInfo
        '
        Me.btnDocInfo.Location = New System.Drawing.Point(50, 16)
        Me.btnDocInfo.Name = "btnDocInfo"
        Me.btnDocInfo.Size = New System.Drawing.Size(140, 30)
        Me.btnDocInfo.TabIndex = 61
        Me.btnDocInfo.Text = "Document Information"
        '
        'btnComp
        '
        Me.btnComp.Location = New System.Drawing.Point(224, 136)
        Me.btnComp.Name = "btnComp"
        Me.btnComp.Size = New System.Drawing.Size(140, 30)
        Me.btnComp.TabIndex = 58
        Me.btnComp.Text = "Compress Document"
        '
        'btnThumb
        '
        Me.btnThumb.Location = New System.Drawing.Point(224, 16)
        Me.btnThumb.Name = "btnThumb"
        Me.btnThumb.Size = New System.Drawing.Size(140, 30)
        Me.btnThumb.TabIndex = 56
        Me.btnThumb.Text = "Thumbnail"
        '
        'tsPageFunctions
        '
        Me.tsPageFunctions.Controls.Add(Me.gbPage)
        Me.tsPageFunctions.Location = New System.Drawing.Point(4, 22)
        Me.tsPageFunctions.Name = "tsPageFunctions"
        Me.tsPageFunctions.Size = New System.Drawing.Size(419, 259)
        Me.tsPageFunctions.TabIndex = 3
        Me.tsPageFunctions.Text = "Page Management"
        Me.tsPageFunctions.Visible = False
        '
        'gbPage
        '
        Me.gbPage.Controls.Add(Me.btnFileAttach)
        Me.gbPage.Controls.Add(Me.btnUsrVar2)
        Me.gbPage.Controls.Add(Me.btnAddPgAct)
        Me.gbPage.Controls.Add(Me.btnRemPgAct)
        Me.gbPage.Controls.Add(Me.btnExtText)
        Me.gbPage.Controls.Add(Me.btnInsBlkPg)
        Me.gbPage.Controls.Add(Me.btnStitch)
        Me.gbPage.Controls.Add(Me.btnTextOut)
        Me.gbPage.Controls.Add(Me.btnCropPgs)
        Me.gbPage.Controls.Add(Me.btnDelPgs)
        Me.gbPage.Controls.Add(Me.btnInsPgs)
        Me.gbPage.Controls.Add(Me.btnAppendPgs)
        Me.gbPage.Location = New System.Drawing.Point(0, 0)
        Me.gbPage.Name = "gbPage"
        Me.gbPage.Size = New System.Drawing.Size(418, 258)
        Me.gbPage.TabIndex = 0
        Me.gbPage.TabStop = False
        '
        'btnFileAttach
        '
        Me.btnFileAttach.Location = New System.Drawing.Point(50, 176)
        Me.btnFileAttach.Name = "btnFileAttach"
        Me.btnFileAttach.Size = New System.Drawing.Size(140, 30)
        Me.btnFileAttach.TabIndex = 11
        Me.btnFileAttach.Text = "File Attachment"
        '
        'btnUsrVar2
        '
        Me.btnUsrVar2.Location = New System.Drawing.Point(224, 176)
        Me.btnUsrVar2.Name = "btnUsrVar2"
        Me.btnUsrVar2.Size = New System.Drawing.Size(140, 30)
        Me.btnUsrVar2.TabIndex = 10
        Me.btnUsrVar2.Text = "Variables in Textout"
        '
        'btnAddPgAct
        '
        Me.btnAddPgAct.Location = New System.Drawing.Point(50, 216)
        Me.btnAddPgAct.Name = "btnAddPgAct"
        Me.btnAddPgAct.Size = New System.Drawing.Size(140, 30)
        Me.btnAddPgAct.TabIndex = 9
        Me.btnAddPgAct.Text = "Add Page Action"
        '
        'btnRemPgAct
        '
        Me.btnRemPgAct.Location = New System.Drawing.Point(224, 216)
        Me.btnRemPgAct.Name = "btnRemPgAct"
        Me.btnRemPgAct.Size = New System.Drawing.Size(140, 30)
        Me.btnRemPgAct.TabIndex = 8
        Me.btnRemPgAct.Text = "Remove Page Action"
        '
        'btnExtText
        '
        Me.btnExtText.Location = New System.Drawing.Point(224, 96)
        Me.btnExtText.Name = "btnExtText"
        Me.btnExtText.Size = New System.Drawing.Size(140, 30)
        Me.btnExtText.TabIndex = 7
        Me.btnExtText.Text = "Extract Text"
        '
        'btnInsBlkPg
        '
        Me.btnInsBlkPg.Location = New System.Drawing.Point(224, 136)
        Me.btnInsBlkPg.Name = "btnInsBlkPg"
        Me.btnInsBlkPg.Size = New System.Drawing.Size(140, 30)
        Me.btnInsBlkPg.TabIndex = 6
        Me.btnInsBlkPg.Text = "Insert Blank Page"
        '
        'btnStitch
        '
        Me.btnStitch.Location = New System.Drawing.Point(50, 136)
        Me.btnStitch.Name = "btnStitch"
        Me.btnStitch.Size = New System.Drawing.Size(140, 30)
        Me.btnStitch.TabIndex = 5
        Me.btnStitch.Text = "Stich"
        '
        'btnTextOut
        '
        Me.btnTextOut.Location = New System.Drawing.Point(50, 96)
        Me.btnTextOut.Name = "btnTextOut"
        Me.btnTextOut.Size = New System.Drawing.Size(140, 30)
        Me.btnTextOut.TabIndex = 4
        Me.btnTextOut.Text = "TextOut"
        '
        'btnCropPgs
        '
        Me.btnCropPgs.Location = New System.Drawing.Point(224, 56)
        Me.btnCropPgs.Name = "btnCropPgs"
        Me.btnCropPgs.Size = New System.Drawing.Size(140, 30)
        Me.btnCropPgs.TabIndex = 3
        Me.btnCropPgs.Text = "Crop Pages"
        '
        'btnDelPgs
        '
        Me.btnDelPgs.Location = New System.Drawing.Point(224, 16)
        Me.btnDelPgs.Name = "btnDelPgs"
        Me.btnDelPgs.Size = New System.Drawing.Size(140, 30)
        Me.btnDelPgs.TabIndex = 2
        Me.btnDelPgs.Text = "Delete Pages"
        '
        'btnInsPgs
        '
        Me.btnInsPgs.Location = New System.Drawing.Point(50, 16)
        Me.btnInsPgs.Name = "btnInsPgs"
        Me.btnInsPgs.Size = New System.Drawing.Size(140, 30)
        Me.btnInsPgs.TabIndex = 0
        Me.btnInsPgs.Text = "Insert Pages"
        '
        'btnAppendPgs
        '
        Me.btnAppendPgs.Location = New System.Drawing.Point(50, 56)
        Me.btnAppendPgs.Name = "btnAppendPgs"
        Me.btnAppendPgs.Size = New System.Drawing.Size(140, 30)
        Me.btnAppendPgs.TabIndex = 1
        Me.btnAppendPgs.Text = "Append Pages"
        '
        'tsFormField
        '
        Me.tsFormField.Controls.Add(Me.gbFormField)
        Me.tsFormField.Location = New System.Drawing.Point(4, 22)
        Me.tsFormField.Name = "tsFormField"
        Me.tsFormField.Size = New System.Drawing.Size(419, 259)
        Me.tsFormField.TabIndex = 1
        Me.tsFormField.Text = "Form Fields"
        Me.tsFormField.Visible = False
        '
        'gbFormField
        '
        Me.gbFormField.Controls.Add(Me.btnGet_n_SetAttrib)
        Me.gbFormField.Controls.Add(Me.btnGet_n_SetMethods)
        Me.gbFormField.Controls.Add(Me.btnFlatten2)
        Me.gbFormField.Controls.Add(Me.btnFlatten)
        Me.gbFormField.Controls.Add(Me.btnPushBtn)
        Me.gbFormField.Controls.Add(Me.btnCMBBOX)
        Me.gbFormField.Controls.Add(Me.btnRadBtn)
        Me.gbFormField.Controls.Add(Me.btnCHKBOX)
        Me.gbFormField.Controls.Add(Me.btnTXTFLD)
        Me.gbFormField.Controls.Add(Me.btnLSTBOX)
        Me.gbFormField.Location = New System.Drawing.Point(0, 0)
        Me.gbFormField.Name = "gbFormField"
        Me.gbFormField.Size = New System.Drawing.Size(418, 258)
        Me.gbFormField.TabIndex = 0
        Me.gbFormField.TabStop = False
        '
        'btnGet_n_SetAttrib
        '
        Me.btnGet_n_SetAttrib.Location = New System.Drawing.Point(224, 176)
        Me.btnGet_n_SetAttrib.Name = "btnGet_n_SetAttrib"
        Me.btnGet_n_SetAttrib.Size = New System.Drawing.Size(140, 30)
        Me.btnGet_n_SetAttrib.TabIndex = 17
        Me.btnGet_n_SetAttrib.Text = "Fill Form Fields 2"
        '
        'btnGet_n_SetMethods
        '
        Me.btnGet_n_SetMethods.Location = New System.Drawing.Point(50, 176)
        Me.btnGet_n_SetMethods.Name = "btnGet_n_SetMethods"
        Me.btnGet_n_SetMethods.Size = New System.Drawing.Size(140, 30)
        Me.btnGet_n_SetMethods.TabIndex = 16
        Me.btnGet_n_SetMethods.Text = "Fill Form Fields"
        '
        'btnFlatten2
        '
        Me.btnFlatten2.Location = New System.Drawing.Point(224, 136)
        Me.btnFlatten2.Name = "btnFlatten2"
        Me.btnFlatten2.Size = New System.Drawing.Size(140, 30)
        Me.btnFlatten2.TabIndex = 15
        Me.btnFlatten2.Text = "Flatten Fields On Page"
        '
        'btnFlatten
        '
        Me.btnFlatten.Location = New System.Drawing.Point(50, 136)
        Me.btnFlatten.Name = "btnFlatten"
        Me.btnFlatten.Size = New System.Drawing.Size(140, 30)
        Me.btnFlatten.TabIndex = 14
        Me.btnFlatten.Text = "Flatten Fields"
        '
        'btnPushBtn
        '
        Me.btnPushBtn.Location = New System.Drawing.Point(224, 96)
        Me.btnPushBtn.Name = "btnPushBtn"
        Me.btnPushBtn.Size = New System.Drawing.Size(140, 30)
        Me.btnPushBtn.TabIndex = 13
        Me.btnPushBtn.Text = "Push Button"
        '
        'btnCMBBOX
        '
        Me.btnCMBBOX.Location = New System.Drawing.Point(50, 96)
        Me.btnCMBBOX.Name = "btnCMBBOX"
        Me.btnCMBBOX.Size = New System.Drawing.Size(140, 30)
        Me.btnCMBBOX.TabIndex = 12
        Me.btnCMBBOX.Text = "Combo Box"
        '
        'btnRadBtn
        '
        Me.btnRadBtn.Location = New System.Drawing.Point(224, 56)
        Me.btnRadBtn.Name = "btnRadBtn"
        Me.btnRadBtn.Size = New System.Drawing.Size(140, 30)
        Me.btnRadBtn.TabIndex = 11
        Me.btnRadBtn.Text = "Radio Button"
        '
        'btnCHKBOX
        '
        Me.btnCHKBOX.Location = New System.Drawing.Point(224, 16)
        Me.btnCHKBOX.Name = "btnCHKBOX"
        Me.btnCHKBOX.Size = New System.Drawing.Size(140, 30)
        Me.btnCHKBOX.TabIndex = 10
        Me.btnCHKBOX.Text = "Check Box"
        '
        'btnTXTFLD
        '
        Me.btnTXTFLD.Location = New System.Drawing.Point(50, 16)
        Me.btnTXTFLD.Name = "btnTXTFLD"
        Me.btnTXTFLD.Size = New System.Drawing.Size(140, 30)
        Me.btnTXTFLD.TabIndex = 8
        Me.btnTXTFLD.Text = "Text Field"
        '
        'btnLSTBOX
        '
        Me.btnLSTBOX.Location = New System.Drawing.Point(50, 56)
        Me.btnLSTBOX.Name = "btnLSTBOX"
        Me.btnLSTBOX.Size = New System.Drawing.Size(140, 30)
        Me.btnLSTBOX.TabIndex = 9
        Me.btnLSTBOX.Text = "List Box"
        '
        'tsAnnotation
        '
        Me.tsAnnotation.Controls.Add(Me.gbAnnotation)
        Me.tsAnnotation.Location = New System.Drawing.Point(4, 22)
        Me.tsAnnotation.Name = "tsAnnotation"
        Me.tsAnnotation.Size = New System.Drawing.Size(419, 259)
        Me.tsAnnotation.TabIndex = 2
        Me.tsAnnotation.Text = "Annotations"
        Me.tsAnnotation.Visible = False
        '
        'gbAnnotation
        '
        Me.gbAnnotation.Controls.Add(Me.btnTxtAnn)
        Me.gbAnnotation.Controls.Add(Me.btnStmAnn)
        Me.gbAnnotation.Controls.Add(Me.btnSqrAnn)
        Me.gbAnnotation.Controls.Add(Me.btnPolyLineAnn)
        Me.gbAnnotation.Controls.Add(Me.btnPolygonAnn)
        Me.gbAnnotation.Controls.Add(Me.btnMarkUpAnn)
        Me.gbAnnotation.Controls.Add(Me.btnLinkAnn)
        Me.gbAnnotation.Controls.Add(Me.btnLineAnn)
        Me.gbAnnotation.Controls.Add(Me.btnInkAnn)
        Me.gbAnnotation.Controls.Add(Me.btnFreeTxtAnn)
        Me.gbAnnotation.Controls.Add(Me.btnCirAnn)
        Me.gbAnnotation.Controls.Add(Me.btnCrtAnn)
        Me.gbAnnotation.Location = New System.Drawing.Point(0, 0)
        Me.gbAnnotation.Name = "gbAnnotation"
        Me.gbAnnotation.Size = New System.Drawing.Size(418, 258)
        Me.gbAnnotation.TabIndex = 0
        Me.gbAnnotation.TabStop = False
        '
        'btnTxtAnn
        '
        Me.btnTxtAnn.Location = New System.Drawing.Point(50, 16)
        Me.btnTxtAnn.Name = "btnTxtAnn"
        Me.btnTxtAnn.Size = New System.Drawing.Size(140, 30)
        Me.btnTxtAnn.TabIndex = 96
        Me.btnTxtAnn.Text = "Text Annotation"
        '
        'btnStmAnn
        '
        Me.btnStmAnn.Location = New System.Drawing.Point(224, 56)
        Me.btnStmAnn.Name = "btnStmAnn"
        Me.btnStmAnn.Size = New System.Drawing.Size(140, 30)
        Me.btnStmAnn.TabIndex = 95
        Me.btnStmAnn.Text = "Stamp Annotation"
        '
        'btnSqrAnn
        '
        Me.btnSqrAnn.Location = New System.Drawing.Point(224, 16)
        Me.btnSqrAnn.Name = "btnSqrAnn"
        Me.btnSqrAnn.Size = New System.Drawing.Size(140, 30)
        Me.btnSqrAnn.TabIndex = 94
        Me.btnSqrAnn.Text = "Square Annotation"
        '
        'btnPolyLineAnn
        '
        Me.btnPolyLineAnn.Location = New System.Drawing.Point(224, 176)
        Me.btnPolyLineAnn.Name = "btnPolyLineAnn"
        Me.btnPolyLineAnn.Size = New System.Drawing.Size(140, 30)
        Me.btnPolyLineAnn.TabIndex = 93
        Me.btnPolyLineAnn.Text = "Polyline Annotation"
        '
        'btnPolygonAnn
        '
        Me.btnPolygonAnn.Location = New System.Drawing.Point(224, 216)
        Me.btnPolygonAnn.Name = "btnPolygonAnn"
        Me.btnPolygonAnn.Size = New System.Drawing.Size(140, 30)
        Me.btnPolygonAnn.TabIndex = 92
        Me.btnPolygonAnn.Text = "Polygon Annotation"
        '
        'btnMarkUpAnn
        '
        Me.btnMarkUpAnn.Location = New System.Drawing.Point(50, 216)
        Me.btnMarkUpAnn.Name = "btnMarkUpAnn"
        Me.btnMarkUpAnn.Size = New System.Drawing.Size(140, 30)
        Me.btnMarkUpAnn.TabIndex = 91
        Me.btnMarkUpAnn.Text = "MarkUp Annotation"
        '
        'btnLinkAnn
        '
        Me.btnLinkAnn.Location = New System.Drawing.Point(224, 136)
        Me.btnLinkAnn.Name = "btnLinkAnn"
        Me.btnLinkAnn.Size = New System.Drawing.Size(140, 30)
        Me.btnLinkAnn.TabIndex = 90
        Me.btnLinkAnn.Text = "Link Annotation"
        '
        'btnLineAnn
        '
        Me.btnLineAnn.Location = New System.Drawing.Point(224, 96)
        Me.btnLineAnn.Name = "btnLineAnn"
        Me.btnLineAnn.Size = New System.Drawing.Size(140, 30)
        Me.btnLineAnn.TabIndex = 89
        Me.btnLineAnn.Text = "Line Annotation"
        '
        'btnInkAnn
        '
        Me.btnInkAnn.Location = New System.Drawing.Point(50, 96)
        Me.btnInkAnn.Name = "btnInkAnn"
        Me.btnInkAnn.Size = New System.Drawing.Size(140, 30)
        Me.btnInkAnn.TabIndex = 88
        Me.btnInkAnn.Text = "Ink Annotation"
        '
        'btnFreeTxtAnn
        '
        Me.btnFreeTxtAnn.Location = New System.Drawing.Point(50, 56)
        Me.btnFreeTxtAnn.Name = "btnFreeTxtAnn"
        Me.btnFreeTxtAnn.Size = New System.Drawing.Size(140, 30)
        Me.btnFreeTxtAnn.TabIndex = 87
        Me.btnFreeTxtAnn.Text = "FreeText Annotation"
        '
        'btnCirAnn
        '
        Me.btnCirAnn.Location = New System.Drawing.Point(50, 176)
        Me.btnCirAnn.Name = "btnCirAnn"
        Me.btnCirAnn.Size = New System.Drawing.Size(140, 30)
        Me.btnCirAnn.TabIndex = 86
        Me.btnCirAnn.Text = "Circle Annotation"
        '
        'btnCrtAnn
        '
        Me.btnCrtAnn.Location = New System.Drawing.Point(50, 136)
        Me.btnCrtAnn.Name = "btnCrtAnn"
        Me.btnCrtAnn.Size = New System.Drawing.Size(140, 30)
        Me.btnCrtAnn.TabIndex = 85
        Me.btnCrtAnn.Text = "Caret Annotation"
        '
        'tsProPlusFeatures
        '
        Me.tsProPlusFeatures.Controls.Add(Me.gbProPlusFeatures)
        Me.tsProPlusFeatures.Location = New System.Drawing.Point(4, 22)
        Me.tsProPlusFeatures.Name = "tsProPlusFeatures"
        Me.tsProPlusFeatures.Size = New System.Drawing.Size(419, 259)
        Me.tsProPlusFeatures.TabIndex = 4
        Me.tsProPlusFeatures.Text = "View/Print"
        Me.tsProPlusFeatures.Visible = False
        '
        'gbProPlusFeatures
        '
        Me.gbProPlusFeatures.Controls.Add(Me.btnPrint)
        Me.gbProPlusFeatures.Controls.Add(Me.btnView)
        Me.gbProPlusFeatures.Controls.Add(Me.btnRectElem)
        Me.gbProPlusFeatures.Controls.Add(Me.btnCurElem)
        Me.gbProPlusFeatures.Controls.Add(Me.btnLineElem)
        Me.gbProPlusFeatures.Controls.Add(Me.btnImgElem)
        Me.gbProPlusFeatures.Controls.Add(Me.btnFormElem)
        Me.gbProPlusFeatures.Controls.Add(Me.btnExtText2)
        Me.gbProPlusFeatures.Controls.Add(Me.btnActLinks)
        Me.gbProPlusFeatures.Controls.Add(Me.btnTxtElem)
        Me.gbProPlusFeatures.Location = New System.Drawing.Point(0, 0)
        Me.gbProPlusFeatures.Name = "gbProPlusFeatures"
        Me.gbProPlusFeatures.Size = New System.Drawing.Size(418, 258)
        Me.gbProPlusFeatures.TabIndex = 0
        Me.gbProPlusFeatures.TabStop = False
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(224, 176)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(140, 30)
        Me.btnPrint.TabIndex = 25
        Me.btnPrint.Text = "Print"
        '
        'btnView
        '
        Me.btnView.Location = New System.Drawing.Point(50, 176)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(140, 30)
        Me.btnView.TabIndex = 24
        Me.btnView.Text = "View"
        '
        'btnRectElem
        '
        Me.btnRectElem.Location = New System.Drawing.Point(224, 136)
        Me.btnRectElem.Name = "btnRectElem"
        Me.btnRectElem.Size = New System.Drawing.Size(140, 30)
        Me.btnRectElem.TabIndex = 23
        Me.btnRectElem.Text = "Extract Rectangle Element"
        '
        'btnCurElem
        '
        Me.btnCurElem.Location = New System.Drawing.Point(50, 136)
        Me.btnCurElem.Name = "btnCurElem"
        Me.btnCurElem.Size = New System.Drawing.Size(140, 30)
        Me.btnCurElem.TabIndex = 22
        Me.btnCurElem.Text = "Extract Curve Element"
        '
        'btnLineElem
        '
        Me.btnLineElem.Location = New System.Drawing.Point(224, 96)
        Me.btnLineElem.Name = "btnLineElem"
        Me.btnLineElem.Size = New System.Drawing.Size(140, 30)
        Me.btnLineElem.TabIndex = 21
        Me.btnLineElem.Text = "Extract Line Element"
        '
        'btnImgElem
        '
        Me.btnImgElem.Location = New System.Drawing.Point(50, 96)
        Me.btnImgElem.Name = "btnImgElem"
        Me.btnImgElem.Size = New System.Drawing.Size(140, 30)
        Me.btnImgElem.TabIndex = 20
        Me.btnImgElem.Text = "Extract Image Element"
        '
        'btnFormElem
        '
        Me.btnFormElem.Location = New System.Drawing.Point(224, 56)
        Me.btnFormElem.Name = "btnFormElem"
        Me.btnFormElem.Size = New System.Drawing.Size(140, 30)
        Me.btnFormElem.TabIndex = 19
        Me.btnFormElem.Text = "Extract Form Element"
        '
        'btnExtText2
        '
        Me.btnExtText2.Location = New System.Drawing.Point(224, 16)
        Me.btnExtText2.Name = "btnExtText2"
        Me.btnExtText2.Size = New System.Drawing.Size(140, 30)
        Me.btnExtText2.TabIndex = 18
        Me.btnExtText2.Text = "Extract Text Formatted"
        '
        'btnActLinks
        '
        Me.btnActLinks.Location = New System.Drawing.Point(50, 16)
        Me.btnActLinks.Name = "btnActLinks"
        Me.btnActLinks.Size = New System.Drawing.Size(140, 30)
        Me.btnActLinks.TabIndex = 16
        Me.btnActLinks.Text = "Activate Links"
        '
        'btnTxtElem
        '
        Me.btnTxtElem.Location = New System.Drawing.Point(50, 56)
        Me.btnTxtElem.Name = "btnTxtElem"
        Me.btnTxtElem.Size = New System.Drawing.Size(140, 30)
        Me.btnTxtElem.TabIndex = 17
        Me.btnTxtElem.Text = "Extract Text Element"
        '
        'pictureBox3
        '
        Me.pictureBox3.Image = CType(resources.GetObject("pictureBox3.Image"), System.Drawing.Image)
        Me.pictureBox3.Location = New System.Drawing.Point(446, 224)
        Me.pictureBox3.Name = "pictureBox3"
        Me.pictureBox3.Size = New System.Drawing.Size(127, 34)
        Me.pictureBox3.TabIndex = 61
        Me.pictureBox3.TabStop = False
        '
        'pictureBox2
        '
        Me.pictureBox2.Image = CType(resources.GetObject("pictureBox2.Image"), System.Drawing.Image)
        Me.pictureBox2.Location = New System.Drawing.Point(446, 0)
        Me.pictureBox2.Name = "pictureBox2"
        Me.pictureBox2.Size = New System.Drawing.Size(127, 100)
        Me.pictureBox2.TabIndex = 60
        Me.pictureBox2.TabStop = False
        '
        'PDFDoc
        '
        Me.PDFDoc.Location = New System.Drawing.Point(464, 264)
        Me.PDFDoc.Name = "PDFDoc"
        Me.PDFDoc.OcxState = CType(resources.GetObject("PDFDoc.OcxState"), System.Windows.Forms.AxHost.State)
        Me.PDFDoc.TabIndex = 62
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(576, 293)
        Me.Controls.Add(Me.PDFPrinter)
        Me.Controls.Add(Me.PDFDoc)
        Me.Controls.Add(Me.pictureBox1)
        Me.Controls.Add(Me.tsAllFeatures)
        Me.Controls.Add(Me.pictureBox3)
        Me.Controls.Add(Me.pictureBox2)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(584, 320)
        Me.MinimumSize = New System.Drawing.Size(584, 320)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Document Management Sample"
        Me.tsAllFeatures.ResumeLayout(False)
        Me.tsDocumentManagement.ResumeLayout(False)
        Me.gbDocMgt.ResumeLayout(False)
        Me.tsPageFunctions.ResumeLayout(False)
        Me.gbPage.ResumeLayout(False)
        Me.tsFormField.ResumeLayout(False)
        Me.gbFormField.ResumeLayout(False)
        Me.tsAnnotation.ResumeLayout(False)
        Me.gbAnnotation.ResumeLayout(False)
        Me.tsProPlusFeatures.ResumeLayout(False)
        Me.gbProPlusFeatures.ResumeLayout(False)
        CType(Me.PDFDoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PDFPrinter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
