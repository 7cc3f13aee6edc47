' Holds a customer's names and phone numbers, and builds several photo path strings from the two
' names. The paths are computed on each read, so they follow later changes to either name. Phone
' numbers can only be added from inside the class, which the shared GetDummyData does through the
' private list.
Imports System
Imports System.Collections.Generic

Public Class Customer
    Private _firstName As String
    Private _lastName As String
    ''' <summary>
    ''' Created with the instance, so PhoneNumbers never returns Nothing, and an empty list is a
    ''' normal state.
    ''' </summary>
    Private _phoneNumbers As New List(Of PhoneNumber)()
    Private _photoUri As String

    Public Property FirstName() As String
        Get
            Return _firstName
        End Get
        Set
            _firstName = Value
        End Set
    End Property

    Public Property LastName() As String
        Get
            Return _lastName
        End Get
        Set
            _lastName = Value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the list only as IEnumerable, so callers get no Add method through this property.
    ''' </summary>
    Public ReadOnly Property PhoneNumbers() As IEnumerable(Of PhoneNumber)
        Get
            Return _phoneNumbers
        End Get
    End Property

    Public ReadOnly Property PhotoUri() As String
        Get
            ' Names are joined with no separator, so "Joe" and "Smith" give "JoeSmith.png", and a
            ' name left as Nothing adds nothing.
            Return FirstName & LastName & ".png"
        End Get
    End Property

    Public ReadOnly Property PhotoUri2() As String
        Get
            Return "../Images/" & FirstName & LastName & ".png"
        End Get
    End Property

    Public ReadOnly Property PhotoUri3() As String
        Get
            ' Same path as PhotoUri2 but without ".png", for example "../Images/JohnJones".
            Return "../Images/" & FirstName & LastName
        End Get
    End Property

    Public ReadOnly Property PhotoUri4() As String
        Get
            Return FirstName & LastName
        End Get
    End Property

    Public Shared Function GetDummyData() As IEnumerable(Of Customer)
        ' Create a list to hold our customers
        Dim data As New List(Of Customer)()
        ' Add the first customer 
        data.Add(New Customer() With { _
             .FirstName = "Joe", _
             .LastName = "Smith" _
        })
        ' Add first customer's phone numbers
        data(0)._phoneNumbers.Add(New PhoneNumber() With { _
             .Description = "Home", _
             .Number = "999-555-1111" _
        })
        ' Add second customer 
        data.Add(New Customer() With { _
             .FirstName = "John", _
             .LastName = "Jones" _
        })
        ' Add second customer's phone numbers 
        data(1)._phoneNumbers.Add(New PhoneNumber() With { _
             .Description = "Home", _
             .Number = "999-555-2222" _
        })
        ' Indexes rely on the order of the Add calls, so data(1) is John Jones, who gets both
        ' numbers.
        data(1)._phoneNumbers.Add(New PhoneNumber() With { _
             .Description = "Cell", _
             .Number = "999-555-3333" _
        })
        ' Add third customer 
        data.Add(New Customer() With { _
             .FirstName = "George", _
             .LastName = "Green" _
        })
        ' Add third customer's phone numbers 
        data(2)._phoneNumbers.Add(New PhoneNumber() With { _
             .Description = "Home", _
             .Number = "999-555-4444" _
        })
        ' Return the list of customers 
        Return data
    End Function
End Class
