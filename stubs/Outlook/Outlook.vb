' Stand-in for Outlook, the add-in's host, which can't run here. It does the host's part and no
' more: it builds the Outlook objects of stubs/Office from a contacts file, starts the add-in with
' them, clicks the add-in's button in one of Outlook's contact menus and runs the window loop until
' the dialog closes.
'
' Usage: Outlook.exe CONTACTS.csv BUTTON-ID ADDRESS-ENTRY-ID [inspector]
' CONTACTS.csv: a header of ContactItem property names, then a contact a line. A contact's
' address-entry ID is its line number under the header (1 for the first contact). The context menu
' of the contact list hands the add-in a selection of that contact, the more-actions menu an
' Explorer of it (or, with "inspector", an Inspector), the contact card's menu a card with that ID.
Module Outlook

    Sub Main(ByVal args() As String)
        Dim outlookApplication As New OutlookApplication()
        Dim lines() As String = IO.File.ReadAllLines(args(0))
        Dim header() As String = lines(0).Split(","c)
        For row As Integer = 1 To lines.Length - 1
            Dim values() As String = lines(row).Split(","c)
            Dim contact As New Contact()
            For column As Integer = 0 To header.Length - 1
                CallByName(contact, header(column), CallType.Let, values(column))
            Next
            outlookApplication.Contacts(CStr(row)) = contact
        Next

        Dim entryId As String = args(2)
        Dim chosen = outlookApplication.Session.GetAddressEntryFromID(entryId).GetContact()
        Dim context As Object = New ContactCard(entryId)
        If args(1) = "idContextMenuContactItemBelriNia" Then
            context = New ContactSelection(chosen)
        ElseIf args(1) = "idContextMenuContactsMoreActionsBelriNia" AndAlso args.Length > 3 Then
            context = New ContactInspector(chosen)
        ElseIf args(1) = "idContextMenuContactsMoreActionsBelriNia" Then
            context = New ContactExplorer(New ContactSelection(chosen))
        End If

        Dim addIn As New BelriNia.ThisAddIn(outlookApplication)
        RibbonControl.Click(addIn.CreateRibbonExtensibilityObject(), args(1), context)
        Do While Application.OpenForms.Count > 0
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

End Module
