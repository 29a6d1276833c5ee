''' <summary>
''' Checks that the sign-off dialog accepts a listed ID as soon as it is typed, with no button
''' press. An unlisted ID shows "Invalid ID" and the box is cleared. A "Service_Call" action accepts
''' only entries marked " - Tech". A badge-reader port that cannot open is logged while the dialog
''' stays usable.
''' </summary>
Public Class SignOffTests
    Inherits StationTest

    Public Sub New()
        ' Only 1234 carries the " - Tech" mark. The COM port names a device that is not present.
        App.Configuration.UserIDs = "5678/1234 - Tech"
        App.Configuration.COMPort = "/dev/no-badge-reader"
    End Sub

    Private Shared Function Open(action As String) As FrmSignOff
        Dim frm As New FrmSignOff(action)
        frm.Show()
        Return frm
    End Function

    <Fact>
    Public Sub ListedIdClosesTheDialogWithOk()
        Dim frm = Open("")
        frm.txtID.Text = "5678"
        ' Setting the text alone must set DialogResult OK.
        Assert.Equal(DialogResult.OK, frm.DialogResult)
    End Sub

    <Fact>
    Public Sub UnlistedIdShowsItsMessageAndClearsTheBox()
        Dim frm = Open("")
        Assert.Equal({"Invalid ID"}, Dismissing(Sub() frm.txtID.Text = "9999"))
        Assert.Equal("", frm.txtID.Text)
        Assert.True(frm.Visible)
    End Sub

    <Fact>
    Public Sub ServiceCallAcceptsMaintenanceEntriesOnly()
        Dim frm = Open("Service_Call")
        Assert.Equal({"Invalid ID"}, Dismissing(Sub() frm.txtID.Text = "5678"))
        frm.txtID.Text = "1234"
        Assert.Equal(DialogResult.OK, frm.DialogResult)
    End Sub

    <Fact>
    Public Sub BadgeReaderPortThatCannotOpenIsLoggedAndTheDialogStaysOpen()
        RenleTro.Logger.AppLogger.Add(New RenleTro.Logger.FileLogger(RenleTro.Logger.LogLevel.DefaultLevel))
        Dim frm = Open("")
        Assert.True(frm.Visible)
        Assert.Contains("/dev/no-badge-reader", IO.File.ReadAllText(LogFile))
        frm.btnCancel.PerformClick()
        Assert.Equal(DialogResult.Cancel, frm.DialogResult)
    End Sub
End Class
