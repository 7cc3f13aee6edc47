Public Class Tests
    ''' <summary>
    ''' App, started as the plug-in starts it, shows MainPage listing the customers in order.
    ''' </summary>
    <Fact>
    Public Sub AppListsCustomersInOrder()
        Dim app As New App()
        ' Start raises Startup, whose handler sets RootVisual; skip it and RootVisual stays
        ' Nothing, so the FindName call fails.
        app.Start()
        ' FindName searches depth-first from the page through the elements nested from XAML,
        ' matching x:Name.
        Dim list As ListBox = CType(app.RootVisual, MainPage).FindName("verticalListBox")
        Assert.Equal({"Joe", "John", "George"}, list.ItemsSource.Cast(Of Customer)().Select(Function(c) c.FirstName))
    End Sub

    <Fact>
    Public Sub GetDummyDataAttachesPhoneNumbersByIndex()
        Dim numbers = Customer.GetDummyData().Select(Function(c) String.Join(", ", c.PhoneNumbers.Select(Function(p) p.Description & " " & p.Number)))
        Assert.Equal({"Home 999-555-1111", "Home 999-555-2222, Cell 999-555-3333", "Home 999-555-4444"}, numbers)
    End Sub

    <Fact>
    Public Sub PhotoPaths()
        Dim joe = Customer.GetDummyData().First()
        Assert.Equal({"JoeSmith.png", "../Images/JoeSmith.png", "../Images/JoeSmith", "JoeSmith"}, {joe.PhotoUri, joe.PhotoUri2, joe.PhotoUri3, joe.PhotoUri4})
        Assert.Equal(".png", New Customer().PhotoUri)
    End Sub
End Class
