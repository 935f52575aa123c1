' Stand-in for the Office and Outlook interop assemblies, which NuGet does not serve: only the
' members that the add-in calls, declared as interfaces as in the real assemblies.

Namespace Microsoft.Office.Core

    ''' <summary>
    ''' Office's IRibbonControl also carries Tag, which this stub leaves out, so a callback that
    ''' reads it would not compile against the stub.
    ''' </summary>
    Public Interface IRibbonControl
        ReadOnly Property Id As String
        ReadOnly Property Context As Object
    End Interface

    Public Interface IRibbonExtensibility
        Function GetCustomUI(ByVal RibbonID As String) As String
    End Interface

    Public Interface IMsoContactCard
        ReadOnly Property Address As String
    End Interface

End Namespace

Namespace Microsoft.Office.Interop.Outlook

    Public Interface Application
        ReadOnly Property Session As [NameSpace]
    End Interface

    Public Interface [NameSpace]
        Function GetAddressEntryFromID(ByVal ID As String) As AddressEntry
    End Interface

    Public Interface AddressEntry
        Function GetContact() As ContactItem
    End Interface

    Public Interface Explorer
        ReadOnly Property Selection As Selection
    End Interface

    Public Interface Selection
        Function Item(ByVal Index As Object) As Object
    End Interface

    Public Interface ContactItem
        Property FirstName As String
        Property LastName As String
        Property BusinessTelephoneNumber As String
        Property Business2TelephoneNumber As String
        Property MobileTelephoneNumber As String
        Property PrimaryTelephoneNumber As String
        Property HomeTelephoneNumber As String
        Property Home2TelephoneNumber As String
        Property OtherTelephoneNumber As String
        Property AssistantTelephoneNumber As String
        Property CompanyMainTelephoneNumber As String
        Property CarTelephoneNumber As String
        Property RadioTelephoneNumber As String
        Property CallbackTelephoneNumber As String
        Property TTYTDDTelephoneNumber As String
    End Interface

End Namespace
