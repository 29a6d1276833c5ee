''' <summary>
''' Where the settings file lives. AppConfig reaches these through the GlobalFunctions field.
''' </summary>
Public Class clsGlobalFunctions

    ''' <summary>
    ''' The folder that holds the settings file. It may not exist yet: the caller creates it.
    ''' </summary>
    Public Function ApplicationInstallLocation() As String
        Return IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "Syritec", "DockDoors")
    End Function

    ''' <summary>
    ''' Earlier versions kept the settings file in the program's own folder. It is moved to the
    ''' install location, unless a settings file is already there.
    ''' </summary>
    Public Sub MoveApplicationFromOldLocation()
        Dim folder = ApplicationInstallLocation()
        Dim oldFile = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, AppConfig.CFG_FILE)
        Dim newFile = IO.Path.Combine(folder, AppConfig.CFG_FILE)
        If IO.File.Exists(oldFile) AndAlso Not IO.File.Exists(newFile) Then
            IO.Directory.CreateDirectory(folder)
            IO.File.Move(oldFile, newFile)
        End If
    End Sub

End Class

Public Module Globals
    Public ReadOnly GlobalFunctions As New clsGlobalFunctions
End Module
