' Lists the form fields of a sample PDF and fills them with fixed values, using a PDF document
' control passed in by the caller. The Load handler must run first: it sets the type-name table
' and both file paths that the button handlers read. Listing reloads the source file on every
' click. Filling loads it only when nothing is loaded, then saves the result to a separate output
' file. In both handlers the stored flag picks between the control's per-index calls and its field
' objects.
Imports PDFtoolkitX

''' <summary>
''' Summary description for frmFormFill.
''' </summary>
Public Class frmFormFill

	''' <summary>
	''' Attributes selects the field-object path, which also lets filling set each field's read-only
	''' state.
	''' </summary>
	Public Sub New(ByVal APDFDoc As AxPDFtoolkitX.AxgtPDFDocumentX, ByVal Attributes As Boolean)
		MyBase.New()
		
		'
		' Required for Windows Form Designer support
		'
		InitializeComponent()
		
		PDFDoc = APDFDoc
		UsingAttributes = Attributes
	End Sub 'New

	Private Sub btnOpenDocument_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenDocument.Click
		' Hands the source file's path to the shell, which opens it with the program associated
		' with PDF files.
		System.Diagnostics.Process.Start(SourcePDF)
	End Sub

	''' <summary>
	''' Both paths stay unset until the Load handler assigns them.
	''' </summary>
	Private SourcePDF, DestPDF As String
	Private Sub btnLoadFromFields_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadFromFields.Click
		Dim Index As Integer
		Dim R As Integer
		Dim Values As Array
		Dim Item As ListViewItem
		Dim AllowedValues As String
		Dim FormField As gtFormFieldX
		
		' The file is reloaded and the fields are listed afresh on every click.
		PDFDoc.LoadFromFile(SourcePDF)
		ListView1.Items.Clear()
		If Not UsingAttributes Then
			For Index = 0 To PDFDoc.GetFormFieldCount - 1
				Item = ListView1.Items.Add(Index.ToString)
				Item.SubItems.Add(PDFDoc.GetFormFieldName(Index))
				' The numeric field type indexes the name table, so type 3 shows as "TextField".
				Item.SubItems.Add(FieldTypes(CInt(PDFDoc.GetFormFieldTypeByIndex(Index))))
				Values = PDFDoc.GetFormFieldAllowedValuesByIndex(Index)
				AllowedValues = ""
				' Joins allowed values with ", ": {"Yes","No"} becomes "Yes, No", and an empty
				' array leaves an empty cell.
				For R = 0 To Values.Length - 1
					If R = 0 Then
						AllowedValues = Values.GetValue(R).ToString
					Else
						AllowedValues = AllowedValues + ", " + Values.GetValue(R)
					End If
				Next

				Item.SubItems.Add(AllowedValues)
				Item.SubItems.Add(PDFDoc.GetFormFieldValueByIndex(Index))
				Item.SubItems.Add(PDFDoc.IsFormFieldReadOnlyByIndex(Index).ToString)
			Next
		Else
			For Index = 0 To PDFDoc.GetFormFieldCount - 1
				FormField = PDFDoc.GetFormFieldByIndex(Index)
				Item = ListView1.Items.Add(Index.ToString)
				Item.SubItems.Add(FormField.FieldName)
				Item.SubItems.Add(FieldTypes(CInt(FormField.FieldType)))
				Values = FormField.AllowedValues
				AllowedValues = ""
				For R = 0 To Values.Length - 1
					If R = 0 Then
						AllowedValues = Values.GetValue(R).ToString()
					Else
						AllowedValues = AllowedValues + ", " + Values.GetValue(R)
					End If
				Next
				Item.SubItems.Add(AllowedValues)
				Item.SubItems.Add(FormField.FieldValue)
				Item.SubItems.Add(FormField.ReadOnly.ToString())
			Next
		End If
	End Sub


	Private Sub btnFillFormFields_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFillFormFields.Click
		Dim FormField As gtFormFieldX
		' A document already loaded, for example by listing, is reused, so edits apply to whatever
		' is currently loaded.
		If Not PDFDoc.IsLoaded Then
			PDFDoc.LoadFromFile(SourcePDF)
		End If
		If Not UsingAttributes Then
			PDFDoc.SetFormFieldValueByName("name", "Jane Doe")
			PDFDoc.SetFormFieldValueByName("company", "Northwind Traders")
			PDFDoc.SetFormFieldValueByName("email_id", "contact@northwind.example")
			PDFDoc.SetFormFieldValueByName("gender", "Male")
			' Indices 4 and 5 address fields by position, so they depend on the field order in the
			' source file.
			PDFDoc.SetFormFieldValueByIndex(4, "India")
			PDFDoc.SetFormFieldValueByIndex(5, "Engineering")
			PDFDoc.SetFormFieldValueByName("subscribe", "Yes")
		Else
			FormField = PDFDoc.GetFormFieldByName("name")
			FormField.FieldValue = "Jane Doe"
			' Name and company are locked here, and the remaining fields are left editable.
			FormField.ReadOnly = True
			FormField = PDFDoc.GetFormFieldByName("company")
			FormField.FieldValue = "Northwind Traders"
			FormField.ReadOnly = True
			FormField = PDFDoc.GetFormFieldByName("email_id")
			FormField.FieldValue = "contact@northwind.example"
			FormField.ReadOnly = False
			FormField = PDFDoc.GetFormFieldByName("gender")
			FormField.FieldValue = "Male"
			FormField.ReadOnly = False
			FormField = PDFDoc.GetFormFieldByIndex(4)
			FormField.FieldValue = "India"
			FormField.ReadOnly = False
			FormField = PDFDoc.GetFormFieldByIndex(5)
			FormField.FieldValue = "Engineering"
			FormField.ReadOnly = False
			FormField = PDFDoc.GetFormFieldByName("subscribe")
			FormField.FieldValue = "Yes"
			FormField.ReadOnly = False
		End If
		
		' DestPDF is a bare file name, so it resolves against the current working directory.
		PDFDoc.SaveToFile(DestPDF)
	End Sub

	Private PDFDoc As AxPDFtoolkitX.AxgtPDFDocumentX
	Private UsingAttributes As Boolean
	''' <summary>
	''' The bound 6 gives seven slots; Load fills 0 to 5.
	''' </summary>
	Private FieldTypes(6) As String
	Private Sub frmFormFill_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		FieldTypes(0) = "Button"
		FieldTypes(1) = "Radio"
		FieldTypes(2) = "CheckBox"
		FieldTypes(3) = "TextField"
		FieldTypes(4) = "Choice"
		FieldTypes(5) = "Signature"

		' The executable path includes its file name, so the first ".." steps back over that name
		' before climbing folders.
		SourcePDF = Application.ExecutablePath & "\" & "..\..\..\..\..\..\SampleDocs\InputFile4.pdf"
		DestPDF = "FilledForm.pdf"
	End Sub

End Class
