' Stand-in for RenleTro.Logger: AppLogger hands each message to the loggers added to it; a FileLogger
' appends the messages at or under its level to RenleTro.log in the program's folder.
Namespace RenleTro.Logger
    Public Enum LogLevel
        [Error]
        DefaultLevel
        VerboseLevel
    End Enum

    Public Class FileLogger
        Private ReadOnly m_level As LogLevel

        Public Sub New(level As LogLevel)
            m_level = level
        End Sub

        Public Sub Log(level As LogLevel, message As String, ex As Exception)
            If level > m_level Then Return
            IO.File.AppendAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "RenleTro.log"),
                                  $"{Date.Now:s} {level} {message} {ex?.Message}{Environment.NewLine}")
        End Sub

        ' Two loggers of one level are the same logger, so AppLogger.Remove(New FileLogger(level)) finds it.
        Public Overrides Function Equals(obj As Object) As Boolean
            Return TypeOf obj Is FileLogger AndAlso DirectCast(obj, FileLogger).m_level = m_level
        End Function

        Public Overrides Function GetHashCode() As Integer
            Return m_level.GetHashCode()
        End Function
    End Class

    Public Class AppLogger
        Private Shared ReadOnly s_loggers As New Collections.Generic.List(Of FileLogger)

        Public Shared Sub Add(logger As FileLogger)
            s_loggers.Add(logger)
        End Sub

        Public Shared Sub Remove(logger As FileLogger)
            s_loggers.Remove(logger)
        End Sub

        Public Shared Sub LogMsg(level As LogLevel, message As String, Optional ex As Exception = Nothing)
            For Each target In s_loggers
                target.Log(level, message, ex)
            Next
        End Sub
    End Class
End Namespace
