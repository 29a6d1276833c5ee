' Stand-in for MELLELIO.CabineTrack.TagStructure.Enums.MessageTypes, the packet types of the tag and
' I/O messaging library; only the one the station sends.
Namespace MELLELIO.CabineTrack.TagStructure.Enums
    Public Enum MessageTypes
        ioSetOutput
    End Enum
End Namespace
