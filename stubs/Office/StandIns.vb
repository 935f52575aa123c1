' Plain stand-ins for the Outlook objects that Outlook hands the add-in, and for Outlook's side of
' the ribbon. Shared by the tests and by the Outlook stand-in program in stubs/Outlook.

Namespace OutlookStandIn

    Public Class Contact
        Implements ContactItem
        Public Property FirstName As String Implements ContactItem.FirstName
        Public Property LastName As String Implements ContactItem.LastName
        Public Property BusinessTelephoneNumber As String Implements ContactItem.BusinessTelephoneNumber
        Public Property Business2TelephoneNumber As String Implements ContactItem.Business2TelephoneNumber
        Public Property MobileTelephoneNumber As String Implements ContactItem.MobileTelephoneNumber
        Public Property PrimaryTelephoneNumber As String Implements ContactItem.PrimaryTelephoneNumber
        Public Property HomeTelephoneNumber As String Implements ContactItem.HomeTelephoneNumber
        Public Property Home2TelephoneNumber As String Implements ContactItem.Home2TelephoneNumber
        Public Property OtherTelephoneNumber As String Implements ContactItem.OtherTelephoneNumber
        Public Property AssistantTelephoneNumber As String Implements ContactItem.AssistantTelephoneNumber
        Public Property CompanyMainTelephoneNumber As String Implements ContactItem.CompanyMainTelephoneNumber
        Public Property CarTelephoneNumber As String Implements ContactItem.CarTelephoneNumber
        Public Property RadioTelephoneNumber As String Implements ContactItem.RadioTelephoneNumber
        Public Property CallbackTelephoneNumber As String Implements ContactItem.CallbackTelephoneNumber
        Public Property TTYTDDTelephoneNumber As String Implements ContactItem.TTYTDDTelephoneNumber
    End Class

    ' The selected items of a list, 1-based as in Outlook.
    Public Class ContactSelection
        Implements Selection
        Private ReadOnly items() As Object

        Public Sub New(ByVal ParamArray items() As Object)
            Me.items = items
        End Sub

        Public Function Item(ByVal Index As Object) As Object Implements Selection.Item
            Return items(CInt(Index) - 1)
        End Function
    End Class

    Public Class ContactExplorer
        Implements Explorer
        Public ReadOnly Property Selection As Selection Implements Explorer.Selection

        Public Sub New(ByVal selection As Selection)
            Me.Selection = selection
        End Sub
    End Class

    ' An Inspector: the add-in reads its CurrentItem late-bound.
    Public Class ContactInspector
        Public ReadOnly Property CurrentItem As Object

        Public Sub New(ByVal currentItem As Object)
            Me.CurrentItem = currentItem
        End Sub
    End Class

    Public Class ContactCard
        Implements IMsoContactCard
        Public ReadOnly Property Address As String Implements IMsoContactCard.Address

        Public Sub New(ByVal address As String)
            Me.Address = address
        End Sub
    End Class

    ' Outlook with its session, which keeps the contacts by address-entry ID. Any ID gives an
    ' address entry; one with no contact behind it gives Nothing from GetContact.
    Public Class OutlookApplication
        Implements Application, [NameSpace]
        Public ReadOnly Contacts As New Dictionary(Of String, ContactItem)

        Public ReadOnly Property Session As [NameSpace] Implements Application.Session
            Get
                Return Me
            End Get
        End Property

        Public Function GetAddressEntryFromID(ByVal ID As String) As AddressEntry Implements [NameSpace].GetAddressEntryFromID
            Dim contact As ContactItem = Nothing
            Contacts.TryGetValue(ID, contact)
            Return New Entry With {.Contact = contact}
        End Function

        Private Class Entry
            Implements AddressEntry
            Public Contact As ContactItem

            Public Function GetContact() As ContactItem Implements AddressEntry.GetContact
                Return Contact
            End Function
        End Class
    End Class

    ' The control that Outlook hands a ribbon callback.
    Public Class RibbonControl
        Implements IRibbonControl
        Public ReadOnly Property Id As String Implements IRibbonControl.Id
        Public ReadOnly Property Context As Object Implements IRibbonControl.Context

        Public Sub New(ByVal id As String, ByVal context As Object)
            Me.Id = id
            Me.Context = context
        End Sub

        ' A click as Outlook makes it: finds the button by Id in the add-in's ribbon XML and calls
        ' its onAction callback by name.
        Public Shared Sub Click(ByVal ribbon As IRibbonExtensibility, ByVal id As String, ByVal context As Object)
            Dim button As XElement = XDocument.Parse(ribbon.GetCustomUI("Microsoft.Outlook.Explorer")).Descendants().Single(Function(e) e.@id = id)
            CallByName(ribbon, button.@onAction, CallType.Method, New RibbonControl(id, context))
        End Sub
    End Class

End Namespace
