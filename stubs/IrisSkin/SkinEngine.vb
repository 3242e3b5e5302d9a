' Stand-in for the IrisSkin skinning library, which no package registry serves. It keeps the
' values that frmMain sets and draws no skin; it checks no serial number.
Namespace Sunisoft.IrisSkin

    Public Class SkinEngine
        Inherits System.ComponentModel.Component

        Public Property SerialNumber As String
        Public Property SkinFile As String
        Public Property SkinStreamMain As System.IO.Stream

        Public Sub New(ByVal owner As System.ComponentModel.Component)
        End Sub

    End Class

End Namespace
