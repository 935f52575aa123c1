' Shows a window for calling one Outlook contact, built from the ribbon or context-menu control
' that opened it. The constructor resolves the contact from the control's context, then fills up
' to four description and number label pairs from the contact's phone fields, in a fixed priority
' order. Clicking a number label, pressing Enter in the manual box or clicking the call button all
' pass text to DoPhoneCall. DoPhoneCall normalises the number, launches it through a custom URI
' scheme and then closes the window.
Imports System.Windows.Forms
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop.Outlook
Imports System.Text.RegularExpressions


Public Class PhoneSelect


#Region "My Custom Methoods"

    Private Sub DoPhoneCall(ByVal PhoneNumber As String)
        PhoneNumber = Regex.Replace(PhoneNumber, "^\+", "00")
        PhoneNumber = Regex.Replace(PhoneNumber, "[^0-9]*", String.Empty)

        Try
            ' Numbers with fewer than three digits are not dialled, but the window still closes
            ' below.
            If Len(PhoneNumber) > 2 Then
                ' If the URI scheme has no registered handler, Process.Start throws, and the catch
                ' shows an error instead.
                Process.Start("tksuite:" & PhoneNumber & "?call")
            End If
        Catch ex As System.Exception
            MsgBox("Fehler beim Anruf: TK-Suite oder Handler nicht (richtig) installiert.", MsgBoxStyle.Critical)
        End Try

        ' Closes on every path: after a call, after a skipped short number and after an error.
        Me.Close()
    End Sub

#End Region

#Region "Events"

    Private Sub lblPhoneNumer0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPhoneNumer0.Click
        DoPhoneCall(lblPhoneNumer0.Text)
    End Sub

    Private Sub lblPhoneNumer1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPhoneNumer1.Click
        DoPhoneCall(lblPhoneNumer1.Text)
    End Sub

    Private Sub lblPhoneNumer2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPhoneNumer2.Click
        DoPhoneCall(lblPhoneNumer2.Text)
    End Sub

    Private Sub lblPhoneNumer3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPhoneNumer3.Click
        DoPhoneCall(lblPhoneNumer3.Text)
    End Sub

    Private Sub txtPhoneNumberManual_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPhoneNumberManual.KeyPress
        ' Enter in the manual box acts the same as the call button.
        If e.KeyChar = ChrW(Keys.Return) Then
            DoPhoneCall(txtPhoneNumberManual.Text)
        End If
    End Sub

    Private Sub btnPhoneNumberManual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPhoneNumberManual.Click
        DoPhoneCall(txtPhoneNumberManual.Text)
    End Sub

    Private Sub picInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picInfo.Click
        Try
            Process.Start("http://www.vendor.example")
        Catch ex As System.Exception
            MsgBox("Fehler beim Aufruf der Webseite.", MsgBoxStyle.Critical)
        End Try
    End Sub

#End Region

#Region "Constructor"

    Public Sub New(ByVal control As IRibbonControl)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' declare variables
        Dim contitem As ContactItem = Nothing
        Dim i As Byte
        Dim n As Byte
        Dim DescLabels() As Label
        Dim NumberLabels() As Label
        Dim PhoneNumbers(,) As String

        ' Try to select context
        Select Case control.Id
            ' Each case reads the contact from the context type that its menu Id supplies. Any
            ' other Id leaves contitem as Nothing, which the check below handles.
            Case "idContextMenuContactItemBelriNia"
                Dim oSel As Selection
                oSel = control.Context
                ' Uses the first selected item as the contact.
                contitem = oSel.Item(1)
            Case "idContextMenuContactsMoreActionsBelriNia"
                Dim oExplorer As Explorer
                ' Without an Explorer, the context's CurrentItem is used instead.
                oExplorer = TryCast(control.Context, Explorer)
                If oExplorer IsNot Nothing Then
                    Dim oSel As Selection = oExplorer.Selection
                    contitem = oSel.Item(1)
                Else
                    contitem = control.Context.CurrentItem
                End If
            Case "idContextMenuContactCardOverflowDropdownBelriNia"
                Dim msoContactCard As IMsoContactCard
                msoContactCard = control.Context
                If msoContactCard IsNot Nothing Then
                    Dim thisApplication As Microsoft.Office.Interop.Outlook.Application
                    Dim thisAddressEntry As AddressEntry
                    thisApplication = Globals.ThisAddIn.Application
                    ' Treats the card's Address as an address entry ID and takes the contact
                    ' linked to that entry. If there is none, the check below handles it.
                    thisAddressEntry = thisApplication.Session.GetAddressEntryFromID(msoContactCard.Address)
                    contitem = thisAddressEntry.GetContact
                End If
        End Select

        ' Without a contact, the constructor stops before any labels are filled.
        If contitem Is Nothing Then
            'no contact selected
            MsgBox("Fehler beim Laden der Kontaktdaten.", MsgBoxStyle.Critical)
            Me.Close()
            Exit Sub
        End If

        ' set images
        picVcard.Image = My.Resources.Icons.IconVcard.ToBitmap
        btnPhoneNumberManual.Image = My.Resources.Icons.IconCall.ToBitmap
        picInfo.Image = My.Resources.Icons.IconHelp.ToBitmap

        ' set contact information
        lblVcard.Text = Trim(contitem.FirstName & " " & contitem.LastName)
        ' Appends only the major and minor version. For example, version 2.3 adds " v2.3".
        lblCopy.Text = lblCopy.Text & " v" & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor

        ' init array
        ReDim PhoneNumbers(12, 1)
        PhoneNumbers(0, 0) = "Geschäftlich:"
        PhoneNumbers(0, 1) = Trim(contitem.BusinessTelephoneNumber)
        PhoneNumbers(1, 0) = "Geschäftlich 2:"
        PhoneNumbers(1, 1) = Trim(contitem.Business2TelephoneNumber)
        PhoneNumbers(2, 0) = "Mobiltelefon:"
        PhoneNumbers(2, 1) = Trim(contitem.MobileTelephoneNumber)
        PhoneNumbers(3, 0) = "Haupttelefon:"
        PhoneNumbers(3, 1) = Trim(contitem.PrimaryTelephoneNumber)
        PhoneNumbers(4, 0) = "Privat:"
        PhoneNumbers(4, 1) = Trim(contitem.HomeTelephoneNumber)
        PhoneNumbers(5, 0) = "Privat 2:"
        PhoneNumbers(5, 1) = Trim(contitem.Home2TelephoneNumber)
        PhoneNumbers(6, 0) = "Weitere:"
        PhoneNumbers(6, 1) = Trim(contitem.OtherTelephoneNumber)
        PhoneNumbers(7, 0) = "Assistent:"
        PhoneNumbers(7, 1) = Trim(contitem.AssistantTelephoneNumber)
        PhoneNumbers(8, 0) = "Firma:"
        PhoneNumbers(8, 1) = Trim(contitem.CompanyMainTelephoneNumber)
        PhoneNumbers(9, 0) = "Auto:"
        PhoneNumbers(9, 1) = Trim(contitem.CarTelephoneNumber)
        PhoneNumbers(10, 0) = "Funkruf:"
        PhoneNumbers(10, 1) = Trim(contitem.RadioTelephoneNumber)
        PhoneNumbers(11, 0) = "Rückmeldung:"
        PhoneNumbers(11, 1) = Trim(contitem.CallbackTelephoneNumber)
        PhoneNumbers(12, 0) = "Texttelefon:"
        ' Row order sets display priority. Column 0 holds the German caption, and column 1 holds
        ' the trimmed number.
        PhoneNumbers(12, 1) = Trim(contitem.TTYTDDTelephoneNumber)


        ' init labels
        DescLabels = {lblPhoneNumerDesc0, lblPhoneNumerDesc1, lblPhoneNumerDesc2, lblPhoneNumerDesc3}
        NumberLabels = {lblPhoneNumer0, lblPhoneNumer1, lblPhoneNumer2, lblPhoneNumer3}

        ' set phone numbers
        n = 0
        ' UBound without a dimension argument returns the upper bound of the rows, 12, so all
        ' thirteen phone fields are checked in order.
        For i = 0 To UBound(PhoneNumbers)
            ' Fields of two characters or fewer, including empty ones, are skipped, using the same
            ' threshold as DoPhoneCall. For example, if only the mobile and home numbers are set,
            ' n ends at 2, and pairs 0 and 1 show "Mobiltelefon:" and "Privat:".
            If Len(PhoneNumbers(i, 1)) > 2 Then
                DescLabels(n).Text = PhoneNumbers(i, 0)
                DescLabels(n).Visible = True
                NumberLabels(n).Text = PhoneNumbers(i, 1)
                NumberLabels(n).Visible = True
                n = n + 1
            End If
            ' Four label pairs exist, so the loop stops once all are filled. Any unfilled pairs
            ' keep their designer state.
            If n = 4 Then Exit For
        Next


        ' Shows the window non-modally, so the caller is not blocked.
        Me.Show()
    End Sub

#End Region

End Class
