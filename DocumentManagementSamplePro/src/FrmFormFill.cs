/*
 * Lists and fills the form fields of a PDF through a document control passed in by the caller.
 * Load sets up the field-type name table and the source and destination paths, so it must run
 * before any button works. The list button reloads the source PDF and writes one row per field,
 * and the fill button writes fixed values into seven fields and saves the result. UsingAttributes
 * picks the style: false calls per-field methods on the document, and true goes through field
 * objects, which also set the read-only state.
 */
namespace Document_Management_Sample_Pro
{
    using System;
    using System.ComponentModel;
    using System.Drawing;
    using System.Diagnostics;
    using System.Windows.Forms;

    /// <summary>
    /// Lists and fills the form fields of a PDF document.
    /// </summary>
    public class frmFormFill : System.Windows.Forms.Form
    {
        internal System.Windows.Forms.ColumnHeader ColumnHeader4;
        internal System.Windows.Forms.ColumnHeader ColumnHeader3;
        internal System.Windows.Forms.ColumnHeader ColumnHeader6;
        internal System.Windows.Forms.ColumnHeader ColumnHeader5;
        internal System.Windows.Forms.ColumnHeader ColumnHeader2;
        internal System.Windows.Forms.ColumnHeader ColumnHeader1;
        internal System.Windows.Forms.Button btnLoadFromFields;
        internal System.Windows.Forms.Button btnFillFormFields;
        internal System.Windows.Forms.Button btnOpenDocument;
        internal System.Windows.Forms.ListView ListView1;
        private System.Windows.Forms.GroupBox gbFormFill;

        /// <summary>
        /// Both paths are assigned only in frmFormFill_Load and stay null until then.
        /// </summary>
        string SourcePDF;
        string DestPDF;
        /// <summary>
        /// The caller supplies this control and still holds it, so a document loaded here stays in
        /// it after the form closes.
        /// </summary>
        AxPDFtoolkitX.AxgtPDFDocumentX PDFDoc;
        bool UsingAttributes; //Decides how the document is filled
        /// <summary>
        /// Indexed by the numeric field type the control reports, so a type value outside 0 to 5
        /// would throw IndexOutOfRangeException.
        /// </summary>
        string[] FieldTypes = new string[6];

        private System.ComponentModel.Container components = null;

        /// <summary>
        /// Constructor
        /// Accepts the instance of the AxgtPDFDocumentX control
        /// </summary>
        /// <param name="APDFDoc">Instance of the AxgtPDFDocumentX control</param>
        /// <param name="Attributes">Directs the demo to use the attributes interface or property interface</param>
        public frmFormFill(AxPDFtoolkitX.AxgtPDFDocumentX APDFDoc, bool Attributes)
        {
            InitializeComponent();
            PDFDoc = APDFDoc;
            UsingAttributes = Attributes;
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
                components.Dispose();
            base.Dispose(disposing);
        }

        private void InitializeComponent()
        {
            this.ColumnHeader4 = new System.Windows.Forms.ColumnHeader();
            this.ColumnHeader3 = new System.Windows.Forms.ColumnHeader();
            this.ColumnHeader6 = new System.Windows.Forms.ColumnHeader();
            this.ColumnHeader5 = new System.Windows.Forms.ColumnHeader();
            this.ColumnHeader2 = new System.Windows.Forms.ColumnHeader();
            this.btnLoadFromFields = new System.Windows.Forms.Button();
            this.btnFillFormFields = new System.Windows.Forms.Button();
            this.btnOpenDocument = new System.Windows.Forms.Button();
            this.ColumnHeader1 = new System.Windows.Forms.ColumnHeader();
            this.ListView1 = new System.Windows.Forms.ListView();
            this.gbFormFill = new System.Windows.Forms.GroupBox();
            this.SuspendLayout();
            // 
            // ColumnHeader4
            // 
            this.ColumnHeader4.Text = "Allowed Values";
            this.ColumnHeader4.Width = 275;
            // 
            // ColumnHeader3
            // 
            this.ColumnHeader3.Text = "Field Type";
            this.ColumnHeader3.Width = 80;
            // 
            // ColumnHeader6
            // 
            this.ColumnHeader6.Text = "Read Only";
            this.ColumnHeader6.Width = 70;
            // 
            // ColumnHeader5
            // 
            this.ColumnHeader5.Text = "Current Value";
            this.ColumnHeader5.Width = 120;
            // 
            // ColumnHeader2
            // 
            this.ColumnHeader2.Text = "Field Name";
            this.ColumnHeader2.Width = 80;
            // 
            // btnLoadFromFields
            // 
            this.btnLoadFromFields.Location = new System.Drawing.Point(120, 16);
            this.btnLoadFromFields.Name = "btnLoadFromFields";
            this.btnLoadFromFields.Size = new System.Drawing.Size(100, 23);
            this.btnLoadFromFields.TabIndex = 16;
            this.btnLoadFromFields.Text = "Load Form Fields";
            this.btnLoadFromFields.Click += new System.EventHandler(this.btnLoadFromFields_Click);
            // 
            // btnFillFormFields
            // 
            this.btnFillFormFields.Location = new System.Drawing.Point(232, 16);
            this.btnFillFormFields.Name = "btnFillFormFields";
            this.btnFillFormFields.Size = new System.Drawing.Size(100, 23);
            this.btnFillFormFields.TabIndex = 15;
            this.btnFillFormFields.Text = "Fill Form Fields";
            this.btnFillFormFields.Click += new System.EventHandler(this.btnFillFormFields_Click);
            // 
            // btnOpenDocument
            // 
            this.btnOpenDocument.Location = new System.Drawing.Point(8, 16);
            this.btnOpenDocument.Name = "btnOpenDocument";
            this.btnOpenDocument.Size = new System.Drawing.Size(100, 23);
            this.btnOpenDocument.TabIndex = 14;
            this.btnOpenDocument.Text = "Open Document";
            this.btnOpenDocument.Click += new System.EventHandler(this.btnOpenDocument_Click);
            // 
            // ColumnHeader1
            // 
            this.ColumnHeader1.Text = "#";
            this.ColumnHeader1.Width = 25;
            // 
            // ListView1
            // 
            this.ListView1.Columns.AddRange(new System.Windows.Forms.ColumnHeader[] {
            this.ColumnHeader1,
            this.ColumnHeader2,
            this.ColumnHeader3,
            this.ColumnHeader4,
            this.ColumnHeader5,
            this.ColumnHeader6});
            this.ListView1.GridLines = true;
            this.ListView1.Location = new System.Drawing.Point(8, 47);
            this.ListView1.Name = "ListView1";
            this.ListView1.Size = new System.Drawing.Size(656, 288);
            this.ListView1.TabIndex = 13;
            this.ListView1.View = System.Windows.Forms.View.Details;
            // 
            // gbFormFill
            // 
            this.gbFormFill.Location = new System.Drawing.Point(0, -2);
            this.gbFormFill.Name = "gbFormFill";
            this.gbFormFill.Size = new System.Drawing.Size(672, 344);
            this.gbFormFill.TabIndex = 17;
            this.gbFormFill.TabStop = false;
            // 
            // frmFormFill
            // 
            this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
            this.ClientSize = new System.Drawing.Size(672, 341);
            this.Controls.Add(this.btnLoadFromFields);
            this.Controls.Add(this.btnFillFormFields);
            this.Controls.Add(this.btnOpenDocument);
            this.Controls.Add(this.ListView1);
            this.Controls.Add(this.gbFormFill);
            this.MaximizeBox = false;
            this.MaximumSize = new System.Drawing.Size(680, 368);
            this.MinimumSize = new System.Drawing.Size(680, 368);
            this.Name = "frmFormFill";
            this.ShowInTaskbar = false;
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "PDFtoolkit Form Fill Demo";
            this.Load += new System.EventHandler(this.frmFormFill_Load);
            this.ResumeLayout(false);

        }

        /// <summary>
        /// Opens the supplied PDF using the default PDF viewer on the system
        /// </summary>
        private void btnOpenDocument_Click(object sender, System.EventArgs e)
        {
            //Open the PDF with the default PDF viewer on the system
            Process.Start(SourcePDF);
        }

        /// <summary>
        /// Based on the "UsingAttributes" boolean flag decides whether to
        /// use attributes or property interface and fills the form fields
        /// </summary>
        private void btnFillFormFields_Click(object sender, System.EventArgs e)
        {
            // The source file is loaded only if the control holds nothing, so a document that is
            // already loaded, such as one left by the list button, is filled as it stands.
            if (!PDFDoc.IsLoaded)
                PDFDoc.LoadFromFile(SourcePDF);

            //Using attributes

            if (!UsingAttributes)
            {
                // Named fields are found by name, but two further fields are addressed by
                // zero-based position.
                PDFDoc.SetFormFieldValueByName("name", "Chris Miller");
                PDFDoc.SetFormFieldValueByName("company", "Obretec Information Technologies Private Limited");
                PDFDoc.SetFormFieldValueByName("email_id", "info@obretec.example");
                PDFDoc.SetFormFieldValueByName("gender", "Male");
                // Positions 4 and 5 match the "#" column of the listed rows, so the field in row 4
                // receives "India"; reordering fields in the source PDF changes which fields get
                // these values.
                PDFDoc.SetFormFieldValueByIndex(4, "India");
                PDFDoc.SetFormFieldValueByIndex(5, "Engineering");
                PDFDoc.SetFormFieldValueByName("subscribe", "Yes");
            }

            //Using Properties
            else
            {
                // One variable is reused for each field object in turn, and each field also gets
                // an explicit ReadOnly value: name and company are locked, and the rest stay
                // editable.
                PDFtoolkitX.gtFormFieldX field;

                field = PDFDoc.GetFormFieldByName("name");
                field.FieldValue = "Chris Miller";
                field.ReadOnly = true;

                field = PDFDoc.GetFormFieldByName("company");
                field.FieldValue = "Obretec Information Technologies Private Limited";
                field.ReadOnly = true;

                field = PDFDoc.GetFormFieldByName("email_id");
                field.FieldValue = "info@obretec.example";
                field.ReadOnly = false;

                field = PDFDoc.GetFormFieldByName("gender");
                field.FieldValue = "Male";
                field.ReadOnly = false;

                field = PDFDoc.GetFormFieldByIndex(4);
                field.FieldValue = "India";
                field.ReadOnly = false;

                field = PDFDoc.GetFormFieldByIndex(5);
                field.FieldValue = "Engineering";
                field.ReadOnly = false;

                field = PDFDoc.GetFormFieldByName("subscribe");
                field.FieldValue = "Yes";
                field.ReadOnly = false;
            }
            // Both branches save here, and DestPDF is a relative path, so the file is written in
            // the process's current working directory.
            PDFDoc.SaveToFile( DestPDF );
        }

        /// <summary>
        /// Based on the "UsingAttributes" boolean flag decides whether to
        /// use attributes or property interface and lists form fields
        /// </summary>
        private void btnLoadFromFields_Click(object sender, System.EventArgs e)
        {
            int i, j;
            string strOptions = "";

            //Prepare PDF doc from which data needs to be collected
            PDFDoc.LoadFromFile(SourcePDF);

            // Each click lists the fields afresh.
            ListView1.Items.Clear();
            // Declared once and reused for every row in whichever loop runs.
            ListViewItem lvi;
            Array AllowedValues;
            PDFtoolkitX.gtFormFieldX field;

            //Using attributes
            if (!UsingAttributes)
                for (i = 0; i <= PDFDoc.GetFormFieldCount() - 1; i++)
                {
                    //Get all fields and fill the listview
                    lvi = ListView1.Items.Add(i.ToString());
                    // Sub-items must be added in column order after "#": name, type, allowed
                    // values, current value, read only.
                    lvi.SubItems.Add(PDFDoc.GetFormFieldName(i));
                    // The type is cast to int to pick its display name, for example 3 gives
                    // "TextField".
                    lvi.SubItems.Add(FieldTypes[(int)PDFDoc.GetFormFieldTypeByIndex(i)]);
                    AllowedValues = (Array)PDFDoc.GetFormFieldAllowedValuesByIndex(i);
                    // Reset for each field so that a field with no allowed values shows an empty
                    // cell and not the previous field's list.
                    strOptions = "";
                    // Joins values with ", ", so Yes and No become "Yes, No", and an empty array
                    // leaves the cell empty.
                    for (j = 0; j <= AllowedValues.Length - 1; j++)
                        if (j == 0)
                            strOptions = AllowedValues.GetValue(j).ToString();
                        else
                            strOptions = strOptions + ", " + AllowedValues.GetValue(j);
                    lvi.SubItems.Add(strOptions);
                    lvi.SubItems.Add(PDFDoc.GetFormFieldValueByIndex(i));
                    // bool.ToString shows "True" or "False".
                    lvi.SubItems.Add(PDFDoc.IsFormFieldReadOnlyByIndex(i).ToString());
                }

            //Using Properties
            else
                for (i = 0; i <= PDFDoc.GetFormFieldCount() - 1; i++)
                {
                    //Get all fields and fill the listview
                    field = PDFDoc.GetFormFieldByIndex(i);
                    lvi = ListView1.Items.Add(i.ToString());
                    lvi.SubItems.Add(field.FieldName);
                    lvi.SubItems.Add(FieldTypes[(int)field.FieldType]);
                    AllowedValues = (Array)field.AllowedValues;
                    strOptions = "";
                    for (j = 0; j <= AllowedValues.Length - 1; j++)
                        if (j == 0)
                            strOptions = AllowedValues.GetValue(j).ToString();
                        else
                            strOptions = strOptions + ", " + AllowedValues.GetValue(j);
                    lvi.SubItems.Add(strOptions);
                    lvi.SubItems.Add(field.FieldValue);
                    lvi.SubItems.Add(field.ReadOnly.ToString());
                }
        }

        private void frmFormFill_Load(object sender, System.EventArgs e)
        {
            FieldTypes[0] = "Button";
            FieldTypes[1] = "Radio";
            FieldTypes[2] = "CheckBox";
            FieldTypes[3] = "TextField";
            FieldTypes[4] = "Choice";
            FieldTypes[5] = "Signature";

            // ExecutablePath includes the file name, so the first ".." drops the executable and
            // the other six climb folders; the path is left unnormalized for Process.Start and
            // LoadFromFile to resolve.
            SourcePDF = Application.ExecutablePath + "\\..\\..\\..\\..\\..\\..\\..\\SampleDocs\\InputFile4.pdf";
            // Relative, so the save location depends on the current working directory.
            DestPDF = "FilledForm.pdf";
        }
    }
}
