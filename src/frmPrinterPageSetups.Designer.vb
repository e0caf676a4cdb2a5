<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrinterPageSetups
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
		Me.lblPrinter = New C1.Win.C1SuperTooltip.C1SuperLabel
		Me.cboPrinter = New C1.Win.C1List.C1Combo
		Me.frameMargins = New System.Windows.Forms.GroupBox
		Me.lblMarginTop = New C1.Win.C1SuperTooltip.C1SuperLabel
		Me.txtMarginTop = New C1.Win.C1Input.C1TextBox
		Me.lblMarginBottom = New C1.Win.C1SuperTooltip.C1SuperLabel
		Me.txtMarginBottom = New C1.Win.C1Input.C1TextBox
		Me.lblMarginLeft = New C1.Win.C1SuperTooltip.C1SuperLabel
		Me.txtMarginLeft = New C1.Win.C1Input.C1TextBox
		Me.lblMarginRight = New C1.Win.C1SuperTooltip.C1SuperLabel
		Me.txtMarginRight = New C1.Win.C1Input.C1TextBox
		Me.chkLandscape = New System.Windows.Forms.CheckBox
		Me.cmdOK = New C1.Win.C1Input.C1Button
		Me.cmdCancel = New C1.Win.C1Input.C1Button
		CType(Me.cboPrinter, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.frameMargins.SuspendLayout()
		CType(Me.txtMarginTop, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtMarginBottom, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtMarginLeft, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtMarginRight, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.cmdOK, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.cmdCancel, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'lblPrinter
		'
		Me.lblPrinter.AutoSize = True
		Me.lblPrinter.Location = New System.Drawing.Point(8, 12)
		Me.lblPrinter.Name = "lblPrinter"
		Me.lblPrinter.TabIndex = 0
		Me.lblPrinter.Text = "Printer:"
		'
		'cboPrinter
		'
		Me.cboPrinter.DataMode = C1.Win.C1List.DataModeEnum.AddItem
		Me.cboPrinter.LimitToList = True
		Me.cboPrinter.Location = New System.Drawing.Point(64, 9)
		Me.cboPrinter.Name = "cboPrinter"
		Me.cboPrinter.Size = New System.Drawing.Size(216, 21)
		Me.cboPrinter.TabIndex = 1
		Me.cboPrinter.VisualStyle = C1.Win.C1List.VisualStyle.Office2007Blue
		'
		'frameMargins
		Me.frameMargins.Controls.Add(Me.lblMarginTop)
		Me.frameMargins.Controls.Add(Me.txtMarginTop)
		Me.frameMargins.Controls.Add(Me.lblMarginBottom)
		Me.frameMargins.Controls.Add(Me.txtMarginBottom)
		Me.frameMargins.Controls.Add(Me.lblMarginLeft)
		Me.frameMargins.Controls.Add(Me.txtMarginLeft)
		Me.frameMargins.Controls.Add(Me.lblMarginRight)
		Me.frameMargins.Controls.Add(Me.txtMarginRight)
		Me.frameMargins.Location = New System.Drawing.Point(8, 40)
		Me.frameMargins.Name = "frameMargins"
		Me.frameMargins.Size = New System.Drawing.Size(272, 128)
		Me.frameMargins.TabIndex = 2
		Me.frameMargins.TabStop = False
		Me.frameMargins.Text = "Margins (hundredths of an inch)"
		'
		'lblMarginTop
		'
		Me.lblMarginTop.AutoSize = True
		Me.lblMarginTop.Location = New System.Drawing.Point(10, 20)
		Me.lblMarginTop.Name = "lblMarginTop"
		Me.lblMarginTop.TabIndex = 0
		Me.lblMarginTop.Text = "Top:"
		'
		'txtMarginTop
		'
		Me.txtMarginTop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtMarginTop.Location = New System.Drawing.Point(72, 20)
		Me.txtMarginTop.Name = "txtMarginTop"
		Me.txtMarginTop.Size = New System.Drawing.Size(48, 18)
		Me.txtMarginTop.TabIndex = 1
		Me.txtMarginTop.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
		Me.txtMarginTop.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
		'
		'lblMarginBottom
		'
		Me.lblMarginBottom.AutoSize = True
		Me.lblMarginBottom.Location = New System.Drawing.Point(10, 46)
		Me.lblMarginBottom.Name = "lblMarginBottom"
		Me.lblMarginBottom.TabIndex = 2
		Me.lblMarginBottom.Text = "Bottom:"
		'
		'txtMarginBottom
		'
		Me.txtMarginBottom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtMarginBottom.Location = New System.Drawing.Point(72, 46)
		Me.txtMarginBottom.Name = "txtMarginBottom"
		Me.txtMarginBottom.Size = New System.Drawing.Size(48, 18)
		Me.txtMarginBottom.TabIndex = 3
		Me.txtMarginBottom.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
		Me.txtMarginBottom.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
		'
		'lblMarginLeft
		'
		Me.lblMarginLeft.AutoSize = True
		Me.lblMarginLeft.Location = New System.Drawing.Point(10, 72)
		Me.lblMarginLeft.Name = "lblMarginLeft"
		Me.lblMarginLeft.TabIndex = 4
		Me.lblMarginLeft.Text = "Left:"
		'
		'txtMarginLeft
		'
		Me.txtMarginLeft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtMarginLeft.Location = New System.Drawing.Point(72, 72)
		Me.txtMarginLeft.Name = "txtMarginLeft"
		Me.txtMarginLeft.Size = New System.Drawing.Size(48, 18)
		Me.txtMarginLeft.TabIndex = 5
		Me.txtMarginLeft.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
		Me.txtMarginLeft.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
		'
		'lblMarginRight
		'
		Me.lblMarginRight.AutoSize = True
		Me.lblMarginRight.Location = New System.Drawing.Point(10, 98)
		Me.lblMarginRight.Name = "lblMarginRight"
		Me.lblMarginRight.TabIndex = 6
		Me.lblMarginRight.Text = "Right:"
		'
		'txtMarginRight
		'
		Me.txtMarginRight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtMarginRight.Location = New System.Drawing.Point(72, 98)
		Me.txtMarginRight.Name = "txtMarginRight"
		Me.txtMarginRight.Size = New System.Drawing.Size(48, 18)
		Me.txtMarginRight.TabIndex = 7
		Me.txtMarginRight.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
		Me.txtMarginRight.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
		'
		'chkLandscape
		'
		Me.chkLandscape.AutoSize = True
		Me.chkLandscape.Location = New System.Drawing.Point(12, 176)
		Me.chkLandscape.Name = "chkLandscape"
		Me.chkLandscape.TabIndex = 3
		Me.chkLandscape.Text = "Landscape"
		Me.chkLandscape.UseVisualStyleBackColor = True
		'
		'cmdOK
		'
		Me.cmdOK.Location = New System.Drawing.Point(124, 204)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.Size = New System.Drawing.Size(75, 23)
		Me.cmdOK.TabIndex = 4
		Me.cmdOK.Text = "OK"
		Me.cmdOK.UseVisualStyleBackColor = True
		Me.cmdOK.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
		'
		'cmdCancel
		'
		Me.cmdCancel.Location = New System.Drawing.Point(205, 204)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
		Me.cmdCancel.TabIndex = 5
		Me.cmdCancel.Text = "Cancel"
		Me.cmdCancel.UseVisualStyleBackColor = True
		Me.cmdCancel.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
		'
		'frmPrinterPageSetups
		'
		Me.AcceptButton = Me.cmdOK
		Me.CancelButton = Me.cmdCancel
		Me.ClientSize = New System.Drawing.Size(288, 236)
		Me.Controls.Add(Me.lblPrinter)
		Me.Controls.Add(Me.cboPrinter)
		Me.Controls.Add(Me.frameMargins)
		Me.Controls.Add(Me.chkLandscape)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.cmdCancel)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmPrinterPageSetups"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Printer and Page Setup"
		CType(Me.cboPrinter, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtMarginTop, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtMarginBottom, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtMarginLeft, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtMarginRight, System.ComponentModel.ISupportInitialize).EndInit()
		Me.frameMargins.ResumeLayout(False)
		Me.frameMargins.PerformLayout()
		CType(Me.cmdOK, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cmdCancel, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents lblPrinter As C1.Win.C1SuperTooltip.C1SuperLabel
	Friend WithEvents cboPrinter As C1.Win.C1List.C1Combo
	Friend WithEvents frameMargins As System.Windows.Forms.GroupBox
	Friend WithEvents lblMarginTop As C1.Win.C1SuperTooltip.C1SuperLabel
	Friend WithEvents txtMarginTop As C1.Win.C1Input.C1TextBox
	Friend WithEvents lblMarginBottom As C1.Win.C1SuperTooltip.C1SuperLabel
	Friend WithEvents txtMarginBottom As C1.Win.C1Input.C1TextBox
	Friend WithEvents lblMarginLeft As C1.Win.C1SuperTooltip.C1SuperLabel
	Friend WithEvents txtMarginLeft As C1.Win.C1Input.C1TextBox
	Friend WithEvents lblMarginRight As C1.Win.C1SuperTooltip.C1SuperLabel
	Friend WithEvents txtMarginRight As C1.Win.C1Input.C1TextBox
	Friend WithEvents chkLandscape As System.Windows.Forms.CheckBox
	Friend WithEvents cmdOK As C1.Win.C1Input.C1Button
	Friend WithEvents cmdCancel As C1.Win.C1Input.C1Button
#End Region
End Class
