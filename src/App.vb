Imports RenleTro.Logger

''' <summary>
''' The start: loads the settings, sets the file logger and opens the dialog that the command line
''' names. No argument opens the Station Configuration dialog, /viewonly opens it view-only and
''' /signoff [ACTION] opens the operator sign-off dialog.
''' </summary>
Public Class App

    Public Shared Configuration As AppConfig

    <STAThread>
    Public Shared Sub Main(args As String())
        Configuration = New AppConfig()
        Configuration.Initialize(sectionName:=AppConfig.CFG_SECTION)
        AppLogger.Add(New FileLogger(If(Configuration.VerboseLoggingEnabled, LogLevel.VerboseLevel, LogLevel.DefaultLevel)))

        Application.EnableVisualStyles()
        Dim mode = If(args.Length > 0, args(0).ToLower(), "")
        Select Case mode
            Case "/signoff"
                Dim stackLight As G400_IO = Nothing
                If Configuration.UserG400 Then
                    stackLight = New G400_IO(Configuration.G400IPAddress, Configuration.G400IPPort)
                    stackLight.LED_Startup()
                End If
                Using frm As New FrmSignOff(If(args.Length > 1, args(1), ""))
                    frm.ShowDialog()
                End Using
                stackLight?.LED_Off()
            Case Else
                Using frm As New FrmOptions(mode = "/viewonly", Nothing)
                    frm.ShowDialog()
                End Using
        End Select
    End Sub

End Class
