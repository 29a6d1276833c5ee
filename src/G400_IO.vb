' Drives numbered outputs of an IO unit through the IOControl base class: every method builds an
' OutputChange for one output and sends it with SendPacket as an ioSetOutput message. SetSLGreen,
' SetSLAmber and SetSLRed switch outputs 0, 1 and 2. SetAudibleState switches output 3 and
' SetSystemReadyState switches output 4. The LED_ methods set all three of outputs 0 to 2 in turn
' so that one whole pattern shows, while the other methods change a single output and leave the
' rest as they were.
Imports RenleTro.MicroIO

Public Class G400_IO
    Inherits IOControl

    ''' <summary>
    ''' The base constructor runs first with the address and port, then SubscribeToEvents is called
    ''' on the built object.
    ''' </summary>
    Public Sub New(IPAddress As String, Port As Integer)
        MyBase.New(IPAddress, Port)
        SubscribeToEvents()
    End Sub

    Public Sub SetAudibleState(state As Boolean)
        Dim o As New OutputChange(3, state)
        SendPacket(MELLELIO.CabineTrack.TagStructure.Enums.MessageTypes.ioSetOutput, 1, o.XmlSerialize)
    End Sub
    Public Sub SetSystemReadyState(State As Boolean)
        Dim o As New OutputChange(4, State)
        SendPacket(MELLELIO.CabineTrack.TagStructure.Enums.MessageTypes.ioSetOutput, 1, o.XmlSerialize)
    End Sub

    ''' <summary>
    ''' Sends outputs 1, 2, then 0 as off, one packet each.
    ''' </summary>
    Public Sub LED_Off()
        Dim o As New OutputChange(1, False)
        SendPacket(MELLELIO.CabineTrack.TagStructure.Enums.MessageTypes.ioSetOutput, 1, o.XmlSerialize)
        o = New OutputChange(2, False)
        SendPacket(MELLELIO.CabineTrack.TagStructure.Enums.MessageTypes.ioSetOutput, 1, o.XmlSerialize)
        o = New OutputChange(0, False)
        SendPacket(MELLELIO.CabineTrack.TagStructure.Enums.MessageTypes.ioSetOutput, 1, o.XmlSerialize)
    End Sub
    ''' <summary>
    ''' Output 2 blinks 500 ms on and 500 ms off with a count of 5 while outputs 1 and 0 are
    ''' switched off; LED_Idle does the same with output 1 blinking instead.
    ''' </summary>
    Public Sub LED_Startup()
        Dim o As New OutputChange(2, OutputChange.LEDStates.Blink, 500, 500, 5)
        SendPacket(MELLELIO.CabineTrack.TagStructure.Enums.MessageTypes.ioSetOutput, 1, o.XmlSerialize)
        o = New OutputChange(1, False)
        SendPacket(MELLELIO.CabineTrack.TagStructure.Enums.MessageTypes.ioSetOutput, 1, o.XmlSerialize)
        o = New OutputChange(0, False)
        SendPacket(MELLELIO.CabineTrack.TagStructure.Enums.MessageTypes.ioSetOutput, 1, o.XmlSerialize)
    End Sub

    Public Sub LED_Idle()
        Dim o As New OutputChange(2, False)
        SendPacket(MELLELIO.CabineTrack.TagStructure.Enums.MessageTypes.ioSetOutput, 1, o.XmlSerialize)
        o = New OutputChange(1, OutputChange.LEDStates.Blink, 500, 500, 5)
        SendPacket(MELLELIO.CabineTrack.TagStructure.Enums.MessageTypes.ioSetOutput, 1, o.XmlSerialize)
        o = New OutputChange(0, False)
        SendPacket(MELLELIO.CabineTrack.TagStructure.Enums.MessageTypes.ioSetOutput, 1, o.XmlSerialize)
    End Sub

    ''' <summary>
    ''' Only output 0 is left on; LED_Faulted instead leaves only output 2 on, steady rather than
    ''' blinking.
    ''' </summary>
    Public Sub LED_Running()
        Dim o As New OutputChange(2, False)
        SendPacket(MELLELIO.CabineTrack.TagStructure.Enums.MessageTypes.ioSetOutput, 1, o.XmlSerialize)
        o = New OutputChange(1, False)
        SendPacket(MELLELIO.CabineTrack.TagStructure.Enums.MessageTypes.ioSetOutput, 1, o.XmlSerialize)
        o = New OutputChange(0, True)
        SendPacket(MELLELIO.CabineTrack.TagStructure.Enums.MessageTypes.ioSetOutput, 1, o.XmlSerialize)
    End Sub
    Public Sub LED_Faulted()
        Dim o As New OutputChange(2, True)
        SendPacket(MELLELIO.CabineTrack.TagStructure.Enums.MessageTypes.ioSetOutput, 1, o.XmlSerialize)
        o = New OutputChange(1, False)
        SendPacket(MELLELIO.CabineTrack.TagStructure.Enums.MessageTypes.ioSetOutput, 1, o.XmlSerialize)
        o = New OutputChange(0, False)
        SendPacket(MELLELIO.CabineTrack.TagStructure.Enums.MessageTypes.ioSetOutput, 1, o.XmlSerialize)
    End Sub

    ''' <summary>
    ''' Count defaults to -1 when not given and is passed through unchanged with the on and off
    ''' times.
    ''' </summary>
    Public Sub Blink(Idx As Integer, OnTime As Integer, OffTime As Integer, Optional Count As Integer = -1)
        Dim o As New OutputChange(Idx, OutputChange.LEDStates.Blink, OnTime, OffTime, Count)
        SendPacket(MELLELIO.CabineTrack.TagStructure.Enums.MessageTypes.ioSetOutput, 1, o.XmlSerialize)
    End Sub
    ''' <summary>
    ''' State is compared after ToUpper, so "on" and "On" switch the output on, and any other text,
    ''' such as "OFF" or "", switches it off.
    ''' </summary>
    Public Sub LED_OnOff(LED As Integer, State As String)
        Dim o As OutputChange
        If State.ToUpper = "ON" Then
            o = New OutputChange(LED, True)
        Else
            o = New OutputChange(LED, False)
        End If
        SendPacket(MELLELIO.CabineTrack.TagStructure.Enums.MessageTypes.ioSetOutput, 1, o.XmlSerialize)
    End Sub
    ''' <summary>
    ''' Sends the Flash state, not Blink, with the given times and count for one output.
    ''' </summary>
    Public Sub Flash_Off(LED As Integer, OnTime As Integer, OffTime As Integer, Optional Count As Integer = -1)
        Dim o As New OutputChange(LED, OutputChange.LEDStates.Flash, OnTime, OffTime, Count)
        SendPacket(MELLELIO.CabineTrack.TagStructure.Enums.MessageTypes.ioSetOutput, 1, o.XmlSerialize)
    End Sub

    ''' <summary>
    ''' Each SetSL method switches one output without changing the others, unlike the LED_ patterns.
    ''' </summary>
    Public Sub SetSLGreen(State As Boolean)
        Dim o As New OutputChange(0, State)
        SendPacket(MELLELIO.CabineTrack.TagStructure.Enums.MessageTypes.ioSetOutput, 1, o.XmlSerialize)
    End Sub
    Public Sub SetSLAmber(State As Boolean)
        Dim o As New OutputChange(1, State)
        SendPacket(MELLELIO.CabineTrack.TagStructure.Enums.MessageTypes.ioSetOutput, 1, o.XmlSerialize)
    End Sub
    Public Sub SetSLRed(State As Boolean)
        Dim o As New OutputChange(2, State)
        SendPacket(MELLELIO.CabineTrack.TagStructure.Enums.MessageTypes.ioSetOutput, 1, o.XmlSerialize)
    End Sub


End Class
