' The add-in's buttons in Outlook's contact menus (Ribbon.xml); Outlook calls OnPhoneSelect by name.
<Runtime.InteropServices.ComVisible(True)>
Public Class Ribbon
    Implements Office.IRibbonExtensibility

    Public Function GetCustomUI(ByVal ribbonID As String) As String Implements Office.IRibbonExtensibility.GetCustomUI
        Using reader As New IO.StreamReader(GetType(Ribbon).Assembly.GetManifestResourceStream("BelriNia.Ribbon.xml"))
            Return reader.ReadToEnd()
        End Using
    End Function

    Public Sub OnPhoneSelect(ByVal control As Office.IRibbonControl)
        Dim frmPhoneSelect As New PhoneSelect(control)
    End Sub

End Class
