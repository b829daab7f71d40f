Imports System.IO

''' <summary>
''' Lee valores de un fichero INI (secciones [Seccion] y líneas Clave=Valor), como GeSport.ini.
''' Secciones y claves sin distinguir mayúsculas; si el fichero, la sección o la clave no existen
''' devuelve el valor por defecto.
''' </summary>
Public Class ini
    Private ReadOnly Ruta As String

    Public Sub New(ByVal path As String)
        Ruta = path
    End Sub

    Public Function GetString(ByVal section As String, ByVal key As String, ByVal [default] As String) As String
        If Not File.Exists(Ruta) Then Return [default]
        Dim SeccionActual As String = ""
        For Each Linea As String In File.ReadAllLines(Ruta)
            Dim l As String = Linea.Trim()
            If l.StartsWith("[") AndAlso l.EndsWith("]") Then
                SeccionActual = l.Substring(1, l.Length - 2).Trim()
            ElseIf String.Equals(SeccionActual, section, StringComparison.OrdinalIgnoreCase) AndAlso l.Contains("=") Then
                If String.Equals(l.Substring(0, l.IndexOf("=")).Trim(), key, StringComparison.OrdinalIgnoreCase) Then
                    Return l.Substring(l.IndexOf("=") + 1).Trim()
                End If
            End If
        Next
        Return [default]
    End Function
End Class
