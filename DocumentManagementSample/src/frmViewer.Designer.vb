Partial Public Class frmViewer
    Inherits System.Windows.Forms.Form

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    Friend WithEvents btnZoomOut As System.Windows.Forms.Button
    Friend WithEvents btnZoomIn As System.Windows.Forms.Button
    Friend WithEvents statFileName As System.Windows.Forms.StatusBarPanel
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents PDFDoc As AxPDFtoolkitX.AxgtPDFDocumentX
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents statEmpty As System.Windows.Forms.StatusBarPanel
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnLast As System.Windows.Forms.Button
    Friend WithEvents statPageNo As System.Windows.Forms.StatusBarPanel
    Friend WithEvents PDFOutline As AxPDFtoolkitX.AxgtPDFOutlineViewerX
    Friend WithEvents statusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents btnFirst As System.Windows.Forms.Button
    Friend WithEvents PDFSearchPanel As AxPDFtoolkitX.AxgtPDFSearchPanelX
    Friend WithEvents PDFViewer As AxPDFtoolkitX.AxgtPDFViewerX
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmViewer))
        Me.btnZoomOut = New System.Windows.Forms.Button
        Me.btnZoomIn = New System.Windows.Forms.Button
        Me.statFileName = New System.Windows.Forms.StatusBarPanel
        Me.statEmpty = New System.Windows.Forms.StatusBarPanel
        Me.statPageNo = New System.Windows.Forms.StatusBarPanel
        Me.btnPrint = New System.Windows.Forms.Button
        Me.statusBar1 = New System.Windows.Forms.StatusBar
        Me.btnFirst = New System.Windows.Forms.Button
        Me.btnLast = New System.Windows.Forms.Button
        Me.btnPrev = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnOpen = New System.Windows.Forms.Button
        Me.groupBox1 = New System.Windows.Forms.GroupBox
        Me.PDFDoc = New AxPDFtoolkitX.AxgtPDFDocumentX
        Me.btnSearch = New System.Windows.Forms.Button
        Me.PDFOutline = New AxPDFtoolkitX.AxgtPDFOutlineViewerX
        Me.PDFSearchPanel = New AxPDFtoolkitX.AxgtPDFSearchPanelX
        Me.PDFViewer = New AxPDFtoolkitX.AxgtPDFViewerX
        CType(Me.statFileName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.statEmpty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.statPageNo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBox1.SuspendLayout()
        CType(Me.PDFDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PDFOutline, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PDFSearchPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PDFViewer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnZoomOut
        '
        Me.btnZoomOut.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZoomOut.Location = New System.Drawing.Point(344, 8)
        Me.btnZoomOut.Name = "btnZoomOut"
        Me.btnZoomOut.Size = New System.Drawing.Size(50, 20)
        Me.btnZoomOut.TabIndex = 47
        Me.btnZoomOut.Text = "-"
        '
        'btnZoomIn
        '
        Me.btnZoomIn.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZoomIn.Location = New System.Drawing.Point(288, 8)
        Me.btnZoomIn.Name = "btnZoomIn"
        Me.btnZoomIn.Size = New System.Drawing.Size(50, 20)
        Me.btnZoomIn.TabIndex = 46
        Me.btnZoomIn.Text = "+"
        '
        'statFileName
        '
        Me.statFileName.MinWidth = 100
        Me.statFileName.Text = "Document Not Loaded"
        Me.statFileName.Width = 400
        '
        'statEmpty
        '
        Me.statEmpty.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.statEmpty.Width = 396
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(400, 8)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(50, 20)
        Me.btnPrint.TabIndex = 45
        Me.btnPrint.Text = "Print"
        '
        'statusBar1
        '
        Me.statusBar1.Location = New System.Drawing.Point(0, 553)
        Me.statusBar1.Name = "statusBar1"
        Me.statusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.statFileName, Me.statPageNo, Me.statEmpty})
        Me.statusBar1.ShowPanels = True
        Me.statusBar1.Size = New System.Drawing.Size(896, 20)
        Me.statusBar1.SizingGrip = False
        Me.statusBar1.TabIndex = 43
        Me.statusBar1.Text = "Document Not Loaded"
        '
        'btnFirst
        '
        Me.btnFirst.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFirst.Location = New System.Drawing.Point(64, 8)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(50, 20)
        Me.btnFirst.TabIndex = 42
        Me.btnFirst.Text = "<<"
        '
        'btnLast
        '
        Me.btnLast.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLast.Location = New System.Drawing.Point(232, 8)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(50, 20)
        Me.btnLast.TabIndex = 41
        Me.btnLast.Text = ">>"
        '
        'btnPrev
        '
        Me.btnPrev.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrev.Location = New System.Drawing.Point(120, 8)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(50, 20)
        Me.btnPrev.TabIndex = 40
        Me.btnPrev.Text = "<"
        '
        'btnNext
        '
        Me.btnNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.Location = New System.Drawing.Point(176, 8)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(50, 20)
        Me.btnNext.TabIndex = 39
        Me.btnNext.Text = ">"
        '
        'btnOpen
        '
        Me.btnOpen.Location = New System.Drawing.Point(7, 8)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(50, 20)
        Me.btnOpen.TabIndex = 38
        Me.btnOpen.Text = "Open"
        '
        'groupBox1
        '
        Me.groupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.groupBox1.Controls.Add(Me.PDFDoc)
        Me.groupBox1.Controls.Add(Me.btnSearch)
        Me.groupBox1.Location = New System.Drawing.Point(0, -2)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(896, 34)
        Me.groupBox1.TabIndex = 48
        Me.groupBox1.TabStop = False
        '
        'PDFDoc
        '
        Me.PDFDoc.ContainingControl = Me
        Me.PDFDoc.Location = New System.Drawing.Point(552, 8)
        Me.PDFDoc.Name = "PDFDoc"
        Me.PDFDoc.OcxState = CType(resources.GetObject("PDFDoc.OcxState"), System.Windows.Forms.AxHost.State)
        Me.PDFDoc.TabIndex = 40
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(456, 10)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(50, 20)
        Me.btnSearch.TabIndex = 39
        Me.btnSearch.Text = "Search"
        '
        'PDFOutline
        '
        Me.PDFOutline.Location = New System.Drawing.Point(0, 32)
        Me.PDFOutline.Name = "PDFOutline"
        Me.PDFOutline.OcxState = CType(resources.GetObject("PDFOutline.OcxState"), System.Windows.Forms.AxHost.State)
        Me.PDFOutline.Size = New System.Drawing.Size(130, 520)
        Me.PDFOutline.TabIndex = 49
        '
        'PDFSearchPanel
        '
        Me.PDFSearchPanel.Location = New System.Drawing.Point(632, 32)
        Me.PDFSearchPanel.Name = "PDFSearchPanel"
        Me.PDFSearchPanel.OcxState = CType(resources.GetObject("PDFSearchPanel.OcxState"), System.Windows.Forms.AxHost.State)
        Me.PDFSearchPanel.Size = New System.Drawing.Size(262, 520)
        Me.PDFSearchPanel.TabIndex = 50
        '
        'PDFViewer
        '
        Me.PDFViewer.Location = New System.Drawing.Point(136, 32)
        Me.PDFViewer.Name = "PDFViewer"
        Me.PDFViewer.OcxState = CType(resources.GetObject("PDFViewer.OcxState"), System.Windows.Forms.AxHost.State)
        Me.PDFViewer.Size = New System.Drawing.Size(760, 520)
        Me.PDFViewer.TabIndex = 51
        '
        'frmViewer
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(896, 573)
        Me.Controls.Add(Me.PDFViewer)
        Me.Controls.Add(Me.PDFSearchPanel)
        Me.Controls.Add(Me.PDFOutline)
        Me.Controls.Add(Me.btnZoomOut)
        Me.Controls.Add(Me.btnZoomIn)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.statusBar1)
        Me.Controls.Add(Me.btnFirst)
        Me.Controls.Add(Me.btnLast)
        Me.Controls.Add(Me.btnPrev)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnOpen)
        Me.Controls.Add(Me.groupBox1)
        Me.MaximizeBox = False
        Me.Name = "frmViewer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gnostice PDFtoolkit ActiveX Viewer Demo"
        CType(Me.statFileName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.statEmpty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.statPageNo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBox1.ResumeLayout(False)
        CType(Me.PDFDoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PDFOutline, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PDFSearchPanel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PDFViewer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
