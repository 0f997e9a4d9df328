Partial Class frmFormFill
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Clean up any resources being used.
	''' </summary>
	Protected Overrides Overloads Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	' Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	
	''' <summary>
	''' Required method for Designer support - do not modify
	''' the contents of this method with the code editor.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.btnLoadFromFields = New System.Windows.Forms.Button()
		Me.btnOpenDocument = New System.Windows.Forms.Button()
		Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
		Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
		Me.btnFillFormFields = New System.Windows.Forms.Button()
		Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
		Me.ListView1 = New System.Windows.Forms.ListView()
		Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
		Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
		Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
		Me.gbFormFill = New System.Windows.Forms.GroupBox()
		Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
		Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
		Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
		Me.SuspendLayout()
		' 
		' btnLoadFromFields
		' 
		Me.btnLoadFromFields.Location = New System.Drawing.Point(120, 16)
		Me.btnLoadFromFields.Name = "btnLoadFromFields"
		Me.btnLoadFromFields.Size = New System.Drawing.Size(100, 23)
		Me.btnLoadFromFields.TabIndex = 21
		Me.btnLoadFromFields.Text = "Load Form Fields"
		' 
		' btnOpenDocument
		' 
		Me.btnOpenDocument.Location = New System.Drawing.Point(8, 16)
		Me.btnOpenDocument.Name = "btnOpenDocument"
		Me.btnOpenDocument.Size = New System.Drawing.Size(100, 23)
		Me.btnOpenDocument.TabIndex = 19
		Me.btnOpenDocument.Text = "Open Document"
		' 
		' ColumnHeader3
		' 
		Me.ColumnHeader3.Text = "Field Type"
		Me.ColumnHeader3.Width = 80
		' 
		' ColumnHeader6
		' 
		Me.ColumnHeader6.Text = "Read Only"
		Me.ColumnHeader6.Width = 70
		' 
		' btnFillFormFields
		' 
		Me.btnFillFormFields.Location = New System.Drawing.Point(232, 16)
		Me.btnFillFormFields.Name = "btnFillFormFields"
		Me.btnFillFormFields.Size = New System.Drawing.Size(100, 23)
		Me.btnFillFormFields.TabIndex = 20
		Me.btnFillFormFields.Text = "Fill Form Fields"
		' 
		' ColumnHeader4
		' 
		Me.ColumnHeader4.Text = "Allowed Values"
		Me.ColumnHeader4.Width = 275
		' 
		' ListView1
		' 
		Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader5, Me.ColumnHeader9})
		Me.ListView1.GridLines = True
		Me.ListView1.Location = New System.Drawing.Point(8, 47)
		Me.ListView1.Name = "ListView1"
		Me.ListView1.Size = New System.Drawing.Size(656, 288)
		Me.ListView1.TabIndex = 18
		Me.ListView1.View = System.Windows.Forms.View.Details
		' 
		' ColumnHeader1
		' 
		Me.ColumnHeader1.Text = "#"
		Me.ColumnHeader1.Width = 25
		' 
		' ColumnHeader2
		' 
		Me.ColumnHeader2.Text = "Field Name"
		Me.ColumnHeader2.Width = 83
		' 
		' ColumnHeader5
		' 
		Me.ColumnHeader5.Text = "Current Value"
		Me.ColumnHeader5.Width = 120
		' 
		' gbFormFill
		' 
		Me.gbFormFill.Location = New System.Drawing.Point(0, -2)
		Me.gbFormFill.Name = "gbFormFill"
		Me.gbFormFill.Size = New System.Drawing.Size(672, 344)
		Me.gbFormFill.TabIndex = 22
		Me.gbFormFill.TabStop = False
		' 
		' ColumnHeader7
		' 
		Me.ColumnHeader7.Text = "Field Type"
		Me.ColumnHeader7.Width = 73
		' 
		' ColumnHeader8
		' 
		Me.ColumnHeader8.Text = "Allowed Values"
		Me.ColumnHeader8.Width = 291
		' 
		' ColumnHeader9
		' 
		Me.ColumnHeader9.Text = "Read Only"
		' 
		' frmFormFill
		' 
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(672, 341)
		Me.Controls.Add(Me.btnLoadFromFields)
		Me.Controls.Add(Me.btnOpenDocument)
		Me.Controls.Add(Me.btnFillFormFields)
		Me.Controls.Add(Me.ListView1)
		Me.Controls.Add(Me.gbFormFill)
		Me.MaximizeBox = False
		Me.Name = "frmFormFill"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "PDFtoolkit Form Fill Demo"
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents btnLoadFromFields As System.Windows.Forms.Button
	Friend WithEvents btnOpenDocument As System.Windows.Forms.Button
	Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
	Friend WithEvents btnFillFormFields As System.Windows.Forms.Button
	Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ListView1 As System.Windows.Forms.ListView
	Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
	Friend WithEvents gbFormFill As System.Windows.Forms.GroupBox
	Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
	Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader

End Class
