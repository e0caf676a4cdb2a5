''' <summary>
''' The modeless window that chooses the printer, the margins in hundredths of an inch and the
''' orientation. It builds on no PageSettings or PageSetupDialog, since both need an installed printer.
''' </summary>
Public Class frmPrinterPageSetups

    Private Const m_section As String = "PrintOnDemand"

    ' This first entry of the printer list stands for the default printer, stored as "".
    Private Const m_defaultPrinter As String = "(Default printer)"

    Private Sub frmPrinterPageSetups_Load(sender As Object, e As EventArgs) Handles Me.Load
        cboPrinter.AddItem(m_defaultPrinter)
        For Each printerName As String In Printing.PrinterSettings.InstalledPrinters
            cboPrinter.AddItem(printerName)
        Next
        Dim storedPrinter = GetSetting(YSUtil_GetAppTitle, m_section, "PrinterName", "")
        cboPrinter.Text = If(storedPrinter = "", m_defaultPrinter, storedPrinter)

        txtMarginTop.Text = GetSetting(YSUtil_GetAppTitle, m_section, "MarginTop", "100")
        txtMarginBottom.Text = GetSetting(YSUtil_GetAppTitle, m_section, "MarginBottom", "100")
        txtMarginLeft.Text = GetSetting(YSUtil_GetAppTitle, m_section, "MarginLeft", "100")
        txtMarginRight.Text = GetSetting(YSUtil_GetAppTitle, m_section, "MarginRight", "100")
        chkLandscape.CheckState = CType(GetSetting(YSUtil_GetAppTitle, m_section, "Landscape", "0"), CheckState)
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        SaveSetting(YSUtil_GetAppTitle, m_section, "PrinterName", If(cboPrinter.Text = m_defaultPrinter, "", cboPrinter.Text))
        SaveMargin("MarginTop", txtMarginTop.Text)
        SaveMargin("MarginBottom", txtMarginBottom.Text)
        SaveMargin("MarginLeft", txtMarginLeft.Text)
        SaveMargin("MarginRight", txtMarginRight.Text)
        SaveSetting(YSUtil_GetAppTitle, m_section, "Landscape", CType(chkLandscape.CheckState, String))
        Me.Close()
    End Sub

    ' A margin that is not numeric is not saved, so the previously stored one stays in effect.
    Private Sub SaveMargin(key As String, margin As String)
        If IsNumeric(margin) Then SaveSetting(YSUtil_GetAppTitle, m_section, key, margin)
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

End Class
