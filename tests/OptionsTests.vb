Imports RenleTro.Logger

Public Class OptionsTests
    Inherits StationTest

    ''' <summary>
    ''' Shows the dialog without a modal loop, so a test can set controls, click buttons and read
    ''' DialogResult directly; the False and Nothing arguments are passed as they stand.
    ''' </summary>
    Private Function Open() As FrmOptions
        Dim frm As New FrmOptions(False, Nothing)
        frm.Show()
        Return frm
    End Function

    <Fact>
    Public Sub ViewOnlyStartShowsTheSettingsOnDisabledPagesThatCanBeBrowsedAndClosed()
        ' The name is saved with Write before the start runs, and the dialog that "/viewonly"
        ' opens is expected to show it in txtStationName.
        App.Configuration.StationName = "Door 3"
        App.Configuration.Write()
        Start({"/viewonly"}, Sub(dialog)
                                 Dim frm = Assert.IsType(Of FrmOptions)(dialog)
                                 Assert.Equal("Door 3", frm.txtStationName.Text)
                                 ' In view-only mode every tab page is disabled. The menu buttons
                                 ' and Cancel must still work, so the next steps switch to a page
                                 ' and close with DialogResult.Cancel.
                                 Assert.All(frm.tbcPanels.TabPages.Cast(Of TabPage), Sub(p) Assert.False(p.Enabled))
                                 frm.btnStackLight.PerformClick()
                                 Assert.Same(frm.tabStackLight, frm.tbcPanels.SelectedTab)
                                 frm.btnCancel.PerformClick()
                                 Assert.Equal(DialogResult.Cancel, frm.DialogResult)
                             End Sub)
    End Sub

    <Fact>
    Public Sub OpenShowsEverySettingOnTheGeneralPage()
        ' These are set before Open so that the new dialog reads them. "beep" is expected to
        ' select btnBeep. "1234/5678sup" splits on the slash into two list entries. Ant3Enabled
        ' False unchecks only antenna 3; the True expected for antennas 1, 2 and 4 relies on their
        ' defaults.
        App.Configuration.G400AudioType = "beep"
        App.Configuration.UserIDs = "1234/5678sup"
        App.Configuration.Ant3Enabled = False
        Dim frm = Open()
        Dim c = App.Configuration

        Assert.Same(frm.tabGeneral, frm.tbcPanels.SelectedTab)
        Assert.Equal(Color.LightGreen, frm.btnGeneral.BackColor)
        Assert.Equal("General Options", frm.lblOptionName.Text)
        Assert.StartsWith("Version - ", frm.lblVersion.Text)
        Assert.All(frm.tbcPanels.TabPages.Cast(Of TabPage), Sub(p) Assert.True(p.Enabled))
        ' Numbers are compared through ToString, so each text box must show the value in default
        ' formatting.
        Assert.Equal({c.CoreEndPointName, c.StationName, c.COMPort, c.RescanResetTmr.ToString(), c.Ant1TxPower_dBm.ToString(),
                      c.Ant4RxSens_dBm.ToString(), c.Ant2UserId, c.Impinj_Reader_Address, c.G400IPAddress, c.G400BeepTmr.ToString()},
                     {frm.txtCoreEndpointName.Text, frm.txtStationName.Text, frm.txtCOMPort.Text, frm.txtRescanResetTimer.Text, frm.txtAnt1RFIDPower.Text,
                      frm.txtAnt4RxSensitivity.Text, frm.txtUserId2.Text, frm.txtReaderIP.Text, frm.txtStackLightIP.Text, frm.txtAudioTmr.Text})
        Assert.Equal({True, True, False, True, c.UserG400, c.UseAudio, c.VerboseLoggingEnabled, c.MsgToggle},
                     {frm.cbEnableAnt1.Checked, frm.cbEnableAnt2.Checked, frm.cbEnableAnt3.Checked, frm.cbEnableAnt4.Checked,
                      frm.chkStackLight.Checked, frm.chkStackAudio.Checked, frm.cbEnableVerboseLogging.Checked, frm.chkMsgToggle.Checked})
        Assert.True(frm.btnBeep.Checked)
        Assert.False(frm.btnDrone.Checked)
        ' The "sup" suffix stays part of the list item's text.
        Assert.Equal({"1234", "5678sup"}, frm.ListUsrIDs.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub EachMenuButtonShowsItsPageAndTitle()
        Dim frm = Open()
        ' General comes last, so the loop also checks switching back from another page.
        For Each pair In {(frm.btnRFIDReader, frm.tabRFIDReader), (frm.btnSecurity, frm.tabSecurity),
                          (frm.btnStackLight, frm.tabStackLight), (frm.btnGeneral, frm.tabGeneral)}
            pair.Item1.PerformClick()
            Assert.Same(pair.Item2, frm.tbcPanels.SelectedTab)
            Assert.Equal(pair.Item1.Text & " Options", frm.lblOptionName.Text)
            ' Exactly one menu button may be LightGreen, which is the one clicked, so the previous
            ' highlight must be cleared each time.
            Assert.Equal({pair.Item1}, frm.tlpMenu.Controls.Cast(Of Button).Where(Function(b) b.BackColor = Color.LightGreen))
        Next
    End Sub

    <Fact>
    Public Sub OkWritesEveryEditedFieldToTheSettingsFile()
        Dim frm = Open()
        frm.txtStationName.Text = "Door 9"
        frm.txtRescanResetTimer.Text = "45"
        frm.txtAnt1RFIDPower.Text = "27.5"
        frm.txtAnt2RxSensitivity.Text = "-65.4"
        frm.txtUserId3.Text = "77"
        frm.cbEnableAnt4.Checked = False
        frm.txtStackLightIP.Text = "127.0.0.1"
        frm.txtAudioTmr.Text = "0"
        frm.chkStackAudio.Checked = False

        frm.btnOK.PerformClick()

        Assert.Equal(DialogResult.OK, frm.DialogResult)
        Dim saved = LoadSettings()
        ' "-65.4" comes back as "-65", so the sensitivity loses its fraction while the power keeps
        ' 27.5. An audio timer of "0" is accepted here, unlike a rescan timer of 0 in the theory
        ' below.
        Assert.Equal({"Door 9", "45", "27.5", "-65", "77", "False", "127.0.0.1", "0", "False"},
                     {saved.StationName, saved.RescanResetTmr.ToString(), saved.Ant1TxPower_dBm.ToString(), saved.Ant2RxSens_dBm.ToString(),
                      saved.Ant3UserId, saved.Ant4Enabled.ToString(), saved.G400IPAddress, saved.G400BeepTmr.ToString(), saved.UseAudio.ToString()})
    End Sub

    ''' <summary>
    ''' Each row gives a field, a value the dialog must reject, and the tab page that holds the
    ''' field.
    ''' </summary>
    <Theory>
    <InlineData("txtRescanResetTimer", "0", "tabGeneral")>
    <InlineData("txtAnt1RFIDPower", "99", "tabRFIDReader")>
    <InlineData("txtStackLightIP", "abc", "tabStackLight")>
    Public Sub OkWithAnInvalidFieldShowsItsPageAndSavesNothing(field As String, value As String, page As String)
        ' The file text is kept so the test can prove that nothing was written, not even the valid
        ' station name set next.
        Dim before = IO.File.ReadAllText(SettingsFile)
        Dim frm = Open()
        frm.txtStationName.Text = "Door 9"
        ' Find with searchAllChildren reaches boxes nested in tab pages; Single fails the test if
        ' the name is missing or repeated.
        frm.Controls.Find(field, True).Single().Text = value

        ' Exactly one message box is expected, with the InvalidSettings caption.
        Dim captions = Dismissing(Sub() frm.btnOK.PerformClick())

        Assert.Equal({SharedStuff.InvalidSettings}, captions)
        Assert.Equal(page, frm.tbcPanels.SelectedTab.Name)
        ' Focus must land on the failing field, on the page that was just selected.
        Assert.Equal(field, frm.ActiveControl.Name)
        Assert.NotEqual(DialogResult.OK, frm.DialogResult)
        Assert.Equal(before, IO.File.ReadAllText(SettingsFile))
    End Sub

    <Fact>
    Public Sub CancelSavesNothing()
        Dim before = IO.File.ReadAllText(SettingsFile)
        Dim frm = Open()
        frm.txtStationName.Text = "Door 9"
        frm.btnCancel.PerformClick()
        Assert.Equal(DialogResult.Cancel, frm.DialogResult)
        Assert.Equal(before, IO.File.ReadAllText(SettingsFile))
    End Sub

    <Fact>
    Public Sub BeepSavedIsSelectedWhenTheDialogReopens()
        ' Closing the dialog and reloading from the file makes the second dialog show what OK
        ' saved, not what the first dialog left in memory.
        Dim frm = Open()
        frm.btnBeep.Checked = True
        frm.btnOK.PerformClick()
        frm.Close()

        App.Configuration = LoadSettings()
        frm = Open()
        Assert.True(frm.btnBeep.Checked)
        Assert.False(frm.btnDrone.Checked)
    End Sub

    <Fact>
    Public Sub SetNewPasswordStoresTheNewHashOnlyForTheRightCurrentPasswordAndMatchingEntries()
        ' Stores the hash of "old", so the dialog must hash what is typed before it compares.
        Dim oldHash = RenleTro.Utility.Security.EncryptStringSHA256("old")
        App.Configuration.InstalledResourceCode = oldHash
        Dim frm = Open()
        frm.btnSecurity.PerformClick()
        ' Fills the three boxes, clicks Set and returns the captions of any message boxes; an
        ' empty list means none was shown.
        Dim setPassword = Function(current As String, new1 As String, new2 As String)
                              frm.txtCurrentPassword.Text = current
                              frm.txtNewPassword1.Text = new1
                              frm.txtNewPassword2.Text = new2
                              Return Dismissing(Sub() frm.btnSetNewPassword.PerformClick())
                          End Function

        ' A wrong current password and two new entries that differ both give "Incorrect Password"
        ' and leave the hash as it was.
        Assert.Equal({"Incorrect Password"}, setPassword("wrong", "new", "new"))
        Assert.Equal({"Incorrect Password"}, setPassword("old", "new", "other"))
        Assert.Equal(oldHash, App.Configuration.InstalledResourceCode)

        ' Success shows no message, writes the new hash to the file without OK, and clears the
        ' current-password box.
        Assert.Empty(setPassword("old", "new", "new"))
        Assert.Equal(RenleTro.Utility.Security.EncryptStringSHA256("new"), LoadSettings().InstalledResourceCode)
        Assert.Equal("", frm.txtCurrentPassword.Text)
    End Sub

    <Fact>
    Public Sub UserIdsAreAddedEditedRemovedAndSavedSlashJoined()
        Dim frm = Open()
        frm.btnSecurity.PerformClick()
        Dim add = Function(id As String, supervisor As Boolean)
                      frm.txtUsrID.Text = id
                      frm.chkSupervisor.Checked = supervisor
                      Return Dismissing(Sub() frm.btnAddUser.PerformClick())
                  End Function
        add("1234", False)
        add("5678", True)
        add("9999", False)
        ' Adding an ID that is already in the list is refused with UserIDExists.
        Assert.Equal({SharedStuff.UserIDExists}, add("1234", False))

        ' Editing the selected entry replaces it in place: 1234 becomes 4321 at index 0.
        frm.ListUsrIDs.SelectedIndex = 0
        frm.txtUsrID.Text = "4321"
        frm.chkSupervisor.Checked = False
        frm.btnSaveUsr.PerformClick()
        ' Renaming 5678sup to 9999 collides with entry 2, so it is refused and 5678sup stays.
        frm.ListUsrIDs.SelectedIndex = 1
        frm.txtUsrID.Text = "9999"
        Assert.Equal({SharedStuff.UserIDExists}, Dismissing(Sub() frm.btnSaveUsr.PerformClick()))

        ' Removes 9999. With nothing selected, Remove only shows PleaseSelectAnIDToDelete.
        frm.ListUsrIDs.SelectedIndex = 2
        frm.btnRemoveUsr.PerformClick()
        frm.ListUsrIDs.SelectedIndex = -1
        Assert.Equal({SharedStuff.PleaseSelectAnIDToDelete}, Dismissing(Sub() frm.btnRemoveUsr.PerformClick()))

        ' The supervisor box appends "sup" to the ID, and list order is kept.
        Assert.Equal({"4321", "5678sup"}, frm.ListUsrIDs.Items.Cast(Of String))
        frm.btnOK.PerformClick()
        ' On OK the entries are saved joined with "/".
        Assert.Equal("4321/5678sup", LoadSettings().UserIDs)
    End Sub

    <Fact>
    Public Sub VerboseLoggingCheckBoxSwitchesTheFileLoggerAtOnce()
        ' FileLogger drops any level above its own. The enum orders Error, DefaultLevel and
        ' VerboseLevel, so VerboseLevel (2) is above DefaultLevel (1) and is dropped until the
        ' check box changes the logger.
        AppLogger.Add(New FileLogger(LogLevel.DefaultLevel))
        Dim frm = Open()
        ' Deletes the log and logs a verbose probe. The file exists again only if some logger took
        ' the probe.
        Dim logsVerbose = Function()
                              IO.File.Delete(LogFile)
                              AppLogger.LogMsg(LogLevel.VerboseLevel, "probe")
                              Return IO.File.Exists(LogFile)
                          End Function
        Assert.False(logsVerbose())

        ' The change works at once, without OK; ImageIndex is expected to be 0 when checked and 1
        ' when unchecked.
        frm.cbEnableVerboseLogging.Checked = True
        Assert.True(logsVerbose())
        Assert.Equal(0, frm.cbEnableVerboseLogging.ImageIndex)

        ' Unchecking must stop verbose output again. FileLogger equality by level is what lets
        ' AppLogger.Remove find a logger by its level.
        frm.cbEnableVerboseLogging.Checked = False
        Assert.False(logsVerbose())
        Assert.Equal(1, frm.cbEnableVerboseLogging.ImageIndex)
    End Sub
End Class
