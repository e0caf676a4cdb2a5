' Stand-in for the host program that loads this settings panel. It does the host's part and no more:
' creates the panel, hands itself in with SetHost, shows it with OK, Apply and Cancel and a line for the
' hot help, and answers the panel's late-bound calls. There is no module to refresh here, so the engine
' writes each message it is sent on standard output.
Public Class Host

    Private m_window As New Form With {.Text = "PrintOnDemand", .ClientSize = New Size(480, 480)}
    Private m_panel As New PrintOnDemandProp.UC1
    Private m_helpLine As New Label With {.Dock = DockStyle.Bottom, .Height = 40}
    Private WithEvents cmdOK As New Button With {.Text = "OK"}
    Private WithEvents cmdApply As New Button With {.Text = "Apply", .Enabled = False}
    Private WithEvents cmdCancel As New Button With {.Text = "Cancel"}

    Public ReadOnly Property engine As IEngineAPI = New Engine

    Public Shared Sub Main()
        Application.Run(New Host().m_window)
    End Sub

    Public Sub New()
        Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 32, .FlowDirection = FlowDirection.RightToLeft}
        buttons.Controls.AddRange({cmdCancel, cmdApply, cmdOK})
        m_panel.Dock = DockStyle.Fill
        m_window.Controls.AddRange({m_panel, m_helpLine, buttons})
        m_panel.SetHost(Me)
    End Sub

    ' Asks for the hotkey in an InputBox; text that is no hotkey, or Cancel, leaves the keystroke as it was.
    Public Function ChooseHotkey(section As String, ByRef keystroke As KeyStroke) As MsgBoxResult
        Dim answer = InputBox("Hotkey, such as F8 or Ctrl+Shift+P:", section, YSUtil_GetHotkeyDisplayText(keystroke))
        Dim chosen = YSUtil_ConvertToHotkey(answer)
        If chosen Is Nothing Then Return MsgBoxResult.Cancel
        keystroke = chosen
        Return MsgBoxResult.Ok
    End Function

    Public Sub OnStatusChange()
        cmdApply.Enabled = m_panel.Dirty
    End Sub

    Public Sub SetHotHelp(help As String, errorState As String)
        m_helpLine.Text = help & vbCrLf & errorState
    End Sub

    Private Sub cmdApply_Click(sender As Object, e As EventArgs) Handles cmdApply.Click
        m_panel.Apply()
        OnStatusChange()
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        m_panel.Apply()
        m_window.Close()
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        m_window.Close()
    End Sub

End Class

Public Class Engine
    Implements IEngineAPI

    Public Sub YSSendMessageToModule(moduleSection As String, message As String) Implements IEngineAPI.YSSendMessageToModule
        Console.WriteLine(moduleSection & ": " & message)
    End Sub
End Class
