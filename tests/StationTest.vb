Imports System.Runtime.ExceptionServices

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test gets its own settings folder, loaded the way the start loads it, and the stub
''' logger's file is emptied.
''' </summary>
Public MustInherit Class StationTest
    Implements IDisposable

    ''' <summary>
    ''' The same path FileLogger appends to, so tests can read what was logged.
    ''' </summary>
    Protected ReadOnly LogFile As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "RenleTro.log")
    ''' <summary>
    ''' A random folder under the temp path, different for each test.
    ''' </summary>
    Private ReadOnly m_dataHome As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())

    Protected Sub New()
        ' The settings location is expected to follow XDG_DATA_HOME, so each test starts with no
        ' settings file.
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", m_dataHome)
        ' Clears the log so that later Contains checks see only this test's lines; File.Delete
        ' does not throw when the file is missing.
        IO.File.Delete(LogFile)
        ' Loading here creates the settings file with defaults before any test body runs.
        App.Configuration = LoadSettings()
    End Sub

    Protected Shared Function LoadSettings() As AppConfig
        Dim config As New AppConfig()
        config.Initialize(sectionName:=AppConfig.CFG_SECTION)
        Return config
    End Function

    Protected ReadOnly Property SettingsFile As String
        Get
            Return IO.Path.Combine(GlobalFunctions.ApplicationInstallLocation(), AppConfig.CFG_FILE)
        End Get
    End Property

    ''' <summary>
    ''' Closes every message box that opens while the action runs, and returns their captions.
    ''' </summary>
    Protected Shared Function Dismissing(action As Action) As List(Of String)
        Dim captions As New List(Of String)
        ' The WinForms timer ticks on the UI thread, inside the modal loop of any MessageBox the
        ' action opens. Without it the action would block.
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   ' ToList copies the forms first, because closing a box changes
                                   ' OpenForms while it is enumerated.
                                   For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                                       captions.Add(box.Text)
                                       box.Close()
                                   Next
                               End Sub
            t.Start()
            action()
        End Using
        Return captions
    End Function

    ''' <summary>
    ''' Runs the start with these arguments, acts on the dialog it opens, then closes that dialog.
    ''' </summary>
    Protected Shared Sub Start(args As String(), act As Action(Of Form))
        ' The tick runs inside App.Main's message loop, so an assertion failure is stored rather
        ' than thrown there.
        Dim failure As Exception = Nothing
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   Dim dialog = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible)
                                   If dialog Is Nothing Then Return
                                   ' Stopping first keeps later ticks from acting on dialogs that
                                   ' act itself opens.
                                   t.Stop()
                                   Try
                                       act(dialog)
                                   Catch ex As Exception
                                       failure = ex
                                   End Try
                                   ' Closing the dialog lets App.Main return even after a failed
                                   ' assertion.
                                   dialog.Close()
                               End Sub
            t.Start()
            App.Main(args)
        End Using
        ' Rethrows the stored failure with its original stack trace.
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        ' ToList copies the forms first, since disposing a form removes it from OpenForms.
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        App.Configuration = Nothing
        ' Deletes this test's settings folder together with everything in it.
        If IO.Directory.Exists(m_dataHome) Then IO.Directory.Delete(m_dataHome, True)
    End Sub
End Class
