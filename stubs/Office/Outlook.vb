' Stand-in for Outlook's object model (Microsoft.Office.Interop.Outlook): the explorer's selected
' items, the open inspector and the item kinds the add-in reads, holding what the user gives.
Namespace Microsoft.Office.Interop.Outlook

    Public Class _Application
        Public Sub New(ByVal ParamArray selectedItems() As Object)
            ActiveExplorer = New Explorer(New Selection(selectedItems))
            Inspectors = New Inspectors(Me)
        End Sub

        Public ReadOnly Property ActiveExplorer As Explorer
        Public ReadOnly Property Inspectors As Inspectors
        ''' <summary>The last displayed inspector; Nothing while no item is open.</summary>
        Public Property ActiveInspector As Inspector
    End Class

    Public Class Explorer
        Public Sub New(ByVal selection As Selection)
            Me.Selection = selection
        End Sub

        Public ReadOnly Property Selection As Selection
    End Class

    Public Class Selection
        Private ReadOnly items() As Object

        Public Sub New(ByVal items() As Object)
            Me.items = items
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return items.Length
            End Get
        End Property

        Public Function Item(ByVal index As Object) As Object
            Return items(CInt(index) - 1)
        End Function
    End Class

    Public Class Inspectors
        Private ReadOnly app As _Application

        Public Sub New(ByVal app As _Application)
            Me.app = app
        End Sub

        Public Function Add(ByVal item As Object) As Inspector
            Return New Inspector(app, item)
        End Function
    End Class

    Public Class Inspector
        Private ReadOnly app As _Application

        Public Sub New(ByVal app As _Application, ByVal item As Object)
            Me.app = app
            CurrentItem = item
        End Sub

        Public ReadOnly Property CurrentItem As Object
        ''' <summary>The text the user has selected in the open item (read through Redemption).</summary>
        Public Property SelectedText As String

        Public Sub Display()
            app.ActiveInspector = Me
        End Sub
    End Class

    Public MustInherit Class OutlookItem
        Protected Sub New(ByVal messageClass As String)
            Me.MessageClass = messageClass
        End Sub

        ''' <summary>
        ''' Read-only here, though Outlook lets an item's message class be changed.
        ''' </summary>
        Public ReadOnly Property MessageClass As String
        Public Property Subject As String
        Public Property Body As String
    End Class

    Public Class AppointmentItem
        Inherits OutlookItem
        Public Sub New()
            MyBase.New("IPM.Appointment")
        End Sub
        Public Property Location As String
    End Class

    Public Class ContactItem
        Inherits OutlookItem
        Public Sub New()
            MyBase.New("IPM.Contact")
        End Sub
        Public Property CompanyName As String
        Public Property FullName As String
        Public Property BusinessAddress As String
        Public Property BusinessAddressPostOfficeBox As String
        Public Property HomeAddress As String
        Public Property HomeAddressPostOfficeBox As String
        Public Property OtherAddress As String
        Public Property OtherAddressPostOfficeBox As String
    End Class

    Public Class MailItem
        Inherits OutlookItem
        Public Sub New()
            MyBase.New("IPM.Note")
        End Sub
    End Class

    Public Class NoteItem
        Inherits OutlookItem
        Public Sub New()
            MyBase.New("IPM.StickyNote")
        End Sub
    End Class

    Public Class JournalItem
        Inherits OutlookItem
        Public Sub New()
            MyBase.New("IPM.Activity")
        End Sub
    End Class

    Public Class TaskItem
        Inherits OutlookItem
        Public Sub New()
            MyBase.New("IPM.Task")
        End Sub
    End Class

    Public Class PostItem
        Inherits OutlookItem
        Public Sub New()
            MyBase.New("IPM.Post")
        End Sub
    End Class

End Namespace
