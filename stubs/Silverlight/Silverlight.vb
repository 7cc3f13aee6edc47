' Stands in for the Silverlight runtime: only the members that the project calls.

Namespace System.Windows
    ''' <summary>
    ''' An element of a page; Name is its x:Name and Children the elements nested in it.
    ''' </summary>
    Public Class FrameworkElement
        Public Property Name As String
        Public ReadOnly Property Children As New List(Of FrameworkElement)()

        Public Function FindName(name As String) As Object
            If Me.Name = name Then Return Me
            For Each child In Children
                Dim found = child.FindName(name)
                If found IsNot Nothing Then Return found
            Next
            Return Nothing
        End Function
    End Class

    Public Class StartupEventArgs
        Inherits EventArgs
    End Class

    Public Class Application
        Public Property RootVisual As FrameworkElement
        Public Event Startup As EventHandler(Of StartupEventArgs)

        ''' <summary>
        ''' Called by the plug-in's stand-in to raise Startup.
        ''' </summary>
        Public Sub Start()
            RaiseEvent Startup(Me, New StartupEventArgs())
        End Sub

        ''' <summary>
        ''' Nests the children of the XAML resource "/assembly;component/path" in component.
        ''' </summary>
        Public Shared Sub LoadComponent(component As Object, resourceLocator As Uri)
            Dim parts = resourceLocator.OriginalString.TrimStart("/"c).Split(";component/")
            Nest(component, XElement.Load(Reflection.Assembly.Load(parts(0)).GetManifestResourceStream(parts(1))))
        End Sub

        ''' <summary>
        ''' Makes each child of xaml from its tag name, with its x:Name, and nests it in parent.
        ''' </summary>
        Private Shared Sub Nest(parent As FrameworkElement, xaml As XElement)
            For Each element In xaml.Elements()
                Dim made As FrameworkElement = Activator.CreateInstance(Type.GetType("System.Windows.Controls." & element.Name.LocalName))
                made.Name = element.Attribute(XName.Get("Name", "http://schemas.microsoft.com/winfx/2006/xaml"))?.Value
                parent.Children.Add(made)
                Nest(made, element)
            Next
        End Sub
    End Class
End Namespace

Namespace System.Windows.Controls
    Public Class UserControl
        Inherits FrameworkElement
    End Class

    Public Class Grid
        Inherits FrameworkElement
    End Class

    Public Class ListBox
        Inherits FrameworkElement
        Public Property ItemsSource As IEnumerable
    End Class
End Namespace
