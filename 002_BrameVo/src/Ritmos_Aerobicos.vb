''' <summary>
''' Plain container of eleven Single properties for training zones; every zone except recuperacion
''' has a second property ending in 2, and the class holds no logic.
''' </summary>
Public Class Ritmos_Aerobicos
#Region "Properties"
    Public Property recuperacion As Single
    Public Property aerobico_lipolitico As Single
    Public Property aerobico_lipolitico2 As Single
    Public Property aerobico_glucolitico As Single
    Public Property aerobico_glucolitico2 As Single
    Public Property umbral As Single
    Public Property umbral2 As Single
    Public Property vo2_max As Single
    Public Property vo2_max2 As Single
    Public Property max_pot As Single
    Public Property max_pot2 As Single
#End Region

End Class
