' Holds one integer index, starting at zero, that callers read and replace through the Index
' property; no other state is kept.
Namespace CallaLor.VELVANOControls
    Public Class VelvanoComboBox(Of ComboBox)
        Private i_Index As Integer = 0

        Public Sub New()

        End Sub

        Public Sub Add()

        End Sub

        Public Property Index() As Integer

            Get
                Return i_Index
            End Get

            Set(Value As Integer)
                i_Index = Value
            End Set
        End Property

    End Class
End Namespace
