' Stand-in for the Shockwave Flash ActiveX control (AxShockwaveFlashObjects.AxShockwaveFlash),
' which Mono cannot host. splash shows its movie through it: here a plain, empty control that
' keeps the Movie path and the designer's OcxState.
Namespace AxShockwaveFlashObjects
Public Class AxShockwaveFlash
    Inherits System.Windows.Forms.Control
    Implements System.ComponentModel.ISupportInitialize

    Public Property Movie As String
    Public Property OcxState As System.Windows.Forms.AxHost.State

    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub
End Class
End Namespace
