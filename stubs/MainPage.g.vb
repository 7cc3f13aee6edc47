' Stands in for the part that Silverlight's build generates from src/MainPage.xaml.

Partial Public Class MainPage
    Friend verticalListBox As ListBox

    Public Sub InitializeComponent()
        Application.LoadComponent(Me, New Uri("/SilverlightApplication1;component/MainPage.xaml", UriKind.Relative))
        Me.verticalListBox = Me.FindName("verticalListBox")
    End Sub
End Class
