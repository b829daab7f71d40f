''' <summary>
''' Hides itself, shows the shared ComunicacionBiomax form modally, and after that form returns
''' closes every open form and ends the process.
''' </summary>
Public Class Inicio
    Public Shared Formulario As New ComunicacionBiomax
    Private Sub Inicio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Visible = False
        Formulario.ShowDialog()
        Formulario.Close()
        Formulario = Nothing
        Me.Close()
        For Each F As Form In Application.OpenForms
            F.Close()
        Next
        End
    End Sub
End Class
