''' <summary>
''' The application that the plug-in creates; on Startup it shows MainPage.
''' </summary>
Public Class App
    Inherits Application

    Private Sub Application_Startup(ByVal o As Object, ByVal e As StartupEventArgs) Handles Me.Startup
        Me.RootVisual = New MainPage()
    End Sub
End Class
