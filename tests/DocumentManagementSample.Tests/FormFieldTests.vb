Imports System.Collections.Generic
Imports UglyToad.PdfPig
Imports UglyToad.PdfPig.AcroForms
Imports UglyToad.PdfPig.AcroForms.Fields
Imports UglyToad.PdfPig.Tokens

Public Class FormFieldTests
    ''' <summary>
    ''' The only field of Output.pdf, on page 1 of an interactive form.
    ''' </summary>
    Private Shared Function OnlyField(Of T As AcroFieldBase)(document As PdfDocument) As T
        ' Fails unless the file has a form.
        Dim form As AcroForm = Nothing
        Assert.True(document.TryGetForm(form))
        ' NeedAppearances must be set, so a viewer builds the field appearances itself.
        Assert.True(form.NeedAppearances)
        ' The form must hold exactly one field, named MyName.
        Dim field As AcroFieldBase = Assert.Single(form.Fields)
        Assert.Equal("MyName", field.Information.PartialName)
        ' IsType fails when the field is of any class other than T, so each test also checks the
        ' field's kind.
        Return Assert.IsType(Of T)(field)
    End Function

    ''' <summary>
    ''' Walks nested dictionaries key by key; ("MK", "BG") reads the background colour from the
    ''' appearance characteristics. Every key must be present, and every step but the last must be a
    ''' direct dictionary, or the cast throws.
    ''' </summary>
    Private Shared Function Entry(dictionary As DictionaryToken, ParamArray keys As String()) As IToken
        Dim token As IToken = dictionary
        For Each key As String In keys
            token = CType(token, DictionaryToken).Data(key)
        Next
        Return token
    End Function

    Private Shared Function Text(dictionary As DictionaryToken, ParamArray keys As String()) As String
        ' The final entry must be a string token.
        Return CType(Entry(dictionary, keys), StringToken).Data
    End Function

    Private Shared Function Numbers(dictionary As DictionaryToken, ParamArray keys As String()) As Double()
        ' Rounds each number to two decimals, so 92.0001 compares as 92.
        Return CType(Entry(dictionary, keys), ArrayToken).Data.Select(Function(n) Math.Round(CType(n, NumericToken).Double, 2)).ToArray()
    End Function

    <Fact>
    Public Sub TextFieldJob()
        Driver.Job("btnTXTFLD")
        Using document As PdfDocument = PdfDocument.Open("Output.pdf")
            Dim field As AcroTextField = OnlyField(Of AcroTextField)(document)
            Assert.Equal(1, field.PageNumber)
            Assert.Equal("FSL", field.Information.AlternateName)
            Assert.Equal("Fabrikam Software Ltd", field.Value)
            ' DV is the default value, checked separately from the current value V.
            Assert.Equal("A l i c e", Text(field.Dictionary, "DV"))
            Assert.Equal(40, field.MaxLength)
            ' A default appearance string: font, size 12, and gray level 0 (black).
            Assert.Equal("/ComicSansMS 12 Tf 0 g", Text(field.Dictionary, "DA"))
            ' The field's background is RGB 0 1 1.
            Assert.Equal({0.0, 1.0, 1.0}, Numbers(field.Dictionary, "MK", "BG"))
            Assert.Equal({200.0, 92.0, 600.0, 142.0}, Numbers(field.Dictionary, "Rect"))
        End Using
    End Sub

    <Fact>
    Public Sub CheckBoxJob()
        Driver.Job("btnCHKBOX")
        Using document As PdfDocument = PdfDocument.Open("Output.pdf")
            Dim field As AcroCheckboxField = OnlyField(Of AcroCheckboxField)(document)
            Assert.True(field.IsChecked)
            Assert.Equal("Ally", field.Information.AlternateName)
            ' The caption is a ZapfDingbats character.
            Assert.Equal("l", Text(field.Dictionary, "MK", "CA"))
            ' ZapfDingbats at 36 points, filled red.
            Assert.Equal("/ZaDb 36 Tf 1 0 0 rg", Text(field.Dictionary, "DA"))
            Assert.Equal({200.0, 192.0, 250.0, 242.0}, Numbers(field.Dictionary, "Rect"))
        End Using
    End Sub

    <Fact>
    Public Sub ListBoxJob()
        Driver.Job("btnLSTBOX")
        Using document As PdfDocument = PdfDocument.Open("Output.pdf")
            Dim field As AcroListBoxField = OnlyField(Of AcroListBoxField)(document)
            ' The options must come back in this order.
            Assert.Equal({"Alice", "Bruno", "Carla", "Dmitri", "Elena", "Farid"}, field.Options.Select(Function(o) o.Name))
            Assert.Equal("Fabrikam Software Ltd", Text(field.Dictionary, "V"))
            Assert.Equal("/TimesNewRoman 14 Tf 0 g", Text(field.Dictionary, "DA"))
            Assert.Equal({200.0, 112.0, 600.0, 142.0}, Numbers(field.Dictionary, "Rect"))
        End Using
    End Sub

    <Fact>
    Public Sub RadioButtonJobSavesUncompressedContent()
        Driver.Job("btnRadBtn")
        Using document As PdfDocument = PdfDocument.Open("Output.pdf")
            Dim field As AcroRadioButtonsField = OnlyField(Of AcroRadioButtonsField)(document)
            ' Each radio child's normal appearance has exactly one on-state name besides Off: "11"
            ' for the first child and "22" for the second.
            Assert.Equal({"11", "22"}, field.Children.Select(Function(k) CType(Entry(k.Dictionary, "AP", "N"), DictionaryToken).Data.Keys.Single(Function(s) s <> "Off")))
            Assert.All(field.Children, Sub(k) Assert.Equal("n", Text(k.Dictionary, "MK", "CA")))
            ' Only the second button's rectangle is checked.
            Assert.Equal({300.0, 192.0, 350.0, 242.0}, Numbers(field.Children(1).Dictionary, "Rect"))
            ' Page 1's Contents must be a single indirect reference to a stream.
            Dim contents As IndirectReferenceToken = CType(document.GetPage(1).Dictionary.Data("Contents"), IndirectReferenceToken)
            ' That stream has no Filter entry, so it is saved uncompressed.
            Assert.False(CType(document.Structure.GetObject(contents.Data).Data, StreamToken).StreamDictionary.ContainsKey(NameToken.Filter))
        End Using
    End Sub

    <Fact>
    Public Sub ComboBoxJobSelectsTheItemByIndex()
        Driver.Job("btnCMBBOX")
        Using document As PdfDocument = PdfDocument.Open("Output.pdf")
            Dim field As AcroComboBoxField = OnlyField(Of AcroComboBoxField)(document)
            ' Exactly one of the six options is selected.
            Assert.Equal("Carla", Assert.Single(field.SelectedOptions))
            Assert.Equal(6, field.Options.Count)
            Assert.Equal({100.0, 217.0, 400.0, 242.0}, Numbers(field.Dictionary, "Rect"))
        End Using
    End Sub

    <Fact>
    Public Sub PushButtonJobRunsJavaScript()
        Driver.Job("btnPushBtn")
        Using document As PdfDocument = PdfDocument.Open("Output.pdf")
            Dim field As AcroPushButtonField = OnlyField(Of AcroPushButtonField)(document)
            ' MK holds the captions for the normal (CA), pressed (AC) and rollover (RC) states.
            Assert.Equal({"Normal", "DOWN", "Rollover"}, {"CA", "AC", "RC"}.Select(Function(k) Text(field.Dictionary, "MK", k)))
            Assert.Equal("JavaScript", CType(Entry(field.Dictionary, "A", "S"), NameToken).Data)
            Assert.Equal("app.alert('hi')", Text(field.Dictionary, "A", "JS"))
        End Using
    End Sub

    ''' <summary>
    ''' Indexes name the fields as loaded: the earlier flatten does not shift index 2 off email_id.
    ''' </summary>
    <Fact>
    Public Sub FlattenFieldsJobByLoadedIndexesAndName()
        Driver.Job("btnFlatten")
        Using document As PdfDocument = PdfDocument.Open("Output.pdf")
            Dim form As AcroForm = Nothing
            Assert.True(document.TryGetForm(form))
            ' Four fields stay in the form, and the flattened fields' values now appear as page
            ' text.
            Assert.Equal({"gender", "country", "department", "subscribe"}, form.Fields.Select(Function(f) f.Information.PartialName))
            Dim words As String = String.Join(" ", document.GetPage(1).GetWords().Select(Function(w) w.Text))
            Assert.Contains("Jane Smith", words)
            Assert.Contains("Example Ltd", words)
            Assert.Contains("jane@example.com", words)
            ' The page's Annots array still has five entries.
            Assert.Equal(5, CType(document.GetPage(1).Dictionary.Data("Annots"), ArrayToken).Length)
        End Using
    End Sub

    <Fact>
    Public Sub FlattenFieldsOnPageJob()
        Driver.Job("btnFlatten2")
        Using document As PdfDocument = PdfDocument.Open("Output.pdf")
            Dim form As AcroForm = Nothing
            Assert.True(document.TryGetForm(form))
            ' The form dictionary remains, but every field is flattened, so its field list is
            ' empty.
            Assert.Empty(form.Fields)
            Dim words As String = String.Join(" ", document.GetPage(1).GetWords().Select(Function(w) w.Text))
            Assert.Contains("Jane Smith", words)
            Assert.Contains("Female", words)
            ' Page 1 is left with no annotations.
            Assert.Empty(document.GetPage(1).ExperimentalAccess.GetAnnotations())
        End Using
    End Sub

    ''' <summary>
    ''' Opens frmFormFill with the button, lists the fields, fills them and returns the list.
    ''' </summary>
    Private Shared Function FillForm(button As String) As List(Of String())
        ' Deleting the old file first means Filled can only read this run's output.
        System.IO.File.Delete("FilledForm.pdf")
        Dim rows As New List(Of String())()
        Dim main As Form = Driver.Start()
        Driver.Run(Sub()
                       ' AnswerDialogs hands only modal, visible forms to handlers, so this
                       ' handler runs while the click below is still waiting on the dialog.
                       Driver.Answer("frmFormFill",
                           Sub(f)
                               Driver.Button(f, "btnLoadFromFields").PerformClick()
                               ' The rows are captured after loading the fields but before filling
                               ' them, so they show the values as loaded.
                               For Each item As ListViewItem In Driver.Find(Of ListView)(f, "ListView1").Items
                                   rows.Add(item.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text).ToArray())
                               Next
                               Driver.Button(f, "btnFillFormFields").PerformClick()
                               ' Closing the dialog ends its modal loop, which lets Driver.Click
                               ' return.
                               f.Close()
                           End Sub)
                       Driver.Click(main, button)
                       ' When this Run finishes, Driver.Run fails the test if any dialog went
                       ' unanswered.
                       main.Close()
                       main.Dispose()
                   End Sub)
        Return rows
    End Function

    Private Shared Sub AssertListed(rows As List(Of String()))
        ' Seven fields are listed, and spot checks cover rows 0, 3, 5 and 6.
        Assert.Equal(7, rows.Count)
        Assert.Equal({"0", "name", "TextField", "", "Jane Smith", "False"}, rows(0))
        Assert.Equal({"3", "gender", "Radio", "Male, Female", "Female", "False"}, rows(3))
        Assert.Equal({"5", "department", "Choice", "Engineering, Marketing, Sales", "", "False"}, rows(5))
        Assert.Equal({"6", "subscribe", "CheckBox", "Yes", "Off", "False"}, rows(6))
    End Sub

    Private Shared Function Filled() As Dictionary(Of String, AcroFieldBase)
        Using document As PdfDocument = PdfDocument.Open("FilledForm.pdf")
            Dim form As AcroForm = Nothing
            Assert.True(document.TryGetForm(form))
            ' ToDictionary throws if two fields share a partial name.
            Dim fields As Dictionary(Of String, AcroFieldBase) = form.Fields.ToDictionary(Function(f) f.Information.PartialName)
            Assert.Equal("Jane Doe", CType(fields("name"), AcroTextField).Value)
            Assert.Equal("Northwind Traders", CType(fields("company"), AcroTextField).Value)
            Assert.Equal("contact@northwind.example", CType(fields("email_id"), AcroTextField).Value)
            ' The first gender button is selected and the second is not.
            Assert.Equal({True, False}, CType(fields("gender"), AcroRadioButtonsField).Children.Select(Function(k) CType(k, AcroRadioButtonField).IsSelected))
            Assert.Equal("India", Assert.Single(CType(fields("country"), AcroComboBoxField).SelectedOptions))
            Assert.Equal("Engineering", Assert.Single(CType(fields("department"), AcroComboBoxField).SelectedOptions))
            Assert.True(CType(fields("subscribe"), AcroCheckboxField).IsChecked)
            Return fields
        End Using
    End Function

    <Fact>
    Public Sub FillFormFieldsJob()
        AssertListed(FillForm("btnGet_n_SetMethods"))
        ' Bit 1 of the field flags is ReadOnly, and no field may have it set.
        Assert.All(Filled().Values, Sub(f) Assert.Equal(0UI, f.FieldFlags And 1UI))
    End Sub

    <Fact>
    Public Sub FillFormFields2JobAlsoLocksNameAndCompany()
        AssertListed(FillForm("btnGet_n_SetAttrib"))
        ' Only the name and company fields have the ReadOnly bit, in field order.
        Assert.Equal({"name", "company"}, Filled().Values.Where(Function(f) (f.FieldFlags And 1UI) <> 0UI).Select(Function(f) f.Information.PartialName))
    End Sub
End Class
