Namespace GeSportModel.ControlAccesos
    ''' <summary>
    ''' The setter is private, so outside code can only read ErrorAcceso, and a new instance holds
    ''' 0.
    ''' </summary>
    Public Class ErrorAccesoDTO
        Private _ErrorAcceso As Integer
        Public Sub New()

        End Sub

        Public Property ErrorAcceso As Integer
            Private Set(value As Integer)
                _ErrorAcceso = value
            End Set
            Get
                Return _ErrorAcceso
            End Get
        End Property

    End Class
End Namespace
