''' <summary>
''' The modal dialog that chooses how PDF files are printed. The choice is stored as "PDFPrintMethod":
''' "0" prints with the program registered for PDF files, "1" prints them as images.
''' </summary>
Public Class frmPrintMethod

    Private Const m_section As String = "PrintOnDemand"

    Private Sub frmPrintMethod_Load(sender As Object, e As EventArgs) Handles Me.Load
        If GetSetting(YSUtil_GetAppTitle, m_section, "PDFPrintMethod", "0") = "1" Then
            optPrintAsImages.Checked = True
        Else
            optRegisteredProgram.Checked = True
        End If
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        SaveSetting(YSUtil_GetAppTitle, m_section, "PDFPrintMethod", If(optPrintAsImages.Checked, "1", "0"))
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

End Class
