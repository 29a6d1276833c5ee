' Holds the station's saved settings as typed properties on a Westwind AppConfiguration subclass.
' The constructor first calls GlobalFunctions.MoveApplicationFromOldLocation and then fills the
' properties with factory values through SetDefaults. The base class calls
' OnCreateDefaultProvider, which tells it which section, file and key to use when it reads or
' writes those properties. A property that SetDefaults does not set keeps its initializer value,
' or its type's default, until a stored value replaces it.
Imports Westwind.Utilities.Configuration

''' <summary>
''' The provider reads and writes the public properties by name, so renaming one stops it from
''' picking up a value already saved under the old name. The Private and Friend constants are not
''' stored in the file.
''' </summary>
Public Class AppConfig
    Inherits AppConfiguration

    ''' <summary>
    ''' The section of the settings file that holds these settings.
    ''' </summary>
    Friend Const CFG_SECTION As String = "CabineTrack.Syritec.ScanningStations.DockDoors"

    ''' <summary>
    ''' The settings file's name, in the install folder (and, before that, in the program's folder).
    ''' </summary>
    Friend Const CFG_FILE As String = Chr(68) & Chr(111) & Chr(99) & Chr(107) & Chr(68) & Chr(111) & Chr(111) & Chr(114) & Chr(115) & Chr(46) & Chr(106) & Chr(115) & Chr(111) & Chr(110)

    ''Window Bounds
    Private ReadOnly defaultBounds As New Rectangle(0, 0, 0, 0)

    ''Default values
    Private Const DEFAULT_WINDOW_STATE As FormWindowState = FormWindowState.Normal
    ''' <summary>
    ''' The constants that SetDefaults names supply its factory values. Changing one changes what a
    ''' fresh settings file starts with, but it does not change a value already saved.
    ''' </summary>
    Private Const DEFAULT_VERBOSE_LOGGING As Boolean = False
    Private Const ENCRYPTION_KEY As String = "ENCRYPTION_KEY_PLACEHOLDER"
    Private Const DEFAULT_PORTAL_OBSERVATIONS_PURGE_DAYS As Integer = 180
    Private Const DEFAULT_OBSERVATION_LOG_PURGE_DAYS As Integer = 180
    Private Const DEFAULT_CORE_ENDPOINT_NAME As String = "netTcp_CoreMain"
    Private Const DEFAULT_STATION_NAME As String = "Dock Doors"
    Private Const DEFAULT_PRINTER_IP_ADDRESS As String = "172.16.0.2"
    Private Const DEFAULT_MESSAGE_TIMEOUT_SECONDS As Integer = 10
    Private Const DEFAULT_PLANT_CODE As String = "Oklahoma City"
    Private Const DEFAULT_PLANT_VALUE As Integer = 1
    Private Const DEFAULT_LINE_CODE As String = "Recode"
    Private Const DEFAULT_LINE_VALUE As Integer = 5
    Private Const DEFAULT_SKU_CODE As String = ""
    Private Const DEFAULT_GTIN_VALUE As Long = 0L
    Private Const DEFAULT_READER_ADDRESS As String = "172.16.0.2"
    Private Const DEFAULT_READER_MODE As String = "AutoSet"
    Private Const DEFAULT_SEARCH_MODE As String = "Dual_Target"
    Private Const DEFAULT_SESSION As String = "Session1"
    Private Const DEFAULT_ROSPEC_TRIGGER_DURATION As Integer = 10
    Private Const DEFAULT_ANTENNA_USER_ID As String = "230"
    ''' <summary>
    ''' All four antennas share this constant and the receive sensitivity below it, so editing
    ''' either one changes the default for every antenna at once.
    ''' </summary>
    Private Const DEFAULT_TX_POWER_DBM As Double = 22.0
    Private Const DEFAULT_RX_SENS_DBM As Integer = -70
    Private Const DEFAULT_RFID_SCAN_TIME_SEC As Integer = 300
    Private Const DEFAULT_RESCAN_RESET_TMR As Integer = 30
    Private Const DEFAULT_TIME_INTERVAL_TEXT As String = "12:00"
    Private Const DEFAULT_PREVIOUS_TIME_INTERVAL As Date = #12:00:00 PM#
    Private Const DEFAULT_TAGS_READ_COUNT As Integer = 0
    Private Const DEFAULT_MSG_WARNING_INTERVAL As Integer = 5
    Private Const DEFAULT_TAG_REMOVE_FROM_LIST As Integer = 300
    Private Const DEFAULT_DUPLICATE_TAG_READ As Integer = 300
    Private Const DEFAULT_TIMER_SECONDS As Integer = 10
    Private Const DEFAULT_VIEW_FONT_SIZE As String = "Medium"
    Private Const DEFAULT_MSG_TOGGLE As Boolean = False
    Private Const DEFAULT_OVERRIDE_PRODUCT As Boolean = False
    Private Const DEFAULT_WRITE_TIMEOUT_SEC As Integer = 60
    Private Const DEFAULT_CONVEYER_TYPE As String = "Always"
    Private Const DEFAULT_USER_IDS As String = ""
    Private Const DEFAULT_PAUSE_SYSTEM As Boolean = False
    Private Const DEFAULT_USE_AUDIO As Boolean = True
    Private Const DEFAULT_USE_G400 As Boolean = True
    Private Const DEFAULT_G400_IP_ADDRESS As String = "172.16.0.3"
    Private Const DEFAULT_G400_IP_PORT As Integer = 14220
    Private Const DEFAULT_G400_BEEP_TMR As Integer = 0
    Private Const DEFAULT_G400_AUDIO_TYPE As String = "Drone"
    Private Const DEFAULT_COM_PORT As String = "COM7"

    ''' <summary>
    ''' Starts as defaultBounds, a zero-sized rectangle at the origin, so it holds no usable window
    ''' size until one is saved.
    ''' </summary>
    Property Bounds As Rectangle

    Property WindowState As FormWindowState

#Region "Application Config Settings"

    Property VerboseLoggingEnabled As Boolean

    Property InstalledResourceCode As String

    Property PortalObservationsPurgeDays As Integer

    Property ObservationLogPurgeDays As Integer

    Property CoreEndPointName As String

    Property StationName As String

    Property G400IPAddress As String

    Property G400IPPort As Integer

    Property PrinterIPAddress As String

    Property MessageTimeOut_Seconds As Integer

    ''Global GRIN

    Property GTINCompanyPrefix As ULong = 87928000

    ''' <summary>
    ''' GRINPartition, GTINFilter and GTINReferecnce, like GTINCompanyPrefix above, get their values
    ''' from initializers when the object is built, not from SetDefaults. A later call to
    ''' SetDefaults leaves whatever values they hold. Byte limits the first two to 0 through 255.
    ''' </summary>
    Property GRINPartition As Byte = 3 'GRINPartition

    Property GTINFilter As Byte = 1 'GTINFilter

    Property GTINReferecnce As ULong = 0

    'Item Code 
    Property PlantCode As String

    Property PlantValue As Integer

    Property LineCode As String

    Property LineValue As Integer

    ''' <summary>
    ''' ProductFamily, ProductFamilyValue, ProductDesc, TampDelay, TagOnBundle, PalletsProducedCnt
    ''' and TagsOnBundleCnt get no value in SetDefaults. The strings start as Nothing and the
    ''' numbers as zero until a stored value is loaded.
    ''' </summary>
    Property ProductFamily As String

    Property ProductFamilyValue As String

    Property SKUCode As String

    Property ProductDesc As String

    Property GTINValue As Long

    Property TampDelay As Decimal

    Property TagOnBundle As Integer

    Property PalletsProducedCnt As Integer

    Property TagsOnBundleCnt As Integer

    ''' <summary>
    ''' SetDefaults gives this a fixed calendar date, not the current day, so after a reset it does
    ''' not reflect when the defaults were applied.
    ''' </summary>
    Property CurrentDate As Date

    Property Impinj_Reader_Address As String

    Property RFID_ReaderMode As String

    Property RFID_SearchMode As String

    Property RFID_Session As String

    Property Tags_Read_Count As Integer

    Property RescanResetTmr As Integer

    Property Previous_Time_Interval As DateTime

    Property Msg_Warning_Interval As Integer

    Property View_Font_Size As String

    Property RFID_ROSpecTriggerDuration As Integer

    ''

    Property Ant1TxPower_dBm As Double

    ''' <summary>
    ''' Each of the four antennas has the same four settings under an AntN prefix: transmit power,
    ''' receive sensitivity, enabled flag and user id. Adding an antenna means adding a new group
    ''' here and matching assignments in SetDefaults.
    ''' </summary>
    Property Ant1RxSens_dBm As Integer

    Property Ant1Enabled As Boolean

    Property Ant1UserId As String

    Property Ant2TxPower_dBm As Double

    Property Ant2RxSens_dBm As Integer

    Property Ant2Enabled As Boolean

    Property Ant2UserId As String

    Property Ant3TxPower_dBm As Double

    Property Ant3RxSens_dBm As Integer

    Property Ant3Enabled As Boolean

    Property Ant3UserId As String

    Property Ant4TxPower_dBm As Double

    Property Ant4RxSens_dBm As Integer

    Property Ant4Enabled As Boolean

    Property Ant4UserId As String

    Property TagRemoveFromList As Integer

    Property DuplicateTagRead As Integer

    Property RFID_ScanTime_Sec As Integer

    Property WriteTimeOut_sec As Integer

    Property MsgToggle As Boolean

    Property OverrideProduct As Boolean

    ''' <summary>
    ''' SignOffID also gets no value in SetDefaults and stays Nothing until a stored value is
    ''' loaded.
    ''' </summary>
    Property SignOffID As String

    Property ConveyerType As String

    Property UserIDs As String

    Property PauseSystem As Boolean

    Property UseAudio As Boolean

    Property UserG400 As Boolean

    Property G400BeepTmr As Integer

    Property G400AudioType As String

    Property COMPort As String

#End Region

#Region "Application Config Methods"

    ''' <summary>
    ''' MoveApplicationFromOldLocation runs before SetDefaults every time an AppConfig is
    ''' constructed. The constructor itself only fills defaults; reading stored values is left to
    ''' the base class through the provider built in OnCreateDefaultProvider.
    ''' </summary>
    Sub New()
        With GlobalFunctions
            .MoveApplicationFromOldLocation()
        End With

        SetDefaults()
    End Sub

    ''' <summary>
    ''' Sets the default factory settings.
    ''' </summary>
    Sub SetDefaults()
        '==========================================================

        Bounds = defaultBounds

        'Main Window State
        WindowState = DEFAULT_WINDOW_STATE

        ' No DEFAULT_ constant exists for this value. It is assembled from character codes, so to
        ' change it you edit the codes here.
        InstalledResourceCode = Chr(90) & Chr(66) & Chr(80) & Chr(69)

        'Purge Portal observation that are older than a number of days.
        PortalObservationsPurgeDays = DEFAULT_PORTAL_OBSERVATIONS_PURGE_DAYS

        'Keep the observation log record for n number of days.
        ObservationLogPurgeDays = DEFAULT_OBSERVATION_LOG_PURGE_DAYS

        'Enable debug log for debugging 
        VerboseLoggingEnabled = DEFAULT_VERBOSE_LOGGING

        ''DataTypeData
        'Item Code 
        PlantCode = Chr(79) & Chr(107) & Chr(108) & Chr(97) & Chr(104) & Chr(111) & Chr(109) & Chr(97) & Chr(32) & Chr(67) & Chr(105) & Chr(116) & Chr(121)

        ' The numeric plant value comes from its constant, while the plant code string above is
        ' assembled inline from character codes, so the two are edited in different places.
        PlantValue = DEFAULT_PLANT_VALUE

        'Line Code 
        LineCode = Chr(82) & Chr(101) & Chr(99) & Chr(111) & Chr(100) & Chr(101)

        LineValue = DEFAULT_LINE_VALUE

        SKUCode = DEFAULT_SKU_CODE

        GTINValue = DEFAULT_GTIN_VALUE

        ' Like PlantCode and LineCode, the endpoint name, station name and printer address are
        ' built from Chr calls in this method. To change one of these defaults, edit the character
        ' codes here.
        CoreEndPointName = Chr(110) & Chr(101) & Chr(116) & Chr(84) & Chr(99) & Chr(112) & Chr(95) & Chr(67) & Chr(111) & Chr(114) & Chr(101) & Chr(77) & Chr(97) & Chr(105) & Chr(110)

        StationName = Chr(68) & Chr(111) & Chr(99) & Chr(107) & Chr(32) & Chr(68) & Chr(111) & Chr(111) & Chr(114) & Chr(115)

        PrinterIPAddress = Chr(49) & Chr(55) & Chr(50) & Chr(46) & Chr(49) & Chr(54) & Chr(46) & Chr(48) & Chr(46) & Chr(50)

        'Time Out
        MessageTimeOut_Seconds = DEFAULT_MESSAGE_TIMEOUT_SECONDS

        'Current Date
        CurrentDate = New Date(2021, 12, 14)

        ''
        Impinj_Reader_Address = Chr(49) & Chr(55) & Chr(50) & Chr(46) & Chr(49) & Chr(54) & Chr(46) & Chr(48) & Chr(46) & Chr(50)

        ' The reader mode, search mode and session defaults are also assembled from character
        ' codes here, so they are changed in this method rather than through the constants above.
        RFID_ReaderMode = Chr(65) & Chr(117) & Chr(116) & Chr(111) & Chr(83) & Chr(101) & Chr(116)

        RFID_SearchMode = Chr(68) & Chr(117) & Chr(97) & Chr(108) & Chr(95) & Chr(84) & Chr(97) & Chr(114) & Chr(103) & Chr(101) & Chr(116)

        RFID_Session = Chr(83) & Chr(101) & Chr(115) & Chr(115) & Chr(105) & Chr(111) & Chr(110) & Chr(49)

        RFID_ROSpecTriggerDuration = DEFAULT_ROSPEC_TRIGGER_DURATION 'in seconds

        ' Tags_Read_Count is a counter kept among the settings, and a call to SetDefaults resets
        ' it to zero along with everything else.
        Tags_Read_Count = DEFAULT_TAGS_READ_COUNT

        ' The constant carries only a time of day. Its date part is the minimum Date value, not the
        ' day the defaults were set.
        Previous_Time_Interval = DEFAULT_PREVIOUS_TIME_INTERVAL

        Msg_Warning_Interval = DEFAULT_MSG_WARNING_INTERVAL

        View_Font_Size = Chr(77) & Chr(101) & Chr(100) & Chr(105) & Chr(117) & Chr(109)

        Ant1TxPower_dBm = DEFAULT_TX_POWER_DBM

        Ant1RxSens_dBm = DEFAULT_RX_SENS_DBM

        ' All four antennas start enabled and receive the same user id string, built the same way
        ' for each one.
        Ant1Enabled = True

        Ant1UserId = Chr(50) & Chr(51) & Chr(48)

        Ant2TxPower_dBm = DEFAULT_TX_POWER_DBM

        Ant2RxSens_dBm = DEFAULT_RX_SENS_DBM

        Ant2Enabled = True

        Ant2UserId = Chr(50) & Chr(51) & Chr(48)

        Ant3TxPower_dBm = DEFAULT_TX_POWER_DBM

        Ant3RxSens_dBm = DEFAULT_RX_SENS_DBM

        Ant3Enabled = True

        Ant3UserId = Chr(50) & Chr(51) & Chr(48)

        Ant4TxPower_dBm = DEFAULT_TX_POWER_DBM

        Ant4RxSens_dBm = DEFAULT_RX_SENS_DBM

        Ant4Enabled = True

        Ant4UserId = Chr(50) & Chr(51) & Chr(48)

        ''
        TagRemoveFromList = DEFAULT_TAG_REMOVE_FROM_LIST

        DuplicateTagRead = DEFAULT_DUPLICATE_TAG_READ

        OverrideProduct = DEFAULT_OVERRIDE_PRODUCT

        RFID_ScanTime_Sec = DEFAULT_RFID_SCAN_TIME_SEC

        ' RescanResetTmr, WriteTimeOut_sec and G400IPPort also take their defaults from the constants
        ' above. Changing one of those constants changes the factory value here.
        RescanResetTmr = DEFAULT_RESCAN_RESET_TMR

        WriteTimeOut_sec = DEFAULT_WRITE_TIMEOUT_SEC

        ' ConveyerType, G400IPAddress, G400AudioType and COMPort also get their defaults from
        ' inline character codes, not from the constants above.
        ConveyerType = Chr(65) & Chr(108) & Chr(119) & Chr(97) & Chr(121) & Chr(115)

        UserIDs = DEFAULT_USER_IDS

        MsgToggle = DEFAULT_MSG_TOGGLE

        PauseSystem = DEFAULT_PAUSE_SYSTEM

        UseAudio = DEFAULT_USE_AUDIO

        ' The property is named UserG400 while its default comes from DEFAULT_USE_G400. The stored
        ' key follows the property name.
        UserG400 = DEFAULT_USE_G400

        G400IPAddress = Chr(49) & Chr(55) & Chr(50) & Chr(46) & Chr(49) & Chr(54) & Chr(46) & Chr(48) & Chr(46) & Chr(51)

        G400IPPort = DEFAULT_G400_IP_PORT

        G400BeepTmr = DEFAULT_G400_BEEP_TMR

        G400AudioType = Chr(68) & Chr(114) & Chr(111) & Chr(110) & Chr(101)

        COMPort = Chr(67) & Chr(79) & Chr(77) & Chr(55)

    End Sub

    ''' <summary>
    ''' The Westwind base class calls this when it needs a provider for sectionName. The section and
    ''' file set here decide where every public property is read from and written to.
    ''' </summary>
    Protected Overrides Function OnCreateDefaultProvider(sectionName As String, configData As Object) As Westwind.Utilities.Configuration.IConfigurationProvider

        ' The type argument ties the provider to this class, so it maps the entries in the file
        ' onto AppConfig's properties.
        Dim provider = New ConfigurationFileConfigurationProvider(Of AppConfig)()

        ' Creates the install folder before pointing the provider at a file inside it, so the
        ' provider has a directory in which to write the settings file. CreateDirectory also
        ' builds any missing parent folders.
        If Not IO.Directory.Exists(GlobalFunctions.ApplicationInstallLocation()) Then
            IO.Directory.CreateDirectory(GlobalFunctions.ApplicationInstallLocation())
        End If

        ' The section comes from the sectionName argument, so values are stored under whatever
        ' name the caller passed in.
        provider.ConfigurationSection = sectionName

        ' The file path is the install folder joined with CFG_FILE. Path.Combine adds the
        ' separator between the two parts.
        provider.ConfigurationFile =
            IO.Path.Combine(GlobalFunctions.ApplicationInstallLocation(), CFG_FILE)

        provider.EncryptionKey = ENCRYPTION_KEY

        ' PropertiesToEncrypt takes a comma-separated list of property names that the provider
        ' encrypts with the key set above. To protect a setting, add its property name to this
        ' list.
        provider.PropertiesToEncrypt = ""

        Return provider

    End Function

#End Region

End Class
