''' <summary>
''' The settings panel as the host drives it: open, edit, apply, reload, hotkeys, hover help, enabling.
''' </summary>
Public Class PanelTests
    Inherits PanelTestBase

    <Fact>
    Public Sub OpeningShowsThemeLanguageTextsPageNumberChoicesAndDefaults()
        Dim panel As New UC1
        ' The colour and caption are spoiled before SetHost, so the assertions below show that the
        ' theme and the caption are set again rather than kept.
        panel.BackColor = Color.Red
        panel.frmImageOptions.Text = ""
        panel.SetHost(Host)
        Dim window As New Form
        window.Controls.Add(panel)
        window.Show()

        ' ToArgb compares only the colour value; comparing Color structures would also compare how
        ' each was made.
        Assert.Equal(Color.FromArgb(234, 241, 250).ToArgb(), panel.BackColor.ToArgb())
        Assert.Equal("Image Options", panel.frmImageOptions.Text)
        Assert.Equal({"Top", "Bottom"}, panel.cboPageNumberPosition.Items.Cast(Of String)())
        Assert.Equal("Bottom", panel.cboPageNumberPosition.Text)
        Assert.Equal({"Left", "Right", "Center"}, panel.cboPageNumbersAlignment.Items.Cast(Of String)())
        Assert.Equal("Center", panel.cboPageNumbersAlignment.Text)
        ' PanelTestBase empties the settings store first, so these are the defaults for an empty
        ' store.
        Assert.Equal({"F8", "F9", "F7"}, {panel.lblEmailHotkey.Text, panel.lblAttachmentsHotkey.Text, panel.lblBothHotkey.Text})
        Assert.Equal({True, True, False, False}, {panel.chkFitToResize.Checked, panel.chkEnablePrintEmailButton.Checked,
                     panel.chkEnablePrintEmailHotkey.Checked, panel.chkCollate.Checked})
        Assert.Equal({"1", "0"}, {panel.txtNumberOfCopies.Text, panel.txtPauseForSeconds.Text})
        Assert.False(panel.Dirty)
    End Sub

    <Fact>
    Public Sub EditingMarksDirtyAndTellsTheHostWhileLoadingDoesNot()
        Dim panel = ShowPanel()
        Assert.False(panel.Dirty)
        ' Filling the controls while loading must neither set Dirty nor call the host's
        ' OnStatusChange.
        Assert.Equal(0, Host.StatusChanges)

        panel.cboPageNumberPosition.Text = "Top"
        Assert.True(panel.Dirty)
        Assert.Equal(1, Host.StatusChanges)
        ' The panel is already dirty, yet the host is told again on each further edit.
        panel.chkIncludeAccountNameWanted.Checked = True
        Assert.Equal(2, Host.StatusChanges)
    End Sub

    <Fact>
    Public Sub ApplySendsARefreshForEachChangedHotkeyOrButtonAndOnlyThose()
        Dim panel = ShowPanel()
        ' With Ok, the panel takes the keystroke the host gives back: Ctrl+Shift+P from
        ' ChosenHotkey.
        Host.ChooseAnswer = MsgBoxResult.Ok
        Raise(panel.cmdChooseEmailHotkeys, "OnClick", EventArgs.Empty)
        panel.chkEnablePrintAttachmentsButton.Checked = False
        panel.chkEnablePrintBothHotkey.Checked = True

        panel.Apply()

        ' Only the three changed settings produce a refresh, and Assert.Equal also checks that
        ' they come in this order.
        Assert.Equal({"PrintOnDemand: RefreshEmailHotkey", "PrintOnDemand: RefreshAttachmentsButton", "PrintOnDemand: RefreshBothHotkey"}, Messages)
        ' The email hotkey's previous value, F8, is kept under OldHotkeyKeystrokeEmail beside the
        ' new one.
        Assert.Equal({"F8", "Ctrl+Shift+P", "0"}, {Stored("OldHotkeyKeystrokeEmail"), Stored("HotkeyKeystrokeEmail"), Stored("EnablePrintAttachmentsButton")})
        Assert.False(panel.Dirty)

        Messages.Clear()
        ' Apply cleared Dirty, so a second Apply with no edits sends nothing.
        panel.Apply()
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub ApplyWithoutEngineSavesButKeepsTheStoredPauseAndCopiesOverNonNumericOnes()
        SaveSetting(YSUtil_GetAppTitle, Section, "PauseForSeconds", "5")
        SaveSetting(YSUtil_GetAppTitle, Section, "NumberOfCopies", "2")
        ' With no engine there is nothing to send refreshes to, but Apply must still save.
        Host.Engine = Nothing
        Dim panel = ShowPanel()
        panel.txtPauseForSeconds.Text = "soon"
        panel.txtNumberOfCopies.Text = "two"
        panel.chkCollate.Checked = True

        panel.Apply()

        ' The non-numeric texts leave the stored 5 and 2 in place. Collate is stored as "True",
        ' while EnablePrintAttachmentsButton was stored as "0".
        Assert.Equal({"5", "2", "True"}, {Stored("PauseForSeconds"), Stored("NumberOfCopies"), Stored("Collate")})
        Assert.False(panel.Dirty)
    End Sub

    <Fact>
    Public Sub EveryValueComesBackInANewPanelAfterApply()
        Dim boxes = Function(p As UC1) {p.chkEnablePrintEmailHotkey, p.chkEnablePrintEmailButton, p.chkEnablePrintAttachmentsHotkey,
            p.chkEnablePrintAttachmentsButton, p.chkEnablePrintBothHotkey, p.chkEnablePrintBothButton, p.chkFitToResize,
            p.chkCenterPage, p.chkCollate, p.chkMarkAsReadWanted, p.chkRemoveEmailHeaderWanted, p.chkPageNumbersWanted,
            p.chkIncludeAccountNameWanted, p.chkSuppressZeroNotificationsWanted}
        ' Check states and texts are turned into one string array, so a single Assert.Equal covers
        ' every control.
        Dim state = Function(p As UC1) boxes(p).Select(Function(box) box.Checked.ToString()).Concat({p.txtNumberOfCopies.Text,
            p.txtPauseForSeconds.Text, p.cboPageNumberPosition.Text, p.cboPageNumbersAlignment.Text, p.lblEmailHotkey.Text,
            p.lblAttachmentsHotkey.Text, p.lblBothHotkey.Text}).ToArray()
        Dim panel = ShowPanel()
        For Each box In boxes(panel)
            ' Flipping every box makes each one differ from its default, so a box that is not
            ' saved shows up.
            box.Checked = Not box.Checked
        Next
        panel.txtNumberOfCopies.Text = "4"
        panel.txtPauseForSeconds.Text = "12"
        panel.cboPageNumberPosition.Text = "Top"
        panel.cboPageNumbersAlignment.Text = "Left"
        Host.ChooseAnswer = MsgBoxResult.Ok
        Dim choosers = {panel.cmdChooseEmailHotkeys, panel.cmdChooseAttachmentsHotkeys, panel.cmdChooseBothHotkeys}
        Dim hotkeys = {"Alt+F2", "Shift+F3", "Ctrl+Alt+Q"}
        For i = 0 To 2
            ' RecordingHost parses ChosenHotkey on each call, so it is set before each click.
            Host.ChosenHotkey = hotkeys(i)
            Raise(choosers(i), "OnClick", EventArgs.Empty)
        Next
        Dim expected = state(panel)

        panel.Apply()

        ' A fresh panel can only get these values from the store.
        Assert.Equal(expected, state(ShowPanel()))
    End Sub

    <Fact>
    Public Sub LoadValuesReloadsTheStoredValues()
        Dim panel = ShowPanel()
        ' Written after the panel has loaded, so only LoadValues can bring them onto it.
        SaveSetting(YSUtil_GetAppTitle, Section, "NumberOfCopies", "3")
        SaveSetting(YSUtil_GetAppTitle, Section, "HotkeyKeystrokeBoth", "Shift+F2")

        CType(panel, IModulePropAPI).LoadValues()

        Assert.Equal({"3", "Shift+F2"}, {panel.txtNumberOfCopies.Text, panel.lblBothHotkey.Text})
    End Sub

    <Fact>
    Public Sub ChoosingAHotkeyTakesTheHostsKeystrokeOnlyOnOk()
        Dim panel = ShowPanel()
        ' ChooseAnswer is still Cancel, yet RecordingHost has already changed the keystroke; the
        ' label staying F9 shows the panel throws it away.
        Raise(panel.cmdChooseAttachmentsHotkeys, "OnClick", EventArgs.Empty)
        Assert.Equal("F9", panel.lblAttachmentsHotkey.Text)
        Assert.False(panel.Dirty)
        panel.Apply()
        Assert.Empty(Messages)

        Host.ChooseAnswer = MsgBoxResult.Ok
        Raise(panel.cmdChooseAttachmentsHotkeys, "OnClick", EventArgs.Empty)
        Assert.Equal("Ctrl+Shift+P", panel.lblAttachmentsHotkey.Text)
        Assert.True(panel.Dirty)
    End Sub

    <Fact>
    Public Sub HoverSendsAControlsHelpOnceUntilTheHostResetsIt()
        Dim panel = ShowPanel()
        Dim help = "Options for attachments that are printed as images."
        Dim move As New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0)
        ' Two moves over the same control send its help only once.
        Raise(panel.frmImageOptions, "OnMouseMove", move)
        Raise(panel.frmImageOptions, "OnMouseMove", move)
        Assert.Equal(1, Host.HelpSent.Where(Function(sent) sent = help).Count())

        ' ResetHelpText answers "ok" and lets the next move over the control send the same help
        ' again.
        Assert.Equal("ok", CType(panel, IModulePropAPI).SendPropMessage("ResetHelpText", ""))
        Raise(panel.frmImageOptions, "OnMouseMove", move)
        Assert.Equal(2, Host.HelpSent.Where(Function(sent) sent = help).Count())
    End Sub

    <Fact>
    Public Sub TheHostDisablesAndEnablesThePanel()
        Dim panel = ShowPanel()
        Dim api As IModulePropAPI = panel
        ' Enabled is write-only on the interface, so the effect is read from the tab control.
        api.Enabled = False
        Assert.False(panel.vsIndexTab1.Enabled)
        api.Enabled = True
        Assert.True(panel.vsIndexTab1.Enabled)
    End Sub

End Class
