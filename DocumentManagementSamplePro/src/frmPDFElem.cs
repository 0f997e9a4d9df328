/*
 * Lists the elements of one kind found on page 1 of a PDF document object handed in by the caller.
 * The constructor stores the document and the requested element type. On Load, the form adds
 * columns suited to that type and calls one fill method. Each fill method walks every element
 * index on page 1, checks the element type at that index and adds one row per match, with the
 * index as the first cell. Lines, rectangles and curves share ShowPath, which looks inside each
 * path element. An error on one element is shown in a message box, and the loop moves on to the
 * next index.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using AxPDFtoolkitX;
using PDFtoolkitX;

namespace Document_Management_Sample_Pro
{
	public class frmPDFElem : System.Windows.Forms.Form
	{
		private System.Windows.Forms.ListView ListView1;
        private System.Windows.Forms.GroupBox gbFormFill;
        internal System.Windows.Forms.Button btnOpenDocument;
        internal System.Windows.Forms.ColumnHeader ColNo;
        internal System.Windows.Forms.ColumnHeader ColXOri;
        internal System.Windows.Forms.ColumnHeader ColYOri;
        private System.Windows.Forms.ColumnHeader ColType;
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.Container components = null;

		/// <summary>
		/// Both are set once in the constructor and then read by the Load handler and every fill
		/// method.
		/// </summary>
		private AxgtPDFDocumentX PDFDoc;
		private TxPDFElementType ElemType;

		/// <summary>
		/// Filled in the Load handler and indexed by the numeric value of a form field's type, so
		/// its order must follow that enumeration.
		/// </summary>
		private String[] FieldTypes = new String[6];

		public frmPDFElem(AxgtPDFDocumentX APDFDoc, TxPDFElementType AElemType)
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();

			PDFDoc = APDFDoc;
			ElemType = AElemType;
		}

		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			// Only the designer's component container is released here, and only on an explicit
			// dispose.
			if( disposing )
			{
				if(components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}


        #region Windows Form Designer generated code
        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.ColNo = new System.Windows.Forms.ColumnHeader();
            this.ListView1 = new System.Windows.Forms.ListView();
            this.ColType = new System.Windows.Forms.ColumnHeader();
            this.ColXOri = new System.Windows.Forms.ColumnHeader();
            this.ColYOri = new System.Windows.Forms.ColumnHeader();
            this.gbFormFill = new System.Windows.Forms.GroupBox();
            this.btnOpenDocument = new System.Windows.Forms.Button();
            this.SuspendLayout();
            // 
            // ColNo
            // 
            this.ColNo.Text = " #";
            this.ColNo.Width = 30;
            // 
            // ListView1
            // 
            this.ListView1.Columns.AddRange(new System.Windows.Forms.ColumnHeader[] {
            this.ColNo,
            this.ColType,
            this.ColXOri,
            this.ColYOri});
            this.ListView1.GridLines = true;
            this.ListView1.Location = new System.Drawing.Point(8, 32);
            this.ListView1.Name = "ListView1";
            this.ListView1.Size = new System.Drawing.Size(656, 304);
            this.ListView1.TabIndex = 18;
            this.ListView1.View = System.Windows.Forms.View.Details;
            // 
            // ColType
            // 
            this.ColType.Text = "Type";
            // 
            // ColXOri
            // 
            this.ColXOri.Text = "XCordOrigin";
            this.ColXOri.Width = 80;
            // 
            // ColYOri
            // 
            this.ColYOri.Text = "YCordOrigin";
            this.ColYOri.Width = 80;
            // 
            // gbFormFill
            // 
            this.gbFormFill.Location = new System.Drawing.Point(0, -2);
            this.gbFormFill.Name = "gbFormFill";
            this.gbFormFill.Size = new System.Drawing.Size(672, 344);
            this.gbFormFill.TabIndex = 22;
            this.gbFormFill.TabStop = false;
            this.gbFormFill.Enter += new System.EventHandler(this.gbFormFill_Enter);
            // 
            // btnOpenDocument
            // 
            this.btnOpenDocument.Location = new System.Drawing.Point(8, 40);
            this.btnOpenDocument.Name = "btnOpenDocument";
            this.btnOpenDocument.Size = new System.Drawing.Size(100, 23);
            this.btnOpenDocument.TabIndex = 19;
            this.btnOpenDocument.Text = "Open Document";
            // 
            // frmPDFElem
            // 
            this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
            this.ClientSize = new System.Drawing.Size(672, 341);
            this.Controls.Add(this.ListView1);
            this.Controls.Add(this.gbFormFill);
            this.Controls.Add(this.btnOpenDocument);
            this.MaximizeBox = false;
            this.MaximumSize = new System.Drawing.Size(680, 368);
            this.MinimumSize = new System.Drawing.Size(680, 368);
            this.Name = "frmPDFElem";
            this.ShowInTaskbar = false;
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
            this.Text = "Extract PDF Element Demo";
            this.Load += new System.EventHandler(this.frmPDFElem_Load);
            this.ResumeLayout(false);

        }
        #endregion

		/// <summary>
		/// Each row's cells are added in column order: the four designer columns (#, Type, X and Y
		/// origin), then the columns added here. The checks are separate, but ElemType holds one
		/// value, so at most one branch runs. A type that none of them names leaves the list with
		/// four columns and no rows.
		/// </summary>
		private void frmPDFElem_Load(object sender, System.EventArgs e)
		{

			FieldTypes[0] = "Button";
			FieldTypes[1] = "Radio"; 
			FieldTypes[2] = "CheckBox"; 
			FieldTypes[3] = "TextField"; 
			FieldTypes[4] = "Choice"; 
			FieldTypes[5] = "Signature";

			if (ElemType == TxPDFElementType.etTextElement)
			{	
				ListView1.Columns.Add("Text",370,HorizontalAlignment.Left);
				ShowText ();
			}
			if (ElemType == TxPDFElementType.etLineElement)
			{	
				ListView1.Columns.Add("XCordDestination",100,HorizontalAlignment.Left);
				ListView1.Columns.Add("YCordDestination",100,HorizontalAlignment.Left);
				ShowPath ();
			}
			if (ElemType == TxPDFElementType.etRectangleElement)
			{			
				ListView1.Columns.Add("XCordDestination",100,HorizontalAlignment.Left);
				ListView1.Columns.Add("YCordDestination",100,HorizontalAlignment.Left);
				ListView1.Columns.Add("Is Closed",100,HorizontalAlignment.Left);
				ShowPath ();
			}				
			if (ElemType == TxPDFElementType.etImageElement)
			{			
				ListView1.Columns.Add("ImageType",100,HorizontalAlignment.Left);
				ListView1.Columns.Add("YCordDestination",100,HorizontalAlignment.Left);
				ShowImage ();
			}				
			if (ElemType == TxPDFElementType.etCurveElement)
			{			
				ListView1.Columns.Add("Points",100,HorizontalAlignment.Left);
				ListView1.Columns.Add("Is Closed",100,HorizontalAlignment.Left);
				ShowPath ();
			}				
			if (ElemType == TxPDFElementType.etFormElement)
			{			
				ListView1.Columns.Add("Field Name",100,HorizontalAlignment.Left);
				ListView1.Columns.Add("Field Value",100,HorizontalAlignment.Left);
				ListView1.Columns.Add("Field Type",100,HorizontalAlignment.Left);
				ShowForm ();
			}				
		}

		private void ShowText() {
			ListViewItem lvi;
			gtPDFTextElementX TextElem;
			
			// The page count is read again on every pass of the loop, and page 1 is the only page
			// examined.
			for (int i=0; i < PDFDoc.GetTotalPDFElementsInPage (1); i++)	{
				try {
					if (PDFDoc.GetPDFElementTypeAt (i,1) == TxPDFElementType.etTextElement)
					{						
						TextElem = PDFDoc.GetPDFTextElementAt (i,1) ;					
						lvi = ListView1.Items.Add(i.ToString()); 
						lvi.SubItems.Add ("Text");
						lvi.SubItems.Add (TextElem.XCordOrigin.ToString());
						lvi.SubItems.Add (TextElem.YCordOrigin.ToString());
						lvi.SubItems.Add (TextElem.Text);															
					}  				
				}
				catch (Exception ex)	{
					MessageBox.Show (ex.Message);
				}
			}			
		}

		/// <summary>
		/// Each form field's origin comes from its FormFieldBox rather than from the element
		/// itself.
		/// </summary>
		private void ShowForm() {
			PDFtoolkitX.gtPDFFormElementX FormElem;			
			ListViewItem lvi;
			int elem = PDFDoc.GetTotalPDFElementsInPage (1);
						
			for (int i=0; i < elem; i++)	{
				try	{
					if (PDFDoc.GetPDFElementTypeAt (i,1) == TxPDFElementType.etFormElement)
					{						
						FormElem = PDFDoc.GetPDFFormElementAt (i,1) ;					
						lvi = ListView1.Items.Add(i.ToString()); 
						lvi.SubItems.Add ("Form");
						lvi.SubItems.Add (FormElem.FormFieldBox.XCordOrigin.ToString());
						lvi.SubItems.Add (FormElem.FormFieldBox.YCordOrigin.ToString());
						lvi.SubItems.Add (FormElem.FieldName ) ;
						lvi.SubItems.Add (FormElem.Text.Text );
						// The enum is cast to an index into FieldTypes. A value outside 0 to 5
						// throws, and the catch below reports it, so that field's row is left with
						// fewer cells.
						lvi.SubItems.Add (FieldTypes[(int) FormElem.FieldType]);											
					}  
				}
				catch (Exception ex) {
					MessageBox.Show (ex.Message);
				}
			}
		}

		private void ShowImage() {
			gtPDFImageElementX ImageElem;
			ListViewItem lvi;
	
			for (int i=0; i < PDFDoc.GetTotalPDFElementsInPage (1); i++)	{
				try {
					if (PDFDoc.GetPDFElementTypeAt (i,1) == TxPDFElementType.etImageElement)
					{												
						ImageElem = PDFDoc.GetPDFImageElementAt (i,1) ;					
						lvi = ListView1.Items.Add(i.ToString()); 
						lvi.SubItems.Add ("Image");
						lvi.SubItems.Add (ImageElem.XCordOrigin.ToString());
						lvi.SubItems.Add (ImageElem.YCordOrigin.ToString());
						// An image flagged as neither JPEG nor BMP gets no type cell, and one
						// flagged as both gets two.
						if (ImageElem.IsJPEGImage) lvi.SubItems.Add ("JPEG"); 
						if (ImageElem.IsBMPImage) lvi.SubItems.Add ("BMP"); 
					}  
				}
				catch (Exception ex) {
					MessageBox.Show (ex.Message);
				}
			}
		}

		private void ShowPath() {
			ListViewItem lvi;
			gtPDFPathElementX PathElem;
			gtPDFCurveElementX CurveElem;
			gtPDFRectangleElementX RectElem;
			gtPDFLineElementX LineElem;
						
			for (int i=0; i < PDFDoc.GetTotalPDFElementsInPage (1); i++)	{
				try {
					// Lines, curves and rectangles are reached only as parts of path elements.
					// Every part adds a row numbered with the path's index i, not the part's index
					// j, so several rows can share one number.
					if (PDFDoc.GetPDFElementTypeAt (i, 1) == TxPDFElementType.etPath )
					{																	
						PathElem = PDFDoc.GetPDFPathElementAt(i, 1);
						for (int j = 0; j < PathElem.GetTotalPathElements(); j++)
						{
							if (PathElem.GetPathElementTypeAt(j)  == TxPDFElementType.etLineElement)
							{
								LineElem = PathElem.GetLineElementAt(j);
								if (ElemType == TxPDFElementType.etLineElement)
								{
										lvi = ListView1.Items.Add(i.ToString()); 
										lvi.SubItems.Add ("Line");
										lvi.SubItems.Add (LineElem.XCordOrigin.ToString());
										lvi.SubItems.Add (LineElem.YCordOrigin.ToString());
										lvi.SubItems.Add (LineElem.XCordDestination.ToString());
										lvi.SubItems.Add (LineElem.YCordDestination.ToString());
								}
							}
							if (PathElem.GetPathElementTypeAt(j)  == TxPDFElementType.etCurveElement) 
							{
								CurveElem = PathElem.GetCurveElementAt(j);
								// If Points is not an int array, the cast throws. The outer catch
								// then skips the rest of this path's parts as well.
								int[] Points = (int[]) CurveElem.Points;
								String val = "";
								
								// Each point is followed by a comma and a space. For example,
								// points 10 and 20 give "10, 20, ", and an empty array gives an
								// empty string.
								for (int k=0; k < Points.Length; k++)
									val += Points[k].ToString() + ", ";
								
									if (ElemType == TxPDFElementType.etCurveElement)
									{
										lvi = ListView1.Items.Add(i.ToString()); 
										lvi.SubItems.Add ("Curve");
										lvi.SubItems.Add (CurveElem.XCordOrigin.ToString());
										lvi.SubItems.Add (CurveElem.YCordOrigin.ToString());
										lvi.SubItems.Add (val);
										// IsClosePath belongs to the whole path, so every curve or
										// rectangle row from one path shows the same value.
										lvi.SubItems.Add(PathElem.IsClosePath.ToString());
									}
							}
							if (PathElem.GetPathElementTypeAt(j)  == TxPDFElementType.etRectangleElement) 
							{
								
								RectElem = PathElem.GetRectangleElementAt(j);
								if (ElemType == TxPDFElementType.etRectangleElement)
								{		
									lvi = ListView1.Items.Add(i.ToString()); 
									lvi.SubItems.Add ("Rectangle");
									lvi.SubItems.Add (RectElem.XCordOrigin.ToString());
									lvi.SubItems.Add (RectElem.YCordOrigin.ToString());
									lvi.SubItems.Add (RectElem.XCordDestination.ToString());
									lvi.SubItems.Add (RectElem.YCordDestination.ToString());
									lvi.SubItems.Add(PathElem.IsClosePath.ToString());
								}
							}
						}
					}  				
				}
				catch (Exception ex)	{
					MessageBox.Show (ex.Message);
				}
			}			
		}

		private void gbFormFill_Enter(object sender, System.EventArgs e)
		{
		
		}
	}
}
