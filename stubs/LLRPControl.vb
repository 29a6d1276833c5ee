' Stand-in for LLRPControl, the RFID reader's control (a device). The Options dialog only keeps the
' reference, so it has no members.
Public Class LLRPControl
End Class
