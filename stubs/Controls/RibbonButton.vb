' Stand-in for mRibbon's RibbonButton: a Windows Forms button with the two ribbon properties
' that the forms set. IsFlat draws it flat; IsPressed is kept.
Imports System.Windows.Forms

Namespace mRibbon

    Public Class RibbonButton
        Inherits Button

        Public Property IsFlat() As Boolean
            Get
                Return FlatStyle = FlatStyle.Flat
            End Get
            Set(ByVal value As Boolean)
                FlatStyle = If(value, FlatStyle.Flat, FlatStyle.Standard)
            End Set
        End Property

        Public Property IsPressed() As Boolean

    End Class

End Namespace
