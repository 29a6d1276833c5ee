''' <summary>
''' Checks where AppConfig keeps its settings file and how it moves. The first load creates the file
''' in the install location with the defaults of a new AppConfig, and values written later come back
''' on a fresh load. An older file in the program's folder is moved to the install location only
''' when the install location has none; otherwise it is left in place.
''' </summary>
Public Class SettingsTests
    Inherits StationTest

    ''' <summary>
    ''' The settings file name inside the program's own folder, where older files were kept.
    ''' </summary>
    Private ReadOnly oldFile As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, AppConfig.CFG_FILE)

    <Fact>
    Public Sub FirstLoadWritesFactoryDefaultsAndLaterLoadsReadChangesBack()
        Assert.True(IO.File.Exists(SettingsFile))
        Assert.Equal(New AppConfig().StationName, LoadSettings().StationName)

        App.Configuration.StationName = "Door 7"
        App.Configuration.Ant2TxPower_dBm = 25.5
        App.Configuration.Write()

        Dim reread = LoadSettings()
        Assert.Equal("Door 7", reread.StationName)
        Assert.Equal(25.5, reread.Ant2TxPower_dBm)
    End Sub

    <Fact>
    Public Sub SettingsFileInTheProgramFolderIsMovedToTheInstallFolder()
        App.Configuration.StationName = "Old Door"
        App.Configuration.Write()
        IO.File.Move(SettingsFile, oldFile)

        Assert.Equal("Old Door", LoadSettings().StationName)
        Assert.False(IO.File.Exists(oldFile))
        Assert.True(IO.File.Exists(SettingsFile))
    End Sub

    <Fact>
    Public Sub SettingsFileInTheProgramFolderIsLeftWhenTheInstallFolderHasOne()
        IO.File.Copy(SettingsFile, oldFile)
        App.Configuration.StationName = "New Door"
        App.Configuration.Write()
        Try
            Assert.Equal("New Door", LoadSettings().StationName)
            Assert.True(IO.File.Exists(oldFile))
        Finally
            ' This test leaves the copy in the program folder, so it deletes it itself; the base
            ' class only clears the install location.
            IO.File.Delete(oldFile)
        End Try
    End Sub
End Class
