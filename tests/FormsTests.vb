''' <summary>
''' The two windows the panel opens: Print Method and Printer and Page Setup.
''' </summary>
Public Class FormsTests
    Inherits PanelTestBase

    <Fact>
    Public Sub PrintMethodKeepsTheChoiceOnOkButNotOnCancel()
        Dim panel = ShowPanel()
        ' The handler is queued before the click because the panel shows this dialog modally, so
        ' the click returns only after the dialog closes; the timer presses OK from inside that
        ' modal loop.
        WhenShown(Of frmPrintMethod)(
            Sub(dialog)
                dialog.optPrintAsImages.Checked = True
                dialog.cmdOK.PerformClick()
            End Sub)
        Raise(panel.cmdPrintMethod, "OnClick", EventArgs.Empty)
        Assert.Equal("1", Stored("PDFPrintMethod"))

        Dim again As New frmPrintMethod
        again.Show()
        Assert.True(again.optPrintAsImages.Checked)
        again.optRegisteredProgram.Checked = True
        ' Cancel only closes the form without calling SaveSetting, so the "1" saved by the first
        ' OK is still what the store holds.
        again.cmdCancel.PerformClick()
        Assert.Equal("1", Stored("PDFPrintMethod"))
    End Sub

    <Fact>
    Public Sub PrinterPageSetupOpensFromThePanelAndKeepsNumericValuesOnOkOnly()
        SaveSetting(YSUtil_GetAppTitle, Section, "MarginLeft", "80")
        Dim panel = ShowPanel()
        ' The setup window is modeless, so the click returns with it still open and OpenForms can
        ' find it.
        Raise(panel.cmdPrinterPageSetup, "OnClick", EventArgs.Empty)
        Assert.True(panel.Dirty)
        Dim setup = Application.OpenForms.OfType(Of frmPrinterPageSetups)().Single()
        Assert.Equal("(Default printer)", setup.cboPrinter.Text)
        setup.txtMarginTop.Text = "50"
        ' "wide" fails IsNumeric, so SaveMargin skips it and the 80 stored before the panel opened
        ' survives.
        setup.txtMarginLeft.Text = "wide"
        setup.chkLandscape.Checked = True
        setup.cmdOK.PerformClick()
        Assert.Equal({"50", "80", "1"}, {Stored("MarginTop"), Stored("MarginLeft"), Stored("Landscape")})

        Dim again As New frmPrinterPageSetups
        again.Show()
        Assert.Equal({"50", "80"}, {again.txtMarginTop.Text, again.txtMarginLeft.Text})
        Assert.True(again.chkLandscape.Checked)
        again.txtMarginBottom.Text = "7"
        again.cmdCancel.PerformClick()
        ' The first OK saved the loaded default "100" for the bottom margin, and Cancel saves
        ' nothing, so the "7" is lost.
        Assert.Equal("100", Stored("MarginBottom"))
    End Sub

End Class
