<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPDFElem
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents ColYOri As System.Windows.Forms.ColumnHeader
    Friend WithEvents gbFormFill As System.Windows.Forms.GroupBox
    Friend WithEvents ColXOri As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColType As System.Windows.Forms.ColumnHeader

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ColYOri = New System.Windows.Forms.ColumnHeader
        Me.gbFormFill = New System.Windows.Forms.GroupBox
        Me.ColXOri = New System.Windows.Forms.ColumnHeader
        Me.ColNo = New System.Windows.Forms.ColumnHeader
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColType = New System.Windows.Forms.ColumnHeader
        Me.SuspendLayout()
        '
        'ColYOri
        '
        Me.ColYOri.Text = "YCordOrigin"
        Me.ColYOri.Width = 80
        '
        'gbFormFill
        '
        Me.gbFormFill.Location = New System.Drawing.Point(0, -2)
        Me.gbFormFill.Name = "gbFormFill"
        Me.gbFormFill.Size = New System.Drawing.Size(672, 344)
        Me.gbFormFill.TabIndex = 25
        Me.gbFormFill.TabStop = False
        '
        'ColXOri
        '
        Me.ColXOri.Text = "XCordOrigin"
        Me.ColXOri.Width = 80
        '
        'ColNo
        '
        Me.ColNo.Text = " #"
        Me.ColNo.Width = 30
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColNo, Me.ColType, Me.ColXOri, Me.ColYOri})
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(8, 32)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(656, 304)
        Me.ListView1.TabIndex = 23
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColType
        '
        Me.ColType.Text = "Type"
        '
        'frmPDFElem
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(672, 341)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.gbFormFill)
        Me.Name = "frmPDFElem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Extract PDF Element Demo"
        Me.ResumeLayout(False)

    End Sub

End Class
