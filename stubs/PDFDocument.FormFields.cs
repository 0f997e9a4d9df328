namespace PDFtoolkitX.Stubs {
    using System;

    public partial class PDFDocument {
        public void DecompressDocument() { throw new NotSupportedException(); }
        public void AddCheckBox(gtPDFFormCheckBoxX item, int page) { throw new NotSupportedException(); }
        public void AddRadioButton(gtPDFFormRadioButtonX item, int page) { throw new NotSupportedException(); }
        public void AddPushButton(gtPDFFormPushButtonX item, int page) { throw new NotSupportedException(); }
        public void AddComboBox(gtPDFFormComboBoxX item, int page) { throw new NotSupportedException(); }
        public void AddListBox(gtPDFFormListBoxX item, int page) { throw new NotSupportedException(); }
        public void AddTextField(gtPDFFormTextFieldX item, int page) { throw new NotSupportedException(); }
        public gtPDFFormCheckBoxX CreateCheckBox() { throw new NotSupportedException(); }
        public gtPDFFormRadioButtonX CreateRadioButton() { throw new NotSupportedException(); }
        public gtPDFFormPushButtonX CreatePushButton() { throw new NotSupportedException(); }
        public gtPDFFormComboBoxX CreateComboBox() { throw new NotSupportedException(); }
        public gtPDFFormListBoxX CreateListBox() { throw new NotSupportedException(); }
        public gtPDFFormTextFieldX CreateTextField() { throw new NotSupportedException(); }
        public gtFormFieldX GetFormFieldByName(string fieldName) { throw new NotSupportedException(); }
        public gtFormFieldX GetFormFieldByIndex(int fieldNo) { throw new NotSupportedException(); }
        public bool IsFormFieldReadOnlyByIndex(int fieldNo) { throw new NotSupportedException(); }
        public void SetFormFieldValueByName(string fieldName, string fieldValue) { throw new NotSupportedException(); }
        public void SetFormFieldValueByIndex(int fieldNo, string value) { throw new NotSupportedException(); }
        public object GetFormFieldAllowedValuesByIndex(int fieldNo) { throw new NotSupportedException(); }
        public TxgtPDFFormFieldType GetFormFieldTypeByIndex(int fieldNo) { throw new NotSupportedException(); }
        public void FlattenFormFieldsOnPage(string aPageRange) { throw new NotSupportedException(); }
        public void FlattenFormFieldsByName(string fieldName) { throw new NotSupportedException(); }
        public void FlattenFormFieldsByIndex(int fieldNo) { throw new NotSupportedException(); }
        public string GetFormFieldValueByIndex(int fieldNo) { throw new NotSupportedException(); }
        public int GetFormFieldCount() { throw new NotSupportedException(); }
        public string GetFormFieldName(int fieldNo) { throw new NotSupportedException(); }
    }
}
