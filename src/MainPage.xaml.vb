Imports System.Windows.Controls

Partial Public Class MainPage
    Inherits UserControl

    ''' <summary>
    ''' Customers appear in the order GetDummyData adds them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Get some data to display 
        Me.verticalListBox.ItemsSource = Customer.GetDummyData()
    End Sub
End Class
