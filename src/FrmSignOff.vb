' Reads a badge number from a serial badge reader and accepts the dialog only when that number is
' in the configured user list. OnLoad opens the port named in the configuration and attaches
' ser_DataReceived. That handler moves to the UI thread, drains the port, pulls out the framed tag
' text and writes its digits to txtID. Writing txtID raises txtID_TextChanged, which checks the
' number against the rule chosen by Action and either closes the dialog with OK or warns and
' clears the box. InitialRead is shared by both handlers, and OnFormClosed detaches the handler
' and closes the port.
Imports System.Threading.Thread
Imports RenleTro
Imports RenleTro.Logger
Imports RenleTro.Windows.Forms

Public Class FrmSignOff
    ''' <summary>
    ''' Chooses the check in txtID_TextChanged: "Service_Call" accepts only maintenance IDs, and any
    ''' other value accepts every listed ID.
    ''' </summary>
    Dim Action As String

    Dim ser As IO.Ports.SerialPort
    ''' <summary>
    ''' True while a scan is being read and checked; a handler call that arrives in that time does
    ''' nothing.
    ''' </summary>
    Dim InitialRead As Boolean = False
    Private Sub ser_DataReceived(ByVal sender As Object, ByVal e As IO.Ports.SerialDataReceivedEventArgs)

        Dim TagString As String = ""


        Dim reading As Boolean = True
        ' DataReceived is raised off the UI thread, so the call is posted again with BeginInvoke
        ' and the rest runs on the thread that owns txtID.
        If Me.InvokeRequired Then


            Dim dg As New IO.Ports.SerialDataReceivedEventHandler(AddressOf ser_DataReceived)
            Me.BeginInvoke(dg, New Object() {sender, e})
            Return

        End If
        Dim msg As String = ""
        Try
            If Not InitialRead Then
                InitialRead = True
                If ser.IsOpen Then

                    ' Reads whatever has arrived, waits 200 ms, and goes round again while more
                    ' bytes follow, so a tag sent in several chunks is gathered into one
                    ' TagString.
                    While reading = True

                        Dim count As Int32 = ser.BytesToRead
                        Dim bytes(count - 1) As Byte
                        ser.Read(bytes, 0, count)
                        msg = ByteArrayToString(bytes)

                        ' Each byte became two hex digits, so pairs are turned back into
                        ' characters: bytes 0x01 0x31 0x32 give "013132" and then 0x01, "1", "2".
                        For i = 0 To msg.Length - 1 Step 2
                            Dim hex As String = msg.Substring(i, 2)
                            Dim dec As UInt32 = Convert.ToUInt32(hex, 16)
                            Dim character As String = Convert.ToChar(dec).ToString()
                            TagString += character
                        Next


                        ' Records end at a carriage return; a record holding both 0x01 and 0x04 is
                        ' cut to start at 0x01 and stop before 0x04, so 0x01 "123" 0x04 becomes
                        ' 0x01 "123".
                        For Each segment As String In TagString.Split(Chr(13))

                            If segment.Contains(Chr(&H1)) And segment.Contains(Chr(&H4)) Then
                                TagString = segment.Substring(segment.IndexOf(Chr(&H1)), segment.IndexOf(Chr(&H4)) - segment.IndexOf(Chr(&H1)))

                            End If
                        Next
                        Threading.Thread.Sleep(200)
                        If ser.BytesToRead = 0 Then
                            reading = False
                        End If
                    End While
                    ' Only digits are kept, so 0x01 followed by "12345" gives "12345". Setting the
                    ' text raises TextChanged, which checks the ID. InitialRead is cleared after it,
                    ' so a scan without digits, or a failed check, still lets the next scan be read.
                    txtID.Text = System.Text.RegularExpressions.Regex.Replace(TagString, "[^0-9]", "")
                    InitialRead = False

                End If
            End If
        Catch ex As Exception
            ' Clearing the flag after a failure lets the next scan be read.
            InitialRead = False
            AppLogger.LogMsg(LogLevel.Error, "Error Reading Badge", ex)
        End Try

    End Sub
    ''' <summary>
    ''' Turns bytes into upper-case hex with two digits per byte, so {0x01, 0x31} becomes "0131".
    ''' </summary>
    Function ByteArrayToString(ba As Byte()) As String
        'declares a function With argument As array of byte:  
        Dim hex As String = BitConverter.ToString(ba)
        'converts the value into a string And places it into hex:  
        Return hex.Replace("-", "")
        'returns as hex by replacing the hyphens With ""  
    End Function

    Public Sub New(Action As String)
        InitializeComponent()
        Me.Action = Action
    End Sub

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        ' A port that can't be opened is logged, and the dialog stays open so the user can cancel.
        Try
            ser = New IO.Ports.SerialPort(App.Configuration.COMPort)
            ser.Open()
            ' The handler is attached only after Open returns, so a port that failed to open never
            ' delivers data.
            AddHandler ser.DataReceived, AddressOf ser_DataReceived
        Catch ex As Exception
            AppLogger.LogMsg(LogLevel.Error, "Badge reader port " & App.Configuration.COMPort & " could not be opened", ex)
        End Try
    End Sub

    Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
        MyBase.OnFormClosed(e)
        If ser IsNot Nothing Then
            ' The handler is removed before Close so no further reads are posted to the closing
            ' form.
            RemoveHandler ser.DataReceived, AddressOf ser_DataReceived
            ser.Close()
        End If
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub txtID_TextChanged(sender As Object, e As EventArgs) Handles txtID.TextChanged
        Dim IsValid As Boolean
        Dim IsMaintenance As Boolean = False
        ' Clearing the box below raises this event again with empty text, which this test skips.
        If txtID.Text <> "" Then
            Try


                IsValid = False

                ' UserIDs holds entries split by "/"; an entry with "-" is a maintenance ID whose
                ' number is the trimmed text before the dash. With "100/205 - Maint", "100" is a
                ' plain ID and "205" a maintenance ID, so a Service_Call accepts only 205.
                Dim userIds As List(Of String) = App.Configuration.UserIDs.Split("/").ToList

                For Each userId As String In userIds
                    If userId.Contains("-") Then
                        IsMaintenance = True
                        userId = userId.Substring(0, userId.IndexOf("-")).Trim(" ")

                    End If
                    If Action = "Service_Call" Then
                        If userId = txtID.Text And IsMaintenance = True Then
                            IsValid = True
                        End If
                    Else

                        If userId = txtID.Text Then
                            IsValid = True
                        End If
                    End If
                    ' Reset for each entry so one maintenance entry doesn't mark the entries after
                    ' it.
                    IsMaintenance = False
                Next


                If IsValid Then

                    Me.DialogResult = DialogResult.OK
                    InitialRead = False
                    Me.Close()
                Else
                    If Action = "Service_Call" Then
                        BigMessageBox.Show(txtID.Text & " Is an Invalid Maintenance ID or this User Is Not Allowed to Sign Off on a Mechanical Service Call", "Invalid ID", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, Nothing)
                    Else
                        BigMessageBox.Show(txtID.Text & " Is an Invalid ID", "Invalid ID", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, Nothing)
                    End If
                    txtID.Text = ""
                    InitialRead = False
                End If


            Catch ex As Exception
                BigMessageBox.Show("ID Check Failed. Try Again.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, Nothing)
                txtID.Text = ""
                AppLogger.LogMsg(LogLevel.Error, "Error Reading User ID from Badge", ex)
            End Try
        End If
    End Sub

End Class
