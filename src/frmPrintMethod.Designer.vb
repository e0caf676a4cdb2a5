<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrintMethod
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.framePrintMethod = New System.Windows.Forms.GroupBox
		Me.optRegisteredProgram = New System.Windows.Forms.RadioButton
		Me.optPrintAsImages = New System.Windows.Forms.RadioButton
		Me.cmdOK = New C1.Win.C1Input.C1Button
		Me.cmdCancel = New C1.Win.C1Input.C1Button
		Me.framePrintMethod.SuspendLayout()
		Me.SuspendLayout()
		'
		'framePrintMethod
		'
		Me.framePrintMethod.Controls.Add(Me.optRegisteredProgram)
		Me.framePrintMethod.Controls.Add(Me.optPrintAsImages)
		Me.framePrintMethod.Location = New System.Drawing.Point(8, 8)
		Me.framePrintMethod.Name = "framePrintMethod"
		Me.framePrintMethod.Size = New System.Drawing.Size(300, 72)
		Me.framePrintMethod.TabIndex = 0
		Me.framePrintMethod.TabStop = False
		Me.framePrintMethod.Text = "How PDF files are printed"
		'
		'optRegisteredProgram
		'
		Me.optRegisteredProgram.AutoSize = True
		Me.optRegisteredProgram.Location = New System.Drawing.Point(10, 20)
		Me.optRegisteredProgram.Name = "optRegisteredProgram"
		Me.optRegisteredProgram.TabIndex = 0
		Me.optRegisteredProgram.Text = "Print with the program registered for PDF files"
		'
		'optPrintAsImages
		'
		Me.optPrintAsImages.AutoSize = True
		Me.optPrintAsImages.Location = New System.Drawing.Point(10, 44)
		Me.optPrintAsImages.Name = "optPrintAsImages"
		Me.optPrintAsImages.TabIndex = 1
		Me.optPrintAsImages.Text = "Print as images (uses the Image Options)"
		'
		'cmdOK
		'
		Me.cmdOK.Location = New System.Drawing.Point(152, 88)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.Size = New System.Drawing.Size(75, 23)
		Me.cmdOK.TabIndex = 1
		Me.cmdOK.Text = "OK"
		Me.cmdOK.UseVisualStyleBackColor = True
		Me.cmdOK.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
		'
		'cmdCancel
		'
		Me.cmdCancel.Location = New System.Drawing.Point(233, 88)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
		Me.cmdCancel.TabIndex = 2
		Me.cmdCancel.Text = "Cancel"
		Me.cmdCancel.UseVisualStyleBackColor = True
		Me.cmdCancel.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
		'
		'frmPrintMethod
		'
		Me.AcceptButton = Me.cmdOK
		Me.CancelButton = Me.cmdCancel
		Me.ClientSize = New System.Drawing.Size(316, 120)
		Me.Controls.Add(Me.framePrintMethod)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.cmdCancel)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmPrintMethod"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Print Method"
		Me.framePrintMethod.ResumeLayout(False)
		Me.framePrintMethod.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents framePrintMethod As System.Windows.Forms.GroupBox
	Friend WithEvents optRegisteredProgram As System.Windows.Forms.RadioButton
	Friend WithEvents optPrintAsImages As System.Windows.Forms.RadioButton
	Friend WithEvents cmdOK As C1.Win.C1Input.C1Button
	Friend WithEvents cmdCancel As C1.Win.C1Input.C1Button
#End Region
End Class
