' Stand-in for RenleTro.MicroIO, the client of the networked I/O controller that drives the stack
' light. Each packet is written on the TCP connection as one line: type, id and payload.
Imports System.Net.Sockets
Imports System.Xml.Linq
Imports MELLELIO.CabineTrack.TagStructure.Enums
Imports RenleTro.Logger

Namespace RenleTro.MicroIO
    Public Class IOControl
        Private ReadOnly m_address As String
        Private ReadOnly m_port As Integer
        Private m_stream As NetworkStream

        Public Sub New(IPAddress As String, Port As Integer)
            m_address = IPAddress
            m_port = Port
        End Sub

        ''' <summary>
        ''' Opens the connection to the controller. An unreachable controller is logged, and the
        ''' packets meant for it are dropped.
        ''' </summary>
        Public Sub SubscribeToEvents()
            Try
                m_stream = New TcpClient(m_address, m_port).GetStream()
            Catch ex As Exception
                AppLogger.LogMsg(LogLevel.Error, $"I/O controller {m_address}:{m_port} unreachable", ex)
            End Try
        End Sub

        Public Sub SendPacket(type As MessageTypes, id As Integer, payload As String)
            If m_stream Is Nothing Then Return
            Dim bytes = Text.Encoding.UTF8.GetBytes($"{type} {id} {payload}{vbLf}")
            Try
                m_stream.Write(bytes, 0, bytes.Length)
            Catch ex As Exception
                AppLogger.LogMsg(LogLevel.Error, $"I/O controller {m_address}:{m_port} write failed", ex)
            End Try
        End Sub
    End Class

    Public Class OutputChange
        Public Enum LEDStates
            Off
            [On]
            Blink
            Flash
        End Enum

        Private ReadOnly m_index, m_onTime, m_offTime, m_count As Integer
        Private ReadOnly m_state As LEDStates

        Public Sub New(index As Integer, state As Boolean)
            Me.New(index, If(state, LEDStates.On, LEDStates.Off), 0, 0, 0)
        End Sub

        Public Sub New(index As Integer, state As LEDStates, onTime As Integer, offTime As Integer, count As Integer)
            m_index = index
            m_state = state
            m_onTime = onTime
            m_offTime = offTime
            m_count = count
        End Sub

        Public Function XmlSerialize() As String
            Return New XElement("OutputChange",
                                New XElement("Index", m_index), New XElement("State", m_state),
                                New XElement("OnTime", m_onTime), New XElement("OffTime", m_offTime),
                                New XElement("Count", m_count)).ToString(SaveOptions.DisableFormatting)
        End Function
    End Class
End Namespace
