''' <summary>
''' Message texts shared by the station's dialogs.
''' </summary>
Public Class SharedStuff
    ''' <summary>
    ''' Title of every message box in IsValidData. Each text below names only the first failing
    ''' field, because one problem is reported per OK press.
    ''' </summary>
    Public Const InvalidSettings As String = "Invalid Settings"
    Public Const CoreEndpointNameHasInvalidData As String = "The core endpoint name must not be blank."
    Public Const StationNameHasInvalidData As String = "The station name must not be blank."
    ''' <summary>
    ''' Repeats the 1 to 99999 bounds given to Validator.AddInteger in LoadAppConfig, so changing
    ''' either side alone makes the message disagree with the check.
    ''' </summary>
    Public Const ResetTimerHasInvalidData As String = "The rescan reset timer must be a whole number from 1 to 99999."
    Public Const ComPortHasInvalidData As String = "The COM port must not be blank."
    ''' <summary>
    ''' 10 to 32 matches the AddDouble bounds used for all four antennas.
    ''' </summary>
    Public Const Ant1RFIDPowerHasInvalidData As String = "Antenna 1 power must be a number from 10 to 32."
    Public Const Ant2RFIDPowerHasInvalidData As String = "Antenna 2 power must be a number from 10 to 32."
    Public Const Ant3RFIDPowerHasInvalidData As String = "Antenna 3 power must be a number from 10 to 32."
    Public Const Ant4RFIDPowerHasInvalidData As String = "Antenna 4 power must be a number from 10 to 32."
    ''' <summary>
    ''' -80 to -30 matches AddDouble. SaveConfig then rounds the accepted value to a whole number.
    ''' </summary>
    Public Const Ant1RxSensitivityHasInvalidData As String = "Antenna 1 sensitivity must be a number from -80 to -30."
    Public Const Ant2RxSensitivityHasInvalidData As String = "Antenna 2 sensitivity must be a number from -80 to -30."
    Public Const Ant3RxSensitivityHasInvalidData As String = "Antenna 3 sensitivity must be a number from -80 to -30."
    Public Const Ant4RxSensitivityHasInvalidData As String = "Antenna 4 sensitivity must be a number from -80 to -30."
    Public Const ReaderIPHasInvalidData As String = "The reader IP address is not a valid IPv4 address."
    Public Const UserId1HasInvalidData As String = "Antenna 1 user ID must not be blank."
    Public Const UserId2HasInvalidData As String = "Antenna 2 user ID must not be blank."
    Public Const UserId3HasInvalidData As String = "Antenna 3 user ID must not be blank."
    Public Const UserId4HasInvalidData As String = "Antenna 4 user ID must not be blank."
    Public Const StackLightIPHasInvalidData As String = "The stack light IP address is not a valid IPv4 address."
    ''' <summary>
    ''' Unlike the rescan timer, 0 is accepted here, as in AddInteger(txtAudioTmr, …, 0, 99999).
    ''' </summary>
    Public Const AudioTmrHasInvalidData As String = "The audio timer must be a whole number from 0 to 99999."
    ''' <summary>
    ''' Title of the duplicate warning shared by the add-user and save-user buttons. The comparison
    ''' includes any "sup" suffix.
    ''' </summary>
    Public Const UserIDExists As String = "User ID Exists"
    Public Const UserIDAlreadyExists As String = "This user ID is already in the list."
    ''' <summary>
    ''' In btnRemoveUsr_Click this is the box title and NothingSelected is the body.
    ''' </summary>
    Public Const PleaseSelectAnIDToDelete As String = "Please Select an ID to Delete"
    Public Const NothingSelected As String = "No user ID is selected."
End Class
