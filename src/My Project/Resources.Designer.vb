Namespace My.Resources

    ''' <summary>
    ''' Reads the strings of Resources.resx.
    ''' </summary>
    Friend Module Resources

        Private ReadOnly resourceMan As New Global.System.Resources.ResourceManager("Syritec.ScanningStations.DockDoors.Resources", GetType(Resources).Assembly)

        Friend ReadOnly Property v4IPRegEx() As String
            Get
                Return resourceMan.GetString("v4IPRegEx")
            End Get
        End Property

    End Module

End Namespace
