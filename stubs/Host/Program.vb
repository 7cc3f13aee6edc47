' Stands in for the Silverlight plug-in: creates App, starts it and draws its RootVisual as text.

Module Program
    Sub Main()
        Dim app As New SilverlightApplication1.App()
        app.Start()
        Draw(app.RootVisual, "")
    End Sub

    ''' <summary>
    ''' Writes element by its type and x:Name, then what it holds, one indent deeper; a ListBox's
    ''' items appear by their ToString(), as Silverlight shows an item that has no template.
    ''' </summary>
    Sub Draw(element As FrameworkElement, indent As String)
        Console.WriteLine(indent & element.GetType().Name & " " & element.Name)
        For Each child In element.Children
            Draw(child, indent & "    ")
        Next
        If TypeOf element Is ListBox Then
            For Each item In CType(element, ListBox).ItemsSource
                Console.WriteLine(indent & "    " & item.ToString())
            Next
        End If
    End Sub
End Module
