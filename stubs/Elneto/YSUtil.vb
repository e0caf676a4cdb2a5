' Stand-in for the module YSUtil of the host's ElnetoShared library: the helpers that every settings
' panel of the suite shares, with the members this project calls.
Namespace ElnetoShared

    Public Module YSUtil

        Private Const m_appTitle As String = "Elneto"

        ' The one application name under which every panel keeps its settings.
        Public Function YSUtil_GetAppTitle() As String
            Return m_appTitle
        End Function

        ' Reads a hotkey written as its modifiers and key joined by "+", such as "F8" or "Ctrl+Shift+P".
        ' Text that names no key, more than one key, or a key that does not exist gives Nothing.
        Public Function YSUtil_ConvertToHotkey(theText As String) As KeyStroke
            Dim keystroke As New KeyStroke
            Dim keyName As String = Nothing
            For Each part In Split(theText, "+")
                Select Case LCase(Trim(part))
                    Case "ctrl", "control"
                        keystroke.Ctrl = True
                    Case "shift"
                        keystroke.Shift = True
                    Case "alt"
                        keystroke.Alt = True
                    Case Else
                        If keyName IsNot Nothing Then Return Nothing
                        keyName = Trim(part)
                End Select
            Next
            If Not [Enum].GetNames(GetType(Keys)).Contains(keyName, StringComparer.OrdinalIgnoreCase) Then Return Nothing
            keystroke.Key = CType([Enum].Parse(GetType(Keys), keyName, True), Keys)
            Return keystroke
        End Function

        ' The text YSUtil_ConvertToHotkey reads back into the same keystroke.
        Public Function YSUtil_GetHotkeyDisplayText(keystroke As KeyStroke) As String
            Dim text = ""
            If keystroke.Ctrl Then text &= "Ctrl+"
            If keystroke.Shift Then text &= "Shift+"
            If keystroke.Alt Then text &= "Alt+"
            Return text & keystroke.Key.ToString()
        End Function

        ' Reads Languages\<section>.txt beside these libraries: one "number=text" a line.
        Public Sub YSUtil_LoadLanguageStrings(ByRef theStrings As Dictionary(Of String, String), theSection As String)
            Dim folder = Path.GetDirectoryName(GetType(YSUtil).Assembly.Location)
            theStrings = New Dictionary(Of String, String)
            For Each line In File.ReadAllLines(Path.Combine(folder, "Languages", theSection & ".txt"))
                Dim equals = line.IndexOf("="c)
                If equals > 0 Then theStrings(line.Substring(0, equals).Trim()) = line.Substring(equals + 1)
            Next
        End Sub

        ' The entry for the key, or "" where there is none.
        Public Function YSUtil_GetHelpForControl(theStrings As Dictionary(Of String, String), theKey As String) As String
            Dim text As String = Nothing
            If theStrings.TryGetValue(theKey, text) Then Return text
            Return ""
        End Function

        ' Gives the control the suite's colours.
        Public Sub YSUtil_SetTheme(ByRef theControl As Object)
            theControl.BackColor = Color.FromArgb(234, 241, 250)
            theControl.ForeColor = Color.Black
        End Sub

        ' The folder for temporary print files, created when missing.
        Public Function YSUtil_GetTempFolderPath() As String
            Dim folder = Path.Combine(Path.GetTempPath(), m_appTitle)
            Directory.CreateDirectory(folder)
            Return folder
        End Function

        Public Function YSUtil_MsgBox(prompt As String, buttons As MsgBoxStyle, title As String) As MsgBoxResult
            Return MsgBox(prompt, buttons, title)
        End Function

    End Module

End Namespace
