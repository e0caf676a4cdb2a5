<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC1
	Inherits System.Windows.Forms.UserControl
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'UserControl overrides dispose to clean up the component list.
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
	' NOTE: The following procedure is required by the Windows Form Designer
	' It can be modified using the Windows Form Designer.
	' Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UC1))
		Me.vsIndexTab1 = New C1.Win.C1Command.C1DockingTab
		Me.C1DockingTabPage1 = New C1.Win.C1Command.C1DockingTabPage
		Me.frmInvokingPrintOnDemand = New System.Windows.Forms.GroupBox
		Me.PictureBox3 = New System.Windows.Forms.PictureBox
		Me.PictureBox2 = New System.Windows.Forms.PictureBox
		Me.PictureBox1 = New System.Windows.Forms.PictureBox
		Me.lblBothHotkey = New C1.Win.C1SuperTooltip.C1SuperLabel
		Me.lblAttachmentsHotkey = New C1.Win.C1SuperTooltip.C1SuperLabel
		Me.lblEmailHotkey = New C1.Win.C1SuperTooltip.C1SuperLabel
		Me.cmdChooseBothHotkeys = New C1.Win.C1Input.C1Button
		Me.chkEnablePrintBothButton = New System.Windows.Forms.CheckBox
		Me.chkEnablePrintBothHotkey = New System.Windows.Forms.CheckBox
		Me.cmdChooseAttachmentsHotkeys = New C1.Win.C1Input.C1Button
		Me.chkEnablePrintAttachmentsButton = New System.Windows.Forms.CheckBox
		Me.chkEnablePrintAttachmentsHotkey = New System.Windows.Forms.CheckBox
		Me.cmdChooseEmailHotkeys = New C1.Win.C1Input.C1Button
		Me.chkEnablePrintEmailButton = New System.Windows.Forms.CheckBox
		Me.chkEnablePrintEmailHotkey = New System.Windows.Forms.CheckBox
		Me.C1DockingTabPage2 = New C1.Win.C1Command.C1DockingTabPage
		Me.frmPrinterAndPageSetup = New System.Windows.Forms.GroupBox
		Me.cmdPrinterPageSetup = New C1.Win.C1Input.C1Button
		Me.framePDFOptions = New System.Windows.Forms.GroupBox
		Me.cmdPrintMethod = New C1.Win.C1Input.C1Button
		Me.frmOptionalTemporaryPrintingFolder = New System.Windows.Forms.GroupBox
		Me.chkIncludeAccountNameWanted = New System.Windows.Forms.CheckBox
		Me.cboPageNumbersAlignment = New C1.Win.C1List.C1Combo
		Me.lblComma = New C1.Win.C1SuperTooltip.C1SuperLabel
		Me.cboPageNumberPosition = New C1.Win.C1List.C1Combo
		Me.lblPageNumbersInstructions = New C1.Win.C1SuperTooltip.C1SuperLabel
		Me.chkRemoveEmailHeaderWanted = New System.Windows.Forms.CheckBox
		Me.chkPageNumbersWanted = New System.Windows.Forms.CheckBox
		Me.chkMarkAsReadWanted = New System.Windows.Forms.CheckBox
		Me.chkSuppressZeroNotificationsWanted = New System.Windows.Forms.CheckBox
		Me.lbl2PauseforSeconds = New C1.Win.C1SuperTooltip.C1SuperLabel
		Me.txtPauseForSeconds = New C1.Win.C1Input.C1TextBox
		Me.lbl1PauseForSeconds = New C1.Win.C1SuperTooltip.C1SuperLabel
		Me.frmImageOptions = New System.Windows.Forms.GroupBox
		Me.txtNumberOfCopies = New C1.Win.C1Input.C1TextBox
		Me.lblNumberOfCopies = New C1.Win.C1SuperTooltip.C1SuperLabel
		Me.chkCollate = New System.Windows.Forms.CheckBox
		Me.chkCenterPage = New System.Windows.Forms.CheckBox
		Me.chkFitToResize = New System.Windows.Forms.CheckBox
		CType(Me.vsIndexTab1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.vsIndexTab1.SuspendLayout()
		Me.C1DockingTabPage1.SuspendLayout()
		Me.frmInvokingPrintOnDemand.SuspendLayout()
		CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.cmdChooseBothHotkeys, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.cmdChooseAttachmentsHotkeys, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.cmdChooseEmailHotkeys, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.C1DockingTabPage2.SuspendLayout()
		Me.frmPrinterAndPageSetup.SuspendLayout()
		CType(Me.cmdPrinterPageSetup, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.framePDFOptions.SuspendLayout()
		CType(Me.cmdPrintMethod, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.frmOptionalTemporaryPrintingFolder.SuspendLayout()
		CType(Me.cboPageNumbersAlignment, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.cboPageNumberPosition, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtPauseForSeconds, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.frmImageOptions.SuspendLayout()
		CType(Me.txtNumberOfCopies, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'vsIndexTab1
		'
		Me.vsIndexTab1.Controls.Add(Me.C1DockingTabPage1)
		Me.vsIndexTab1.Controls.Add(Me.C1DockingTabPage2)
		Me.vsIndexTab1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.vsIndexTab1.Location = New System.Drawing.Point(0, 0)
		Me.vsIndexTab1.Name = "vsIndexTab1"
		Me.vsIndexTab1.SelectedIndex = 1
		Me.vsIndexTab1.Size = New System.Drawing.Size(480, 400)
		Me.vsIndexTab1.TabIndex = 0
		Me.vsIndexTab1.TabsSpacing = 5
		Me.vsIndexTab1.TabStyle = C1.Win.C1Command.TabStyleEnum.Office2007
		Me.vsIndexTab1.VisualStyle = C1.Win.C1Command.VisualStyle.Custom
		Me.vsIndexTab1.VisualStyleBase = C1.Win.C1Command.VisualStyle.Office2010Blue
		'
		'C1DockingTabPage1
		'
		Me.C1DockingTabPage1.Controls.Add(Me.frmInvokingPrintOnDemand)
		Me.C1DockingTabPage1.Location = New System.Drawing.Point(1, 24)
		Me.C1DockingTabPage1.Name = "C1DockingTabPage1"
		Me.C1DockingTabPage1.Size = New System.Drawing.Size(478, 375)
		Me.C1DockingTabPage1.TabIndex = 0
		Me.C1DockingTabPage1.Text = "&Settings"
		'
		'frmInvokingPrintOnDemand
		'
		Me.frmInvokingPrintOnDemand.AutoSize = True
		Me.frmInvokingPrintOnDemand.Controls.Add(Me.PictureBox3)
		Me.frmInvokingPrintOnDemand.Controls.Add(Me.PictureBox2)
		Me.frmInvokingPrintOnDemand.Controls.Add(Me.PictureBox1)
		Me.frmInvokingPrintOnDemand.Controls.Add(Me.lblBothHotkey)
		Me.frmInvokingPrintOnDemand.Controls.Add(Me.lblAttachmentsHotkey)
		Me.frmInvokingPrintOnDemand.Controls.Add(Me.lblEmailHotkey)
		Me.frmInvokingPrintOnDemand.Controls.Add(Me.cmdChooseBothHotkeys)
		Me.frmInvokingPrintOnDemand.Controls.Add(Me.chkEnablePrintBothButton)
		Me.frmInvokingPrintOnDemand.Controls.Add(Me.chkEnablePrintBothHotkey)
		Me.frmInvokingPrintOnDemand.Controls.Add(Me.cmdChooseAttachmentsHotkeys)
		Me.frmInvokingPrintOnDemand.Controls.Add(Me.chkEnablePrintAttachmentsButton)
		Me.frmInvokingPrintOnDemand.Controls.Add(Me.chkEnablePrintAttachmentsHotkey)
		Me.frmInvokingPrintOnDemand.Controls.Add(Me.cmdChooseEmailHotkeys)
		Me.frmInvokingPrintOnDemand.Controls.Add(Me.chkEnablePrintEmailButton)
		Me.frmInvokingPrintOnDemand.Controls.Add(Me.chkEnablePrintEmailHotkey)
		Me.frmInvokingPrintOnDemand.Location = New System.Drawing.Point(8, 12)
		Me.frmInvokingPrintOnDemand.Name = "frmInvokingPrintOnDemand"
		Me.frmInvokingPrintOnDemand.Size = New System.Drawing.Size(450, 185)
		Me.frmInvokingPrintOnDemand.TabIndex = 0
		Me.frmInvokingPrintOnDemand.TabStop = False
		Me.frmInvokingPrintOnDemand.Text = "Invoking Print On Demand"
		'
		'PictureBox3
		'
		Me.PictureBox3.Image = My.Resources.Resources.printEmail
		Me.PictureBox3.Location = New System.Drawing.Point(174, 42)
		Me.PictureBox3.Name = "PictureBox3"
		Me.PictureBox3.Size = New System.Drawing.Size(16, 20)
		Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.PictureBox3.TabIndex = 17
		Me.PictureBox3.TabStop = False
		'
		'PictureBox2
		'
		Me.PictureBox2.Image = My.Resources.Resources.printAttachments
		Me.PictureBox2.Location = New System.Drawing.Point(202, 94)
		Me.PictureBox2.Name = "PictureBox2"
		Me.PictureBox2.Size = New System.Drawing.Size(16, 20)
		Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.PictureBox2.TabIndex = 16
		Me.PictureBox2.TabStop = False
		'
		'PictureBox1
		'
		Me.PictureBox1.Image = My.Resources.Resources.PrintBoth
		Me.PictureBox1.Location = New System.Drawing.Point(174, 146)
		Me.PictureBox1.Name = "PictureBox1"
		Me.PictureBox1.Size = New System.Drawing.Size(16, 20)
		Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.PictureBox1.TabIndex = 15
		Me.PictureBox1.TabStop = False
		'
		'lblBothHotkey
		'
		Me.lblBothHotkey.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblBothHotkey.Location = New System.Drawing.Point(206, 124)
		Me.lblBothHotkey.Name = "lblBothHotkey"
		Me.lblBothHotkey.Size = New System.Drawing.Size(108, 22)
		Me.lblBothHotkey.TabIndex = 14
		Me.lblBothHotkey.Text = "C1SuperLabel3"
		Me.lblBothHotkey.UseMnemonic = True
		'
		'lblAttachmentsHotkey
		'
		Me.lblAttachmentsHotkey.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblAttachmentsHotkey.Location = New System.Drawing.Point(206, 72)
		Me.lblAttachmentsHotkey.Name = "lblAttachmentsHotkey"
		Me.lblAttachmentsHotkey.Size = New System.Drawing.Size(108, 22)
		Me.lblAttachmentsHotkey.TabIndex = 13
		Me.lblAttachmentsHotkey.Text = "C1SuperLabel2"
		Me.lblAttachmentsHotkey.UseMnemonic = True
		'
		'lblEmailHotkey
		'
		Me.lblEmailHotkey.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblEmailHotkey.Location = New System.Drawing.Point(206, 22)
		Me.lblEmailHotkey.Name = "lblEmailHotkey"
		Me.lblEmailHotkey.Size = New System.Drawing.Size(108, 22)
		Me.lblEmailHotkey.TabIndex = 12
		Me.lblEmailHotkey.Text = "C1SuperLabel1"
		Me.lblEmailHotkey.UseMnemonic = True
		'
		'cmdChooseBothHotkeys
		'
		Me.cmdChooseBothHotkeys.AutoSize = True
		Me.cmdChooseBothHotkeys.Location = New System.Drawing.Point(322, 124)
		Me.cmdChooseBothHotkeys.Name = "cmdChooseBothHotkeys"
		Me.cmdChooseBothHotkeys.Size = New System.Drawing.Size(115, 23)
		Me.cmdChooseBothHotkeys.TabIndex = 7
		Me.cmdChooseBothHotkeys.Text = "Choose Hotkey..."
		Me.cmdChooseBothHotkeys.UseVisualStyleBackColor = True
		Me.cmdChooseBothHotkeys.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
		'
		'chkEnablePrintBothButton
		'
		Me.chkEnablePrintBothButton.AutoSize = True
		Me.chkEnablePrintBothButton.Location = New System.Drawing.Point(16, 148)
		Me.chkEnablePrintBothButton.Name = "chkEnablePrintBothButton"
		Me.chkEnablePrintBothButton.Size = New System.Drawing.Size(146, 17)
		Me.chkEnablePrintBothButton.TabIndex = 8
		Me.chkEnablePrintBothButton.Text = "Show ""Print Both"" Button"
		Me.chkEnablePrintBothButton.UseVisualStyleBackColor = True
		'
		'chkEnablePrintBothHotkey
		'
		Me.chkEnablePrintBothHotkey.AutoSize = True
		Me.chkEnablePrintBothHotkey.Location = New System.Drawing.Point(16, 126)
		Me.chkEnablePrintBothHotkey.Name = "chkEnablePrintBothHotkey"
		Me.chkEnablePrintBothHotkey.Size = New System.Drawing.Size(158, 17)
		Me.chkEnablePrintBothHotkey.TabIndex = 6
		Me.chkEnablePrintBothHotkey.Text = "Enable ""Print Both"" Hotkey:"
		Me.chkEnablePrintBothHotkey.UseVisualStyleBackColor = True
		'
		'cmdChooseAttachmentsHotkeys
		'
		Me.cmdChooseAttachmentsHotkeys.AutoSize = True
		Me.cmdChooseAttachmentsHotkeys.Location = New System.Drawing.Point(322, 72)
		Me.cmdChooseAttachmentsHotkeys.Name = "cmdChooseAttachmentsHotkeys"
		Me.cmdChooseAttachmentsHotkeys.Size = New System.Drawing.Size(115, 23)
		Me.cmdChooseAttachmentsHotkeys.TabIndex = 4
		Me.cmdChooseAttachmentsHotkeys.Text = "Choose Hotkey..."
		Me.cmdChooseAttachmentsHotkeys.UseVisualStyleBackColor = True
		Me.cmdChooseAttachmentsHotkeys.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
		'
		'chkEnablePrintAttachmentsButton
		'
		Me.chkEnablePrintAttachmentsButton.AutoSize = True
		Me.chkEnablePrintAttachmentsButton.Location = New System.Drawing.Point(16, 96)
		Me.chkEnablePrintAttachmentsButton.Name = "chkEnablePrintAttachmentsButton"
		Me.chkEnablePrintAttachmentsButton.Size = New System.Drawing.Size(183, 17)
		Me.chkEnablePrintAttachmentsButton.TabIndex = 5
		Me.chkEnablePrintAttachmentsButton.Text = "Show ""Print Attachments"" Button"
		Me.chkEnablePrintAttachmentsButton.UseVisualStyleBackColor = True
		'
		'chkEnablePrintAttachmentsHotkey
		'
		Me.chkEnablePrintAttachmentsHotkey.AutoSize = True
		Me.chkEnablePrintAttachmentsHotkey.Location = New System.Drawing.Point(16, 74)
		Me.chkEnablePrintAttachmentsHotkey.Name = "chkEnablePrintAttachmentsHotkey"
		Me.chkEnablePrintAttachmentsHotkey.Size = New System.Drawing.Size(195, 17)
		Me.chkEnablePrintAttachmentsHotkey.TabIndex = 3
		Me.chkEnablePrintAttachmentsHotkey.Text = "Enable ""Print Attachments"" Hotkey:"
		Me.chkEnablePrintAttachmentsHotkey.UseVisualStyleBackColor = True
		'
		'cmdChooseEmailHotkeys
		'
		Me.cmdChooseEmailHotkeys.AutoSize = True
		Me.cmdChooseEmailHotkeys.Location = New System.Drawing.Point(322, 22)
		Me.cmdChooseEmailHotkeys.Name = "cmdChooseEmailHotkeys"
		Me.cmdChooseEmailHotkeys.Size = New System.Drawing.Size(115, 23)
		Me.cmdChooseEmailHotkeys.TabIndex = 1
		Me.cmdChooseEmailHotkeys.Text = "Choose Hotkey..."
		Me.cmdChooseEmailHotkeys.UseVisualStyleBackColor = True
		Me.cmdChooseEmailHotkeys.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
		'
		'chkEnablePrintEmailButton
		'
		Me.chkEnablePrintEmailButton.AutoSize = True
		Me.chkEnablePrintEmailButton.Location = New System.Drawing.Point(16, 46)
		Me.chkEnablePrintEmailButton.Name = "chkEnablePrintEmailButton"
		Me.chkEnablePrintEmailButton.Size = New System.Drawing.Size(144, 17)
		Me.chkEnablePrintEmailButton.TabIndex = 2
		Me.chkEnablePrintEmailButton.Text = "Show ""Print Item"" Button"
		Me.chkEnablePrintEmailButton.UseVisualStyleBackColor = True
		'
		'chkEnablePrintEmailHotkey
		'
		Me.chkEnablePrintEmailHotkey.AutoSize = True
		Me.chkEnablePrintEmailHotkey.Location = New System.Drawing.Point(16, 24)
		Me.chkEnablePrintEmailHotkey.Name = "chkEnablePrintEmailHotkey"
		Me.chkEnablePrintEmailHotkey.Size = New System.Drawing.Size(162, 17)
		Me.chkEnablePrintEmailHotkey.TabIndex = 0
		Me.chkEnablePrintEmailHotkey.Text = "Enable ""Print Item"" Hotkey:  "
		Me.chkEnablePrintEmailHotkey.UseVisualStyleBackColor = True
		'
		'C1DockingTabPage2
		'
		Me.C1DockingTabPage2.Controls.Add(Me.frmPrinterAndPageSetup)
		Me.C1DockingTabPage2.Controls.Add(Me.framePDFOptions)
		Me.C1DockingTabPage2.Controls.Add(Me.frmOptionalTemporaryPrintingFolder)
		Me.C1DockingTabPage2.Controls.Add(Me.frmImageOptions)
		Me.C1DockingTabPage2.Location = New System.Drawing.Point(1, 24)
		Me.C1DockingTabPage2.Name = "C1DockingTabPage2"
		Me.C1DockingTabPage2.Size = New System.Drawing.Size(478, 375)
		Me.C1DockingTabPage2.TabIndex = 1
		Me.C1DockingTabPage2.Text = "&Advanced"
		'
		'frmPrinterAndPageSetup
		'
		Me.frmPrinterAndPageSetup.Controls.Add(Me.cmdPrinterPageSetup)
		Me.frmPrinterAndPageSetup.Location = New System.Drawing.Point(206, 3)
		Me.frmPrinterAndPageSetup.Name = "frmPrinterAndPageSetup"
		Me.frmPrinterAndPageSetup.Size = New System.Drawing.Size(249, 65)
		Me.frmPrinterAndPageSetup.TabIndex = 8
		Me.frmPrinterAndPageSetup.TabStop = False
		Me.frmPrinterAndPageSetup.Text = "Change the printer, margins and other settings:"
		'
		'cmdPrinterPageSetup
		'
		Me.cmdPrinterPageSetup.Location = New System.Drawing.Point(33, 28)
		Me.cmdPrinterPageSetup.Name = "cmdPrinterPageSetup"
		Me.cmdPrinterPageSetup.Size = New System.Drawing.Size(186, 22)
		Me.cmdPrinterPageSetup.TabIndex = 11
		Me.cmdPrinterPageSetup.Text = "Printer and Page Setup..."
		Me.cmdPrinterPageSetup.UseVisualStyleBackColor = True
		Me.cmdPrinterPageSetup.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
		'
		'framePDFOptions
		'
		Me.framePDFOptions.Controls.Add(Me.cmdPrintMethod)
		Me.framePDFOptions.Location = New System.Drawing.Point(206, 75)
		Me.framePDFOptions.Name = "framePDFOptions"
		Me.framePDFOptions.Size = New System.Drawing.Size(162, 55)
		Me.framePDFOptions.TabIndex = 3
		Me.framePDFOptions.TabStop = False
		Me.framePDFOptions.Text = "PDF Options"
		'
		'cmdPrintMethod
		'
		Me.cmdPrintMethod.AutoSize = True
		Me.cmdPrintMethod.Location = New System.Drawing.Point(23, 19)
		Me.cmdPrintMethod.Name = "cmdPrintMethod"
		Me.cmdPrintMethod.Size = New System.Drawing.Size(108, 23)
		Me.cmdPrintMethod.TabIndex = 0
		Me.cmdPrintMethod.Text = "Print Method"
		Me.cmdPrintMethod.UseVisualStyleBackColor = True
		Me.cmdPrintMethod.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
		'
		'frmOptionalTemporaryPrintingFolder
		'
		Me.frmOptionalTemporaryPrintingFolder.Controls.Add(Me.chkIncludeAccountNameWanted)
		Me.frmOptionalTemporaryPrintingFolder.Controls.Add(Me.cboPageNumbersAlignment)
		Me.frmOptionalTemporaryPrintingFolder.Controls.Add(Me.lblComma)
		Me.frmOptionalTemporaryPrintingFolder.Controls.Add(Me.cboPageNumberPosition)
		Me.frmOptionalTemporaryPrintingFolder.Controls.Add(Me.lblPageNumbersInstructions)
		Me.frmOptionalTemporaryPrintingFolder.Controls.Add(Me.chkRemoveEmailHeaderWanted)
		Me.frmOptionalTemporaryPrintingFolder.Controls.Add(Me.chkPageNumbersWanted)
		Me.frmOptionalTemporaryPrintingFolder.Controls.Add(Me.chkMarkAsReadWanted)
		Me.frmOptionalTemporaryPrintingFolder.Controls.Add(Me.chkSuppressZeroNotificationsWanted)
		Me.frmOptionalTemporaryPrintingFolder.Controls.Add(Me.lbl2PauseforSeconds)
		Me.frmOptionalTemporaryPrintingFolder.Controls.Add(Me.txtPauseForSeconds)
		Me.frmOptionalTemporaryPrintingFolder.Controls.Add(Me.lbl1PauseForSeconds)
		Me.frmOptionalTemporaryPrintingFolder.Location = New System.Drawing.Point(5, 136)
		Me.frmOptionalTemporaryPrintingFolder.Name = "frmOptionalTemporaryPrintingFolder"
		Me.frmOptionalTemporaryPrintingFolder.Size = New System.Drawing.Size(460, 188)
		Me.frmOptionalTemporaryPrintingFolder.TabIndex = 2
		Me.frmOptionalTemporaryPrintingFolder.TabStop = False
		Me.frmOptionalTemporaryPrintingFolder.Text = "Print Options"
		'
		'chkIncludeAccountNameWanted
		'
		Me.chkIncludeAccountNameWanted.AutoSize = True
		Me.chkIncludeAccountNameWanted.Location = New System.Drawing.Point(7, 102)
		Me.chkIncludeAccountNameWanted.Name = "chkIncludeAccountNameWanted"
		Me.chkIncludeAccountNameWanted.Size = New System.Drawing.Size(283, 17)
		Me.chkIncludeAccountNameWanted.TabIndex = 35
		Me.chkIncludeAccountNameWanted.Text = "Include the mailbox owner name at the top of the email"
		Me.chkIncludeAccountNameWanted.UseVisualStyleBackColor = True
		'
		'cboPageNumbersAlignment
		'
		Me.cboPageNumbersAlignment.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
		Me.cboPageNumbersAlignment.AutoSelect = True
		Me.cboPageNumbersAlignment.Caption = ""
		Me.cboPageNumbersAlignment.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
		Me.cboPageNumbersAlignment.ColumnHeaders = False
		Me.cboPageNumbersAlignment.DataMode = C1.Win.C1List.DataModeEnum.AddItem
		Me.cboPageNumbersAlignment.DeadAreaBackColor = System.Drawing.Color.Empty
		Me.cboPageNumbersAlignment.EditorBackColor = System.Drawing.SystemColors.Window
		Me.cboPageNumbersAlignment.EditorForeColor = System.Drawing.SystemColors.WindowText
		Me.cboPageNumbersAlignment.ExtendRightColumn = True
		Me.cboPageNumbersAlignment.Images.Add(CType(resources.GetObject("cboPageNumbersAlignment.Images"), System.Drawing.Image))
		Me.cboPageNumbersAlignment.LimitToList = True
		Me.cboPageNumbersAlignment.Location = New System.Drawing.Point(263, 77)
		Me.cboPageNumbersAlignment.MatchEntryTimeout = CType(2000, Long)
		Me.cboPageNumbersAlignment.MaxDropDownItems = CType(5, Short)
		Me.cboPageNumbersAlignment.MaxLength = 32767
		Me.cboPageNumbersAlignment.MouseCursor = System.Windows.Forms.Cursors.Default
		Me.cboPageNumbersAlignment.Name = "cboPageNumbersAlignment"
		Me.cboPageNumbersAlignment.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
		Me.cboPageNumbersAlignment.RowSubDividerColor = System.Drawing.Color.DarkGray
		Me.cboPageNumbersAlignment.Size = New System.Drawing.Size(65, 21)
		Me.cboPageNumbersAlignment.TabIndex = 34
		Me.cboPageNumbersAlignment.Text = "Left"
		Me.cboPageNumbersAlignment.VisualStyle = C1.Win.C1List.VisualStyle.Office2007Blue
		Me.cboPageNumbersAlignment.PropBag = resources.GetString("cboPageNumbersAlignment.PropBag")
		'
		'lblComma
		'
		Me.lblComma.AutoSize = True
		Me.lblComma.Location = New System.Drawing.Point(251, 79)
		Me.lblComma.Name = "lblComma"
		Me.lblComma.Size = New System.Drawing.Size(9, 19)
		Me.lblComma.TabIndex = 33
		Me.lblComma.Text = ","
		Me.lblComma.UseMnemonic = True
		'
		'cboPageNumberPosition
		'
		Me.cboPageNumberPosition.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
		Me.cboPageNumberPosition.AutoSelect = True
		Me.cboPageNumberPosition.Caption = ""
		Me.cboPageNumberPosition.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
		Me.cboPageNumberPosition.ColumnHeaders = False
		Me.cboPageNumberPosition.DataMode = C1.Win.C1List.DataModeEnum.AddItem
		Me.cboPageNumberPosition.DeadAreaBackColor = System.Drawing.Color.Empty
		Me.cboPageNumberPosition.EditorBackColor = System.Drawing.SystemColors.Window
		Me.cboPageNumberPosition.EditorForeColor = System.Drawing.SystemColors.WindowText
		Me.cboPageNumberPosition.ExtendRightColumn = True
		Me.cboPageNumberPosition.Images.Add(CType(resources.GetObject("cboPageNumberPosition.Images"), System.Drawing.Image))
		Me.cboPageNumberPosition.LimitToList = True
		Me.cboPageNumberPosition.Location = New System.Drawing.Point(186, 77)
		Me.cboPageNumberPosition.MatchEntryTimeout = CType(2000, Long)
		Me.cboPageNumberPosition.MaxDropDownItems = CType(5, Short)
		Me.cboPageNumberPosition.MaxLength = 32767
		Me.cboPageNumberPosition.MouseCursor = System.Windows.Forms.Cursors.Default
		Me.cboPageNumberPosition.Name = "cboPageNumberPosition"
		Me.cboPageNumberPosition.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
		Me.cboPageNumberPosition.RowSubDividerColor = System.Drawing.Color.DarkGray
		Me.cboPageNumberPosition.Size = New System.Drawing.Size(65, 21)
		Me.cboPageNumberPosition.TabIndex = 32
		Me.cboPageNumberPosition.Text = "Bottom"
		Me.cboPageNumberPosition.VisualStyle = C1.Win.C1List.VisualStyle.Office2007Blue
		Me.cboPageNumberPosition.PropBag = resources.GetString("cboPageNumberPosition.PropBag")
		'
		'lblPageNumbersInstructions
		'
		Me.lblPageNumbersInstructions.AutoSize = True
		Me.lblPageNumbersInstructions.Location = New System.Drawing.Point(37, 77)
		Me.lblPageNumbersInstructions.Name = "lblPageNumbersInstructions"
		Me.lblPageNumbersInstructions.Size = New System.Drawing.Size(143, 19)
		Me.lblPageNumbersInstructions.TabIndex = 31
		Me.lblPageNumbersInstructions.Text = "Add the page numbers to the"
		Me.lblPageNumbersInstructions.UseMnemonic = True
		'
		'chkRemoveEmailHeaderWanted
		'
		Me.chkRemoveEmailHeaderWanted.AutoSize = True
		Me.chkRemoveEmailHeaderWanted.Location = New System.Drawing.Point(7, 39)
		Me.chkRemoveEmailHeaderWanted.Name = "chkRemoveEmailHeaderWanted"
		Me.chkRemoveEmailHeaderWanted.Size = New System.Drawing.Size(129, 17)
		Me.chkRemoveEmailHeaderWanted.TabIndex = 30
		Me.chkRemoveEmailHeaderWanted.Text = "Remove email header"
		Me.chkRemoveEmailHeaderWanted.UseVisualStyleBackColor = True
		'
		'chkPageNumbersWanted
		'
		Me.chkPageNumbersWanted.AutoSize = True
		Me.chkPageNumbersWanted.Location = New System.Drawing.Point(7, 59)
		Me.chkPageNumbersWanted.Name = "chkPageNumbersWanted"
		Me.chkPageNumbersWanted.Size = New System.Drawing.Size(194, 17)
		Me.chkPageNumbersWanted.TabIndex = 29
		Me.chkPageNumbersWanted.Text = "Add page numbers to printed emails"
		Me.chkPageNumbersWanted.UseVisualStyleBackColor = True
		'
		'chkMarkAsReadWanted
		'
		Me.chkMarkAsReadWanted.AutoSize = True
		Me.chkMarkAsReadWanted.Location = New System.Drawing.Point(7, 19)
		Me.chkMarkAsReadWanted.Name = "chkMarkAsReadWanted"
		Me.chkMarkAsReadWanted.Size = New System.Drawing.Size(197, 17)
		Me.chkMarkAsReadWanted.TabIndex = 24
		Me.chkMarkAsReadWanted.Text = "After printing, mark the email as read"
		Me.chkMarkAsReadWanted.UseVisualStyleBackColor = True
		'
		'chkSuppressZeroNotificationsWanted
		'
		Me.chkSuppressZeroNotificationsWanted.AutoSize = True
		Me.chkSuppressZeroNotificationsWanted.Location = New System.Drawing.Point(8, 125)
		Me.chkSuppressZeroNotificationsWanted.Name = "chkSuppressZeroNotificationsWanted"
		Me.chkSuppressZeroNotificationsWanted.Size = New System.Drawing.Size(282, 17)
		Me.chkSuppressZeroNotificationsWanted.TabIndex = 1
		Me.chkSuppressZeroNotificationsWanted.Text = "Suppress notifications when no attachments are found"
		Me.chkSuppressZeroNotificationsWanted.UseVisualStyleBackColor = True
		'
		'lbl2PauseforSeconds
		'
		Me.lbl2PauseforSeconds.AutoSize = True
		Me.lbl2PauseforSeconds.Location = New System.Drawing.Point(109, 148)
		Me.lbl2PauseforSeconds.Name = "lbl2PauseforSeconds"
		Me.lbl2PauseforSeconds.Size = New System.Drawing.Size(195, 19)
		Me.lbl2PauseforSeconds.TabIndex = 4
		Me.lbl2PauseforSeconds.Text = "seconds after each print job is submitted"
		Me.lbl2PauseforSeconds.UseMnemonic = True
		'
		'txtPauseForSeconds
		'
		Me.txtPauseForSeconds.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtPauseForSeconds.Location = New System.Drawing.Point(61, 150)
		Me.txtPauseForSeconds.Name = "txtPauseForSeconds"
		Me.txtPauseForSeconds.Size = New System.Drawing.Size(36, 18)
		Me.txtPauseForSeconds.TabIndex = 0
		Me.txtPauseForSeconds.Tag = Nothing
		Me.txtPauseForSeconds.TextDetached = True
		Me.txtPauseForSeconds.Value = "255"
		Me.txtPauseForSeconds.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
		Me.txtPauseForSeconds.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
		'
		'lbl1PauseForSeconds
		'
		Me.lbl1PauseForSeconds.AutoSize = True
		Me.lbl1PauseForSeconds.Location = New System.Drawing.Point(7, 150)
		Me.lbl1PauseForSeconds.Name = "lbl1PauseForSeconds"
		Me.lbl1PauseForSeconds.Size = New System.Drawing.Size(51, 19)
		Me.lbl1PauseForSeconds.TabIndex = 0
		Me.lbl1PauseForSeconds.Text = "Pause for"
		Me.lbl1PauseForSeconds.UseMnemonic = True
		'
		'frmImageOptions
		'
		Me.frmImageOptions.AutoSize = True
		Me.frmImageOptions.Controls.Add(Me.txtNumberOfCopies)
		Me.frmImageOptions.Controls.Add(Me.lblNumberOfCopies)
		Me.frmImageOptions.Controls.Add(Me.chkCollate)
		Me.frmImageOptions.Controls.Add(Me.chkCenterPage)
		Me.frmImageOptions.Controls.Add(Me.chkFitToResize)
		Me.frmImageOptions.Location = New System.Drawing.Point(5, 3)
		Me.frmImageOptions.Name = "frmImageOptions"
		Me.frmImageOptions.Size = New System.Drawing.Size(195, 127)
		Me.frmImageOptions.TabIndex = 1
		Me.frmImageOptions.TabStop = False
		Me.frmImageOptions.Text = "Image Options"
		'
		'txtNumberOfCopies
		'
		Me.txtNumberOfCopies.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtNumberOfCopies.Location = New System.Drawing.Point(142, 88)
		Me.txtNumberOfCopies.Name = "txtNumberOfCopies"
		Me.txtNumberOfCopies.Size = New System.Drawing.Size(32, 18)
		Me.txtNumberOfCopies.TabIndex = 3
		Me.txtNumberOfCopies.Tag = Nothing
		Me.txtNumberOfCopies.TextDetached = True
		Me.txtNumberOfCopies.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
		Me.txtNumberOfCopies.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
		'
		'lblNumberOfCopies
		'
		Me.lblNumberOfCopies.Location = New System.Drawing.Point(8, 86)
		Me.lblNumberOfCopies.Name = "lblNumberOfCopies"
		Me.lblNumberOfCopies.Size = New System.Drawing.Size(132, 22)
		Me.lblNumberOfCopies.TabIndex = 3
		Me.lblNumberOfCopies.Text = "Number of copies to print:"
		Me.lblNumberOfCopies.UseMnemonic = True
		'
		'chkCollate
		'
		Me.chkCollate.AutoSize = True
		Me.chkCollate.Location = New System.Drawing.Point(10, 62)
		Me.chkCollate.Name = "chkCollate"
		Me.chkCollate.Size = New System.Drawing.Size(58, 17)
		Me.chkCollate.TabIndex = 2
		Me.chkCollate.Text = "Collate"
		Me.chkCollate.UseVisualStyleBackColor = True
		'
		'chkCenterPage
		'
		Me.chkCenterPage.AutoSize = True
		Me.chkCenterPage.Location = New System.Drawing.Point(10, 40)
		Me.chkCenterPage.Name = "chkCenterPage"
		Me.chkCenterPage.Size = New System.Drawing.Size(166, 17)
		Me.chkCenterPage.TabIndex = 1
		Me.chkCenterPage.Text = "Center the image on the page"
		Me.chkCenterPage.UseVisualStyleBackColor = True
		'
		'chkFitToResize
		'
		Me.chkFitToResize.AutoSize = True
		Me.chkFitToResize.Location = New System.Drawing.Point(10, 18)
		Me.chkFitToResize.Name = "chkFitToResize"
		Me.chkFitToResize.Size = New System.Drawing.Size(175, 17)
		Me.chkFitToResize.TabIndex = 0
		Me.chkFitToResize.Text = "Resize the image to fit the page"
		Me.chkFitToResize.UseVisualStyleBackColor = True
		'
		'UC1
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.AutoSize = True
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
		Me.Controls.Add(Me.vsIndexTab1)
		Me.ForeColor = System.Drawing.Color.Black
		Me.Name = "UC1"
		Me.Size = New System.Drawing.Size(480, 400)
		CType(Me.vsIndexTab1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.vsIndexTab1.ResumeLayout(False)
		Me.C1DockingTabPage1.ResumeLayout(False)
		Me.C1DockingTabPage1.PerformLayout()
		Me.frmInvokingPrintOnDemand.ResumeLayout(False)
		Me.frmInvokingPrintOnDemand.PerformLayout()
		CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cmdChooseBothHotkeys, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cmdChooseAttachmentsHotkeys, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cmdChooseEmailHotkeys, System.ComponentModel.ISupportInitialize).EndInit()
		Me.C1DockingTabPage2.ResumeLayout(False)
		Me.C1DockingTabPage2.PerformLayout()
		Me.frmPrinterAndPageSetup.ResumeLayout(False)
		CType(Me.cmdPrinterPageSetup, System.ComponentModel.ISupportInitialize).EndInit()
		Me.framePDFOptions.ResumeLayout(False)
		Me.framePDFOptions.PerformLayout()
		CType(Me.cmdPrintMethod, System.ComponentModel.ISupportInitialize).EndInit()
		Me.frmOptionalTemporaryPrintingFolder.ResumeLayout(False)
		Me.frmOptionalTemporaryPrintingFolder.PerformLayout()
		CType(Me.cboPageNumbersAlignment, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cboPageNumberPosition, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtPauseForSeconds, System.ComponentModel.ISupportInitialize).EndInit()
		Me.frmImageOptions.ResumeLayout(False)
		Me.frmImageOptions.PerformLayout()
		CType(Me.txtNumberOfCopies, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents vsIndexTab1 As C1.Win.C1Command.C1DockingTab
	Friend WithEvents C1DockingTabPage1 As C1.Win.C1Command.C1DockingTabPage
	Friend WithEvents frmInvokingPrintOnDemand As System.Windows.Forms.GroupBox
	Friend WithEvents chkEnablePrintEmailButton As System.Windows.Forms.CheckBox
	Friend WithEvents chkEnablePrintEmailHotkey As System.Windows.Forms.CheckBox
	Friend WithEvents C1DockingTabPage2 As C1.Win.C1Command.C1DockingTabPage
	Friend WithEvents cmdChooseBothHotkeys As C1.Win.C1Input.C1Button
	Friend WithEvents chkEnablePrintBothButton As System.Windows.Forms.CheckBox
	Friend WithEvents chkEnablePrintBothHotkey As System.Windows.Forms.CheckBox
	Friend WithEvents cmdChooseAttachmentsHotkeys As C1.Win.C1Input.C1Button
	Friend WithEvents chkEnablePrintAttachmentsButton As System.Windows.Forms.CheckBox
	Friend WithEvents chkEnablePrintAttachmentsHotkey As System.Windows.Forms.CheckBox
	Friend WithEvents cmdChooseEmailHotkeys As C1.Win.C1Input.C1Button
	Friend WithEvents framePDFOptions As System.Windows.Forms.GroupBox
	Friend WithEvents frmOptionalTemporaryPrintingFolder As System.Windows.Forms.GroupBox
	Friend WithEvents frmImageOptions As System.Windows.Forms.GroupBox
	Friend WithEvents lblNumberOfCopies As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents chkCollate As System.Windows.Forms.CheckBox
    Friend WithEvents chkCenterPage As System.Windows.Forms.CheckBox
    Friend WithEvents chkFitToResize As System.Windows.Forms.CheckBox
    Friend WithEvents txtNumberOfCopies As C1.Win.C1Input.C1TextBox
    Friend WithEvents lbl1PauseForSeconds As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents chkSuppressZeroNotificationsWanted As System.Windows.Forms.CheckBox
    Friend WithEvents lbl2PauseforSeconds As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents txtPauseForSeconds As C1.Win.C1Input.C1TextBox
    Friend WithEvents cmdPrintMethod As C1.Win.C1Input.C1Button
    Friend WithEvents lblBothHotkey As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents lblAttachmentsHotkey As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents lblEmailHotkey As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents lblPageNumbersInstructions As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents chkRemoveEmailHeaderWanted As System.Windows.Forms.CheckBox
    Friend WithEvents chkPageNumbersWanted As System.Windows.Forms.CheckBox
    Friend WithEvents chkMarkAsReadWanted As System.Windows.Forms.CheckBox
    Friend WithEvents cboPageNumbersAlignment As C1.Win.C1List.C1Combo
    Friend WithEvents lblComma As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents cboPageNumberPosition As C1.Win.C1List.C1Combo
    Friend WithEvents chkIncludeAccountNameWanted As System.Windows.Forms.CheckBox
    Friend WithEvents frmPrinterAndPageSetup As System.Windows.Forms.GroupBox
    Friend WithEvents cmdPrinterPageSetup As C1.Win.C1Input.C1Button
#End Region
End Class
