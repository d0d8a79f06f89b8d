' Stand-in for JH.CommBase.CommBase, the serial line of the MICR cheque reader (a device not
' present here). frmValidMICR derives from it: Open reads the settings the subclass gives and,
' with no reader attached, opens nothing, so OnRxChar is never called; Close does nothing.
Namespace JH.CommBase
Public MustInherit Class CommBase

    Public Enum Handshake
        None
    End Enum

    Public Class CommBaseSettings
        Public Port As String
        Public BaudRate As Integer
        Public Hs As Handshake

        Public Sub SetStandard(ByVal Port As String, ByVal Baud As Integer, ByVal Hs As Handshake)
            Me.Port = Port
            BaudRate = Baud
            Me.Hs = Hs
        End Sub
    End Class

    Protected Overridable Function CommSettings() As CommBaseSettings
        Return New CommBaseSettings
    End Function

    Protected Overridable Sub OnRxChar(ByVal ch As Byte)
    End Sub

    Public Function Open() As Boolean
        CommSettings()
        Return False
    End Function

    Public Sub Close()
    End Sub
End Class
End Namespace
