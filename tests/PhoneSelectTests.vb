' Each test goes through the ribbon as Outlook does: the add-in started with the stand-in Outlook,
' a button of its ribbon clicked with the Context that Outlook gives for that menu. Each runs in a
' temporary working directory, where Mono looks for the program named by a URL.
Public Class PhoneSelectTests
    Implements IDisposable

    ''' <summary>
    ''' These are the ids of the add-in's buttons as Click finds them in the ribbon XML; an id that
    ''' is absent there makes Single throw.
    ''' </summary>
    Private Const ListMenu As String = "idContextMenuContactItemBelriNia"
    Private Const MoreActionsMenu As String = "idContextMenuContactsMoreActionsBelriNia"
    Private Const CardMenu As String = "idContextMenuContactCardOverflowDropdownBelriNia"

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets an empty session; a contact
    ''' card finds its contact here by the card's Address.
    ''' </summary>
    Private ReadOnly outlook As New OutlookApplication()
    Private ReadOnly folder As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName

    Public Sub New()
        Environment.CurrentDirectory = folder
    End Sub

    ''' <summary>
    ''' Closes any leftover dialogs, iterating a copied list because closing a form changes
    ''' OpenForms, then leaves the folder before deleting it recursively.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each form As PhoneSelect In Application.OpenForms.OfType(Of PhoneSelect).ToList()
            form.Close()
        Next
        Environment.CurrentDirectory = IO.Path.GetTempPath()
        IO.Directory.Delete(folder, True)
    End Sub

    ''' <summary>
    ''' The dialog must show Erika for all four contexts, so Max, who is second in the selection and
    ''' also stored under another address, must never be the contact used.
    ''' </summary>
    <Fact>
    Public Sub EachMenuOpensTheDialogForItsContact()
        Dim erika As New Contact With {.FirstName = "Erika", .LastName = "Mustermann"}
        Dim selection As New ContactSelection(erika, New Contact With {.FirstName = "Max"})
        outlook.Contacts("max@example.com") = New Contact With {.FirstName = "Max"}
        outlook.Contacts("erika@example.com") = erika
        Dim clicks As (String, Object)() = {(ListMenu, selection), (MoreActionsMenu, New ContactExplorer(selection)),
            (MoreActionsMenu, New ContactInspector(erika)), (CardMenu, New ContactCard("erika@example.com"))}
        For Each click In clicks
            Dim form As PhoneSelect = Open(click.Item1, click.Item2)
            Assert.Equal("Erika Mustermann", Find(form, "lblVcard").Text)
            Assert.Equal("BelriNia v1.0", Find(form, "lblCopy").Text)
            form.Close()
        Next
    End Sub

    ''' <summary>
    ''' Trace: the blank Business and the two-character Business2 are skipped and Mobile is shown
    ''' trimmed. Home2 " 1 " is skipped, so length is counted after trimming. Other fills the fourth
    ''' slot, and TTY, a fifth match, is dropped.
    ''' </summary>
    <Fact>
    Public Sub TheDialogShowsTheFirstFourNumbersLongerThanTwoCharactersInRowOrder()
        Dim contact As New Contact With {.BusinessTelephoneNumber = "", .Business2TelephoneNumber = "12",
            .MobileTelephoneNumber = " 0171 1 ", .PrimaryTelephoneNumber = "030 2", .HomeTelephoneNumber = "110",
            .Home2TelephoneNumber = " 1 ", .OtherTelephoneNumber = "089 3", .TTYTDDTelephoneNumber = "0221 4"}
        Dim form As PhoneSelect = Open(ListMenu, New ContactSelection(contact))
        Dim shown = Enumerable.Range(0, 4).Where(Function(i) Find(form, "lblPhoneNumer" & i).Visible).
            Select(Function(i) Find(form, "lblPhoneNumerDesc" & i).Text & " " & Find(form, "lblPhoneNumer" & i).Text)
        Assert.Equal({"Mobiltelefon: 0171 1", "Haupttelefon: 030 2", "Privat: 110", "Weitere: 089 3"}, shown)
    End Sub

    ''' <summary>
    ''' The card's address has no entry in Contacts, so the address entry gives no contact, and Open
    ''' finds no dialog and returns Nothing.
    ''' </summary>
    <Fact>
    Public Sub AContactCardWithNoContactShowsTheErrorAndNoDialog()
        Dim form As PhoneSelect = Nothing
        Assert.Equal({"Fehler beim Laden der Kontaktdaten."}, MessagesOf(Sub() form = Open(CardMenu, New ContactCard("someone@example.com"))))
        Assert.Null(form)
    End Sub

    ''' <summary>
    ''' "+49 (1234) 5678" reaches TK-Suite as 004912345678: the plus becomes 00, and the spaces and
    ''' brackets are dropped. Each of the three ways must close the dialog and start the program.
    ''' </summary>
    <Fact>
    Public Sub DiallingHandsTheDigitsToTkSuiteAndClosesTheDialog()
        PlaceStandIn("tksuite:004912345678?call")
        For Each way In {"number", "enter", "button"}
            Assert.True(Dial(way, "+49 (1234) 5678").IsDisposed, way)
        Next
        Assert.All(Started(3), Sub(name) Assert.EndsWith("/tksuite:004912345678?call", name))
    End Sub

    <Fact>
    Public Sub ShortNumbersAreNotDialledAndAMissingTkSuiteShowsTheError()
        Dim forms As New List(Of PhoneSelect)
        Assert.Empty(MessagesOf(Sub() forms.Add(Dial("button", "1 2"))))
        Assert.Equal({"Fehler beim Anruf: TK-Suite oder Handler nicht (richtig) installiert."}, MessagesOf(Sub() forms.Add(Dial("button", "123"))))
        Assert.All(forms, Sub(form) Assert.True(form.IsDisposed))
    End Sub

    <Fact>
    Public Sub TheInfoIconOpensTheVendorPageOrShowsItsError()
        Dim info As Control = Find(Open(ListMenu, New ContactSelection(New Contact())), "picInfo")
        Assert.Equal({"Fehler beim Aufruf der Webseite."}, MessagesOf(Sub() Raise(info, "OnClick", EventArgs.Empty)))
        PlaceStandIn("http:/www.vendor.example")
        Raise(info, "OnClick", EventArgs.Empty)
        Assert.EndsWith("/http://www.vendor.example", Started(1).Single())
    End Sub

    ''' <summary>
    ''' Each click gets a new ThisAddIn, as Outlook would start it. SingleOrDefault throws if an
    ''' earlier dialog is still open, which is why tests close their forms.
    ''' </summary>
    Private Function Open(ByVal id As String, ByVal context As Object) As PhoneSelect
        RibbonControl.Click(New ThisAddIn(outlook).CreateRibbonExtensibilityObject(), id, context)
        Return Application.OpenForms.OfType(Of PhoneSelect).SingleOrDefault()
    End Function

    ' Opens the dialog for a contact with this number and dials it by a click on the number, by Enter
    ' in the manual box or by the call button.
    Private Function Dial(ByVal way As String, ByVal number As String) As PhoneSelect
        ' As the contact's only number, this fills lblPhoneNumer0, and the manual box gets the
        ' same text, so all three ways dial one number.
        Dim form As PhoneSelect = Open(ListMenu, New ContactSelection(New Contact With {.BusinessTelephoneNumber = number}))
        Find(form, "txtPhoneNumberManual").Text = number
        If way = "number" Then Raise(Find(form, "lblPhoneNumer0"), "OnClick", EventArgs.Empty)
        If way = "enter" Then Raise(Find(form, "txtPhoneNumberManual"), "OnKeyPress", New KeyPressEventArgs(ChrW(Keys.Return)))
        If way = "button" Then CType(Find(form, "btnPhoneNumberManual"), Button).PerformClick()
        Return form
    End Function

    Private Shared Function Find(ByVal form As Form, ByVal name As String) As Control
        Return form.Controls.Find(name, True).Single()
    End Function

    Private Shared Sub Raise(ByVal control As Control, ByVal method As String, ByVal e As EventArgs)
        ' Calls the protected On-method by reflection, which runs the event's handlers as real
        ' input would.
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {e})
    End Sub

    ' Runs the action and returns the texts of the message boxes it showed, each closed by a timer.
    Private Shared Function MessagesOf(ByVal action As Action) As List(Of String)
        ' Message boxes are modal, so action does not return while one is open. The timer ticks
        ' inside that modal loop, records each box's text and closes the box.
        Dim texts As New List(Of String)
        Using closer As New Timer With {.Interval = 100}
            AddHandler closer.Tick,
                Sub()
                    ' MessageBoxForm and msgbox_text are Mono's internal names for its message
                    ' box, so this works only under Mono's WinForms.
                    For Each box As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                        texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                        box.Close()
                    Next
                End Sub
            closer.Start()
            action()
        End Using
        Return texts
    End Function

    ' Puts the TK-Suite and browser stand-in of stubs/ in place under the name Mono will look for.
    Private Sub PlaceStandIn(ByVal name As String)
        ' A name with a slash, like the web page's, needs its directory created first. File.Copy
        ' throws if the name is already placed.
        Dim path As String = IO.Path.Combine(folder, name)
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(path))
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "tksuite.sh"), path)
    End Sub

    ' The names the stand-in was started under, once it has been started this often.
    Private Function Started(ByVal times As Integer) As String()
        Dim log As String = IO.Path.Combine(folder, "started.txt")
        For tries As Integer = 1 To 100
            If IO.File.Exists(log) AndAlso IO.File.ReadAllLines(log).Length >= times Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Return IO.File.ReadAllLines(log)
    End Function

End Class
