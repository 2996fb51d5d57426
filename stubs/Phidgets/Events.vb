' Stand-in for the event arguments of the accelerometer device's library.
Namespace Events
    Public Class AttachEventArgs
        Inherits EventArgs
    End Class

    Public Class DetachEventArgs
        Inherits EventArgs
    End Class

    Public Class ErrorEventArgs
        Inherits EventArgs

        Public ReadOnly Property Description As String

        Public Sub New(description As String)
            Me.Description = description
        End Sub
    End Class

    Public Class AccelerationChangeEventArgs
        Inherits EventArgs

        Public ReadOnly Property Index As Integer

        Public Sub New(index As Integer)
            Me.Index = index
        End Sub
    End Class
End Namespace
