' Stand-in for the Infragistics shared base types: a sub-object that carries a Tag.
Namespace Infragistics.Shared

    Public Class SubObjectBase
        Public Property Tag As Object
    End Class

End Namespace
