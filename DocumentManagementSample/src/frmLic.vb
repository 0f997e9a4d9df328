''' <summary>
''' Summary description for frmLic.
''' </summary>
Public Class frmLic

	Public Sub New()
		MyBase.New()
		
		'
		' Required for Windows Form Designer support
		'
		InitializeComponent()
	End Sub

       ''' <summary>
       ''' Set only by OK; stays Nothing when the dialog is cancelled.
       ''' </summary>
       Public LicKey As String

       Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
		LicKey = edtLicKey.Text
       End Sub

       ''' <summary>
       ''' Closing is handled by the button's DialogResult.
       ''' </summary>
       Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
       End Sub
   End Class
