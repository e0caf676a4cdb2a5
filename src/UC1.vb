' Settings page hosted through IModulePropAPI that edits the stored options of the "PrintOnDemand"
' module, using VB GetSetting/SaveSetting under the application title. The host first calls
' SetHost, which stores the late-bound host and fills both page-number combos. The Load event then
' applies the theme, loads language strings, builds help texts, captions the controls and calls
' LoadValues, with m_initializing raised so the page starts clean. User edits go through SetDirty,
' which raises m_isDirty and notifies the host. Apply reads the previously stored values before it
' overwrites them, so it can tell the engine which hotkeys and buttons need refreshing. Mouse-move
' handlers send per-control help to the host through HandleMouseMove.
Imports System.Collections.Generic
Imports System.Windows
Imports HookLibrary
Imports ElnetoInterfaceEngine
Imports ElnetoShared.CYSChartLabelFormat
Imports ElnetoShared.CYSUtil
Imports ElnetoShared.CYSWindowsUtil
Imports ElnetoShared.SpyGlobal
Imports ElnetoShared.YSConstants
Imports ElnetoShared.YSDataUnits
Imports ElnetoShared.YSFolderNames
Imports ElnetoShared.YSUtil

<System.Runtime.InteropServices.ProgId("UC1_NET.UC1")> Partial Public Class UC1
    Implements IModulePropAPI

    ''' <summary>
    ''' Used as the settings section, the language-string section, the context passed to
    ''' ChooseHotkey and the module name for engine messages, so renaming it orphans every stored
    ''' value.
    ''' </summary>
    Private Const m_section As String = "PrintOnDemand"

    ''' <summary>
    ''' Late-bound, so OnStatusChange, ChooseHotkey, engine and SetHotHelp are resolved at run time.
    ''' It stays Nothing until SetHost runs, and SetDirty and HandleMouseMove check for that.
    ''' </summary>
    Private m_host As Object
    ''' <summary>
    ''' Set by SetDirty and exposed through Dirty. It is cleared at the end of the Load event and
    ''' after Apply completes without error.
    ''' </summary>
    Private m_isDirty As Boolean
    ''' <summary>
    ''' While True, SetDirty does not mark the page dirty, so the control changes the code makes
    ''' itself during loading are not counted as user edits.
    ''' </summary>
    Private m_initializing As Boolean

    ''' <summary>
    ''' The three keystrokes live only here until Apply writes them as display text. Apply then
    ''' compares them with the keystrokes decoded from the previously stored text.
    ''' </summary>
    Private m_hotkeyKeystrokeBoth As KeyStroke
    Private m_hotkeyKeystrokeAttachments As KeyStroke
    Private m_hotkeyKeystrokeEmail As KeyStroke
    ''' <summary>
    ''' Name of the control whose help was last sent to the host, so repeated mouse moves over one
    ''' control send its help only once.
    ''' </summary>
    Private m_lastHotHelp As String
    ''' <summary>
    ''' Passed to the host with every help update. RefreshErrorState resets it to an empty string.
    ''' </summary>
    Private m_errorState As String
    ''' <summary>
    ''' Keyed by control Name, so it is filled only after the designer controls exist, and it is
    ''' read by HandleMouseMove.
    ''' </summary>
    Private m_helpTexts As Dictionary(Of String, String)
    ''' <summary>
    ''' Filled by YSUtil_LoadLanguageStrings for m_section. Both LoadHelpText and
    ''' SetControlsWithLocalStrings read it by numeric id, so it must be loaded first.
    ''' </summary>
    Private m_langStrings As Dictionary(Of String, String)

#Region "Properties"
    ''' <summary>
    ''' Sets Enabled late-bound on each control in Me.Controls, meaning only the direct children of
    ''' this control.
    ''' </summary>
    Public WriteOnly Property Enabled() As Boolean Implements ElnetoInterfaceEngine.IModulePropAPI.Enabled
        Set(ByVal Value As Boolean)

            Dim ctl As Object
            For Each ctl In Me.Controls
                ctl.Enabled = Value
            Next ctl

        End Set
    End Property
#End Region

#Region "Methods"
    ''' <summary>
    ''' Common sink for every edit handler. RefreshErrorState runs even while initializing, so the
    ''' host's help area is reset on each change.
    ''' </summary>
    Private Sub SetDirty()

        If Not m_initializing Then
            m_isDirty = True
            ' SetHost may not have run yet when a control event fires, hence the null check before
            ' notifying the host.
            If m_host IsNot Nothing Then
                m_host.OnStatusChange()
            End If
        End If

        RefreshErrorState()

    End Sub

    ''' <summary>
    ''' Each enable checkbox change only marks the page dirty. Nothing is saved until Apply.
    ''' </summary>
    Private Sub chkEnablePrintAttachmentsButton_CheckStateChanged(eventSender As Object, eventArgs As EventArgs) Handles chkEnablePrintAttachmentsButton.CheckStateChanged
        SetDirty()
    End Sub

    Private Sub chkEnablePrintAttachmentsHotkey_CheckStateChanged(eventSender As Object, eventArgs As EventArgs) Handles chkEnablePrintAttachmentsHotkey.CheckStateChanged
        SetDirty()
    End Sub

    Private Sub chkEnablePrintEmailButton_CheckStateChanged(eventSender As Object, eventArgs As EventArgs) Handles chkEnablePrintEmailButton.CheckStateChanged
        SetDirty()
    End Sub

    Private Sub chkEnablePrintEmailHotkey_CheckStateChanged(eventSender As Object, eventArgs As EventArgs) Handles chkEnablePrintEmailHotkey.CheckStateChanged
        SetDirty()
    End Sub

    Private Sub chkEnablePrintBothButton_CheckStateChanged(eventSender As Object, eventArgs As EventArgs) Handles chkEnablePrintBothButton.CheckStateChanged
        SetDirty()
    End Sub

    Private Sub chkEnablePrintBothHotkey_CheckStateChanged(eventSender As Object, eventArgs As EventArgs) Handles chkEnablePrintBothHotkey.CheckStateChanged
        SetDirty()
    End Sub

    Private Sub cmdChooseBothHotkeys_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdChooseBothHotkeys.Click
        ' A local copy is handed to the host. It is written back to the field and label only when
        ' the host returns Ok, so any other result leaves the field as it was.
        Dim keystroke = m_hotkeyKeystrokeBoth
        ' This is a late-bound call on the host.
        If m_host.ChooseHotkey(m_section, keystroke) = MsgBoxResult.Ok Then
            m_hotkeyKeystrokeBoth = keystroke
            lblBothHotkey.Text = YSUtil_GetHotkeyDisplayText(keystroke)
            SetDirty()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the Both hotkey, for the attachments keystroke.
    ''' </summary>
    Private Sub cmdChooseAttachmentsHotkeys_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdChooseAttachmentsHotkeys.Click
        Dim keystroke = m_hotkeyKeystrokeAttachments
        If m_host.ChooseHotkey(m_section, keystroke) = MsgBoxResult.Ok Then
            m_hotkeyKeystrokeAttachments = keystroke
            lblAttachmentsHotkey.Text = YSUtil_GetHotkeyDisplayText(keystroke)
            SetDirty()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the Both hotkey, for the email keystroke.
    ''' </summary>
    Private Sub cmdChooseEmailHotkeys_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdChooseEmailHotkeys.Click

        Dim keystroke = m_hotkeyKeystrokeEmail
        If m_host.ChooseHotkey(m_section, keystroke) = MsgBoxResult.Ok Then
            m_hotkeyKeystrokeEmail = keystroke
            lblEmailHotkey.Text = YSUtil_GetHotkeyDisplayText(keystroke)
            SetDirty()
        End If

    End Sub

    ''' <summary>
    ''' Opens the print-method dialog modally and disposes it once it closes. This page is not
    ''' marked dirty.
    ''' </summary>
    Private Sub cmdPrintMethod_Click(eventSender As Object, eventArgs As EventArgs) Handles cmdPrintMethod.Click

        Dim frmPrintMethod As New frmPrintMethod()

        frmPrintMethod.ShowDialog()
        frmPrintMethod.Dispose()

    End Sub

    Private Sub txtClipToAndCC_TextChanged(eventSender As Object, eventArgs As EventArgs)
        SetDirty()
    End Sub

    Private Sub chkFitToResize_CheckStateChanged(eventSender As Object, eventArgs As EventArgs) Handles chkFitToResize.CheckStateChanged
        SetDirty()
    End Sub

    Private Sub chkCenterPage_CheckStateChanged(eventSender As Object, eventArgs As EventArgs) Handles chkCenterPage.CheckStateChanged
        SetDirty()
    End Sub

    Private Sub chkCollate_CheckStateChanged(eventSender As Object, eventArgs As EventArgs) Handles chkCollate.CheckStateChanged
        SetDirty()
    End Sub

    Private Sub txtNumberOfCopies_TextChanged(eventSender As Object, eventArgs As EventArgs) Handles txtNumberOfCopies.TextChanged
        SetDirty()
    End Sub

    Private Sub txtPauseForSeconds_TextChanged(eventSender As Object, eventArgs As EventArgs) Handles txtPauseForSeconds.TextChanged
        SetDirty()
    End Sub

    Private Sub chkIncludeAttachmentNames_CheckedChanged(sender As Object, e As EventArgs)
        SetDirty()
    End Sub

    Private Sub txtSaveFolder_TextChanged(eventSender As Object, eventArgs As EventArgs)
        SetDirty()
    End Sub

    Private Sub UserControl_Show() Handles Me.Load
        ' Raised before any control is filled, so LoadValues and the caption assignments do not
        ' count as edits.
        m_initializing = True

        YSUtil_SetTheme(Me)

        ' Must precede LoadHelpText and SetControlsWithLocalStrings, which both read
        ' m_langStrings.
        YSUtil_LoadLanguageStrings(m_langStrings, m_section)

        LoadHelpText()
        SetControlsWithLocalStrings()
        ' Runs after SetControlsWithLocalStrings because it overwrites the three hotkey labels
        ' with the stored keystroke text. For example, lblEmailHotkey first gets language string 8
        ' and then "F8" when nothing is stored.
        LoadValues()
        RefreshErrorState()
        m_initializing = False
        ' Cleared last so the page reports not dirty right after loading.
        m_isDirty = False

    End Sub

    Private Sub UserControl_Terminate()

        m_helpTexts = Nothing
        m_host = Nothing

    End Sub
    ''' <summary>
    ''' Besides storing the host, this fills the position and alignment combos. Each loader raises
    ''' and lowers m_initializing around its own work.
    ''' </summary>
    Public Sub SetHost(ByRef theHost As Object) Implements IModulePropAPI.SetHost
        m_host = theHost
        LoadPageNumberPositions()
        LoadPageNumberAlignments()
    End Sub

    ReadOnly Property Dirty() As Boolean Implements IModulePropAPI.Dirty
        Get
            Dirty = m_isDirty
        End Get
    End Property


    ''' <summary>
    ''' The sequence is: read the old enable states and hotkey strings, write the new ones, then
    ''' compare old with new to decide which refresh messages to send the engine. lastLineNumber is
    ''' a progress marker reported by the error handler.
    ''' </summary>
    Public Sub Apply() Implements IModulePropAPI.Apply
        On Error GoTo WhatHappened

        Dim saveFolder As String
        Dim iOldPrintEmailButtonCheckState As Integer
        Dim iOldPrintEmailHotkeyCheckState As Integer
        Dim iOldPrintAttachmentsButtonCheckState As Integer
        Dim iOldPrintAttachmentsHotkeyCheckState As Integer
        Dim iOldPrintBothButtonCheckState As Integer
        Dim iOldPrintBothHotkeyCheckState As Integer
        ' Set to 2, 4, 6 and so on as each stage is passed. For example, an error while writing
        ' the hotkey strings reports 8.
        Dim lastLineNumber = 2

        ' These defaults match those in LoadValues: 1 for buttons and 0 for hotkeys. If
        ' EnablePrintEmailButton was never stored and the box is checked, old and new are both 1
        ' and no RefreshEmailButton is sent.
        iOldPrintEmailButtonCheckState = CType(GetSetting(YSUtil_GetAppTitle, m_section, "EnablePrintEmailButton", 1), Integer)
        iOldPrintEmailHotkeyCheckState = CType(GetSetting(YSUtil_GetAppTitle, m_section, "EnablePrintEmailHotkey", 0), Integer)
        iOldPrintAttachmentsButtonCheckState = CType(GetSetting(YSUtil_GetAppTitle, m_section, "EnablePrintAttachmentsButton", 1), Integer)
        iOldPrintAttachmentsHotkeyCheckState = CType(GetSetting(YSUtil_GetAppTitle, m_section, "EnablePrintAttachmentsHotkey", 0), Integer)
        iOldPrintBothButtonCheckState = CType(GetSetting(YSUtil_GetAppTitle, m_section, "EnablePrintBothButton", 1), Integer)
        iOldPrintBothHotkeyCheckState = CType(GetSetting(YSUtil_GetAppTitle, m_section, "EnablePrintBothHotkey", 0), Integer)

        lastLineNumber = 4


        ' CType of a CheckState to String gives its numeric text: "0" for unchecked, "1" for
        ' checked and "2" for indeterminate. LoadValues converts it back with CType to CheckState.
        SaveSetting(YSUtil_GetAppTitle, m_section, "EnablePrintEmailButton", CType(chkEnablePrintEmailButton.CheckState, String))
        SaveSetting(YSUtil_GetAppTitle, m_section, "EnablePrintEmailHotkey", CType(chkEnablePrintEmailHotkey.CheckState, String))

        SaveSetting(YSUtil_GetAppTitle, m_section, "EnablePrintAttachmentsButton", CType(chkEnablePrintAttachmentsButton.CheckState, String))
        SaveSetting(YSUtil_GetAppTitle, m_section, "EnablePrintAttachmentsHotkey", CType(chkEnablePrintAttachmentsHotkey.CheckState, String))

        SaveSetting(YSUtil_GetAppTitle, m_section, "EnablePrintBothButton", CType(chkEnablePrintBothButton.CheckState, String))
        SaveSetting(YSUtil_GetAppTitle, m_section, "EnablePrintBothHotkey", CType(chkEnablePrintBothHotkey.CheckState, String))

        lastLineNumber = 6

        ' The old keystrokes are read before they are overwritten below. The defaults F8, F9 and
        ' F7 match LoadValues, so a missing key compares as the default keystroke.
        Dim oldHotkeyEmailString = GetSetting(YSUtil_GetAppTitle, m_section, "HotkeyKeystrokeEmail", "F8")
        Dim oldHotkeyEmail = YSUtil_ConvertToHotkey(oldHotkeyEmailString)
        Dim oldHotkeyAttachmentsString = GetSetting(YSUtil_GetAppTitle, m_section, "HotkeyKeystrokeAttachments", "F9")
        Dim oldHotkeyAttachments = YSUtil_ConvertToHotkey(oldHotkeyAttachmentsString)
        Dim oldHotkeyBothString = GetSetting(YSUtil_GetAppTitle, m_section, "HotkeyKeystrokeBoth", "F7")
        Dim oldHotkeyBoth = YSUtil_ConvertToHotkey(oldHotkeyBothString)

        lastLineNumber = 8

        ' Keystrokes are stored as display text. LoadValues decodes them with
        ' YSUtil_ConvertToHotkey, so the round trip depends on these two helpers agreeing.
        Dim sStringToSave = YSUtil_GetHotkeyDisplayText(m_hotkeyKeystrokeEmail)
        SaveSetting(YSUtil_GetAppTitle, m_section, "HotkeyKeystrokeEmail", sStringToSave)
        sStringToSave = YSUtil_GetHotkeyDisplayText(m_hotkeyKeystrokeAttachments)
        SaveSetting(YSUtil_GetAppTitle, m_section, "HotkeyKeystrokeAttachments", sStringToSave)
        sStringToSave = YSUtil_GetHotkeyDisplayText(m_hotkeyKeystrokeBoth)
        SaveSetting(YSUtil_GetAppTitle, m_section, "HotkeyKeystrokeBoth", sStringToSave)

        lastLineNumber = 10

        ' If the host has no engine, the new settings are still saved, but no refresh messages are
        ' sent.
        Dim engine As IEngineAPI = m_host.engine

        If engine IsNot Nothing Then
            ' A hotkey refresh is sent when its enable state changed or its keystroke no longer
            ' matches. The previous keystroke text is stored under the Old key before the message
            ' goes out.
            If Not iOldPrintEmailHotkeyCheckState = CType(chkEnablePrintEmailHotkey.CheckState, Integer) Or Not oldHotkeyEmail.IsMatch(m_hotkeyKeystrokeEmail) Then
                SaveSetting(YSUtil_GetAppTitle, m_section, "OldHotkeyKeystrokeEmail", oldHotkeyEmailString)
                engine.YSSendMessageToModule(m_section, "RefreshEmailHotkey")
            End If
            ' Buttons have no keystroke, so only a change of check state triggers their refresh.
            If Not iOldPrintEmailButtonCheckState = CType(chkEnablePrintEmailButton.CheckState, Integer) Then
                engine.YSSendMessageToModule(m_section, "RefreshEmailButton")
            End If
            If Not iOldPrintAttachmentsHotkeyCheckState = CType(chkEnablePrintAttachmentsHotkey.CheckState, Integer) Or Not oldHotkeyAttachments.IsMatch(m_hotkeyKeystrokeAttachments) Then
                SaveSetting(YSUtil_GetAppTitle, m_section, "OldHotkeyKeystrokeAttachments", oldHotkeyAttachmentsString)
                engine.YSSendMessageToModule(m_section, "RefreshAttachmentsHotkey")
            End If
            If Not iOldPrintAttachmentsButtonCheckState = CType(chkEnablePrintAttachmentsButton.CheckState, Integer) Then
                engine.YSSendMessageToModule(m_section, "RefreshAttachmentsButton")
            End If
            If Not iOldPrintBothHotkeyCheckState = CType(chkEnablePrintBothHotkey.CheckState, Integer) Or Not oldHotkeyBoth.IsMatch(m_hotkeyKeystrokeBoth) Then
                SaveSetting(YSUtil_GetAppTitle, m_section, "OldHotkeyKeystrokeBoth", oldHotkeyBothString)
                engine.YSSendMessageToModule(m_section, "RefreshBothHotkey")
            End If
            If Not iOldPrintBothButtonCheckState = CType(chkEnablePrintBothButton.CheckState, Integer) Then
                engine.YSSendMessageToModule(m_section, "RefreshBothButton")
            End If
        End If
        engine = Nothing

        lastLineNumber = 12

        ' A nonzero CheckState counts as True here, so an indeterminate box is saved as True.
        ' SaveSetting stores "True" or "False", which LoadValues reads back as Boolean.
        If chkFitToResize.CheckState Then
            SaveSetting(YSUtil_GetAppTitle, m_section, "FitToResize", True)
        Else
            SaveSetting(YSUtil_GetAppTitle, m_section, "FitToResize", False)
        End If

        If chkCenterPage.CheckState Then
            SaveSetting(YSUtil_GetAppTitle, m_section, "CenterPage", True)
        Else
            SaveSetting(YSUtil_GetAppTitle, m_section, "CenterPage", False)
        End If

        If chkCollate.CheckState Then
            SaveSetting(YSUtil_GetAppTitle, m_section, "Collate", True)
        Else
            SaveSetting(YSUtil_GetAppTitle, m_section, "Collate", False)
        End If

        ' LoadValues converts the copies text with CType to Integer, so, as with the pause below,
        ' text that is not a number is not saved and the previously stored value stays in effect.
        If IsNumeric(txtNumberOfCopies.Text) Then SaveSetting(YSUtil_GetAppTitle, m_section, "NumberOfCopies", txtNumberOfCopies.Text)

        ' Like the copies count, the pause is written only when the text is numeric. Otherwise the
        ' earlier stored value remains.
        If IsNumeric(txtPauseForSeconds.Text) Then SaveSetting(YSUtil_GetAppTitle, m_section, "PauseForSeconds", txtPauseForSeconds.Text)

        ' These are written unconditionally as numeric CheckState text, and the combos as their
        ' displayed text.
        SaveSetting(YSUtil_GetAppTitle, m_section, "MarkAsReadWanted", CType(chkMarkAsReadWanted.CheckState, String))
        SaveSetting(YSUtil_GetAppTitle, m_section, "RemoveEmailHeaderWanted", CType(chkRemoveEmailHeaderWanted.CheckState, String))
        SaveSetting(YSUtil_GetAppTitle, m_section, "PageNumbersWanted", CType(chkPageNumbersWanted.CheckState, String))
        SaveSetting(YSUtil_GetAppTitle, m_section, "PageNumberPosition", cboPageNumberPosition.Text)
        SaveSetting(YSUtil_GetAppTitle, m_section, "PageNumberAlignment", cboPageNumbersAlignment.Text)
        SaveSetting(YSUtil_GetAppTitle, m_section, "IncludeAccountNameWanted", CType(chkIncludeAccountNameWanted.CheckState, String))
        SaveSetting(YSUtil_GetAppTitle, m_section, "SuppressZeroNotifications", CType(chkSuppressZeroNotificationsWanted.CheckState, String))
        lastLineNumber = 14

        ' TempPath is recomputed and overwritten on every Apply. No control on this page edits it.
        saveFolder = YSUtil_GetTempFolderPath()
        SaveSetting(YSUtil_GetAppTitle, m_section, "TempPath", saveFolder)


        ' Reached only when no error occurred. After a failure the page stays dirty and any
        ' settings not yet written keep their old values.
        m_isDirty = False

        Exit Sub

WhatHappened:
        ' Shows the stage marker, not a real line number. For example, 12 means the engine refresh
        ' stage completed before the error.
        MsgBox("Error occurred at line " & lastLineNumber & ".  Reason: " & Err.Description, MsgBoxStyle.OkOnly, "PrintOnDemand.Apply")

    End Sub


    ''' <summary>
    ''' Every read supplies a default, so a fresh install shows the defaults. When called during
    ''' Load, m_initializing suppresses dirty marking. If the host calls it at another time, each
    ''' control whose value changes fires its handler and marks the page dirty.
    ''' </summary>
    Public Sub LoadValues() Implements IModulePropAPI.LoadValues
        On Error GoTo WhatHappened
        Dim lastLineNumber As Integer = 2
        Dim saveFolder As String

        Dim storedHotkeyText As String
        ' The stored text "True" or "False" converts to Boolean. When the key is absent, the
        ' default True checks the box.
        Dim bResult As Boolean = GetSetting(YSUtil_GetAppTitle, m_section, "FitToResize", True)
        If bResult Then
            chkFitToResize.CheckState = CheckState.Checked
        Else
            chkFitToResize.CheckState = CheckState.Unchecked
        End If

        bResult = GetSetting(YSUtil_GetAppTitle, m_section, "CenterPage", True)
        If bResult Then
            chkCenterPage.CheckState = CheckState.Checked
        Else
            chkCenterPage.CheckState = CheckState.Unchecked
        End If

        bResult = GetSetting(YSUtil_GetAppTitle, m_section, "Collate", False)
        If bResult Then
            chkCollate.CheckState = CheckState.Checked
        Else
            chkCollate.CheckState = CheckState.Unchecked
        End If
        ' The stored text passes through Integer before it becomes the Text. With nothing stored,
        ' "1" yields "1". Text that cannot convert raises an error, which skips every later
        ' control in this method.
        txtNumberOfCopies.Text = CType(GetSetting(YSUtil_GetAppTitle, m_section, "NumberOfCopies", "1"), Integer)

        chkMarkAsReadWanted.CheckState = CType(GetSetting(YSUtil_GetAppTitle, m_section, "MarkAsReadWanted", "1"), CheckState)

        chkRemoveEmailHeaderWanted.CheckState = CType(GetSetting(YSUtil_GetAppTitle, m_section, "RemoveEmailHeaderWanted", "0"), CheckState)
        chkPageNumbersWanted.CheckState = CType(GetSetting(YSUtil_GetAppTitle, m_section, "PageNumbersWanted", "0"), CheckState)
        chkIncludeAccountNameWanted.CheckState = CType(GetSetting(YSUtil_GetAppTitle, m_section, "IncludeAccountNameWanted", "0"), CheckState)

        ' The pause is shown exactly as stored, without conversion, defaulting to 0.
        txtPauseForSeconds.Text = GetSetting(YSUtil_GetAppTitle, m_section, "PauseForSeconds", 0)
        chkSuppressZeroNotificationsWanted.CheckState = CType(GetSetting(YSUtil_GetAppTitle, m_section, "SuppressZeroNotifications", 0), CheckState)
        lastLineNumber = 4
        ' "Not Found" is a sentinel for a missing key. In that case the temp path is computed and
        ' saved immediately, so this load can write to the store on first run.
        saveFolder = GetSetting(YSUtil_GetAppTitle, m_section, "TempPath", "Not Found")

        If saveFolder = "Not Found" Then
            saveFolder = YSUtil_GetTempFolderPath()
            SaveSetting(YSUtil_GetAppTitle, m_section, "TempPath", saveFolder)
        End If

        lastLineNumber = 6


        lastLineNumber = 8

        ' The hotkey label shows the stored text as is, while the field holds the decoded
        ' keystroke that Apply later compares against.
        chkEnablePrintEmailHotkey.CheckState = CType(GetSetting(YSUtil_GetAppTitle, m_section, "EnablePrintEmailHotkey", "0"), CheckState)
        storedHotkeyText = GetSetting(YSUtil_GetAppTitle, m_section, "HotkeyKeystrokeEmail", "F8")

        m_hotkeyKeystrokeEmail = YSUtil_ConvertToHotkey(storedHotkeyText)
        lblEmailHotkey.Text = storedHotkeyText
        lastLineNumber = 10

        chkEnablePrintEmailButton.CheckState = CType(GetSetting(YSUtil_GetAppTitle, m_section, "EnablePrintEmailButton", "1"), CheckState)

        lastLineNumber = 12
        chkEnablePrintAttachmentsHotkey.CheckState = CType(GetSetting(YSUtil_GetAppTitle, m_section, "EnablePrintAttachmentsHotkey", "0"), CheckState)
        storedHotkeyText = GetSetting(YSUtil_GetAppTitle, m_section, "HotkeyKeystrokeAttachments", "F9")

        m_hotkeyKeystrokeAttachments = YSUtil_ConvertToHotkey(storedHotkeyText)
        lblAttachmentsHotkey.Text = storedHotkeyText
        lastLineNumber = 14

        chkEnablePrintAttachmentsButton.CheckState = CType(GetSetting(YSUtil_GetAppTitle, m_section, "EnablePrintAttachmentsButton", "1"), CheckState)

        lastLineNumber = 16

        chkEnablePrintBothHotkey.CheckState = CType(GetSetting(YSUtil_GetAppTitle, m_section, "EnablePrintBothHotkey", "0"), CheckState)
        storedHotkeyText = GetSetting(YSUtil_GetAppTitle, m_section, "HotkeyKeystrokeBoth", "F7")
        m_hotkeyKeystrokeBoth = YSUtil_ConvertToHotkey(storedHotkeyText)
        lblBothHotkey.Text = storedHotkeyText
        lastLineNumber = 18

        chkEnablePrintBothButton.CheckState = CType(GetSetting(YSUtil_GetAppTitle, m_section, "EnablePrintBothButton", "1"), CheckState)

        Exit Sub

WhatHappened:

        ' Uses YSUtil_MsgBox, unlike Apply, and reports the stage marker.
        YSUtil_MsgBox("Error occurred.  Reason: " & Err.Description & "  LastLineNumber: " & lastLineNumber, vbOKOnly, "PrintOnDemand.LoadValues")
    End Sub

    ''' <summary>
    ''' Only "ResetHelpText" is acted on. It forgets the last control, so the next hover sends help
    ''' again even over the same control. Every message is answered with "ok".
    ''' </summary>
    Public Function SendPropMessage(ByRef theMessage As String, ByRef theData As String) As String Implements ElnetoInterfaceEngine.IModulePropAPI.SendPropMessage

        If theMessage = "ResetHelpText" Then
            m_lastHotHelp = ""
        End If

        SendPropMessage = "ok"

    End Function

#End Region

    ''' <summary>
    ''' Clears the error text and, through the empty-name path of HandleMouseMove, sends empty help
    ''' to the host.
    ''' </summary>
    Private Sub RefreshErrorState()

        m_errorState = ""

        Dim dummy = ""
        HandleMouseMove(dummy)

    End Sub

    ''' <summary>
    ''' With an empty name, it clears m_lastHotHelp and sends empty help. With a new name, it looks
    ''' up that control's help and sends it. With the same name as last time, it sends nothing. For
    ''' example, two moves over chkCollate give one call, and a move onto chkCenterPage gives a
    ''' second.
    ''' </summary>
    Private Sub HandleMouseMove(ByRef theControlName As String)

        Dim newHelp As String = ""

        If m_host IsNot Nothing Then
            If theControlName = "" Then
                m_lastHotHelp = ""
                m_host.SetHotHelp(newHelp, m_errorState)
            ElseIf m_lastHotHelp <> theControlName Then
                m_lastHotHelp = theControlName
                newHelp = YSUtil_GetHelpForControl(m_helpTexts, theControlName)
                m_host.SetHotHelp(newHelp, m_errorState)
            End If
        End If

    End Sub


    ''' <summary>
    ''' Captions come from language strings by numeric id. The three hotkey labels set here are
    ''' replaced by LoadValues when the Load event runs.
    ''' </summary>
    Private Sub SetControlsWithLocalStrings()


        frmInvokingPrintOnDemand.Text = YSUtil_GetHelpForControl(m_langStrings, 1)
        chkEnablePrintEmailHotkey.Text = YSUtil_GetHelpForControl(m_langStrings, 3)
        chkEnablePrintEmailButton.Text = YSUtil_GetHelpForControl(m_langStrings, 5)
        lblEmailHotkey.Text = YSUtil_GetHelpForControl(m_langStrings, 8)
        cmdChooseEmailHotkeys.Text = YSUtil_GetHelpForControl(m_langStrings, 10)
        chkEnablePrintAttachmentsHotkey.Text = YSUtil_GetHelpForControl(m_langStrings, 12)
        chkEnablePrintAttachmentsButton.Text = YSUtil_GetHelpForControl(m_langStrings, 14)
        lblAttachmentsHotkey.Text = YSUtil_GetHelpForControl(m_langStrings, 17)
        cmdChooseAttachmentsHotkeys.Text = YSUtil_GetHelpForControl(m_langStrings, 19)

        chkEnablePrintBothHotkey.Text = YSUtil_GetHelpForControl(m_langStrings, 54)
        chkEnablePrintBothButton.Text = YSUtil_GetHelpForControl(m_langStrings, 56)
        lblBothHotkey.Text = YSUtil_GetHelpForControl(m_langStrings, 59)
        cmdChooseBothHotkeys.Text = YSUtil_GetHelpForControl(m_langStrings, 61)
        chkMarkAsReadWanted.Text = YSUtil_GetHelpForControl(m_langStrings, 160)

        chkRemoveEmailHeaderWanted.Text = YSUtil_GetHelpForControl(m_langStrings, 200)
        chkPageNumbersWanted.Text = YSUtil_GetHelpForControl(m_langStrings, 202)
        lblPageNumbersInstructions.Text = YSUtil_GetHelpForControl(m_langStrings, 204)
        frmOptionalTemporaryPrintingFolder.Text = YSUtil_GetHelpForControl(m_langStrings, 27)
        frmImageOptions.Text = YSUtil_GetHelpForControl(m_langStrings, 42)
        chkFitToResize.Text = YSUtil_GetHelpForControl(m_langStrings, 44)
        chkCenterPage.Text = YSUtil_GetHelpForControl(m_langStrings, 46)
        chkCollate.Text = YSUtil_GetHelpForControl(m_langStrings, 48)
        lblNumberOfCopies.Text = YSUtil_GetHelpForControl(m_langStrings, 50)

    End Sub

    ''' <summary>
    ''' Dictionary.Add throws on a duplicate key, so each control name may be added only once.
    ''' txtNumberOfCopies, txtPauseForSeconds and lbl2PauseforSeconds get no entry here, although
    ''' their mouse moves still call HandleMouseMove.
    ''' </summary>
    Private Sub LoadHelpText()
        m_helpTexts = New Dictionary(Of String, String)

        m_helpTexts.Add(frmInvokingPrintOnDemand.Name, YSUtil_GetHelpForControl(m_langStrings, 0))
        m_helpTexts.Add(chkEnablePrintEmailHotkey.Name, YSUtil_GetHelpForControl(m_langStrings, 2))
        m_helpTexts.Add(chkEnablePrintEmailButton.Name, YSUtil_GetHelpForControl(m_langStrings, 4))
        m_helpTexts.Add(lblEmailHotkey.Name, YSUtil_GetHelpForControl(m_langStrings, 7))
        m_helpTexts.Add(cmdChooseEmailHotkeys.Name, YSUtil_GetHelpForControl(m_langStrings, 9))
        m_helpTexts.Add(chkEnablePrintAttachmentsHotkey.Name, YSUtil_GetHelpForControl(m_langStrings, 11))
        m_helpTexts.Add(chkEnablePrintAttachmentsButton.Name, YSUtil_GetHelpForControl(m_langStrings, 13))
        m_helpTexts.Add(lblAttachmentsHotkey.Name, YSUtil_GetHelpForControl(m_langStrings, 16))
        m_helpTexts.Add(cmdChooseAttachmentsHotkeys.Name, YSUtil_GetHelpForControl(m_langStrings, 18))

        m_helpTexts.Add(chkEnablePrintBothHotkey.Name, YSUtil_GetHelpForControl(m_langStrings, 53))
        m_helpTexts.Add(chkEnablePrintBothButton.Name, YSUtil_GetHelpForControl(m_langStrings, 55))
        m_helpTexts.Add(lblBothHotkey.Name, YSUtil_GetHelpForControl(m_langStrings, 58))
        m_helpTexts.Add(cmdChooseBothHotkeys.Name, YSUtil_GetHelpForControl(m_langStrings, 60))
        m_helpTexts.Add(frmOptionalTemporaryPrintingFolder.Name, YSUtil_GetHelpForControl(m_langStrings, 26))
        m_helpTexts.Add(frmImageOptions.Name, YSUtil_GetHelpForControl(m_langStrings, 41))
        m_helpTexts.Add(chkFitToResize.Name, YSUtil_GetHelpForControl(m_langStrings, 43))
        m_helpTexts.Add(chkCenterPage.Name, YSUtil_GetHelpForControl(m_langStrings, 45))
        m_helpTexts.Add(chkCollate.Name, YSUtil_GetHelpForControl(m_langStrings, 47))
        m_helpTexts.Add(lblNumberOfCopies.Name, YSUtil_GetHelpForControl(m_langStrings, 49))
        m_helpTexts.Add(lbl1PauseForSeconds.Name, YSUtil_GetHelpForControl(m_langStrings, 51))

    End Sub


    ''' <summary>
    ''' Each MouseMove handler passes its own control's Name. The host is contacted only when the
    ''' name differs from the last one sent.
    ''' </summary>
    Private Sub lbl1PauseForSeconds_MouseMove(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl1PauseForSeconds.MouseMove
        Dim controlName As String = lbl1PauseForSeconds.Name
        HandleMouseMove(controlName)

    End Sub


    Private Sub txtPauseForSeconds_MouseMove(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtPauseForSeconds.MouseMove
        Dim controlName As String = txtPauseForSeconds.Name
        HandleMouseMove(controlName)
    End Sub

    Private Sub lbl2PauseForSeconds_MouseMove(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lbl2PauseforSeconds.MouseMove
        Dim controlName As String = lbl2PauseforSeconds.Name
        HandleMouseMove(controlName)
    End Sub

    Private Sub cmdChooseEmailHotkeys_MouseMove(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdChooseEmailHotkeys.MouseMove
        Dim controlName As String = cmdChooseEmailHotkeys.Name
        HandleMouseMove(controlName)
    End Sub

    Private Sub cmdChooseAttachmentsHotkeys_MouseMove(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdChooseAttachmentsHotkeys.MouseMove
        Dim controlName As String = cmdChooseAttachmentsHotkeys.Name
        HandleMouseMove(controlName)
    End Sub

    Private Sub cmdChooseBothHotkeys_MouseMove(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdChooseBothHotkeys.MouseMove
        Dim controlName As String = cmdChooseBothHotkeys.Name
        HandleMouseMove(controlName)
    End Sub

    Private Sub chkEnablePrintEmailButton_MouseMove(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles chkEnablePrintEmailButton.MouseMove
        Dim controlName As String = chkEnablePrintEmailButton.Name
        HandleMouseMove(controlName)
    End Sub

    Private Sub chkEnablePrintAttachmentsButton_MouseMove(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles chkEnablePrintAttachmentsButton.MouseMove
        Dim controlName As String = chkEnablePrintAttachmentsButton.Name
        HandleMouseMove(controlName)
    End Sub

    Private Sub chkEnablePrintBothButton_MouseMove(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles chkEnablePrintBothButton.MouseMove
        Dim controlName As String = chkEnablePrintBothButton.Name
        HandleMouseMove(controlName)
    End Sub

    Private Sub chkEnablePrintEmailHotkey_MouseMove(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles chkEnablePrintEmailHotkey.MouseMove
        Dim controlName As String = chkEnablePrintEmailHotkey.Name
        HandleMouseMove(controlName)
    End Sub

    Private Sub chkEnablePrintAttachmentsHotkey_MouseMove(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles chkEnablePrintAttachmentsHotkey.MouseMove
        Dim controlName As String = chkEnablePrintAttachmentsHotkey.Name
        HandleMouseMove(controlName)
    End Sub

    Private Sub chkEnablePrintBothHotkey_MouseMove(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles chkEnablePrintBothHotkey.MouseMove
        Dim controlName As String = chkEnablePrintBothHotkey.Name
        HandleMouseMove(controlName)
    End Sub

    Private Sub lblEmailHotkey_MouseMove(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblEmailHotkey.MouseMove
        Dim controlName As String = lblEmailHotkey.Name
        HandleMouseMove(controlName)
    End Sub

    Private Sub lblAttachmentsHotkey_MouseMove(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblAttachmentsHotkey.MouseMove
        Dim controlName As String = lblAttachmentsHotkey.Name
        HandleMouseMove(controlName)
    End Sub

    Private Sub lblBothHotkey_MouseMove(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblBothHotkey.MouseMove
        Dim controlName As String = lblBothHotkey.Name
        HandleMouseMove(controlName)
    End Sub

    ''' <summary>
    ''' The frame handlers pass Name directly rather than through a local.
    ''' </summary>
    Private Sub frmInvokingPrintOnDemand_MouseMove(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles frmInvokingPrintOnDemand.MouseMove
        HandleMouseMove(frmInvokingPrintOnDemand.Name)
    End Sub

    Private Sub frmOptionalTemporaryPrintingFolder_MouseMove(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles frmOptionalTemporaryPrintingFolder.MouseMove
        HandleMouseMove(frmOptionalTemporaryPrintingFolder.Name)
    End Sub

    Private Sub frmImageOptions_MouseMove(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles frmImageOptions.MouseMove
        HandleMouseMove(frmImageOptions.Name)
    End Sub

    Private Sub chkCollate_MouseMove(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles chkCollate.MouseMove
        Dim controlName As String = chkCollate.Name
        HandleMouseMove(controlName)
    End Sub

    Private Sub chkFitToResize_MouseMove(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles chkFitToResize.MouseMove
        Dim controlName As String = chkFitToResize.Name
        HandleMouseMove(controlName)
    End Sub

    Private Sub chkCenterPage_MouseMove(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles chkCenterPage.MouseMove
        Dim controlName As String = chkCenterPage.Name
        HandleMouseMove(controlName)
    End Sub

    Private Sub lblNumberOfCopies_MouseMove(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lblNumberOfCopies.MouseMove
        Dim controlName As String = lblNumberOfCopies.Name
        HandleMouseMove(controlName)
    End Sub

    Private Sub txtNumberOfCopies_MouseMove(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtNumberOfCopies.MouseMove
        Dim controlName As String = txtNumberOfCopies.Name
        HandleMouseMove(controlName)
    End Sub

    ''' <summary>
    ''' These checkboxes use CheckedChanged instead of CheckStateChanged, but they mark the page
    ''' dirty the same way.
    ''' </summary>
    Private Sub ChkSuppressZeroNotificationsWanted_CheckedChanged(sender As Object, e As EventArgs) Handles chkSuppressZeroNotificationsWanted.CheckedChanged
        SetDirty()
    End Sub

    Private Sub ChkMarkAsReadWanted_CheckedChanged(sender As Object, e As EventArgs) Handles chkMarkAsReadWanted.CheckedChanged
        SetDirty()
    End Sub

    Private Sub ChkRemoveEmailHeaderWanted_CheckedChanged(sender As Object, e As EventArgs) Handles chkRemoveEmailHeaderWanted.CheckedChanged
        SetDirty()
    End Sub

    Private Sub ChkPageNumbersWanted_CheckedChanged(sender As Object, e As EventArgs) Handles chkPageNumbersWanted.CheckedChanged
        SetDirty()
    End Sub

    Private Sub ChkIncludeAccountNameWanted_CheckedChanged(sender As Object, e As EventArgs) Handles chkIncludeAccountNameWanted.CheckedChanged
        SetDirty()
    End Sub

    Private Sub LoadPageNumberPositions()

        ' The guard keeps ClearItems, AddItem and the restored Text from marking the page dirty.
        ' It is lowered unconditionally at the end.
        m_initializing = True
        ' Puts the C1 list in AddItem mode so the fixed entries can be added one by one.
        cboPageNumberPosition.DataMode = C1.Win.C1List.DataModeEnum.AddItem
        cboPageNumberPosition.ExtendRightColumn = True
        cboPageNumberPosition.ClearItems()
        cboPageNumberPosition.AddItem("Top")
        cboPageNumberPosition.AddItem("Bottom")
        ' Restores the saved position text, defaulting to "Bottom". Apply saves whatever text is
        ' displayed.
        cboPageNumberPosition.Text = GetSetting(YSUtil_GetAppTitle, m_section, "PageNumberPosition", "Bottom")
        m_initializing = False

    End Sub

    Private Sub LoadPageNumberAlignments()
        m_initializing = True
        cboPageNumbersAlignment.DataMode = C1.Win.C1List.DataModeEnum.AddItem
        cboPageNumbersAlignment.ExtendRightColumn = True
        cboPageNumbersAlignment.ClearItems()
        cboPageNumbersAlignment.AddItem("Left")
        cboPageNumbersAlignment.AddItem("Right")
        cboPageNumbersAlignment.AddItem("Center")
        ' Restores the saved alignment text, defaulting to "Center".
        cboPageNumbersAlignment.Text = GetSetting(YSUtil_GetAppTitle, m_section, "PageNumberAlignment", "Center")
        m_initializing = False

    End Sub

    ''' <summary>
    ''' Text changes after loading mark the page dirty, because m_initializing is False by then.
    ''' </summary>
    Private Sub CboPageNumberPosition_TextChanged(sender As Object, e As EventArgs) Handles cboPageNumberPosition.TextChanged
        SetDirty()
    End Sub

    Private Sub CboPageNumbersAlignment_TextChanged(sender As Object, e As EventArgs) Handles cboPageNumbersAlignment.TextChanged
        SetDirty()
    End Sub

    Private Sub CmdPrinterPageSetup_Click(sender As Object, e As EventArgs) Handles cmdPrinterPageSetup.Click

        ' The setup form opens non-modally and the local reference is dropped at once. The page is
        ' marked dirty as soon as the form opens, whatever the user does in it.
        Dim frmPrinterPageSetups As New frmPrinterPageSetups

        frmPrinterPageSetups.Show()
        frmPrinterPageSetups = Nothing
        SetDirty()
    End Sub

    Private Declare Function GetForegroundWindow Lib "user32" () As Integer

End Class
