' Validates, saves and edits the options form's settings. IsValidData walks the input controls in
' a fixed order and stops at the first one the Validator rejects, showing a message and putting
' focus on that control. SaveConfig copies every control's value into App.Configuration and
' persists it with Write, converting numeric text without checking it again. The user ID list box
' is edited in place by the add, save and remove buttons, and is flattened into a slash-separated
' string only when SaveConfig runs. FindControl, FindButtonFromTabPage, GetButtonName and
' SelectMenuButton map a tab page to its menu button by name and highlight it, while the beep and
' drone handlers keep those two options opposite each other.
Imports Syritec.ScanningStations.DockDoors.SharedStuff
Imports Syritec.Commands
Imports Westwind.Utilities

Partial Public Class FrmOptions
    Inherits Form

    ''' <summary>
    ''' Returns True only if every listed control passes Validator.IsControlValid. Checks run top to
    ''' bottom, and the first failure returns False at once, so the user sees one message per
    ''' attempt and the earliest bad field wins. For each failure the matching message is shown, the
    ''' tab holding the control is brought forward where one is named, and Select puts the cursor in
    ''' the field to correct.
    ''' </summary>
    Private Function IsValidData() As Boolean
        If Not Validator.IsControlValid(txtCoreEndpointName) Then
            RenleTro.Windows.Forms.BigMessageBox.Show(CoreEndpointNameHasInvalidData, InvalidSettings, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
            tbcPanels.SelectedTab = tabGeneral
            txtCoreEndpointName.Select()
            Return False
        End If
        If Not Validator.IsControlValid(txtStationName) Then
            RenleTro.Windows.Forms.BigMessageBox.Show(StationNameHasInvalidData, InvalidSettings, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
            tbcPanels.SelectedTab = tabGeneral
            txtStationName.Select()
            Return False
        End If
        ' The reset timer and COM port checks set no tab, so the field is selected on whatever tab
        ' is currently showing.
        If Not Validator.IsControlValid(txtRescanResetTimer) Then
            RenleTro.Windows.Forms.BigMessageBox.Show(ResetTimerHasInvalidData, InvalidSettings, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
            txtRescanResetTimer.Select()
            Return False
        End If
        If Not Validator.IsControlValid(txtCOMPort) Then
            RenleTro.Windows.Forms.BigMessageBox.Show(ComPortHasInvalidData, InvalidSettings, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
            txtCOMPort.Select()
            Return False
        End If
        If Not Validator.IsControlValid(txtAnt1RFIDPower) Then
            RenleTro.Windows.Forms.BigMessageBox.Show(Ant1RFIDPowerHasInvalidData, InvalidSettings, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
            tbcPanels.SelectedTab = tabRFIDReader
            txtAnt1RFIDPower.Select()
            Return False
        End If
        If Not Validator.IsControlValid(txtAnt2RFIDPower) Then
            RenleTro.Windows.Forms.BigMessageBox.Show(Ant2RFIDPowerHasInvalidData, InvalidSettings, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
            tbcPanels.SelectedTab = tabRFIDReader
            txtAnt2RFIDPower.Select()
            Return False
        End If
        If Not Validator.IsControlValid(txtAnt3RFIDPower) Then
            RenleTro.Windows.Forms.BigMessageBox.Show(Ant3RFIDPowerHasInvalidData, InvalidSettings, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
            tbcPanels.SelectedTab = tabRFIDReader
            txtAnt3RFIDPower.Select()
            Return False
        End If
        If Not Validator.IsControlValid(txtAnt4RFIDPower) Then
            RenleTro.Windows.Forms.BigMessageBox.Show(Ant4RFIDPowerHasInvalidData, InvalidSettings, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
            tbcPanels.SelectedTab = tabRFIDReader
            txtAnt4RFIDPower.Select()
            Return False
        End If
        If Not Validator.IsControlValid(txtAnt1RxSensitivity) Then
            RenleTro.Windows.Forms.BigMessageBox.Show(Ant1RxSensitivityHasInvalidData, InvalidSettings, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
            tbcPanels.SelectedTab = tabRFIDReader
            txtAnt1RxSensitivity.Select()
            Return False
        End If
        If Not Validator.IsControlValid(txtAnt2RxSensitivity) Then
            RenleTro.Windows.Forms.BigMessageBox.Show(Ant2RxSensitivityHasInvalidData, InvalidSettings, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
            tbcPanels.SelectedTab = tabRFIDReader
            txtAnt2RxSensitivity.Select()
            Return False
        End If
        If Not Validator.IsControlValid(txtAnt3RxSensitivity) Then
            RenleTro.Windows.Forms.BigMessageBox.Show(Ant3RxSensitivityHasInvalidData, InvalidSettings, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
            tbcPanels.SelectedTab = tabRFIDReader
            txtAnt3RxSensitivity.Select()
            Return False
        End If
        If Not Validator.IsControlValid(txtAnt4RxSensitivity) Then
            RenleTro.Windows.Forms.BigMessageBox.Show(Ant4RxSensitivityHasInvalidData, InvalidSettings, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
            tbcPanels.SelectedTab = tabRFIDReader
            txtAnt4RxSensitivity.Select()
            Return False
        End If
        If Not Validator.IsControlValid(txtReaderIP) Then
            RenleTro.Windows.Forms.BigMessageBox.Show(ReaderIPHasInvalidData, InvalidSettings, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, Nothing)
            tbcPanels.SelectedTab = tabRFIDReader
            txtReaderIP.Select()
            Return False
        End If
        If Not Validator.IsControlValid(txtUserId1) Then
            RenleTro.Windows.Forms.BigMessageBox.Show(UserId1HasInvalidData, InvalidSettings,
                                                            MessageBoxButtons.OK,
                                                            MessageBoxIcon.Error,
                                                            MessageBoxDefaultButton.Button1,
                                                            Nothing)
            tbcPanels.SelectedTab = tabRFIDReader
            txtUserId1.Select()
            Return False
        End If
        If Not Validator.IsControlValid(txtUserId2) Then
            RenleTro.Windows.Forms.BigMessageBox.Show(UserId2HasInvalidData, InvalidSettings,
                                                            MessageBoxButtons.OK,
                                                            MessageBoxIcon.Error,
                                                            MessageBoxDefaultButton.Button1,
                                                            Nothing)
            tbcPanels.SelectedTab = tabRFIDReader
            txtUserId2.Select()
            Return False
        End If
        If Not Validator.IsControlValid(txtUserId3) Then
            RenleTro.Windows.Forms.BigMessageBox.Show(UserId3HasInvalidData, InvalidSettings,
                                                            MessageBoxButtons.OK,
                                                            MessageBoxIcon.Error,
                                                            MessageBoxDefaultButton.Button1,
                                                            Nothing)
            tbcPanels.SelectedTab = tabRFIDReader
            txtUserId3.Select()
            Return False
        End If
        If Not Validator.IsControlValid(txtUserId4) Then
            RenleTro.Windows.Forms.BigMessageBox.Show(UserId4HasInvalidData, InvalidSettings,
                                                            MessageBoxButtons.OK,
                                                            MessageBoxIcon.Error,
                                                            MessageBoxDefaultButton.Button1,
                                                            Nothing)
            tbcPanels.SelectedTab = tabRFIDReader
            txtUserId4.Select()
            Return False
        End If
        If Not Validator.IsControlValid(txtStackLightIP) Then
            RenleTro.Windows.Forms.BigMessageBox.Show(StackLightIPHasInvalidData, InvalidSettings,
                                                            MessageBoxButtons.OK,
                                                            MessageBoxIcon.Error,
                                                            MessageBoxDefaultButton.Button1,
                                                            Nothing)
            tbcPanels.SelectedTab = tabStackLight
            txtStackLightIP.Select()
            Return False
        End If
        If Not Validator.IsControlValid(txtAudioTmr) Then
            RenleTro.Windows.Forms.BigMessageBox.Show(AudioTmrHasInvalidData, InvalidSettings,
                                                            MessageBoxButtons.OK,
                                                            MessageBoxIcon.Error,
                                                            MessageBoxDefaultButton.Button1,
                                                            Nothing)
            tbcPanels.SelectedTab = tabStackLight
            txtAudioTmr.Select()
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Copies every control into App.Configuration and calls Write once at the end. If a conversion
    ''' throws part way through, Write is not reached, though the properties set before it keep
    ''' their new values. CInt and CDbl throw on text that is not a number, so the fields must
    ''' already hold valid numbers when this runs; the method does no checks of its own.
    ''' </summary>
    Private Sub SaveConfig()
        App.Configuration.CoreEndPointName = txtCoreEndpointName.Text
        App.Configuration.StationName = txtStationName.Text
        App.Configuration.COMPort = txtCOMPort.Text
        App.Configuration.RescanResetTmr = CInt(txtRescanResetTimer.Text)
        App.Configuration.VerboseLoggingEnabled = cbEnableVerboseLogging.Checked
        App.Configuration.View_Font_Size = cbFontSize.SelectedItem
        App.Configuration.MsgToggle = chkMsgToggle.Checked
        App.Configuration.Ant1TxPower_dBm = CDbl(txtAnt1RFIDPower.Text)
        App.Configuration.Ant2TxPower_dBm = CDbl(txtAnt2RFIDPower.Text)
        App.Configuration.Ant3TxPower_dBm = CDbl(txtAnt3RFIDPower.Text)
        App.Configuration.Ant4TxPower_dBm = CDbl(txtAnt4RFIDPower.Text)
        ' Sensitivity is parsed as a Double first so decimal text is accepted, then CInt rounds to
        ' the nearest whole number with halves going to even: "-70.6" gives -71 and "-70.5" gives
        ' -70.
        App.Configuration.Ant1RxSens_dBm = CInt(CDbl(txtAnt1RxSensitivity.Text))
        App.Configuration.Ant2RxSens_dBm = CInt(CDbl(txtAnt2RxSensitivity.Text))
        App.Configuration.Ant3RxSens_dBm = CInt(CDbl(txtAnt3RxSensitivity.Text))
        App.Configuration.Ant4RxSens_dBm = CInt(CDbl(txtAnt4RxSensitivity.Text))
        App.Configuration.Ant1UserId = txtUserId1.Text
        App.Configuration.Ant2UserId = txtUserId2.Text
        App.Configuration.Ant3UserId = txtUserId3.Text
        App.Configuration.Ant4UserId = txtUserId4.Text
        App.Configuration.Ant1Enabled = cbEnableAnt1.Checked
        App.Configuration.Ant2Enabled = cbEnableAnt2.Checked
        App.Configuration.Ant3Enabled = cbEnableAnt3.Checked
        App.Configuration.Ant4Enabled = cbEnableAnt4.Checked
        App.Configuration.Impinj_Reader_Address = txtReaderIP.Text
        App.Configuration.G400IPAddress = txtStackLightIP.Text
        ' Only btnBeep is read. The handlers below keep btnDrone as its opposite, so an unchecked
        ' beep means "drone".
        App.Configuration.G400AudioType = If(btnBeep.Checked, "beep", "drone")
        App.Configuration.G400BeepTmr = CInt(txtAudioTmr.Text)
        App.Configuration.UserG400 = chkStackLight.Checked
        App.Configuration.UseAudio = chkStackAudio.Checked

        'build userIDs list
        App.Configuration.UserIDs = ""
        ' Each item is followed by a slash, and the Trim below drops the last one: items "12" and
        ' "34sup" give "12/34sup/" and then "12/34sup". An empty list leaves the empty string.
        For Each lstItem As String In ListUsrIDs.Items
            App.Configuration.UserIDs &= lstItem & "/"
        Next
        ' Trim strips slashes at both ends, so a slash at the start of the first item or the end
        ' of the last item is removed as well.
        App.Configuration.UserIDs = App.Configuration.UserIDs.Trim("/"c)
        App.Configuration.Write()
    End Sub

    ''' <summary>
    ''' Returns Nothing for a missing container rather than letting FindControl loop over a null
    ''' collection. TryCast also yields Nothing when the control found by that name is not a Button.
    ''' </summary>
    Private Function FindButtonFromTabPage(container As TableLayoutPanel, name As String) As Button
        If container Is Nothing Then
            Return Nothing
        End If
        Return TryCast(FindControl(container, name), Button)
    End Function
    ''' <summary>
    ''' Finds the first control in a tree whose Name equals the given name. All direct children are
    ''' compared before any of them is descended into, and then each child's subtree is searched in
    ''' turn, so a shallow match wins over a deeper one in an earlier sibling. The container itself
    ''' is never compared, and Nothing is returned when nothing matches.
    ''' </summary>
    Private Function FindControl(container As Control, name As String) As Control
        For Each ctl As Control In container.Controls
            If ctl.Name = name Then
                Return ctl
            End If
        Next
        For Each ctl As Control In container.Controls
            Dim theControl As Control = FindControl(ctl, name)
            If theControl IsNot Nothing Then Return theControl
        Next
        Return Nothing
    End Function

    Private Function GetButtonName(t As TabPage) As String
        ' Replaces the first three characters of the tab's name with "btn", so a tab named
        ' "tabGeneral" gives "btnGeneral". A name shorter than three characters makes Substring
        ' throw.
        Return "btn" & t.Name.Substring(3)
    End Function
    ''' <summary>
    ''' Clears the highlight from every menu button before coloring the chosen one, so at most one
    ''' button stays green. The loop casts each control in tlpMenu to Button, so that panel must
    ''' hold only buttons. Passing Nothing just clears all highlights and skips MoveMenu.
    ''' </summary>
    Private Sub SelectMenuButton(btn As Button)
        For Each tlpBtn As Button In tlpMenu.Controls
            tlpBtn.BackColor = SystemColors.Control
        Next
        If btn Is Nothing Then Return
        btn.BackColor = Color.LightGreen
        MoveMenu(btn)
    End Sub
    ''' <summary>
    ''' Keeps beep and drone opposite. Checking beep unchecks drone, and drone's handler then sets
    ''' beep to True, which it already is. Setting Checked to its current value raises no further
    ''' CheckedChanged, so the pair cannot loop.
    ''' </summary>
    Private Sub btnBeep_CheckedChanged(sender As Object, e As EventArgs) Handles btnBeep.CheckedChanged
        If btnBeep.Checked Then
            btnDrone.Checked = False
        Else
            btnDrone.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Mirror of the beep handler: the two handlers together leave exactly one of the pair checked
    ''' after any change.
    ''' </summary>
    Private Sub btnDrone_CheckedChanged(sender As Object, e As EventArgs) Handles btnDrone.CheckedChanged
        If btnDrone.Checked Then
            btnBeep.Checked = False
        Else
            btnBeep.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Replaces the selected list entry with the ID from the text box, suffixed with "sup" when the
    ''' supervisor box is checked ("42" becomes "42sup"). Does nothing if no entry is selected.
    ''' </summary>
    Private Sub btnSaveUsr_Click(sender As Object, e As EventArgs) Handles btnSaveUsr.Click
        If ListUsrIDs.SelectedItem Is Nothing Then
            Return
        End If

        Dim AlreadyUsed As Boolean = False
        Dim usr As String = txtUsrID.Text & (If(chkSupervisor.Checked, "sup", ""))
        ' The duplicate scan includes the selected entry itself, so saving it unchanged shows the
        ' already-exists warning instead of rewriting it.
        For Each lstItem As String In ListUsrIDs.Items
            If lstItem = usr Then
                AlreadyUsed = True
                Exit For
            End If
        Next
        If AlreadyUsed Then
            RenleTro.Windows.Forms.BigMessageBox.Show(UserIDAlreadyExists, UserIDExists, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1, Nothing)
            Return
        End If
        ListUsrIDs.Items(ListUsrIDs.SelectedIndex) = usr

    End Sub
    ''' <summary>
    ''' Removes by index, so only the selected entry goes, even if the same text appears elsewhere
    ''' in the list.
    ''' </summary>
    Private Sub btnRemoveUsr_Click(sender As Object, e As EventArgs) Handles btnRemoveUsr.Click
        If ListUsrIDs.SelectedItem IsNot Nothing Then
            ListUsrIDs.Items.RemoveAt(ListUsrIDs.SelectedIndex)
        Else
            RenleTro.Windows.Forms.BigMessageBox.Show(NothingSelected, PleaseSelectAnIDToDelete, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Builds the ID the same way as btnSaveUsr_Click and appends it only when no entry has exactly
    ''' that text, so "42" and "42sup" can both be present. An empty text box with supervisor
    ''' unchecked adds an empty entry if none exists yet. SaveConfig then writes that entry as an
    ''' empty segment between slashes, or it disappears when it falls at either end.
    ''' </summary>
    Private Sub btnAddUser_Click(sender As Object, e As EventArgs) Handles btnAddUser.Click
        Dim AlreadyUsed As Boolean = False
        Dim usr As String = txtUsrID.Text & (If(chkSupervisor.Checked, "sup", ""))
        For Each lstItem As String In ListUsrIDs.Items
            If lstItem = usr Then
                AlreadyUsed = True
                Exit For
            End If
        Next
        If AlreadyUsed Then
            RenleTro.Windows.Forms.BigMessageBox.Show(UserIDAlreadyExists, UserIDExists, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1, Nothing)
            Return
        End If
        ListUsrIDs.Items.Add(usr)
    End Sub

End Class
