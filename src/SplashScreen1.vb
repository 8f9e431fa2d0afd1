''' <summary>
''' Sealed splash form whose Load handler is empty, so loading runs nothing here.
''' </summary>
Public NotInheritable Class SplashScreen1

    Private Sub SplashScreen1_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
End Class
