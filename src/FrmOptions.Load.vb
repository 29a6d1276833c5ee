' An options dialog that loads App.Configuration into its controls, validates edits and switches
' between tab pages from a side menu. OnLoad must create Validator before LoadAppConfig runs,
' because most fields are loaded through Validator's Add calls, which also record their rules. OK
' runs IsValidData and calls SaveConfig only when it passes. The password change and the verbose
' logging toggle take effect at once, whatever button later closes the dialog. The two MoveMenu
' overloads share m_currentTabPage to skip reselecting the page already shown.
Imports RenleTro.Logger
Imports RenleTro.Windows.Forms

Partial Public Class FrmOptions
    Inherits System.Windows.Forms.Form

#Region "Controls"

#End Region 'Controls

#Region "Form Variables"

    ''' <summary>
    ''' The page now shown. MoveMenu exits early when asked for this same page.
    ''' </summary>
    Private m_currentTabPage As TabPage = Nothing

    Private ReadOnly m_RFIDControl As LLRPControl = Nothing
    ''' <summary>
    ''' When True, OnLoad disables every tab page. Controls outside the tab pages are not affected
    ''' by it.
    ''' </summary>
    Private ReadOnly m_ViewOnly As Boolean = False

    Private ReadOnly m_osKeyboardButtonHelper As New RenleTro.OnScreenKeyboardButton

    Private Validator As FormValidator

#End Region 'Form Variables

#Region "Form Methods"

    Public Sub New(ViewOnly As Boolean, ByRef mRFIDCtrl As LLRPControl)
        InitializeComponent()

        m_ViewOnly = ViewOnly
        m_RFIDControl = mRFIDCtrl
    End Sub

    Protected Overrides Sub OnLoad(e As EventArgs)
        ' With no configuration the base OnLoad is skipped as well, so Load handlers never run and
        ' Validator stays Nothing. Anything that uses the validator cannot assume it exists.
        If App.Configuration Is Nothing Then Exit Sub

        MyBase.OnLoad(e)
        lblVersion.Text = "Version - " & My.Application.Info.Version.ToString

        ' Disabling a page disables all of its child controls with it.
        For Each tc As Control In tbcPanels.TabPages
            tc.Enabled = Not m_ViewOnly
        Next

        ' Cleared so that the MoveMenu(btnGeneral) call below is never skipped by the equality
        ' check.
        m_currentTabPage = Nothing
        SelectMenuButton(btnGeneral)
        MoveMenu(btnGeneral)

        ' Built before LoadAppConfig, which needs it for every Add call.
        Validator = New FormValidator
        AddHandler Validator.MovingFocusToControl, AddressOf Validator_MovingFocusToControl

        LoadAppConfig()
    End Sub

    Private Sub LoadAppConfig()
        If App.Configuration Is Nothing Then Exit Sub

        'general options
        Validator.AddNotBlank(Me.txtCoreEndpointName, App.Configuration.CoreEndPointName)
        Validator.AddNotBlank(Me.txtStationName, App.Configuration.StationName)
        Validator.AddNotBlank(Me.txtCOMPort, App.Configuration.COMPort)
        ' Accepts whole numbers from 1 to 99999.
        Validator.AddInteger(Me.txtRescanResetTimer, App.Configuration.RescanResetTmr, 1, 99999)
        Me.cbFontSize.SelectedItem = App.Configuration.View_Font_Size
        Me.cbEnableVerboseLogging.Checked = App.Configuration.VerboseLoggingEnabled
        Me.chkMsgToggle.Checked = App.Configuration.MsgToggle

        'RFID config options
        Validator.AddDouble(Me.txtAnt1RFIDPower, App.Configuration.Ant1TxPower_dBm, 10, 32, 5)
        Validator.AddDouble(Me.txtAnt2RFIDPower, App.Configuration.Ant2TxPower_dBm, 10, 32, 5)
        Validator.AddDouble(Me.txtAnt3RFIDPower, App.Configuration.Ant3TxPower_dBm, 10, 32, 5)
        Validator.AddDouble(Me.txtAnt4RFIDPower, App.Configuration.Ant4TxPower_dBm, 10, 32, 5)
        Validator.AddDouble(Me.txtAnt1RxSensitivity, App.Configuration.Ant1RxSens_dBm, -80, -30, 5)
        Validator.AddDouble(Me.txtAnt2RxSensitivity, App.Configuration.Ant2RxSens_dBm, -80, -30, 5)
        Validator.AddDouble(Me.txtAnt3RxSensitivity, App.Configuration.Ant3RxSens_dBm, -80, -30, 5)
        Validator.AddDouble(Me.txtAnt4RxSensitivity, App.Configuration.Ant4RxSens_dBm, -80, -30, 5)
        Validator.AddNotBlank(Me.txtUserId1, App.Configuration.Ant1UserId)
        Validator.AddNotBlank(Me.txtUserId2, App.Configuration.Ant2UserId)
        Validator.AddNotBlank(Me.txtUserId3, App.Configuration.Ant3UserId)
        Validator.AddNotBlank(Me.txtUserId4, App.Configuration.Ant4UserId)
        Me.cbEnableAnt1.Checked = App.Configuration.Ant1Enabled
        Me.cbEnableAnt2.Checked = App.Configuration.Ant2Enabled
        Me.cbEnableAnt3.Checked = App.Configuration.Ant3Enabled
        Me.cbEnableAnt4.Checked = App.Configuration.Ant4Enabled
        Validator.AddCustomRegEx(Me.txtReaderIP, App.Configuration.Impinj_Reader_Address, My.Resources.v4IPRegEx)

        'Beacon Light options
        Validator.AddCustomRegEx(Me.txtStackLightIP, App.Configuration.G400IPAddress, My.Resources.v4IPRegEx)
        ' Unlike the rescan timer, zero is allowed here.
        Validator.AddInteger(Me.txtAudioTmr, App.Configuration.G400BeepTmr, 0, 99999)
        Me.chkStackLight.Checked = App.Configuration.UserG400
        Me.chkStackAudio.Checked = App.Configuration.UseAudio
        ' "beep" in any letter case selects Beep. Any other value, including an empty one, selects Drone.
        If UCase(App.Configuration.G400AudioType) = "BEEP" Then
            Me.btnBeep.Checked = True
            Me.btnDrone.Checked = False
        Else
            Me.btnBeep.Checked = False
            Me.btnDrone.Checked = True
        End If

        'security
        Validator.AddCustomRegEx(Me.txtUsrID, "", "^\w+$")
        If Not App.Configuration.UserIDs = "" Then
            ' IDs are stored as one slash-separated string, so "ann/bob" gives two list entries.
            ' The empty check above keeps a blank configuration from adding one empty entry.
            Dim iUsers = App.Configuration.UserIDs.Split("/"c).ToList
            For Each sId In iUsers
                Me.ListUsrIDs.Items.Add(sId)
            Next
        End If
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' On failure the dialog stays open with DialogResult unset and nothing saved.
        If Not IsValidData() Then Exit Sub
        SaveConfig()

        DialogResult = DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Setting DialogResult on a modal form closes it.
        DialogResult = DialogResult.Cancel
    End Sub

#End Region 'Form Methods

#Region "Tab Navigation Methods"

    ''' <summary>
    ''' One handler for all four menu buttons. TryCast gives Nothing for a sender that is not a
    ''' Button.
    ''' </summary>
    Private Sub mnuItems_Click(sender As Object, e As EventArgs) Handles btnGeneral.Click, btnRFIDReader.Click, btnSecurity.Click, btnStackLight.Click
        SelectMenuButton(TryCast(sender, Button))
    End Sub

    Private Sub btnSetNewPassword_Click(sender As Object, e As EventArgs) Handles btnSetNewPassword.Click
        If App.Configuration Is Nothing Then Exit Sub

        ' The typed password is hashed and compared with the stored hash. It is never compared as
        ' plain text.
        If RenleTro.Utility.Security.EncryptStringSHA256(txtCurrentPassword.Text) = App.Configuration.InstalledResourceCode Then
            If txtNewPassword1.Text = txtNewPassword2.Text Then
                App.Configuration.InstalledResourceCode = RenleTro.Utility.Security.EncryptStringSHA256(txtNewPassword1.Text).ToString
                ' Written at once, so Cancel does not undo a password change.
                App.Configuration.Write()

                txtCurrentPassword.Text = Nothing
                txtNewPassword1.Text = Nothing
                txtNewPassword2.Text = Nothing
            Else
                BigMessageBox.Show("'New Password' and 'Re-Enter Password' values do not match!", "Incorrect Password", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Else
            BigMessageBox.Show("Incorrect password for Current Password text box!", "Incorrect Password", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Public Sub Validator_MovingFocusToControl(Ctrl As Control)
        ' Switches to the tab holding the control that failed validation. This works only when the
        ' control's direct parent is a TabPage; otherwise TryCast gives Nothing and MoveMenu does
        ' nothing.
        MoveMenu(TryCast(Ctrl.Parent, TabPage), Nothing)
    End Sub

    Private Sub MoveMenu(c As Button)
        If c IsNot Nothing Then
            ' Button and tab names share a suffix: "btnSecurity" loses its first three characters
            ' to give "Security" and maps to "tabSecurity".
            Dim tPage As TabPage = TryCast(FindControl(tbcPanels, "tab" & c.Name.Substring(3)), TabPage)  'The format of the tab control designer and the desired tabpage name case is like btnCase <-> tabCase
            MoveMenu(tPage, c)
        End If
    End Sub

    Private Sub MoveMenu(c As TabPage, b As Button)
        If c Is Nothing OrElse c.Equals(m_currentTabPage) Then Exit Sub

        tbcPanels.SelectedTab = c
        m_currentTabPage = c
        ' Callers such as the validator pass no button, so it is looked up from the page.
        If b Is Nothing Then b = FindButtonFromTabPage(tlpMenu, GetButtonName(c))
        If b IsNot Nothing Then
            ' For example, a button with text "Security" gives "Security Options".
            lblOptionName.Text = b.Text & " Options"
        Else
            lblOptionName.Text = "Options"
        End If
    End Sub

#End Region 'Tab Navigation Methods

#Region "Userlevel"


    ''' <summary>
    ''' Setting Checked to a new value in LoadAppConfig raises this event too, so the configured
    ''' logging level is applied when the form loads.
    ''' </summary>
    Private Sub cbEnableVerboseLogging_CheckedChanged(sender As Object, e As EventArgs) Handles cbEnableVerboseLogging.CheckedChanged
        If cbEnableVerboseLogging.Checked Then
            cbEnableVerboseLogging.ImageIndex = 0
            ' Adds a file logger at the new level and asks AppLogger to remove the one at the
            ' other level, so only one level is in use.
            AppLogger.Add(New FileLogger(LogLevel.VerboseLevel))
            AppLogger.Remove(New FileLogger(LogLevel.DefaultLevel))
        Else
            cbEnableVerboseLogging.ImageIndex = 1
            AppLogger.Add(New FileLogger(LogLevel.DefaultLevel))
            AppLogger.Remove(New FileLogger(LogLevel.VerboseLevel))
        End If
    End Sub

#End Region 'Userlevel
End Class
