' WinForms is driven from one thread at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The host object a test hands the panel: it answers the panel's late-bound calls and records them.
''' </summary>
Public Class RecordingHost
    Public Engine As IEngineAPI = New RecordingEngine
    Public StatusChanges As Integer
    Public ReadOnly HelpSent As New List(Of String)
    Public ChooseAnswer As MsgBoxResult = MsgBoxResult.Cancel
    Public ChosenHotkey As String = "Ctrl+Shift+P"

    ' The keystroke is changed whatever the answer, so a test sees whether the panel ignores it on Cancel.
    Public Function ChooseHotkey(section As String, ByRef keystroke As KeyStroke) As MsgBoxResult
        keystroke = YSUtil_ConvertToHotkey(ChosenHotkey)
        Return ChooseAnswer
    End Function

    Public Sub OnStatusChange()
        StatusChanges += 1
    End Sub

    Public Sub SetHotHelp(help As String, errorState As String)
        HelpSent.Add(help)
    End Sub
End Class

Public Class RecordingEngine
    Implements IEngineAPI
    Public ReadOnly Messages As New List(Of String)

    Public Sub YSSendMessageToModule(moduleSection As String, message As String) Implements IEngineAPI.YSSendMessageToModule
        Messages.Add(moduleSection & ": " & message)
    End Sub
End Class

''' <summary>
''' Each test starts from an empty settings store and closes every window it opened.
''' </summary>
Public MustInherit Class PanelTestBase
    Implements IDisposable

    Protected Const Section As String = "PrintOnDemand"
    Protected ReadOnly Host As New RecordingHost

    Protected Sub New()
        If GetAllSettings(YSUtil_GetAppTitle, Section) IsNot Nothing Then DeleteSetting(YSUtil_GetAppTitle, Section)
    End Sub

    Protected ReadOnly Property Messages As List(Of String)
        Get
            Return CType(Host.Engine, RecordingEngine).Messages
        End Get
    End Property

    ' Creates the panel, hands it the host and shows it on a window, as the host does.
    Protected Function ShowPanel() As UC1
        Dim panel As New UC1
        panel.SetHost(Host)
        Dim window As New Form
        window.Controls.Add(panel)
        window.Show()
        Return panel
    End Function

    Protected Shared Function Stored(key As String) As String
        Return GetSetting(YSUtil_GetAppTitle, Section, key, "")
    End Function

    ' Raises a control's protected event method, as a click or a mouse move does.
    Protected Shared Sub Raise(target As Control, method As String, args As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {args})
    End Sub

    ' Runs the action on the form of type T once it shows, inside the modal loop that shows it.
    Protected Shared Sub WhenShown(Of T As Form)(action As Action(Of T))
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim form = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                If form IsNot Nothing AndAlso form.Visible Then
                    timer.Dispose()
                    action(form)
                End If
            End Sub
        timer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each form In Application.OpenForms.Cast(Of Form)().ToArray()
            form.Dispose()
        Next
    End Sub
End Class
