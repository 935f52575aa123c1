' The add-in as Outlook starts it: Outlook hands it its Application and asks it for its ribbon.
Public Class ThisAddIn

    Public ReadOnly Application As Outlook.Application

    Public Sub New(ByVal application As Outlook.Application)
        Me.Application = application
        Globals.ThisAddIn = Me
    End Sub

    Public Function CreateRibbonExtensibilityObject() As Office.IRibbonExtensibility
        Return New Ribbon()
    End Function

End Class

Friend NotInheritable Class Globals

    Friend Shared Property ThisAddIn As ThisAddIn

End Class
