Partial Class frmLic
	Inherits Form

	''' <summary>
	''' Clean up any resources being used.
	''' </summary>
	Protected Overrides Overloads Sub Dispose([disposing] As Boolean)
		If [disposing] Then
			If components IsNot Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose([disposing])
	End Sub

	' Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	
	''' <summary>
	''' Required method for Designer support - do not modify
	''' the contents of this method with the code editor.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
           Me.label1 = New Label()
           Me.groupBox1 = New GroupBox()
           Me.btnCancel = New Button()
           Me.btnOK = New Button()
           Me.edtLicKey = New TextBox()
           Me.groupBox1.SuspendLayout()
           Me.SuspendLayout()
           '
           'label1
           '
           Me.label1.Font = New Font("Microsoft Sans Serif", 9.75F, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
           Me.label1.Location = New Point(8, 16)
           Me.label1.Name = "label1"
           Me.label1.Size = New Size(360, 80)
           Me.label1.TabIndex = 2
           Me.label1.Text = "This demo requires license key to activate the Gnostice PDFtoolkit ActiveX Contro" & "l. If you are a registered user then please enter the License Key provided to you" & " in the EditBox below. Trial user can just ignore this message by clicking canc" & "el."
           Me.label1.TextAlign = ContentAlignment.MiddleLeft
           '
           'groupBox1
           '
           Me.groupBox1.Controls.Add(Me.btnCancel)
           Me.groupBox1.Controls.Add(Me.btnOK)
           Me.groupBox1.Controls.Add(Me.edtLicKey)
           Me.groupBox1.Location = New Point(0, 0)
           Me.groupBox1.Name = "groupBox1"
           Me.groupBox1.Size = New Size(380, 192)
           Me.groupBox1.TabIndex = 3
           Me.groupBox1.TabStop = False
           '
           'btnCancel
           '
           Me.btnCancel.DialogResult = DialogResult.Cancel
           Me.btnCancel.Location = New Point(192, 144)
           Me.btnCancel.Name = "btnCancel"
           Me.btnCancel.TabIndex = 2
           Me.btnCancel.Text = "Cancel"
           '
           'btnOK
           '
           Me.btnOK.DialogResult = DialogResult.OK
           Me.btnOK.Location = New Point(96, 144)
           Me.btnOK.Name = "btnOK"
           Me.btnOK.TabIndex = 1
           Me.btnOK.Text = "OK"
           '
           'edtLicKey
           '
           Me.edtLicKey.Location = New Point(64, 112)
           Me.edtLicKey.Name = "edtLicKey"
           Me.edtLicKey.Size = New Size(256, 20)
           Me.edtLicKey.TabIndex = 0
           Me.edtLicKey.Text = "Enter your License Key Here"
           '
           'frmLic
           '
           Me.AutoScaleBaseSize = New Size(5, 13)
           Me.ClientSize = New Size(380, 193)
           Me.Controls.Add(Me.label1)
           Me.Controls.Add(Me.groupBox1)
           Me.FormBorderStyle = FormBorderStyle.FixedDialog
           Me.MaximizeBox = False
           Me.MinimizeBox = False
           Me.Name = "frmLic"
           Me.StartPosition = FormStartPosition.CenterParent
           Me.Text = "Gnostice PDFtoolkit ActiveX Control"
           Me.groupBox1.ResumeLayout(False)
           Me.ResumeLayout(False)

       End Sub
       Friend WithEvents label1 As Label
       Friend WithEvents groupBox1 As GroupBox
       Friend WithEvents btnCancel As Button
       Friend WithEvents btnOK As Button
       Friend WithEvents edtLicKey As TextBox

   End Class
