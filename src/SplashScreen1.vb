''' <summary>
''' Splash form, sealed against inheritance, whose Load handler only tests the application title.
''' </summary>
Public NotInheritable Class SplashScreen1

    Private Sub SplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Application.Info.Title <> "" Then
        End If

    End Sub

End Class
