/*
 * A Windows Forms demo that drives a PDF ActiveX document control from one button per feature. On
 * load it builds nine sample input paths relative to the executable and one relative output name,
 * then asks a licence dialog for a key to activate the control. A click handler loads a sample
 * into the shared PDFDoc control, builds toolkit objects through the control's Create methods,
 * sets their properties, inserts them into the document and saves to the common output file, so
 * each run replaces the last result. Settings such as MeasurementUnit, ShowSetupDialog and
 * OpenAfterSave live on that shared control, so a handler that leaves one unset inherits whatever
 * the previous click left. A few handlers pass the loaded control to other dialogs or print
 * through a second control that borrows the document object behind PDFDoc.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using Microsoft.Win32;
using PDFtoolkitX;
using AxPDFtoolkitX;
using System.Drawing.Text;

namespace Document_Management_Sample_Pro
{
/// <summary>
/// The main window holds one button per toolkit feature. Every handler loads a sample into the
/// single shared PDFDoc control, changes it, and usually saves it to OutputFile.
/// </summary>
public class frmMain : System.Windows.Forms.Form
{

		/// <summary>
		/// Sample file paths are filled in by frmMain_Load and used read-only by the handlers.
		/// </summary>
		private string InputFile1;
		/// <summary>
		/// Each of these paths is set in frmMain_Load and only read afterwards, so a handler
		/// clicked before Load has run would see null here.
		/// </summary>
		private string InputFile2;
		private string InputFile3;
		private string InputFile4;
		private string InputFile5;
		private string InputFile6;
		private string InputFile7;
		private string InputFile8;
		private string InputFile9;
		/// <summary>
		/// Every saving handler writes to this one name, so the file on disk only ever holds the
		/// result of the most recent save.
		/// </summary>
		private string OutputFile;

		private TabPage tsFormField;
		private TabPage tsAnnotation;
		private TabPage tsPageFunctions;
		private TabPage tsDocumentManagement;
		private GroupBox gbPage;
		private GroupBox gbDocMgt;
		private GroupBox gbFormField;
		private GroupBox gbAnnotation;
		private Button btnInsPgs;
		private Button btnAppendPgs;
		private Button btnDelPgs;
		private Button btnCropPgs;
		private Button btnTextOut;
		private Button btnStitch;
		private Button btnPushBtn;
		private Button btnCMBBOX;
		private Button btnRadBtn;
		private Button btnCHKBOX;
		private Button btnTXTFLD;
		private Button btnLSTBOX;
		private Button btnFlatten2;
		private Button btnFlatten;
		private Button btnGet_n_SetAttrib;
		private Button btnGet_n_SetMethods;
		private Button btnBookmark;
		private Button btnWatermark;
		private Button btnEncr;
		private Button btnDocInfo;
		private Button btnComp;
		private Button btnThumb;
		private Button btnMerge;
		private System.Windows.Forms.PictureBox pictureBox3;
		private System.Windows.Forms.PictureBox pictureBox2;
		private System.Windows.Forms.PictureBox pictureBox1;
		private Button btnAddPgAct;
		private Button btnRemPgAct;
		private Button btnAddDocAct;
		private Button btnRemDocAct;
		private Button btnStmAnn;
		private Button btnSqrAnn;
		private Button btnMarkUpAnn;
		private Button btnLineAnn;
		private Button btnCirAnn;
		private Button btnCrtAnn;
		private Button btnPolyLineAnn;
		private Button btnPolygonAnn;
		private Button btnLinkAnn;
		private Button btnTxtAnn;
		private Button btnInkAnn;
		private Button btnFreeTxtAnn;
		private TabControl tsAllFeatures;
		private TabPage tsProPlusFeatures;
		private GroupBox gbProPlusFeatures;
		private Button btnMetadata;
		private Button btnBookmark2;
		private Button btnUsrVar;
		private Button btnFileAttach;
		private Button btnUsrVar2;
		private Button btnExtText;
		private Button btnActLinks;
		private Button btnExtText2;
		private Button btnTxtElem;
		private Button btnInsBlkPg;
		private Button btnRectElem;
		private Button btnCurElem;
		private Button btnLineElem;
		private Button btnImgElem;
		private Button btnFormElem;
		private Button btnPrint;
		private Button btnView;
		/// <summary>
		/// A single document control is shared by all handlers, so its unit and save options carry
		/// over from one click to the next.
		/// </summary>
		private AxgtPDFDocumentX PDFDoc;
		/// <summary>
		/// This control has no document of its own in this form; btnPrint_Click assigns it the
		/// object behind PDFDoc just before printing.
		/// </summary>
		private AxgtPDFPrinterX PDFPrinter;
		/// <summary>
		/// Required designer variable.
		/// </summary>
		private System.ComponentModel.Container components = null;

/// <summary>
/// The constructor only builds the controls. The sample paths, the output name and the licence are
/// all set in frmMain_Load, which the designer code wires to the Load event.
/// </summary>
public frmMain()
{
	//
	// Required for Windows Form Designer support
	//
	InitializeComponent();

}

/// <summary>
/// Clean up any resources being used.
/// </summary>
protected override void Dispose( bool disposing )
{
	// Only managed components are released when disposing. The base class handles the rest.
	if( disposing && components != null )
	{
		components.Dispose();
	}
	base.Dispose( disposing );
}

/// <summary>
/// Required method for Designer support - do not modify
/// the contents of this method with the code editor.
/// </summary>
private void InitializeComponent()
{
			System.Resources.ResourceManager resources = new System.Resources.ResourceManager(typeof(frmMain));
			this.tsAllFeatures = new System.Windows.Forms.TabControl();
			this.tsDocumentManagement = new System.Windows.Forms.TabPage();
			this.gbDocMgt = new System.Windows.Forms.GroupBox();
			this.btnUsrVar = new System.Windows.Forms.Button();
			this.btnBookmark2 = new System.Windows.Forms.Button();
			this.btnAddDocAct = new System.Windows.Forms.Button();
			this.btnRemDocAct = new System.Windows.Forms.Button();
			this.btnMerge = new System.Windows.Forms.Button();
			this.btnBookmark = new System.Windows.Forms.Button();
			this.btnWatermark = new System.Windows.Forms.Button();
			this.btnMetadata = new System.Windows.Forms.Button();
			this.btnEncr = new System.Windows.Forms.Button();
			this.btnDocInfo = new System.Windows.Forms.Button();
			this.btnComp = new System.Windows.Forms.Button();
			this.btnThumb = new System.Windows.Forms.Button();
			this.tsPageFunctions = new System.Windows.Forms.TabPage();
			this.gbPage = new System.Windows.Forms.GroupBox();
			this.btnFileAttach = new System.Windows.Forms.Button();
			this.btnUsrVar2 = new System.Windows.Forms.Button();
			this.btnAddPgAct = new System.Windows.Forms.Button();
			this.btnRemPgAct = new System.Windows.Forms.Button();
			this.btnExtText = new System.Windows.Forms.Button();
			this.btnInsBlkPg = new System.Windows.Forms.Button();
			this.btnStitch = new System.Windows.Forms.Button();
			this.btnTextOut = new System.Windows.Forms.Button();
			this.btnCropPgs = new System.Windows.Forms.Button();
			this.btnDelPgs = new System.Windows.Forms.Button();
			this.btnInsPgs = new System.Windows.Forms.Button();
			this.btnAppendPgs = new System.Windows.Forms.Button();
			this.tsFormField = new System.Windows.Forms.TabPage();
			this.gbFormField = new System.Windows.Forms.GroupBox();
			this.btnGet_n_SetAttrib = new System.Windows.Forms.Button();
			this.btnGet_n_SetMethods = new System.Windows.Forms.Button();
			this.btnFlatten2 = new System.Windows.Forms.Button();
			this.btnFlatten = new System.Windows.Forms.Button();
			this.btnPushBtn = new System.Windows.Forms.Button();
			this.btnCMBBOX = new System.Windows.Forms.Button();
			this.btnRadBtn = new System.Windows.Forms.Button();
			this.btnCHKBOX = new System.Windows.Forms.Button();
			this.btnTXTFLD = new System.Windows.Forms.Button();
			this.btnLSTBOX = new System.Windows.Forms.Button();
			this.tsAnnotation = new System.Windows.Forms.TabPage();
			this.gbAnnotation = new System.Windows.Forms.GroupBox();
			this.btnTxtAnn = new System.Windows.Forms.Button();
			this.btnStmAnn = new System.Windows.Forms.Button();
			this.btnSqrAnn = new System.Windows.Forms.Button();
			this.btnPolyLineAnn = new System.Windows.Forms.Button();
			this.btnPolygonAnn = new System.Windows.Forms.Button();
			this.btnMarkUpAnn = new System.Windows.Forms.Button();
			this.btnLinkAnn = new System.Windows.Forms.Button();
			this.btnLineAnn = new System.Windows.Forms.Button();
			this.btnInkAnn = new System.Windows.Forms.Button();
			this.btnFreeTxtAnn = new System.Windows.Forms.Button();
			this.btnCirAnn = new System.Windows.Forms.Button();
			this.btnCrtAnn = new System.Windows.Forms.Button();
			this.tsProPlusFeatures = new System.Windows.Forms.TabPage();
			this.gbProPlusFeatures = new System.Windows.Forms.GroupBox();
			this.btnPrint = new System.Windows.Forms.Button();
			this.btnView = new System.Windows.Forms.Button();
			this.btnRectElem = new System.Windows.Forms.Button();
			this.btnCurElem = new System.Windows.Forms.Button();
			this.btnLineElem = new System.Windows.Forms.Button();
			this.btnImgElem = new System.Windows.Forms.Button();
			this.btnFormElem = new System.Windows.Forms.Button();
			this.btnExtText2 = new System.Windows.Forms.Button();
			this.btnActLinks = new System.Windows.Forms.Button();
			this.btnTxtElem = new System.Windows.Forms.Button();
			this.pictureBox3 = new System.Windows.Forms.PictureBox();
			this.pictureBox2 = new System.Windows.Forms.PictureBox();
			this.pictureBox1 = new System.Windows.Forms.PictureBox();
			this.PDFDoc = new AxPDFtoolkitX.AxgtPDFDocumentX();
			this.PDFPrinter = new AxPDFtoolkitX.AxgtPDFPrinterX();
			this.tsAllFeatures.SuspendLayout();
			this.tsDocumentManagement.SuspendLayout();
			this.gbDocMgt.SuspendLayout();
			this.tsPageFunctions.SuspendLayout();
			this.gbPage.SuspendLayout();
			this.tsFormField.SuspendLayout();
			this.gbFormField.SuspendLayout();
			this.tsAnnotation.SuspendLayout();
			this.gbAnnotation.SuspendLayout();
			this.tsProPlusFeatures.SuspendLayout();
			this.gbProPlusFeatures.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(this.PDFDoc)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.PDFPrinter)).BeginInit();
			this.SuspendLayout();
			// 
			// tsAllFeatures
			// 
			this.tsAllFeatures.Controls.Add(this.tsDocumentManagement);
			this.tsAllFeatures.Controls.Add(this.tsPageFunctions);
			this.tsAllFeatures.Controls.Add(this.tsFormField);
			this.tsAllFeatures.Controls.Add(this.tsAnnotation);
			this.tsAllFeatures.Controls.Add(this.tsProPlusFeatures);
			this.tsAllFeatures.Location = new System.Drawing.Point(5, 4);
			this.tsAllFeatures.Name = "tsAllFeatures";
			this.tsAllFeatures.SelectedIndex = 0;
			this.tsAllFeatures.Size = new System.Drawing.Size(427, 285);
			this.tsAllFeatures.TabIndex = 0;
			// 
			// tsDocumentManagement
			// 
			this.tsDocumentManagement.Controls.Add(this.gbDocMgt);
			this.tsDocumentManagement.Location = new System.Drawing.Point(4, 22);
			this.tsDocumentManagement.Name = "tsDocumentManagement";
			this.tsDocumentManagement.Size = new System.Drawing.Size(419, 259);
			this.tsDocumentManagement.TabIndex = 0;
			this.tsDocumentManagement.Text = "Document Management";
			// 
			// gbDocMgt
			// 
			this.gbDocMgt.Controls.Add(this.btnUsrVar);
			this.gbDocMgt.Controls.Add(this.btnBookmark2);
			this.gbDocMgt.Controls.Add(this.btnAddDocAct);
			this.gbDocMgt.Controls.Add(this.btnRemDocAct);
			this.gbDocMgt.Controls.Add(this.btnMerge);
			this.gbDocMgt.Controls.Add(this.btnBookmark);
			this.gbDocMgt.Controls.Add(this.btnWatermark);
			this.gbDocMgt.Controls.Add(this.btnMetadata);
			this.gbDocMgt.Controls.Add(this.btnEncr);
			this.gbDocMgt.Controls.Add(this.btnDocInfo);
			this.gbDocMgt.Controls.Add(this.btnComp);
			this.gbDocMgt.Controls.Add(this.btnThumb);
			this.gbDocMgt.Location = new System.Drawing.Point(0, 0);
			this.gbDocMgt.Name = "gbDocMgt";
			this.gbDocMgt.Size = new System.Drawing.Size(418, 258);
			this.gbDocMgt.TabIndex = 61;
			this.gbDocMgt.TabStop = false;
			// 
			// btnUsrVar
			// 
			this.btnUsrVar.Location = new System.Drawing.Point(50, 176);
			this.btnUsrVar.Name = "btnUsrVar";
			this.btnUsrVar.Size = new System.Drawing.Size(140, 30);
			this.btnUsrVar.TabIndex = 99;
			this.btnUsrVar.Text = "Variables in Watermark";
			this.btnUsrVar.Click += new System.EventHandler(this.btnUsrVar_Click);
			// 
			// btnBookmark2
			// 
			this.btnBookmark2.Location = new System.Drawing.Point(224, 96);
			this.btnBookmark2.Name = "btnBookmark2";
			this.btnBookmark2.Size = new System.Drawing.Size(140, 30);
			this.btnBookmark2.TabIndex = 98;
			this.btnBookmark2.Text = "Bookmarks using Action";
			this.btnBookmark2.Click += new System.EventHandler(this.btnBookmark2_Click);
			// 
			// btnAddDocAct
			// 
			this.btnAddDocAct.Location = new System.Drawing.Point(50, 216);
			this.btnAddDocAct.Name = "btnAddDocAct";
			this.btnAddDocAct.Size = new System.Drawing.Size(140, 30);
			this.btnAddDocAct.TabIndex = 97;
			this.btnAddDocAct.Text = "Add Doc Action";
			this.btnAddDocAct.Click += new System.EventHandler(this.btnAddDocAct_Click);
			// 
			// btnRemDocAct
			// 
			this.btnRemDocAct.Location = new System.Drawing.Point(224, 216);
			this.btnRemDocAct.Name = "btnRemDocAct";
			this.btnRemDocAct.Size = new System.Drawing.Size(140, 30);
			this.btnRemDocAct.TabIndex = 96;
			this.btnRemDocAct.Text = "Remove Doc Action";
			this.btnRemDocAct.Click += new System.EventHandler(this.btnRemDocAct_Click);
			// 
			// btnMerge
			// 
			this.btnMerge.Location = new System.Drawing.Point(224, 56);
			this.btnMerge.Name = "btnMerge";
			this.btnMerge.Size = new System.Drawing.Size(140, 30);
			this.btnMerge.TabIndex = 95;
			this.btnMerge.Text = "Merge Documents";
			this.btnMerge.Click += new System.EventHandler(this.btnMerge_Click);
			// 
			// btnBookmark
			// 
			this.btnBookmark.Location = new System.Drawing.Point(50, 96);
			this.btnBookmark.Name = "btnBookmark";
			this.btnBookmark.Size = new System.Drawing.Size(140, 30);
			this.btnBookmark.TabIndex = 94;
			this.btnBookmark.Text = "Bookmarks";
			this.btnBookmark.Click += new System.EventHandler(this.btnBookmark_Click);
			// 
			// btnWatermark
			// 
			this.btnWatermark.Location = new System.Drawing.Point(50, 136);
			this.btnWatermark.Name = "btnWatermark";
			this.btnWatermark.Size = new System.Drawing.Size(140, 30);
			this.btnWatermark.TabIndex = 65;
			this.btnWatermark.Text = "Watermark";
			this.btnWatermark.Click += new System.EventHandler(this.btnWatermark_Click);
			// 
			// btnMetadata
			// 
			this.btnMetadata.Location = new System.Drawing.Point(224, 176);
			this.btnMetadata.Name = "btnMetadata";
			this.btnMetadata.Size = new System.Drawing.Size(140, 30);
			this.btnMetadata.TabIndex = 64;
			this.btnMetadata.Text = "Custom Metadata";
			this.btnMetadata.Click += new System.EventHandler(this.btnMetadata_Click);
			// 
			// btnEncr
			// 
			this.btnEncr.Location = new System.Drawing.Point(50, 56);
			this.btnEncr.Name = "btnEncr";
			this.btnEncr.Size = new System.Drawing.Size(140, 30);
			this.btnEncr.TabIndex = 63;
			this.btnEncr.Text = "Encryption";
			this.btnEncr.Click += new System.EventHandler(this.btnEncr_Click);
			// 
			// btnDocInfo
			// 
			this.btnDocInfo.Location = new System.Drawing.Point(50, 16);
			this.btnDocInfo.Name = "btnDocInfo";
			this.btnDocInfo.Size = new System.Drawing.Size(140, 30);
			this.btnDocInfo.TabIndex = 61;
			this.btnDocInfo.Text = "Document Information";
			this.btnDocInfo.Click += new System.EventHandler(this.btnDocInfo_Click);
			// 
			// btnComp
			// 
			this.btnComp.Location = new System.Drawing.Point(224, 136);
			this.btnComp.Name = "btnComp";
			this.btnComp.Size = new System.Drawing.Size(140, 30);
			this.btnComp.TabIndex = 58;
			this.btnComp.Text = "Compress Document";
			this.btnComp.Click += new System.EventHandler(this.btnComp_Click);
			// 
			// btnThumb
			// 
			this.btnThumb.Location = new System.Drawing.Point(224, 16);
			this.btnThumb.Name = "btnThumb";
			this.btnThumb.Size = new System.Drawing.Size(140, 30);
			this.btnThumb.TabIndex = 56;
			this.btnThumb.Text = "Thumbnail";
			this.btnThumb.Click += new System.EventHandler(this.btnThumb_Click);
			// 
			// tsPageFunctions
			// 
			this.tsPageFunctions.Controls.Add(this.gbPage);
			this.tsPageFunctions.Location = new System.Drawing.Point(4, 22);
			this.tsPageFunctions.Name = "tsPageFunctions";
			this.tsPageFunctions.Size = new System.Drawing.Size(419, 259);
			this.tsPageFunctions.TabIndex = 3;
			this.tsPageFunctions.Text = "Page Management";
			// 
			// gbPage
			// 
			this.gbPage.Controls.Add(this.btnFileAttach);
			this.gbPage.Controls.Add(this.btnUsrVar2);
			this.gbPage.Controls.Add(this.btnAddPgAct);
			this.gbPage.Controls.Add(this.btnRemPgAct);
			this.gbPage.Controls.Add(this.btnExtText);
			this.gbPage.Controls.Add(this.btnInsBlkPg);
			this.gbPage.Controls.Add(this.btnStitch);
			this.gbPage.Controls.Add(this.btnTextOut);
			this.gbPage.Controls.Add(this.btnCropPgs);
			this.gbPage.Controls.Add(this.btnDelPgs);
			this.gbPage.Controls.Add(this.btnInsPgs);
			this.gbPage.Controls.Add(this.btnAppendPgs);
			this.gbPage.Location = new System.Drawing.Point(0, 0);
			this.gbPage.Name = "gbPage";
			this.gbPage.Size = new System.Drawing.Size(418, 258);
			this.gbPage.TabIndex = 0;
			this.gbPage.TabStop = false;
			// 
			// btnFileAttach
			// 
			this.btnFileAttach.Location = new System.Drawing.Point(50, 176);
			this.btnFileAttach.Name = "btnFileAttach";
			this.btnFileAttach.Size = new System.Drawing.Size(140, 30);
			this.btnFileAttach.TabIndex = 11;
			this.btnFileAttach.Text = "File Attachment";
			this.btnFileAttach.Click += new System.EventHandler(this.btnFileAttach_Click);
			// 
			// btnUsrVar2
			// 
			this.btnUsrVar2.Location = new System.Drawing.Point(224, 176);
			this.btnUsrVar2.Name = "btnUsrVar2";
			this.btnUsrVar2.Size = new System.Drawing.Size(140, 30);
			this.btnUsrVar2.TabIndex = 10;
			this.btnUsrVar2.Text = "Variables in Textout";
			this.btnUsrVar2.Click += new System.EventHandler(this.btnUsrVar2_Click);
			// 
			// btnAddPgAct
			// 
			this.btnAddPgAct.Location = new System.Drawing.Point(50, 216);
			this.btnAddPgAct.Name = "btnAddPgAct";
			this.btnAddPgAct.Size = new System.Drawing.Size(140, 30);
			this.btnAddPgAct.TabIndex = 9;
			this.btnAddPgAct.Text = "Add Page Action";
			this.btnAddPgAct.Click += new System.EventHandler(this.btnAddPgAct_Click);
			// 
			// btnRemPgAct
			// 
			this.btnRemPgAct.Location = new System.Drawing.Point(224, 216);
			this.btnRemPgAct.Name = "btnRemPgAct";
			this.btnRemPgAct.Size = new System.Drawing.Size(140, 30);
			this.btnRemPgAct.TabIndex = 8;
			this.btnRemPgAct.Text = "Remove Page Action";
			this.btnRemPgAct.Click += new System.EventHandler(this.btnRemPgAct_Click);
			// 
			// btnExtText
			// 
			this.btnExtText.Location = new System.Drawing.Point(224, 96);
			this.btnExtText.Name = "btnExtText";
			this.btnExtText.Size = new System.Drawing.Size(140, 30);
			this.btnExtText.TabIndex = 7;
			this.btnExtText.Text = "Extract Text";
			this.btnExtText.Click += new System.EventHandler(this.btnExtText_Click);
			// 
			// btnInsBlkPg
			// 
			this.btnInsBlkPg.Location = new System.Drawing.Point(224, 136);
			this.btnInsBlkPg.Name = "btnInsBlkPg";
			this.btnInsBlkPg.Size = new System.Drawing.Size(140, 30);
			this.btnInsBlkPg.TabIndex = 6;
			this.btnInsBlkPg.Text = "Insert Blank Page";
			this.btnInsBlkPg.Click += new System.EventHandler(this.btnInsBlkPg_Click);
			// 
			// btnStitch
			// 
			this.btnStitch.Location = new System.Drawing.Point(50, 136);
			this.btnStitch.Name = "btnStitch";
			this.btnStitch.Size = new System.Drawing.Size(140, 30);
			this.btnStitch.TabIndex = 5;
			this.btnStitch.Text = "Stich";
			this.btnStitch.Click += new System.EventHandler(this.btnStitch_Click);
			// 
			// btnTextOut
			// 
			this.btnTextOut.Location = new System.Drawing.Point(50, 96);
			this.btnTextOut.Name = "btnTextOut";
			this.btnTextOut.Size = new System.Drawing.Size(140, 30);
			this.btnTextOut.TabIndex = 4;
			this.btnTextOut.Text = "TextOut";
			this.btnTextOut.Click += new System.EventHandler(this.btnTextOut_Click);
			// 
			// btnCropPgs
			// 
			this.btnCropPgs.Location = new System.Drawing.Point(224, 56);
			this.btnCropPgs.Name = "btnCropPgs";
			this.btnCropPgs.Size = new System.Drawing.Size(140, 30);
			this.btnCropPgs.TabIndex = 3;
			this.btnCropPgs.Text = "Crop Pages";
			this.btnCropPgs.Click += new System.EventHandler(this.btnCropPgs_Click);
			// 
			// btnDelPgs
			// 
			this.btnDelPgs.Location = new System.Drawing.Point(224, 16);
			this.btnDelPgs.Name = "btnDelPgs";
			this.btnDelPgs.Size = new System.Drawing.Size(140, 30);
			this.btnDelPgs.TabIndex = 2;
			this.btnDelPgs.Text = "Delete Pages";
			this.btnDelPgs.Click += new System.EventHandler(this.btnDelPgs_Click);
			// 
			// btnInsPgs
			// 
			this.btnInsPgs.Location = new System.Drawing.Point(50, 16);
			this.btnInsPgs.Name = "btnInsPgs";
			this.btnInsPgs.Size = new System.Drawing.Size(140, 30);
			this.btnInsPgs.TabIndex = 0;
			this.btnInsPgs.Text = "Insert Pages";
			this.btnInsPgs.Click += new System.EventHandler(this.btnInsPgs_Click);
			// 
			// btnAppendPgs
			// 
			this.btnAppendPgs.Location = new System.Drawing.Point(50, 56);
			this.btnAppendPgs.Name = "btnAppendPgs";
			this.btnAppendPgs.Size = new System.Drawing.Size(140, 30);
			this.btnAppendPgs.TabIndex = 1;
			this.btnAppendPgs.Text = "Append Pages";
			this.btnAppendPgs.Click += new System.EventHandler(this.btnAppendPgs_Click);
			// 
			// tsFormField
			// 
			this.tsFormField.Controls.Add(this.gbFormField);
			this.tsFormField.Location = new System.Drawing.Point(4, 22);
			this.tsFormField.Name = "tsFormField";
			this.tsFormField.Size = new System.Drawing.Size(419, 259);
			this.tsFormField.TabIndex = 1;
			this.tsFormField.Text = "Form Fields";
			// 
			// gbFormField
			// 
			this.gbFormField.Controls.Add(this.btnGet_n_SetAttrib);
			this.gbFormField.Controls.Add(this.btnGet_n_SetMethods);
			this.gbFormField.Controls.Add(this.btnFlatten2);
			this.gbFormField.Controls.Add(this.btnFlatten);
			this.gbFormField.Controls.Add(this.btnPushBtn);
			this.gbFormField.Controls.Add(this.btnCMBBOX);
			this.gbFormField.Controls.Add(this.btnRadBtn);
			this.gbFormField.Controls.Add(this.btnCHKBOX);
			this.gbFormField.Controls.Add(this.btnTXTFLD);
			this.gbFormField.Controls.Add(this.btnLSTBOX);
			this.gbFormField.Location = new System.Drawing.Point(0, 0);
			this.gbFormField.Name = "gbFormField";
			this.gbFormField.Size = new System.Drawing.Size(418, 258);
			this.gbFormField.TabIndex = 0;
			this.gbFormField.TabStop = false;
			// 
			// btnGet_n_SetAttrib
			// 
			this.btnGet_n_SetAttrib.Location = new System.Drawing.Point(224, 176);
			this.btnGet_n_SetAttrib.Name = "btnGet_n_SetAttrib";
			this.btnGet_n_SetAttrib.Size = new System.Drawing.Size(140, 30);
			this.btnGet_n_SetAttrib.TabIndex = 17;
			this.btnGet_n_SetAttrib.Text = "Fill Form Fields 2";
			this.btnGet_n_SetAttrib.Click += new System.EventHandler(this.btnGet_n_SetAttrib_Click);
			// 
			// btnGet_n_SetMethods
			// 
			this.btnGet_n_SetMethods.Location = new System.Drawing.Point(50, 176);
			this.btnGet_n_SetMethods.Name = "btnGet_n_SetMethods";
			this.btnGet_n_SetMethods.Size = new System.Drawing.Size(140, 30);
			this.btnGet_n_SetMethods.TabIndex = 16;
			this.btnGet_n_SetMethods.Text = "Fill Form Fields";
			this.btnGet_n_SetMethods.Click += new System.EventHandler(this.btnGet_n_SetMethods_Click);
			// 
			// btnFlatten2
			// 
			this.btnFlatten2.Location = new System.Drawing.Point(224, 136);
			this.btnFlatten2.Name = "btnFlatten2";
			this.btnFlatten2.Size = new System.Drawing.Size(140, 30);
			this.btnFlatten2.TabIndex = 15;
			this.btnFlatten2.Text = "Flatten Fields On Page";
			this.btnFlatten2.Click += new System.EventHandler(this.btnFlatten2_Click);
			// 
			// btnFlatten
			// 
			this.btnFlatten.Location = new System.Drawing.Point(50, 136);
			this.btnFlatten.Name = "btnFlatten";
			this.btnFlatten.Size = new System.Drawing.Size(140, 30);
			this.btnFlatten.TabIndex = 14;
			this.btnFlatten.Text = "Flatten Fields";
			this.btnFlatten.Click += new System.EventHandler(this.btnFlatten_Click);
			// 
			// btnPushBtn
			// 
			this.btnPushBtn.Location = new System.Drawing.Point(224, 96);
			this.btnPushBtn.Name = "btnPushBtn";
			this.btnPushBtn.Size = new System.Drawing.Size(140, 30);
			this.btnPushBtn.TabIndex = 13;
			this.btnPushBtn.Text = "Push Button";
			this.btnPushBtn.Click += new System.EventHandler(this.btnPushBtn_Click);
			// 
			// btnCMBBOX
			// 
			this.btnCMBBOX.Location = new System.Drawing.Point(50, 96);
			this.btnCMBBOX.Name = "btnCMBBOX";
			this.btnCMBBOX.Size = new System.Drawing.Size(140, 30);
			this.btnCMBBOX.TabIndex = 12;
			this.btnCMBBOX.Text = "Combo Box";
			this.btnCMBBOX.Click += new System.EventHandler(this.btnCMBBOX_Click);
			// 
			// btnRadBtn
			// 
			this.btnRadBtn.Location = new System.Drawing.Point(224, 56);
			this.btnRadBtn.Name = "btnRadBtn";
			this.btnRadBtn.Size = new System.Drawing.Size(140, 30);
			this.btnRadBtn.TabIndex = 11;
			this.btnRadBtn.Text = "Radio Button";
			this.btnRadBtn.Click += new System.EventHandler(this.btnRadBtn_Click);
			// 
			// btnCHKBOX
			// 
			this.btnCHKBOX.Location = new System.Drawing.Point(224, 16);
			this.btnCHKBOX.Name = "btnCHKBOX";
			this.btnCHKBOX.Size = new System.Drawing.Size(140, 30);
			this.btnCHKBOX.TabIndex = 10;
			this.btnCHKBOX.Text = "Check Box";
			this.btnCHKBOX.Click += new System.EventHandler(this.btnCHKBOX_Click);
			// 
			// btnTXTFLD
			// 
			this.btnTXTFLD.Location = new System.Drawing.Point(50, 16);
			this.btnTXTFLD.Name = "btnTXTFLD";
			this.btnTXTFLD.Size = new System.Drawing.Size(140, 30);
			this.btnTXTFLD.TabIndex = 8;
			this.btnTXTFLD.Text = "Text Field";
			this.btnTXTFLD.Click += new System.EventHandler(this.btnTXTFLD_Click);
			// 
			// btnLSTBOX
			// 
			this.btnLSTBOX.Location = new System.Drawing.Point(50, 56);
			this.btnLSTBOX.Name = "btnLSTBOX";
			this.btnLSTBOX.Size = new System.Drawing.Size(140, 30);
			this.btnLSTBOX.TabIndex = 9;
			this.btnLSTBOX.Text = "List Box";
			this.btnLSTBOX.Click += new System.EventHandler(this.btnLSTBOX_Click);
			// 
			// tsAnnotation
			// 
			this.tsAnnotation.Controls.Add(this.gbAnnotation);
			this.tsAnnotation.Location = new System.Drawing.Point(4, 22);
			this.tsAnnotation.Name = "tsAnnotation";
			this.tsAnnotation.Size = new System.Drawing.Size(419, 259);
			this.tsAnnotation.TabIndex = 2;
			this.tsAnnotation.Text = "Annotations";
			// 
			// gbAnnotation
			// 
			this.gbAnnotation.Controls.Add(this.btnTxtAnn);
			this.gbAnnotation.Controls.Add(this.btnStmAnn);
			this.gbAnnotation.Controls.Add(this.btnSqrAnn);
			this.gbAnnotation.Controls.Add(this.btnPolyLineAnn);
			this.gbAnnotation.Controls.Add(this.btnPolygonAnn);
			this.gbAnnotation.Controls.Add(this.btnMarkUpAnn);
			this.gbAnnotation.Controls.Add(this.btnLinkAnn);
			this.gbAnnotation.Controls.Add(this.btnLineAnn);
			this.gbAnnotation.Controls.Add(this.btnInkAnn);
			this.gbAnnotation.Controls.Add(this.btnFreeTxtAnn);
			this.gbAnnotation.Controls.Add(this.btnCirAnn);
			this.gbAnnotation.Controls.Add(this.btnCrtAnn);
			this.gbAnnotation.Location = new System.Drawing.Point(0, 0);
			this.gbAnnotation.Name = "gbAnnotation";
			this.gbAnnotation.Size = new System.Drawing.Size(418, 258);
			this.gbAnnotation.TabIndex = 0;
			this.gbAnnotation.TabStop = false;
			// 
			// btnTxtAnn
			// 
			this.btnTxtAnn.Location = new System.Drawing.Point(50, 16);
			this.btnTxtAnn.Name = "btnTxtAnn";
			this.btnTxtAnn.Size = new System.Drawing.Size(140, 30);
			this.btnTxtAnn.TabIndex = 96;
			this.btnTxtAnn.Text = "Text Annotation";
			this.btnTxtAnn.Click += new System.EventHandler(this.btnTxtAnn_Click);
			// 
			// btnStmAnn
			// 
			this.btnStmAnn.Location = new System.Drawing.Point(224, 56);
			this.btnStmAnn.Name = "btnStmAnn";
			this.btnStmAnn.Size = new System.Drawing.Size(140, 30);
			this.btnStmAnn.TabIndex = 95;
			this.btnStmAnn.Text = "Stamp Annotation";
			this.btnStmAnn.Click += new System.EventHandler(this.btnStmAnn_Click);
			// 
			// btnSqrAnn
			// 
			this.btnSqrAnn.Location = new System.Drawing.Point(224, 16);
			this.btnSqrAnn.Name = "btnSqrAnn";
			this.btnSqrAnn.Size = new System.Drawing.Size(140, 30);
			this.btnSqrAnn.TabIndex = 94;
			this.btnSqrAnn.Text = "Square Annotation";
			this.btnSqrAnn.Click += new System.EventHandler(this.btnSqrAnn_Click);
			// 
			// btnPolyLineAnn
			// 
			this.btnPolyLineAnn.Location = new System.Drawing.Point(224, 176);
			this.btnPolyLineAnn.Name = "btnPolyLineAnn";
			this.btnPolyLineAnn.Size = new System.Drawing.Size(140, 30);
			this.btnPolyLineAnn.TabIndex = 93;
			this.btnPolyLineAnn.Text = "Polyline Annotation";
			this.btnPolyLineAnn.Click += new System.EventHandler(this.btnPolyLineAnn_Click);
			// 
			// btnPolygonAnn
			// 
			this.btnPolygonAnn.Location = new System.Drawing.Point(224, 216);
			this.btnPolygonAnn.Name = "btnPolygonAnn";
			this.btnPolygonAnn.Size = new System.Drawing.Size(140, 30);
			this.btnPolygonAnn.TabIndex = 92;
			this.btnPolygonAnn.Text = "Polygon Annotation";
			this.btnPolygonAnn.Click += new System.EventHandler(this.btnPolygonAnn_Click);
			// 
			// btnMarkUpAnn
			// 
			this.btnMarkUpAnn.Location = new System.Drawing.Point(50, 216);
			this.btnMarkUpAnn.Name = "btnMarkUpAnn";
			this.btnMarkUpAnn.Size = new System.Drawing.Size(140, 30);
			this.btnMarkUpAnn.TabIndex = 91;
			this.btnMarkUpAnn.Text = "MarkUp Annotation";
			this.btnMarkUpAnn.Click += new System.EventHandler(this.btnMarkUpAnn_Click);
			// 
			// btnLinkAnn
			// 
			this.btnLinkAnn.Location = new System.Drawing.Point(224, 136);
			this.btnLinkAnn.Name = "btnLinkAnn";
			this.btnLinkAnn.Size = new System.Drawing.Size(140, 30);
			this.btnLinkAnn.TabIndex = 90;
			this.btnLinkAnn.Text = "Link Annotation";
			this.btnLinkAnn.Click += new System.EventHandler(this.btnLinkAnn_Click);
			// 
			// btnLineAnn
			// 
			this.btnLineAnn.Location = new System.Drawing.Point(224, 96);
			this.btnLineAnn.Name = "btnLineAnn";
			this.btnLineAnn.Size = new System.Drawing.Size(140, 30);
			this.btnLineAnn.TabIndex = 89;
			this.btnLineAnn.Text = "Line Annotation";
			this.btnLineAnn.Click += new System.EventHandler(this.btnLineAnn_Click);
			// 
			// btnInkAnn
			// 
			this.btnInkAnn.Location = new System.Drawing.Point(50, 96);
			this.btnInkAnn.Name = "btnInkAnn";
			this.btnInkAnn.Size = new System.Drawing.Size(140, 30);
			this.btnInkAnn.TabIndex = 88;
			this.btnInkAnn.Text = "Ink Annotation";
			this.btnInkAnn.Click += new System.EventHandler(this.btnInkAnn_Click);
			// 
			// btnFreeTxtAnn
			// 
			this.btnFreeTxtAnn.Location = new System.Drawing.Point(50, 56);
			this.btnFreeTxtAnn.Name = "btnFreeTxtAnn";
			this.btnFreeTxtAnn.Size = new System.Drawing.Size(140, 30);
			this.btnFreeTxtAnn.TabIndex = 87;
			this.btnFreeTxtAnn.Text = "FreeText Annotation";
			this.btnFreeTxtAnn.Click += new System.EventHandler(this.btnFreeTxtAnn_Click);
			// 
			// btnCirAnn
			// 
			this.btnCirAnn.Location = new System.Drawing.Point(50, 176);
			this.btnCirAnn.Name = "btnCirAnn";
			this.btnCirAnn.Size = new System.Drawing.Size(140, 30);
			this.btnCirAnn.TabIndex = 86;
			this.btnCirAnn.Text = "Circle Annotation";
			this.btnCirAnn.Click += new System.EventHandler(this.btnCirAnn_Click);
			// 
			// btnCrtAnn
			// 
			this.btnCrtAnn.Location = new System.Drawing.Point(50, 136);
			this.btnCrtAnn.Name = "btnCrtAnn";
			this.btnCrtAnn.Size = new System.Drawing.Size(140, 30);
			this.btnCrtAnn.TabIndex = 85;
			this.btnCrtAnn.Text = "Caret Annotation";
			this.btnCrtAnn.Click += new System.EventHandler(this.btnCrtAnn_Click);
			// 
			// tsProPlusFeatures
			// 
			this.tsProPlusFeatures.Controls.Add(this.gbProPlusFeatures);
			this.tsProPlusFeatures.Location = new System.Drawing.Point(4, 22);
			this.tsProPlusFeatures.Name = "tsProPlusFeatures";
			this.tsProPlusFeatures.Size = new System.Drawing.Size(419, 259);
			this.tsProPlusFeatures.TabIndex = 4;
			this.tsProPlusFeatures.Text = "View/Print";
			// 
			// gbProPlusFeatures
			// 
			this.gbProPlusFeatures.Controls.Add(this.btnPrint);
			this.gbProPlusFeatures.Controls.Add(this.btnView);
			this.gbProPlusFeatures.Controls.Add(this.btnRectElem);
			this.gbProPlusFeatures.Controls.Add(this.btnCurElem);
			this.gbProPlusFeatures.Controls.Add(this.btnLineElem);
			this.gbProPlusFeatures.Controls.Add(this.btnImgElem);
			this.gbProPlusFeatures.Controls.Add(this.btnFormElem);
			this.gbProPlusFeatures.Controls.Add(this.btnExtText2);
			this.gbProPlusFeatures.Controls.Add(this.btnActLinks);
			this.gbProPlusFeatures.Controls.Add(this.btnTxtElem);
			this.gbProPlusFeatures.Location = new System.Drawing.Point(0, 0);
			this.gbProPlusFeatures.Name = "gbProPlusFeatures";
			this.gbProPlusFeatures.Size = new System.Drawing.Size(418, 258);
			this.gbProPlusFeatures.TabIndex = 0;
			this.gbProPlusFeatures.TabStop = false;
			// 
			// btnPrint
			// 
			this.btnPrint.Location = new System.Drawing.Point(224, 176);
			this.btnPrint.Name = "btnPrint";
			this.btnPrint.Size = new System.Drawing.Size(140, 30);
			this.btnPrint.TabIndex = 25;
			this.btnPrint.Text = "Print";
			this.btnPrint.Click += new System.EventHandler(this.btnPrint_Click);
			// 
			// btnView
			// 
			this.btnView.Location = new System.Drawing.Point(50, 176);
			this.btnView.Name = "btnView";
			this.btnView.Size = new System.Drawing.Size(140, 30);
			this.btnView.TabIndex = 24;
			this.btnView.Text = "View";
			this.btnView.Click += new System.EventHandler(this.btnView_Click);
			// 
			// btnRectElem
			// 
			this.btnRectElem.Location = new System.Drawing.Point(224, 136);
			this.btnRectElem.Name = "btnRectElem";
			this.btnRectElem.Size = new System.Drawing.Size(140, 30);
			this.btnRectElem.TabIndex = 23;
			this.btnRectElem.Text = "Extract Rectangle Element";
			this.btnRectElem.Click += new System.EventHandler(this.btnRectElem_Click);
			// 
			// btnCurElem
			// 
			this.btnCurElem.Location = new System.Drawing.Point(50, 136);
			this.btnCurElem.Name = "btnCurElem";
			this.btnCurElem.Size = new System.Drawing.Size(140, 30);
			this.btnCurElem.TabIndex = 22;
			this.btnCurElem.Text = "Extract Curve Element";
			this.btnCurElem.Click += new System.EventHandler(this.btnCurElem_Click);
			// 
			// btnLineElem
			// 
			this.btnLineElem.Location = new System.Drawing.Point(224, 96);
			this.btnLineElem.Name = "btnLineElem";
			this.btnLineElem.Size = new System.Drawing.Size(140, 30);
			this.btnLineElem.TabIndex = 21;
			this.btnLineElem.Text = "Extract Line Element";
			this.btnLineElem.Click += new System.EventHandler(this.btnLineElem_Click);
			// 
			// btnImgElem
			// 
			this.btnImgElem.Location = new System.Drawing.Point(50, 96);
			this.btnImgElem.Name = "btnImgElem";
			this.btnImgElem.Size = new System.Drawing.Size(140, 30);
			this.btnImgElem.TabIndex = 20;
			this.btnImgElem.Text = "Extract Image Element";
			this.btnImgElem.Click += new System.EventHandler(this.btnImgElem_Click);
			// 
			// btnFormElem
			// 
			this.btnFormElem.Location = new System.Drawing.Point(224, 56);
			this.btnFormElem.Name = "btnFormElem";
			this.btnFormElem.Size = new System.Drawing.Size(140, 30);
			this.btnFormElem.TabIndex = 19;
			this.btnFormElem.Text = "Extract Form Element";
			this.btnFormElem.Click += new System.EventHandler(this.btnFormElem_Click);
			// 
			// btnExtText2
			// 
			this.btnExtText2.Location = new System.Drawing.Point(224, 16);
			this.btnExtText2.Name = "btnExtText2";
			this.btnExtText2.Size = new System.Drawing.Size(140, 30);
			this.btnExtText2.TabIndex = 18;
			this.btnExtText2.Text = "Extract Text Formatted";
			this.btnExtText2.Click += new System.EventHandler(this.btnExtText2_Click);
			// 
			// btnActLinks
			// 
			this.btnActLinks.Location = new System.Drawing.Point(50, 16);
			this.btnActLinks.Name = "btnActLinks";
			this.btnActLinks.Size = new System.Drawing.Size(140, 30);
			this.btnActLinks.TabIndex = 16;
			this.btnActLinks.Text = "Activate Links";
			this.btnActLinks.Click += new System.EventHandler(this.btnActLinks_Click);
			// 
			// btnTxtElem
			// 
			this.btnTxtElem.Location = new System.Drawing.Point(50, 56);
			this.btnTxtElem.Name = "btnTxtElem";
			this.btnTxtElem.Size = new System.Drawing.Size(140, 30);
			this.btnTxtElem.TabIndex = 17;
			this.btnTxtElem.Text = "Extract Text Element";
			this.btnTxtElem.Click += new System.EventHandler(this.btnTxtElem_Click);
			// 
			// pictureBox3
			// 
			this.pictureBox3.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox3.Image")));
			this.pictureBox3.Location = new System.Drawing.Point(448, 224);
			this.pictureBox3.Name = "pictureBox3";
			this.pictureBox3.Size = new System.Drawing.Size(127, 34);
			this.pictureBox3.TabIndex = 55;
			this.pictureBox3.TabStop = false;
			// 
			// pictureBox2
			// 
			this.pictureBox2.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox2.Image")));
			this.pictureBox2.Location = new System.Drawing.Point(448, 0);
			this.pictureBox2.Name = "pictureBox2";
			this.pictureBox2.Size = new System.Drawing.Size(127, 100);
			this.pictureBox2.TabIndex = 54;
			this.pictureBox2.TabStop = false;
			// 
			// pictureBox1
			// 
			this.pictureBox1.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox1.Image")));
			this.pictureBox1.Location = new System.Drawing.Point(448, 112);
			this.pictureBox1.Name = "pictureBox1";
			this.pictureBox1.Size = new System.Drawing.Size(127, 100);
			this.pictureBox1.TabIndex = 53;
			this.pictureBox1.TabStop = false;
			// 
			// PDFDoc
			// 
			this.PDFDoc.Location = new System.Drawing.Point(440, 264);
			this.PDFDoc.Name = "PDFDoc";
			this.PDFDoc.OcxState = ((System.Windows.Forms.AxHost.State)(resources.GetObject("PDFDoc.OcxState")));
			this.PDFDoc.OnCalcVariables += new AxPDFtoolkitX.IgtPDFDocumentXEvents_OnCalcVariablesEventHandler(this.PDFDoc_OnCalcVariables);
			this.PDFDoc.TabIndex = 56;
			// 
			// PDFPrinter
			// 
			this.PDFPrinter.Location = new System.Drawing.Point(496, 264);
			this.PDFPrinter.Name = "PDFPrinter";
			this.PDFPrinter.OcxState = ((System.Windows.Forms.AxHost.State)(resources.GetObject("PDFPrinter.OcxState")));
			this.PDFPrinter.TabIndex = 57;
			// 
			// frmMain
			// 
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
			this.ClientSize = new System.Drawing.Size(576, 293);
			this.Controls.Add(this.PDFPrinter);
			this.Controls.Add(this.PDFDoc);
			this.Controls.Add(this.pictureBox3);
			this.Controls.Add(this.pictureBox2);
			this.Controls.Add(this.pictureBox1);
			this.Controls.Add(this.tsAllFeatures);
			this.MaximizeBox = false;
			this.MaximumSize = new System.Drawing.Size(584, 320);
			this.MinimumSize = new System.Drawing.Size(584, 320);
			this.Name = "frmMain";
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
			this.Text = "Document Management Sample";
			this.Load += new System.EventHandler(this.frmMain_Load);
			this.tsAllFeatures.ResumeLayout(false);
			this.tsDocumentManagement.ResumeLayout(false);
			this.gbDocMgt.ResumeLayout(false);
			this.tsPageFunctions.ResumeLayout(false);
			this.gbPage.ResumeLayout(false);
			this.tsFormField.ResumeLayout(false);
			this.gbFormField.ResumeLayout(false);
			this.tsAnnotation.ResumeLayout(false);
			this.gbAnnotation.ResumeLayout(false);
			this.tsProPlusFeatures.ResumeLayout(false);
			this.gbProPlusFeatures.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.PDFDoc)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.PDFPrinter)).EndInit();
			this.ResumeLayout(false);

}

/// <summary>
/// The main entry point for the application.
/// </summary>
[STAThread]
static void Main() 
{
	// The ActiveX controls on this form need the single-threaded apartment set by STAThread.
	Application.Run(new frmMain());
}

/// <summary>
/// Runs once, before the user can click anything, and sets up every field the handlers read. The
/// licence prompt here covers only PDFDoc; the printer control gets its own prompt in
/// btnPrint_Click.
/// </summary>
private void frmMain_Load(object sender, System.EventArgs e)
{
	// Application.ExecutablePath ends in the executable's file name, so the first of the seven
	// ".." segments cancels that name and the other six climb six folders. For example,
	// C:\a\b\c\d\e\f\g\app.exe gives C:\a\SampleDocs\InputFile1.pdf.
	InputFile1 = Application.ExecutablePath + @"\..\..\..\..\..\..\..\SampleDocs\InputFile1.pdf" ;
	// The remaining paths repeat the same climb and differ only in the file name. No check is made
	// here that any of these files exists.
	InputFile2 = Application.ExecutablePath + @"\..\..\..\..\..\..\..\SampleDocs\InputFile2.pdf" ;
	InputFile3 = Application.ExecutablePath + @"\..\..\..\..\..\..\..\SampleDocs\InputFile3.pdf" ;
	InputFile4 = Application.ExecutablePath + @"\..\..\..\..\..\..\..\SampleDocs\InputFile4.pdf" ;
	InputFile5 = Application.ExecutablePath + @"\..\..\..\..\..\..\..\SampleDocs\InputFile5.pdf" ;
	InputFile6 = Application.ExecutablePath + @"\..\..\..\..\..\..\..\SampleDocs\InputFile6.pdf" ;
	InputFile7 = Application.ExecutablePath + @"\..\..\..\..\..\..\..\SampleDocs\InputFile7.pdf" ;
	InputFile8 = Application.ExecutablePath + @"\..\..\..\..\..\..\..\SampleDocs\InputFile8.pdf" ;
	InputFile9 = Application.ExecutablePath + @"\..\..\..\..\..\..\..\SampleDocs\InputFile9.pdf" ;

	// This is a relative name, so it resolves against the current working directory. Every handler
	// writes to and overwrites this same file.
	OutputFile = "Output.pdf";
	// The dialog's caption tells the user which control the key is for. btnPrint_Click reuses the
	// same dialog type with a different caption for the printer control.
	frmLic frm = new frmLic();
	frm.Text = "Gnostice PDFtoolkit ActiveX Control";

	// The licence key is applied only when the dialog closes with OK.
	if (DialogResult.OK == frm.ShowDialog())
		PDFDoc.ActivateLicense(frm.LicKey);

	// A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
	frm.Dispose();
}

/// <summary>
/// Writes a note on page 1 and replaces three document-information entries, Author, Title and
/// Subject, before saving. Other entries are not touched here.
/// </summary>
private void btnDocInfo_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile3);

	// The page argument is a page-list string, so "1" limits the text to page 1. The position
	// (100,100) is read in whatever MeasurementUnit the shared control currently holds.
	PDFDoc.TextOutOnPage("This file demonstrates modification of document information. Please Check Document Properties.",
		"1", 100, 100);

	PDFDoc.DocInfo.Author = "Brightfield Software";
	PDFDoc.DocInfo.Title = "Document Information";
	PDFDoc.DocInfo.Subject = "Testing Document Information";

	// Both flags are properties of the shared control, so they stay set for any later handler that
	// does not assign them itself.
	PDFDoc.ShowSetupDialog = false;
	PDFDoc.OpenAfterSave = true;
	PDFDoc.SaveToFile(OutputFile);
}

/// <summary>
/// Like the other annotation handlers, this loads InputFile3, builds an annotation through a Create
/// call, sets its properties, inserts it on page 1 and saves.
/// </summary>
private void btnLineAnn_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile3);

	PDFtoolkitX.IgtPDFLineAnnotationX objAnnot;
	// The Create call returns the interface type. The insert call further down needs the concrete
	// class, which is why the object is cast when it is passed to InsertLineAnnotation.
	objAnnot = PDFDoc.CreateLineAnnotation();
	
	objAnnot.AnnotTitle = "Line Annotation";
	objAnnot.Name = "LineName";
	objAnnot.Contents = "This is Line Annotation Demo";
	// ToOle packs a colour as 0x00BBGGRR, so Color.Blue becomes 0x00FF0000 (16711680). The cast to
	// uint keeps the same bits.
	objAnnot.BackgroundColor = (uint)(ColorTranslator.ToOle(Color.Blue));
	objAnnot.BorderStyle = TxgtAnnotBorderStyle.btAnnotSolidBorder;
	objAnnot.BorderWidth = 1;
	// The bounds are set on their own, separately from the endpoints given to Line further down.
	objAnnot.SetBounds(100,100,150,150);
	objAnnot.LineBeginingStyle = TxgtLineStyle.ltLSlash;
	objAnnot.LineEndingStyle = TxgtLineStyle.ltDiamond;
	objAnnot.LineInteriorColor = (uint)(ColorTranslator.ToOle(Color.Blue));
	// The line runs from (200,400) to (500,500), with a slash at its start and a diamond at its
	// end.
	objAnnot.Line(200,400,500,500);

	PDFDoc.ShowSetupDialog = false;
	PDFDoc.OpenAfterSave = true;

	// The annotation goes onto page 1 of the document loaded above. It is inserted only after
	// every property is set, and the save follows directly.
	PDFDoc.InsertLineAnnotation((gtPDFLineAnnotationX)objAnnot, 1);
	PDFDoc.SaveToFile(OutputFile);
}

private void btnTxtAnn_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile3);

	PDFtoolkitX.IgtPDFTextAnnotationX objAnnot;
	objAnnot = PDFDoc.CreateTextAnnotation();

	objAnnot.AnnotTitle = "Text Annotation";
	objAnnot.Name = "TextName";
	objAnnot.Contents = "This is Text Annotation Demo";
	objAnnot.BackgroundColor = (uint)(ColorTranslator.ToOle(Color.SeaGreen));
	objAnnot.BorderStyle = TxgtAnnotBorderStyle.btAnnotSolidBorder;
	objAnnot.BorderWidth = 1;
	objAnnot.SetBounds(400,300,600,400);
	// Open set to true asks the viewer to show the note's pop-up already open. Its contents come
	// from the Contents text set above.
	objAnnot.Open = true;
	objAnnot.BorderHorizontalCornerRadius = 25;
	objAnnot.BorderVerticalCornerRadius = 20;
	// Invisible hides only annotations of unknown types, so this Text annotation still shows.
	objAnnot.AnnotationFlag = TxgtAnnotationFlag.Invisible;

	PDFDoc.ShowSetupDialog = false;
	PDFDoc.OpenAfterSave = true;

	PDFDoc.InsertTextAnnotation((gtPDFTextAnnotationX)objAnnot, 1);
	PDFDoc.SaveToFile(OutputFile);
}

private void btnFreeTxtAnn_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile3);

	IgtPDFFreeTextAnnotationX objAnnot;
	objAnnot = PDFDoc.CreateFreeTextAnnotation();

	objAnnot.AnnotTitle = "FreeText Annotation";
	objAnnot.Name = "FreeTextName";
	objAnnot.Contents = "This is FreeText Annotation Demo";
	objAnnot.BackgroundColor = (uint)(ColorTranslator.ToOle(Color.LightCyan));
	objAnnot.BorderStyle = TxgtAnnotBorderStyle.btAnnotDashed;
	objAnnot.BorderWidth = 1;
	objAnnot.SetBounds(100,300,450,450);
	// The font name and size here apply to the text drawn inside the box. The alignment set below
	// places that text against the right edge of the box.
	objAnnot.FreeTextFont.Name = "Comic Sans MS";
	objAnnot.FreeTextFont.Size = 12;
	objAnnot.BorderColor = (uint)(ColorTranslator.ToOle(Color.Blue));
	objAnnot.TextColor = (uint)(ColorTranslator.ToOle(Color.Red));
	objAnnot.FreeTextAlignment = TxgtFreeTextAlignment.faRight;

	// ShowSetupDialog is not set here, so it keeps whatever value the last handler gave it.
	PDFDoc.OpenAfterSave = true;

	PDFDoc.InsertFreeTextAnnotation((gtPDFFreeTextAnnotationX)objAnnot, 1);
	PDFDoc.SaveToFile(OutputFile);
}

private void btnInkAnn_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile3);
	// The unit changes before SetBounds and InkList are assigned, so both are read in inches
	// rather than points.
	PDFDoc.MeasurementUnit = TxgtMeasurementUnit.muInch;

	PDFtoolkitX.IgtPDFInkAnnotationX objAnnot;
	objAnnot = PDFDoc.CreateInkAnnotation();

	objAnnot.AnnotTitle = "Ink Annotation";
	objAnnot.Name = "InkName";
	objAnnot.Contents = "This is Ink Annotation Demo";
	objAnnot.BackgroundColor = (uint)(ColorTranslator.ToOle(Color.Blue));
	objAnnot.BorderStyle = TxgtAnnotBorderStyle.btAnnotDashed;
	objAnnot.BorderWidth = 1;
	// These bounds are read in inches, because the unit switch above comes first.
	objAnnot.SetBounds(100,100,150,150);

	// The numbers alternate x and y in the inch unit set above. The y values switch between 8.5
	// and 9, so the stroke zigzags from x = 1 out to x = 7.5 (y 8.75) and back to x = 1.
	objAnnot.InkList= "1,8.5,1.5,9,2,8.5,2.5,9,3,8.5,3.5,9,4,8.5,4.5,9,5,8.5,5.5,9,6,8.5,6.5," +
		"9,7,8.5,7.5, 8.75,7,9,6.5,8.5,6,9,5.5,8.5,5,9,4.5,8.5,4,9,3.5,8.5,3,9,2.5,8.5,2,9,1.5,8.5,1,9";

	PDFDoc.ShowSetupDialog = false;
	PDFDoc.OpenAfterSave = true;

	PDFDoc.InsertInkAnnotation((gtPDFInkAnnotationX)objAnnot, 1);
	PDFDoc.SaveToFile(OutputFile);

	// Sets the unit back to points because every handler shares this one control, and
	// coordinates in later handlers are read in whatever unit was left set. If loading or saving
	// throws, this reset does not run.
	PDFDoc.MeasurementUnit = TxgtMeasurementUnit.muPoint;
}

private void btnLinkAnn_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile3);

	IgtPDFLinkAnnotationX objAnnot;
	objAnnot = PDFDoc.CreateLinkAnnotation();

	objAnnot.AnnotTitle = "Link Annotation";
	objAnnot.Name = "LinkName";
	objAnnot.Contents = "This is Link Annotation Demo";
	objAnnot.BackgroundColor = (uint)(ColorTranslator.ToOle(Color.Blue));
	objAnnot.BorderStyle = TxgtAnnotBorderStyle.btAnnotSolidBorder;
	objAnnot.BorderWidth = 1;
	objAnnot.SetBounds(300,300,350,350);
	// htNone gives no visual feedback when the link is clicked. The link's effect comes only from
	// the JavaScript action attached below.
	objAnnot.LinkHighlightType = TxgtLinkHighlightType.htNone;

	gtPDFJavaScriptActionX objAction = PDFDoc.CreatePDFJavaScriptAction();
	// The escaped quotes keep the alert text a JavaScript string literal. The viewer runs it when
	// the link is activated.
	objAction.JavaScript = "app.alert(\"Hi from Brightfield\");";

	objAnnot.SetJavaScriptAction(objAction);

	PDFDoc.ShowSetupDialog = false;
	PDFDoc.OpenAfterSave = true;
	PDFDoc.InsertLinkAnnotation((gtPDFLinkAnnotationX)objAnnot, 1);
	PDFDoc.SaveToFile(OutputFile);
}

private void btnCrtAnn_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile3);

	IgtPDFCaretAnnotationX objAnnot;
	objAnnot = PDFDoc.CreateCaretAnnotation();

	objAnnot.AnnotTitle = "Caret Annotation";
	objAnnot.Name = "CaretName";
	objAnnot.Contents = "This is Caret Annotation Demo";
	objAnnot.BackgroundColor = (uint)(ColorTranslator.ToOle(Color.LightBlue));
	objAnnot.BorderStyle = TxgtAnnotBorderStyle.btAnnotDashed;
	objAnnot.BorderWidth = 1;
	// csNone draws the caret without a paragraph symbol.
	objAnnot.CaretSymbol = TxgtCaretSymbol.csNone;
	objAnnot.SetBounds(300,300,500,500);

	PDFDoc.ShowSetupDialog = false;
	PDFDoc.OpenAfterSave = true;
	PDFDoc.InsertCaretAnnotation((gtPDFCaretAnnotationX)objAnnot, 1);
	PDFDoc.SaveToFile(OutputFile);
}

private void btnCirAnn_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile3);

	IgtPDFCircleAnnotationX objAnnot;
	objAnnot = PDFDoc.CreateCircleAnnotation();

	objAnnot.AnnotTitle = "Circle Annotation";
	objAnnot.Name = "CircleName";
	objAnnot.Contents = "This is Circle Annotation Demo";
	objAnnot.BackgroundColor = (uint)(ColorTranslator.ToOle(Color.LightBlue));
	objAnnot.BorderStyle = TxgtAnnotBorderStyle.btAnnotDashed;
	objAnnot.BorderWidth = 1;
	// A cloudy border uses Intensity for the strength of its effect.
	objAnnot.IsCloudy = true;
	objAnnot.Intensity = 5;
	objAnnot.CircleInteriorColor = (uint)(ColorTranslator.ToOle(Color.LightBlue));
	// For a circle annotation the ellipse is drawn inside the bounds, here the 400 by 400 box from
	// (200,200) to (600,600).
	objAnnot.SetBounds(200,200,600,600);

	PDFDoc.ShowSetupDialog = false;
	PDFDoc.OpenAfterSave = true;
	PDFDoc.InsertCircleAnnotation((gtPDFCircleAnnotationX)objAnnot, 1);
	PDFDoc.SaveToFile(OutputFile);
}

private void btnMarkUpAnn_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile3);

	IgtPDFMarkUpAnnotationX objAnnot;
	objAnnot = PDFDoc.CreateMarkUpAnnotation();

	objAnnot.AnnotTitle = "MarkUp Annotation";
	objAnnot.Name = "MarkUpName";
	objAnnot.Contents = "This is MarkUp Annotation Demo";
	objAnnot.BackgroundColor = (uint)(ColorTranslator.ToOle(Color.BlueViolet));
	objAnnot.BorderStyle = TxgtAnnotBorderStyle.btAnnotBeveled;
	objAnnot.BorderWidth = 1;
	objAnnot.SetBounds(100,100,150,150);
	// btStrikeOut chooses the markup kind. The quad set next gives the region it covers.
	objAnnot.MarkUpType = TxgtMarkUpType.btStrikeOut;
	// The eight numbers are four x,y corners (200,400), (600,400), (600,500) and (200,500), which
	// make a 400 by 100 box for the strikeout.
	objAnnot.SetQuad(200,400,600,400,600,500,200,500);

	PDFDoc.ShowSetupDialog = false;
	PDFDoc.OpenAfterSave = true;
	PDFDoc.InsertMarkUpAnnotation((gtPDFMarkUpAnnotationX)objAnnot, 1);
	PDFDoc.SaveToFile(OutputFile);
}

private void btnSqrAnn_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile3);

	IgtPDFSquareAnnotationX objAnnot;
	objAnnot = PDFDoc.CreateSquareAnnotation();

	objAnnot.AnnotTitle = "Square Annotation";
	objAnnot.Name = "SquareName";
	objAnnot.Contents = "This is Square Annotation Demo";
	objAnnot.BackgroundColor = (uint)(ColorTranslator.ToOle(Color.BlueViolet));
	objAnnot.BorderStyle = TxgtAnnotBorderStyle.btAnnotSolidBorder;
	objAnnot.BorderWidth = 1;
	objAnnot.SetBounds(300,500,500,700);
	// The interior colour is set apart from BackgroundColor, as the circle handler does with
	// CircleInteriorColor.
	objAnnot.SquareInteriorColor = (uint)(ColorTranslator.ToOle(Color.FloralWhite));
	objAnnot.Intensity = 5;

	PDFDoc.ShowSetupDialog = false;
	PDFDoc.OpenAfterSave = true;
	PDFDoc.InsertSquareAnnotation((gtPDFSquareAnnotationX)objAnnot, 1);
	PDFDoc.SaveToFile(OutputFile);
}

/// <summary>
/// Inserts a stamp annotation that has only the shared properties set, inside a 150 by 150 box on
/// page 1.
/// </summary>
private void btnStmAnn_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile3);

	IgtPDFStampAnnotationX objAnnot;
	objAnnot = PDFDoc.CreateStampAnnotation();

	objAnnot.AnnotTitle = "Stamp Annotation";
	objAnnot.Name = "StampName";
	objAnnot.Contents = "This is Stamp Annotation Demo";
	objAnnot.BackgroundColor = (uint)(ColorTranslator.ToOle(Color.RosyBrown));
	objAnnot.BorderStyle = TxgtAnnotBorderStyle.btAnnotSolidBorder;
	objAnnot.BorderWidth = 1;
	objAnnot.SetBounds(300,300,450,450);

	PDFDoc.ShowSetupDialog = false;
	PDFDoc.OpenAfterSave = true;
	PDFDoc.InsertStampAnnotation((gtPDFStampAnnotationX)objAnnot, 1);
	PDFDoc.SaveToFile(OutputFile);
}

private void btnPolyLineAnn_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile3);

	IgtPDFPolylineAnnotationX objAnnot;
	objAnnot = PDFDoc.CreatePolylineAnnotation();

	objAnnot.AnnotTitle = "Polyline Annotation";
	objAnnot.Name = "PolylineName";
	objAnnot.Contents = "This is Polyline Annotation Demo";
	objAnnot.BackgroundColor = (uint)(ColorTranslator.ToOle(Color.Violet));
	objAnnot.BorderStyle = TxgtAnnotBorderStyle.btAnnotSolidBorder;
	objAnnot.BorderWidth = 1;
	// Only an ending style is set, so the circle marks the last vertex. No beginning style is
	// assigned here.
	objAnnot.PolyLineEndingStyle = TxgtLineStyle.ltCircle;
	// The string holds four x,y vertices: (100,600), (500,600), (100,500) and (100,550).
	objAnnot.Vertices = "100,600,500,600,100,500,100,550";

	PDFDoc.ShowSetupDialog = false;
	PDFDoc.OpenAfterSave = true;
	// No SetBounds call is made in this handler. The vertex string is the only geometry given.
	PDFDoc.InsertPolylineAnnotation((gtPDFPolylineAnnotationX)objAnnot, 1);
	PDFDoc.SaveToFile(OutputFile);
}

private void btnPolygonAnn_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile3);

	IgtPDFPolygonAnnotationX objAnnot;
	objAnnot = PDFDoc.CreatePolygonAnnotation();

	objAnnot.AnnotTitle = "Polygon Annotation";
	objAnnot.Name = "PolygonName";
	objAnnot.Contents = "This is Polygon Annotation Demo";
	objAnnot.BackgroundColor = (uint)(ColorTranslator.ToOle(Color.BlueViolet));
	objAnnot.BorderStyle = TxgtAnnotBorderStyle.btAnnotSolidBorder;
	objAnnot.BorderWidth = 1;
	objAnnot.SetBounds(100,100,150,150);
	objAnnot.PolygonLineEndingStyle = TxgtLineStyle.ltButt;
	// The string holds four x,y vertices: (100,800), (600,600), (100,400) and (200,600).
	objAnnot.Vertices = "100,800,600,600,100,400,200,600";
	objAnnot.IsCloudy = false;
	objAnnot.Intensity = 2;

	PDFDoc.ShowSetupDialog = false;
	PDFDoc.OpenAfterSave = true;
	PDFDoc.InsertPolygonAnnotation((gtPDFPolygonAnnotationX)objAnnot, 1);
	PDFDoc.SaveToFile(OutputFile);
}

private void btnEncr_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile1);

	PDFDoc.Encryption.Enabled = true;
	// Under the PDF standard, the owner password grants full rights. A reader opening with the
	// user password gets only the UserPermission flags set below.
	PDFDoc.Encryption.Level = TxgtPDFEncryptionLevel.elEncrypt128Bit;
	// Both passwords are stored as properties of the Encryption object. They take effect in the
	// file written by SaveToFile below.
	PDFDoc.Encryption.OwnerPassword = "brightfield";
	PDFDoc.Encryption.UserPassword = "pdftoolkit";

	// Only copy and modify are turned on here. Any other UserPermission flags keep whatever the
	// control already holds.
	PDFDoc.Encryption.UserPermission.AllowCopy = true;
	PDFDoc.Encryption.UserPermission.AllowModify = true;

	PDFDoc.ShowSetupDialog = false;
	PDFDoc.OpenAfterSave = true;
	PDFDoc.SaveToFile(OutputFile);
}

private void btnMetadata_Click(object sender, System.EventArgs e)
{
	PDFtoolkitX.IgtCustomPDFInfoX objMetadata;

	// The info object is created from the control before InputFile2 is loaded, and added after the
	// load.
	objMetadata = PDFDoc.CreateCustomPDFInfo();
	objMetadata.Name = "CustomInfo";
	objMetadata.Value = "Custom Value";
	// With the cisUri schema, this entry is stored with its URI.
	objMetadata.URI = "www.brightfield.example";
	objMetadata.Schema = TxgtCustomInfoSchema.cisUri;

	PDFDoc.LoadFromFile(InputFile2);
	PDFDoc.AddCustomPDFInfo((gtCustomPDFInfoX)objMetadata);
	// Neither ShowSetupDialog nor OpenAfterSave is set in this handler, so both keep the values
	// the previous handler left.
	PDFDoc.SaveToFile(OutputFile);
}

private void btnMerge_Click(object sender, System.EventArgs e)
{
	// The array holds three paths, InputFile1, InputFile2 and InputFile4; InputFile3 is not
	// included.
	string[] InputFiles = new string[3];
	InputFiles[0] = InputFile1;
	InputFiles[1] = InputFile2;
	InputFiles[2] = InputFile4;

	PDFDoc.MergeOptions.IncludeFormFields = false;
	PDFDoc.MergeOptions.IncludeOutlines = true;
	// Merges InputFile1, InputFile2 and InputFile4, in array order. Form fields are left out and
	// outlines are kept.
	PDFDoc.MergeDocs(InputFiles);
	// No LoadFromFile comes before MergeDocs in this handler. What SaveToFile writes is the result
	// of the merge.
	PDFDoc.SaveToFile(OutputFile);	
}

private void btnUsrVar_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile1);
	// The unit is not set back after this handler. Later handlers that do not set their own unit
	// therefore read their coordinates in points.
	PDFDoc.MeasurementUnit = TxgtMeasurementUnit.muPoint;

	// The template is a separate object. Its settings reach the document only when it is passed to
	// InsertTextWatermark further down.
	gtTextWatermarkTemplateX objWaterMark = PDFDoc.GetTextWatermark();
	// The <%...%> placeholders are filled in for each page, so every page gets its own page
	// number, page total and date.
	objWaterMark.Text = "Page <%PageNo%> of <%totPage%> , Date - <%Longdate%>";

	objWaterMark.Font.Name="Times New Roman";
	objWaterMark.Font.Size = 16;
	// uint.Parse of the ToString gives the same value as a direct cast here, because ToOle of a
	// known colour is non-negative. Maroon gives 0x00000080 (128).
	objWaterMark.TextColor = uint.Parse(ColorTranslator.ToOle(Color.Maroon).ToString());

	objWaterMark.RenderMode = TxgtRenderMode.rmFilled;
	objWaterMark.Overlay = true;
	// hpLeft together with vpBottom anchors the text near the lower-left of each page, lifted by
	// the Y offset set below.
	objWaterMark.HorizPos =TxgtHorizontalPosition.hpLeft;
	objWaterMark.VertPos = TxgtVerticalPosition.vpBottom;
	// With vpBottom, this offset of 100 is in points because of the unit set above.
	objWaterMark.Y = 100;
	objWaterMark.WritingMode = TxgtWrtMode.horizontal;

	PDFDoc.InsertTextWatermark(objWaterMark);
	PDFDoc.OpenAfterSave = true;
	PDFDoc.ShowSetupDialog = false;
	PDFDoc.SaveToFile(OutputFile);
}

private void btnThumb_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile1);

	// buffer and address are reused for each of the three images, and each one is overwritten
	// before its next use.
	byte[] buffer;
	long address;
	using(System.IO.MemoryStream ms = new System.IO.MemoryStream())
	{
		// The image is re-encoded as BMP in memory. The type passed to AddThumbnailByStream
		// further down, itBMP, names the same format.
		pictureBox1.Image.Save(ms, System.Drawing.Imaging.ImageFormat.Bmp);
		buffer = ms.ToArray();
		// The array is pinned so the garbage collector cannot move it while the native control
		// reads from the raw address handed over below.
		System.Runtime.InteropServices.GCHandle pin = System.Runtime.InteropServices.GCHandle.Alloc(buffer, System.Runtime.InteropServices.GCHandleType.Pinned);
		// The address of element 0 is passed as a 64-bit integer, together with buffer.Length as
		// the number of bytes to read.
		address = System.Runtime.InteropServices.Marshal.UnsafeAddrOfPinnedArrayElement(buffer, 0).ToInt64();
		// Each image goes to its own page: the BMP to page 1 and the two JPEGs below to pages 2
		// and 3.
		PDFDoc.AddThumbnailByStream(1, address, buffer.Length, TxgtImageType.itBMP);
		// Unpinning lets the buffer move or be collected again, so the control has to be done
		// reading it by the time this line runs.
		pin.Free();
	}

	using (System.IO.MemoryStream ms = new System.IO.MemoryStream())
	{
		// This image and the next are encoded as JPEG, which matches the itJPEG type passed with
		// them.
		pictureBox2.Image.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg);
		buffer = ms.ToArray();
		System.Runtime.InteropServices.GCHandle pin = System.Runtime.InteropServices.GCHandle.Alloc(buffer, System.Runtime.InteropServices.GCHandleType.Pinned);
		address = System.Runtime.InteropServices.Marshal.UnsafeAddrOfPinnedArrayElement(buffer, 0).ToInt64();
		PDFDoc.AddThumbnailByStream(2, address, buffer.Length, TxgtImageType.itJPEG);
		pin.Free();
	}

	using (System.IO.MemoryStream ms = new System.IO.MemoryStream())
	{
		pictureBox3.Image.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg);
		buffer = ms.ToArray();
		System.Runtime.InteropServices.GCHandle pin = System.Runtime.InteropServices.GCHandle.Alloc(buffer, System.Runtime.InteropServices.GCHandleType.Pinned);
		address = System.Runtime.InteropServices.Marshal.UnsafeAddrOfPinnedArrayElement(buffer, 0).ToInt64();
		PDFDoc.AddThumbnailByStream(3, address, buffer.Length, TxgtImageType.itJPEG);
		pin.Free();
	}

	// Opens the saved file with the thumbnail pane showing, so the added thumbnails are visible
	// straight away.
	PDFDoc.SetPageMode(TxgtPageMode.pmUseThumbs);
	PDFDoc.ShowSetupDialog=false;
	PDFDoc.OpenAfterSave = true;
	PDFDoc.SaveToFile(OutputFile);		
}

private void btnUsrVar2_Click(object sender, System.EventArgs e)
{
	// Page numbers start at 1 here, so with the event handler below, pages 1 to 3 show "one",
	// "two" and "three" in place of the variable.
	PDFDoc.LoadFromFile(InputFile2);
	// The <%TestVar%> name matches the name that PDFDoc_OnCalcVariables answers for. <%PageNo%> is
	// filled in per page.
	PDFDoc.TextOut("<Font Face = \"Comic Sans MS\" Size=24 Color = red> Page <%PageNo%> My Test Variable is <%TestVar%> </Font>",
		100, 200);
	// Unlike TextOutOnPage, TextOut takes no page list. The (100,200) position is read in the
	// control's current unit.
	PDFDoc.OpenAfterSave = true;
	PDFDoc.SaveToFile(OutputFile);	
}

/// <summary>
/// Supplies a value for the &lt;%TestVar%&gt; placeholder on pages 1 to 3 only. For other pages or
/// other variable names, e.value is left unchanged.
/// </summary>
private void PDFDoc_OnCalcVariables(object sender, IgtPDFDocumentXEvents_OnCalcVariablesEvent e)
{
	// The name is compared without the <% %> delimiters, using ordinary case-sensitive C# string
	// equality.
	if(e.variable =="TestVar")
	{
		// The three checks are separate ifs rather than else-ifs. pageNo has only one value, so at
		// most one of them can match.
		if(e.pageNo == 1)
			e.value= "one";
		if(e.pageNo == 2)
			e.value= "two";
		if(e.pageNo == 3)
			e.value= "three";
	}
}

private void btnFileAttach_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile2);

	PDFtoolkitX.gtPDFFileAttachmentX objAttach = PDFDoc.CreatePDFFileAttachment();
	
	// Another sample file is embedded as the attachment, so the saved output carries InputFile1
	// inside InputFile2's pages.
	objAttach.FileName = InputFile1;
	objAttach.Author = "Brightfield Software";
	objAttach.Subject = "File Attachment InputFile1";

	objAttach.Contents = "This is File Attachment Demo";
	objAttach.FileAttachmentIcon = TxgtFileAttachmentIcon.faPushPin;
	objAttach.IconColor = 123;
	
	objAttach.SetBounds(300,300,700,700);

	PDFDoc.InsertFileAttachment(objAttach,1);	
	PDFDoc.ShowSetupDialog = false;
	PDFDoc.OpenAfterSave = true;
	PDFDoc.SaveToFile(OutputFile);
}

private void btnTextOut_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile2);
	// The string carries inline font markup that sets the face, size and colour for the enclosed
	// text.
	PDFDoc.TextOut("<Font Face = \"Comic Sans MS\" Size=12 Color = red> This file demonstrates the TextOut function of Gnostice PDFtoolkit ActiveX Control</Font>",
		100, 200);	

	// The page list "1,2,3" limits this line to the first three pages, placed at y 300, while the
	// earlier TextOut sits at y 200.
	PDFDoc.TextOutOnPage("<Font Face = \"Comic Sans MS\" Size=12 Color = blue> This file demonstrates the TextOutOnPage function of Gnostice PDFtoolkit ActiveX Control</Font>",
		"1,2,3", 100, 300);	

	PDFDoc.OpenAfterSave = true;
	PDFDoc.SaveToFile(OutputFile);	
}

private void btnBookmark_Click(object sender, System.EventArgs e)
{
	PDFtoolkitX.gtPDFDestinationX dest;
	PDFtoolkitX.gtPDFOutlineX nextBM;
	PDFtoolkitX.gtPDFOutlineX childBM;
	PDFtoolkitX.gtPDFOutlineX nxtBM;

	// The attribute object is created from the control before any file is loaded, and it is passed
	// into the bookmark calls after the load.
	PDFtoolkitX.gtBookmarkAttributeX bmAttr1 = PDFDoc.CreateBookmarkAttribute(); 
	// 255 is the value ColorTranslator.ToOle gives for Color.Red.
	bmAttr1.FontColor = 255;
	bmAttr1.IsItalic = true;

	PDFDoc.LoadFromFile(InputFile2);


	// This one dest object is changed before each bookmark call below: page 1 with dtXyz at 200%
	// zoom, page 2 with dtFit, then pages 3 to 5 with dtFitH.
	dest = PDFDoc.GetDestination();
	dest.Page = 1;
	dest.DestinationType = TxgtPDFDestinationType.dtXyz;
	dest.Left = 0;
	dest.Top = 0;
	dest.Zoom = 200;

	// CreateNewBookmark makes the top-level entry. AddChild and AddNext, called on the returned
	// outline objects, build the rest of the tree from it.
	nextBM = PDFDoc.CreateNewBookmark("Chapter 1", dest, bmAttr1);

	// This second attribute object has the same settings as bmAttr1. It is used only for the first
	// Section 1.
	PDFtoolkitX.gtBookmarkAttributeX bmAttr = PDFDoc.CreateBookmarkAttribute(); 
	bmAttr.FontColor = 255;
	bmAttr.IsItalic = true;

	dest.Page = 2;
	dest.DestinationType = TxgtPDFDestinationType.dtFit;
	nextBM.AddChild("Section 1", dest, bmAttr);

	dest.Page = 3;
	dest.DestinationType = TxgtPDFDestinationType.dtFitH;
	// AddNext makes a sibling of Chapter 1, and AddChild nests a bookmark under it. The result is
	// Chapter 1 > Section 1, followed by Chapter 2 > Section 1, Section 2.
	nxtBM = nextBM.AddNext("Chapter 2", dest, bmAttr1);
	dest.Page = 4;
	dest.DestinationType = TxgtPDFDestinationType.dtFitH;
	childBM = nxtBM.AddChild("Section 1", dest, bmAttr1);
	dest.Page = 5;
	dest.DestinationType = TxgtPDFDestinationType.dtFitH;
	childBM.AddNext("Section 2", dest, bmAttr1);

	// pmUseOutlines opens the saved file with the bookmarks pane showing. OpenAfterSave is not set
	// here, so it keeps its previous value.
	PDFDoc.SetPageMode(TxgtPageMode.pmUseOutlines);
	PDFDoc.ShowSetupDialog=false;
	PDFDoc.SaveToFile(OutputFile);
}

private void btnBookmark2_Click(object sender, System.EventArgs e)
{
	PDFtoolkitX.gtPDFOutlineX nextBM;
	PDFtoolkitX.gtPDFOutlineX actBM;
	PDFtoolkitX.gtPDFOutlineX actBM2;
	PDFtoolkitX.gtPDFOutlineX childBM;

	PDFtoolkitX.gtBookmarkAttributeX bmAttr = PDFDoc.CreateBookmarkAttribute(); 
	bmAttr.FontColor = 255;
	bmAttr.IsItalic = true;

	PDFDoc.LoadFromFile(InputFile2);

	// CreatePDFGoToAction's result is cast to the GoTo action class before its destination
	// properties are set.
	PDFtoolkitX.gtPDFGoToActionX objOpenAction = (gtPDFGoToActionX)PDFDoc.CreatePDFGoToAction();
	objOpenAction.DestinationType = TxgtPDFDestinationType.dtPage;
	// dtPage with PageNo 4 makes this action jump to page 4.
	objOpenAction.PageNo = 4;

	PDFtoolkitX.gtPDFJavaScriptActionX objJsOpenAction = PDFDoc.CreatePDFJavaScriptAction();
	objJsOpenAction.JavaScript = "app.alert(\"Hello Team Brightfield.\")";

	PDFtoolkitX.gtPDFJavaScriptActionX objJsCloseAction = PDFDoc.CreatePDFJavaScriptAction();
	objJsCloseAction.JavaScript = "app.alert(\"Hello Brightfield Team.\")";
	
	PDFtoolkitX.gtPDFDestinationX dest;
	dest = PDFDoc.GetDestination();
	dest.Page = 1;
	dest.DestinationType = TxgtPDFDestinationType.dtXyz;
	dest.Left = 0;
	dest.Top = 0;
	dest.Zoom = 200;

	// Chapter 1 is created with a page-1 destination, and the next line gives it a GoTo action for
	// page 4.
	nextBM = PDFDoc.CreateNewBookmark("Chapter 1", dest, bmAttr);
	nextBM.SetGoToAction(objOpenAction);

	// Each AddNextByAction returns the new sibling, so the chain runs in creation order below
	// Chapter 1.
	actBM = nextBM.AddNextByAction("GoTo Action", bmAttr);
	actBM.SetJavaScriptAction(objJsOpenAction);

	// The finished order is Chapter 1, GoTo Action, JavaScript Action 1 with the child JavaScript
	// Action 2, then URI Action. Each new sibling is added after the entry it is called on.
	actBM2 = actBM.AddNextByAction("JavaScript Action 1", bmAttr);
	actBM2.SetJavaScriptAction(objJsCloseAction);

	// The child is created by name only. No action is attached to it in this handler.
	childBM = actBM2.AppendChildByAction("JavaScript Action 2", bmAttr);

	PDFtoolkitX.gtPDFURIActionX lobjURIAction = PDFDoc.CreatePDFURIAction();
	lobjURIAction.URI = "www.brightfield.example";
	// This URI action is set on actBM2 after its JavaScript action was assigned on the line above.
	actBM2.SetURIAction(lobjURIAction);
	// The URI Action entry is added after actBM2 was given its URI action. The new sibling itself
	// gets no action here.
	actBM2.AddNextByAction("URI Action", bmAttr);

	PDFDoc.ShowSetupDialog = false;
	PDFDoc.OpenAfterSave = true;
	PDFDoc.SetPageMode(TxgtPageMode.pmUseOutlines);
	PDFDoc.SaveToFile(OutputFile);
		
}

private void btnComp_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile1);
	// Applies LZW at the highest level to the document's streams before the save below.
	PDFDoc.CompressDocument(TxgtCompressionFilter.cfLZW, TxgtCompressionLevel.clMaximum);
	PDFDoc.ShowSetupDialog=false;
	// Only ShowSetupDialog is set here, so OpenAfterSave keeps whatever value the previous handler
	// left.
	PDFDoc.SaveToFile(OutputFile);
}

private void btnRemDocAct_Click(object sender, System.EventArgs e)
{
	// Removes the open-document actions from InputFile6. Other document triggers are kept.
	PDFDoc.LoadFromFile(InputFile6);
	PDFDoc.RemoveExistingDocActions(TxgtDocActionTriggers.dlOpenDoc);
	PDFDoc.ShowSetupDialog=false;
	PDFDoc.OpenAfterSave = true;
	PDFDoc.SaveToFile(OutputFile);	
}

private void btnAddDocAct_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile2);

	PDFtoolkitX.gtPDFDocumentLevelActionX objDocAction;
	// One document-level action object holds both the main script and the additional will-close
	// script set below.
	objDocAction = PDFDoc.CreatePDFDocumentLevelAction();

	PDFtoolkitX.gtPDFGoToActionX objOpenAction = (gtPDFGoToActionX)PDFDoc.CreatePDFGoToAction();
	objOpenAction.DestinationType = TxgtPDFDestinationType.dtPage;
	objOpenAction.PageNo = 4;

	PDFtoolkitX.gtPDFJavaScriptActionX objJsAction = PDFDoc.CreatePDFJavaScriptAction();
	objJsAction.JavaScript = "app.alert(\"Hello Team Brightfield. Before Doc Opens \")";

	PDFtoolkitX.gtPDFJavaScriptActionX objCloseAction = PDFDoc.CreatePDFJavaScriptAction();
	objCloseAction.JavaScript = "app.alert(\"Additional Doc Action Before Doc Closes\")";

	objDocAction.SetJavaScriptAction(objJsAction);
	// The additional action is registered for the will-close trigger.
	objDocAction.SetAddtionalAction(objCloseAction, TxgtDocActionTriggers.DocWillClose);

	PDFDoc.AddDocumentLevelAction(objDocAction);

	// The script text is replaced, and SetJavaScriptAction is called again on the same objects,
	// before the second add below.
	objJsAction.JavaScript = "app.alert(\"Hello Team Brightfield. Before Doc Opens once again.\")";
	objDocAction.SetJavaScriptAction(objJsAction);

	// The same action object is passed to AddDocumentLevelAction a second time, after its script
	// was replaced with the "once again" text.
	PDFDoc.AddDocumentLevelAction(objDocAction);
	
	PDFDoc.SaveToFile(OutputFile);	
}

private void btnWatermark_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile1);
	// The unit is not set back here either. Later handlers that do not set a unit read their
	// coordinates in points.
	PDFDoc.MeasurementUnit = TxgtMeasurementUnit.muPoint;

	gtTextWatermarkTemplateX objWaterMark = PDFDoc.GetTextWatermark();

	objWaterMark.Text = "Confidential";
	// An angle of 45 tilts the text diagonally. The centre position set below places it in the
	// middle of each page.
	objWaterMark.Angle = 45;

	objWaterMark.Font.Name="Arial";
	objWaterMark.Font.Size = 60;
	objWaterMark.Font.Bold = true;
	objWaterMark.TextColor = uint.Parse(ColorTranslator.ToOle(Color.Red).ToString());

	// rmFillThenStroke fills each glyph in TextColor and then outlines it in StrokeColor.
	objWaterMark.RenderMode = TxgtRenderMode.rmFillThenStroke;
	objWaterMark.StrokeColor = uint.Parse(ColorTranslator.ToOle(Color.MediumBlue).ToString());
	// With Overlay true, the watermark is drawn over the page content rather than behind it.
	objWaterMark.Overlay = true;
	objWaterMark.HorizPos =TxgtHorizontalPosition.hpCenter;
	objWaterMark.VertPos = TxgtVerticalPosition.vpCenter;
	objWaterMark.WritingMode = TxgtWrtMode.horizontal;

	PDFDoc.InsertTextWatermark(objWaterMark);	
	PDFDoc.ShowSetupDialog=false;
	PDFDoc.SaveToFile(OutputFile);	
}

private void btnInsPgs_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile1);
	// Page lists are strings: single pages are separated by commas ("1,2") and ranges use a hyphen
	// ("1-5").
	PDFDoc.InsertPagesFrom(InputFile2, "1,2", 0); 
	PDFDoc.SaveToFile(OutputFile);	
}

private void btnDelPgs_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile1);
	// Removes pages 1 through 5 inclusive, so the saved file has five fewer pages than InputFile1,
	// provided the sample has at least five.
	PDFDoc.DeletePages("1-5");
	PDFDoc.SaveToFile(OutputFile);	
}

private void btnAppendPgs_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile1);
	// Copies pages 1 to 5 of InputFile2 and places them after the last page of InputFile1.
	PDFDoc.AppendPagesFrom(InputFile2, "1-5");
	PDFDoc.SaveToFile(OutputFile);	
}

private void btnCropPgs_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile1);
	// The four numbers are read in the control's current MeasurementUnit, which depends on which
	// handler ran last.
	PDFDoc.SetPageCropBox("1-2", 300 , 400 , 800 , 900);
	PDFDoc.SaveToFile(OutputFile);	
}

private void btnExtText_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile1);
	string[] TextArr;
	// The control returns an object that is cast to string[]. The pieces are joined below with no
	// separator.
	TextArr = (string[])PDFDoc.ExtractText("1");
	string str = "";
	
	// An empty array skips the loop, so str stays empty and the message box shows no text.
	for( int i=0 ; i < TextArr.Length ; i++)
		str = str + TextArr[i];

	// MessageBox.Show blocks until the user dismisses it, so the document is reset only after the
	// text has been read.
	MessageBox.Show(str, "Demo for ExtractText" );
	
	// Clears the loaded document, because this handler shows text and does not save.
	PDFDoc.ResetDocument();
}

private void btnStitch_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile2);
	PDFDoc.Stitch(1, 6);
	// This runs on the document already changed by Stitch(1, 6), so its page numbers refer to the
	// result of that step.
	PDFDoc.StitchSideBySide(2,3);
	PDFDoc.SaveToFile(OutputFile);
}

private void btnInsBlkPg_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile1);
	PDFDoc.MeasurementUnit = TxgtMeasurementUnit.muInch;
	// The size is given in inches: 8.35 in × 72 = 601.2 pt wide and 11.31 in × 72 ≈ 814.3 pt tall.
	PDFDoc.InsertBlankPageAt(1, 8.35 , 11.31);
	PDFDoc.SaveToFile(OutputFile);
	// Sets the unit back to points so later handlers do not inherit inches. An exception
	// before this line leaves the control in inches.
	PDFDoc.MeasurementUnit = TxgtMeasurementUnit.muPoint;
}

private void btnAddPgAct_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile1);

	PDFtoolkitX.gtPDFGoToActionX objOpenAction = (gtPDFGoToActionX)PDFDoc.CreatePDFGoToAction();
	objOpenAction.DestinationType = TxgtPDFDestinationType.dtPage;
	objOpenAction.PageNo = 4;

	// When page 3 is opened, the viewer jumps to page 4.
	PDFDoc.AddPageLevelGoToAction(objOpenAction, TxgtPageActionTriggers.plOpenPage , 3);

	PDFtoolkitX.gtPDFJavaScriptActionX objJsAction = PDFDoc.CreatePDFJavaScriptAction();
	objJsAction.JavaScript = "app.alert(\"Before Page Opens \")";

	PDFtoolkitX.gtPDFJavaScriptActionX objCloseAction = PDFDoc.CreatePDFJavaScriptAction();
	objCloseAction.JavaScript = "app.alert(\"After Page Close\")";

	// Page 2 gets two actions: one script runs when it closes and the other when it opens.
	PDFDoc.AddPageLevelJavaScriptAction(objCloseAction, TxgtPageActionTriggers.plClosePage, 2);		
	PDFDoc.AddPageLevelJavaScriptAction(objJsAction, TxgtPageActionTriggers.plOpenPage, 2);

	PDFDoc.SaveToFile(OutputFile);	
}

private void btnRemPgAct_Click(object sender, System.EventArgs e)
{
	// InputFile7 is the sample this removal is run on.
	PDFDoc.LoadFromFile(InputFile7);
	// Removes only the open-page actions of page 2. Close-page actions stay.
	PDFDoc.RemoveExistingPageActions(2, TxgtPageActionTriggers.plOpenPage);
	PDFDoc.SaveToFile(OutputFile);	
}

private void btnTXTFLD_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile3);
	// The field object is fully configured first and is added to page 1 only at the end, with
	// AddTextField.
	PDFtoolkitX.gtPDFFormTextFieldX objTextField = PDFDoc.CreateTextField();

	objTextField.FieldName = "MyName";
	objTextField.Value = "Brightfield Software";
	objTextField.AltFieldName = "GIT";
	objTextField.BackgroundColor = (uint)(ColorTranslator.ToOle(Color.Aqua));
	objTextField.BorderColor = (uint)(ColorTranslator.ToOle(Color.BurlyWood));
	// Value is what the field shows in the saved file. DefaultValue is a separate string, the one
	// the field returns to when the form is reset.
	objTextField.DefaultValue = "R o b e r t";
	objTextField.Font.Name =  "Comic Sans MS";
	objTextField.Font.Size = 12;
	// These flags and the Is* switches are all false, which gives an editable, optional, exported,
	// single-line plain text field.
	objTextField.Preferences.ReadOnly = false;
	objTextField.Preferences.Required = false;
	objTextField.Preferences.NoExport = false;
	objTextField.IsPassword = false;
	objTextField.IsDoNotScroll = false;
	objTextField.IsDoNotSpellCheck = false;
	objTextField.IsFileSelect = false;
	objTextField.IsMultiline = false;	
	objTextField.MaxLength = 40;
	// Sets a rectangle of 400 by 50 units in the current MeasurementUnit. MaxLength above caps the
	// entry at 40 characters.
	objTextField.SetRect(200, 300, 600, 350);

	PDFtoolkitX.gtPDFJavaScriptActionX objJsAction = PDFDoc.CreatePDFJavaScriptAction();
	objJsAction.JavaScript = "app.alert(\"Hello Team Brightfield. FormField Actions \")";

	// Selects the trigger for the field's action: the cursor entering the field.
	objTextField.TriggerType = TxgtFormFieldActionTriggers.ffOnCursorEnter;
	// The trigger chosen on the line above decides when this script runs.
	objTextField.SetJavaScriptAction(objJsAction);

	PDFDoc.AddTextField(objTextField, 1);	
	PDFDoc.SaveToFile(OutputFile);
}

private void btnCHKBOX_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile3);
	PDFtoolkitX.gtPDFFormCheckBoxX objCheckBox = PDFDoc.CreateCheckBox();

	// Every field handler uses the name "MyName", but each one loads InputFile3 fresh, so the
	// fields never end up in the same document.
	objCheckBox.FieldName = "MyName";
	objCheckBox.AltFieldName = "Rob";
	objCheckBox.Symbol = TxgtPDFFormCheckboxSymbol.ccCross;
	objCheckBox.Checked = true;

	objCheckBox.BackgroundColor = (uint)(ColorTranslator.ToOle(Color.Yellow));
	objCheckBox.BorderColor = (uint)(ColorTranslator.ToOle(Color.MidnightBlue));
	// The cross symbol is drawn at size 36 inside the 50 by 50 rectangle set below.
	objCheckBox.SymbolSize = 36;
	objCheckBox.TextColor = (uint)(ColorTranslator.ToOle(Color.Red));
	objCheckBox.Preferences.ReadOnly = false;
	objCheckBox.Preferences.Required = false;
	objCheckBox.Preferences.NoExport = false;
	objCheckBox.SetRect(200, 300, 250, 350);

	PDFDoc.ShowSetupDialog = false;
	PDFDoc.OpenAfterSave = true;
	PDFDoc.AddCheckBox(objCheckBox, 1);
	PDFDoc.SaveToFile(OutputFile);
}

private void btnLSTBOX_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile3);
	PDFtoolkitX.gtPDFFormListBoxX objListBox = PDFDoc.CreateListBox();

	objListBox.FieldName = "MyName";
	objListBox.Value = "Brightfield Software";
	objListBox.AltFieldName = "Rob";
	objListBox.BackgroundColor = (uint)(ColorTranslator.ToOle(Color.Aqua));
	objListBox.BorderColor = (uint)(ColorTranslator.ToOle(Color.BurlyWood));
	objListBox.DefaultValue = "R o b e r t";
	objListBox.Font.Name = "Times New Roman";
	objListBox.Font.Size = 14;
	objListBox.Preferences.ReadOnly = false;
	objListBox.Preferences.Required = false;
	objListBox.Preferences.NoExport = false;
	objListBox.AddItem("Robert");
	objListBox.AddItem("Maria");
	objListBox.AddItem("Daniel");
	objListBox.AddItem("Sofia");
	objListBox.AddItem("Peter");
	objListBox.AddItem("Laura");
	// The list box is 400 units wide and 30 tall, given in the control's current unit.
	objListBox.SetRect(200, 300, 600, 330);

	PDFDoc.AddListBox(objListBox, 1);
	PDFDoc.SaveToFile(OutputFile);
}

private void btnRadBtn_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile3);

	PDFtoolkitX.gtPDFFormRadioButtonX objRadio = PDFDoc.CreateRadioButton();

	objRadio.FieldName = "MyName";
	objRadio.AltFieldName = "Rob";
	objRadio.SymbolSize = 30;
	objRadio.TextColor = (uint)(ColorTranslator.ToOle(Color.Red));
	objRadio.Preferences.ReadOnly = false;
	objRadio.Preferences.Required = false;
	objRadio.Preferences.NoExport = false;
	// The radio field uses the checkbox symbol enum. Square is the mark drawn in whichever item is
	// selected.
	objRadio.Symbol = TxgtPDFFormCheckboxSymbol.ccSquare;

	// Both items belong to the one radio field "MyName". Each has its own export label, fill
	// colour, border colour and 50 by 50 rectangle.
	objRadio.AddItem("11",(uint)(ColorTranslator.ToOle(Color.DeepSkyBlue)), (uint)(ColorTranslator.ToOle(Color.MidnightBlue)), 200, 500, 250, 550);
	objRadio.AddItem("22", (uint)(ColorTranslator.ToOle(Color.DeepSkyBlue)), (uint)(ColorTranslator.ToOle(Color.MidnightBlue)), 300, 500, 350, 550);

	PDFDoc.ShowSetupDialog = false;
	PDFDoc.OpenAfterSave = true;
	PDFDoc.AddRadioButton(objRadio, 1);
	// The document is decompressed after the field is added and before saving.
	PDFDoc.DecompressDocument();
	PDFDoc.SaveToFile(OutputFile);
}

private void btnCMBBOX_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile3);
	PDFtoolkitX.gtPDFFormComboBoxX objCombo = PDFDoc.CreateComboBox();

	objCombo.FieldName = "MyName";
	objCombo.Value = "Brightfield Software";
	objCombo.AltFieldName = "Rob";
	objCombo.BackgroundColor = (uint)(ColorTranslator.ToOle(Color.MediumSpringGreen));
	objCombo.BorderColor = (uint)(ColorTranslator.ToOle(Color.DarkOliveGreen));
	objCombo.DefaultValue = "R o b e r t";
	objCombo.Font.Name =  "Comic Sans MS";
	objCombo.Font.Size = 12;
	objCombo.Preferences.ReadOnly = false;
	objCombo.Preferences.Required = false;
	objCombo.Preferences.NoExport = false;
	objCombo.AddItem("Robert");
	objCombo.AddItem("Maria");
	objCombo.AddItem("Daniel");
	objCombo.AddItem("Sofia");
	objCombo.AddItem("Peter");
	objCombo.AddItem("Laura");
	// Selects an item by index from the six entries added above.
	objCombo.SelectedItemIndex = 2;
	// The combo box is 300 units wide and 25 tall, below the field shapes used by the other
	// handlers.
	objCombo.SetRect(200, 300, 500, 325);

	PDFDoc.ShowSetupDialog = false;
	PDFDoc.OpenAfterSave = true;

	PDFDoc.AddComboBox(objCombo, 1);
	PDFDoc.SaveToFile(OutputFile);
}

private void btnPushBtn_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile3);
	// CreatePushButton returns the interface. AddPushButton further down takes the concrete class,
	// hence the cast there.
	PDFtoolkitX.IgtPDFFormPushButtonX objPushBtn = PDFDoc.CreatePushButton();

	objPushBtn.FieldName = "MyName";
	objPushBtn.AltFieldName = "Rob";
	objPushBtn.BackgroundColor = (uint)(ColorTranslator.ToOle(Color.DeepSkyBlue));
	objPushBtn.BorderColor = (uint)(ColorTranslator.ToOle(Color.MidnightBlue));
	objPushBtn.Font.Name = "Verdana";
	objPushBtn.Font.Size = 14;
	objPushBtn.Preferences.ReadOnly = false;
	objPushBtn.Preferences.Required = false;
	objPushBtn.Preferences.NoExport = false;
	// Three captions for the three appearance states: pressed, normal and pointer-over.
	objPushBtn.DownCaption = "DOWN";
	objPushBtn.NormalCaption = "Normal";
	objPushBtn.RolloverCaption = "Rollover";
	objPushBtn.FormSubmitFormat = TxgtFormSubmitFormat.fsHTML;
	objPushBtn.SubmitURL = "www.brightfield.example";
	// The button submits the form as HTML to SubmitURL.
	objPushBtn.ActionType = TxgtPushButtonAction.pbSubmitForm;
	objPushBtn.JavaScript = "app.alert(\"hi\")";
	objPushBtn.SetRect(200, 300, 500, 350);

	PDFDoc.AddPushButton((gtPDFFormPushButtonX)objPushBtn, 1);	
	PDFDoc.SaveToFile(OutputFile);
}

private void btnFlatten_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile4);

	// Two fields are flattened by index and one by name, all in InputFile4.
	PDFDoc.FlattenFormFieldsByIndex(0);
	PDFDoc.FlattenFormFieldsByIndex(2);
	PDFDoc.FlattenFormFieldsByName("company");

	PDFDoc.SaveToFile(OutputFile);
}

private void btnFlatten2_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile4);
	// Flattens every form field on page 1 only.
	PDFDoc.FlattenFormFieldsOnPage("1");
	PDFDoc.SaveToFile(OutputFile);
}

private void btnGet_n_SetMethods_Click(object sender, System.EventArgs e)
{
	// The shared control itself is handed to the dialog, not a copy. The Boolean is the only
	// difference between this handler and the next.
	frmFormFill frmFill = new frmFormFill(PDFDoc, false);
	frmFill.ShowDialog();
	// Disposed after the modal dialog returns, because ShowDialog does not dispose the form on
	// close.
	frmFill.Dispose();
}

private void btnGet_n_SetAttrib_Click(object sender, System.EventArgs e)
{
	frmFormFill frmFill = new frmFormFill(PDFDoc, true);
	frmFill.ShowDialog();
	frmFill.Dispose();
}

private void btnActLinks_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile9);
	// ActivateLinks runs on InputFile9 with no arguments, and its result is written by the save
	// below.
	PDFDoc.ActivateLinks();
	PDFDoc.SaveToFile(OutputFile);
}

private void btnExtText2_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile1);
	string[] TextArr;
	// Unlike ExtractText, which takes a page-list string, ExtractTextFormatted takes the page as
	// an integer. Its result is cast to string[] in the same way.
	TextArr = (string[])PDFDoc.ExtractTextFormatted(1);
	string str = "";
	
	for( int i=0 ; i < TextArr.Length ; i++)
		str = str + TextArr[i];

	MessageBox.Show(str, "Demo for ExtractTextFormatted" );
	
	// No save happens here either, so the loaded document is cleared once the text has been shown.
	PDFDoc.ResetDocument();
}

private void btnTxtElem_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile1);
	// The dialog gets the control with InputFile1 already loaded, plus the kind of element to
	// list.
	frmPDFElem frm = new frmPDFElem(PDFDoc, TxPDFElementType.et_Text);
	frm.ShowDialog();
	// Disposed explicitly because a dialog shown with ShowDialog is not disposed when it closes.
	frm.Dispose();
}

private void btnFormElem_Click(object sender, System.EventArgs e)
{
	// Form elements are read from InputFile4, the same sample the flatten handlers use.
	PDFDoc.LoadFromFile(InputFile4);
	frmPDFElem frm = new frmPDFElem(PDFDoc, TxPDFElementType.et_Form);
	frm.ShowDialog();
	frm.Dispose();
}

private void btnRectElem_Click(object sender, System.EventArgs e)
{
	// InputFile8 supplies the rectangle, image, line and curve element dialogs. Each of them
	// reloads it before opening its dialog.
	PDFDoc.LoadFromFile(InputFile8);
	frmPDFElem frm = new frmPDFElem(PDFDoc, TxPDFElementType.et_Rectangle);
	frm.ShowDialog();
	frm.Dispose();
}

private void btnImgElem_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile8);
	frmPDFElem frm = new frmPDFElem(PDFDoc, TxPDFElementType.et_Image);
	frm.ShowDialog();
	frm.Dispose();
}

private void btnLineElem_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile8);
	frmPDFElem frm = new frmPDFElem(PDFDoc, TxPDFElementType.et_Line);
	frm.ShowDialog();
	frm.Dispose();
}

private void btnCurElem_Click(object sender, System.EventArgs e)
{
	PDFDoc.LoadFromFile(InputFile8);
	frmPDFElem frm = new frmPDFElem(PDFDoc, TxPDFElementType.et_Curve);
	frm.ShowDialog();
	frm.Dispose();
}

private void btnView_Click(object sender, System.EventArgs e)
{
	// The viewer is given the file path, not the shared PDFDoc control.
	frmViewer frm = new frmViewer(InputFile1);
	frm.ShowDialog();
	frm.Dispose();
}

private void btnPrint_Click(object sender, System.EventArgs e)
{
	// The printer control has its own licence, asked for separately from the document control's.
	frmLic frm = new frmLic();
	frm.Text = "Gnostice PDFPrinter ActiveX Control";

	if (DialogResult.OK == frm.ShowDialog())
		PDFPrinter.ActivateLicense(frm.LicKey);

	frm.Dispose();

	// The document loads whether or not the licence dialog was accepted. Printing goes ahead in
	// either case.
	PDFDoc.LoadFromFile(InputFile1);
	// The printer takes the document object from the control that has just loaded InputFile1.
	PDFPrinter.PDFDocument = (gtPDFDocumentX)PDFDoc.GetOcx();
	PDFPrinter.Collate=false;
	// Prints pages 2 to 5 in two uncollated copies, so each page comes out twice in a row. The
	// setup dialog is shown before printing.
	PDFPrinter.Copies = 2;
	PDFPrinter.FromPage = 2;
	PDFPrinter.ToPage = 5;
	PDFPrinter.Scaling = TxgtPDFPageScaling.psShrinkToFit;
	// This ShowSetupDialog belongs to the printer control and is separate from the flag of the
	// same name on PDFDoc.
	PDFPrinter.ShowSetupDialog=true;
	PDFPrinter.TextOutputPrecision = TxgtTextOutputPrecision.frTrueType;
	PDFPrinter.PrintDoc();
}



}  // end class frmMain
}//namespace Document_Management_Sample_Pro
