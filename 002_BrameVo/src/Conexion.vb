''' <summary>
''' Estado de la conexión con el servidor GeSport, tal como lo guarda Comunicacion.EstadoConexion.
''' </summary>
Public Enum Conexion
    CONECTADO = 1
End Enum
