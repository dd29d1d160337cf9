Imports System.IO
Imports System.Reflection
Imports System.Runtime.InteropServices
' The account master (ACCOUNT_INFO), opened from MAINFORM's Accounts menu and through
' EDIT_ACCOUNT / Goto_Info as the hotel screen opens it.
Public Class AccountTests

    Private Shared Function Value(ByVal Sql As String) As String
        Return General_Class.SingleString(Sql)
    End Function

    ''' <summary>
    ''' Val accepts the ID as text or as a number. Rows(0) throws if no account has that ID, so a
    ''' missing row fails the test right here.
    ''' </summary>
    Private Shared Function Row(ByVal ID As Object) As DataRow
        Return General_Class.Get_Datatable("Select * From Master_Account Where ID=" & Val(ID)).Rows(0)
    End Function

    ''' <summary>
    ''' The caller passes the party type, and it is written into Root, Parent and PartyType alike.
    ''' FullName is the name plus " Full", City is always Madurai and ISGroup is 0. The ID is then
    ''' read back by Name, so the name must be unique; callers get one from Unique.
    ''' </summary>
    Private Shared Function NewAccount(ByVal Name As String, ByVal Type As Integer, ByVal PartyType As String) As Integer
        Exec("Insert Into Master_Account(Name,Child,Root,Parent,FullName,Street,Address1,Address2,City,District,PIN,State,Country,DrugLicenceNO,RegisterNo,TIN,CST,Phone1,ISGroup,AccountType,PartyType) Values('" & Name & "','" & Name & "','" & PartyType & "','" & PartyType & "','" & Name & " Full','','','','Madurai','','','','','','','','','99',0," & Type & ",'" & PartyType & "')")
        Return Val(Value("Select ID From Master_Account Where Name='" & Name & "'"))
    End Function

    ' Opens the Accounts menu entry Item; Pick is the account picked in the list (0: none).
    Private Function OpenFromMenu(ByVal Item As String, ByVal Pick As Integer) As ACCOUNT_INFO
        ' The search answer is registered before the menu click, because the menu entry shows
        ' SEARCHDIALOG modally and the click does not return until it closes.
        Ready()
        TestDatabase.Answer("SEARCHDIALOG", Sub(S)
                                                ' With Pick 0 the search is cancelled, and the form
                                                ' opens empty for a new account.
                                                If Pick = 0 Then S.DialogResult = DialogResult.Cancel : Exit Sub
                                                ' A non-zero Pick is put in the search box's Tag and
                                                ' the dialog closes with OK, so the form loads that
                                                ' account.
                                                CType(S, SEARCHDIALOG).SEARCHTXT.Tag = Pick
                                                S.DialogResult = DialogResult.OK
                                            End Sub)
        Main.Activate()
        MenuClick("Accounts", Item)
        ' Takes the ACCOUNT_INFO on the last tab page, which is where the menu entry is expected
        ' to place it. First throws if that page holds none.
        Dim F As ACCOUNT_INFO = Main.MDITAB.TabPages(Main.MDITAB.TabPages.Count - 1).Controls.OfType(Of ACCOUNT_INFO)().First()
        ' Lets the form's pending load and layout messages run before the test reads its fields.
        Pump()
        Return F
    End Function

    ''' <summary>
    ''' Runs ten rounds of message processing with a 20 ms sleep between them, about 200 ms in all.
    ''' This lets queued key events and modal answers take effect.
    ''' </summary>
    Private Shared Sub Pump()
        For i As Integer = 1 To 10
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Next
    End Sub

    ' Real key presses through the X server (XTest), so the form's KeyPreview and Ctrl state are
    ' the ones a user gives.
    <DllImport("libX11.so.6")> Private Shared Function XOpenDisplay(ByVal Name As IntPtr) As IntPtr
    End Function
    ''' <summary>
    ''' Turns an X keysym into the keycode of the current keyboard map. The fake event needs the
    ''' keycode, not the keysym.
    ''' </summary>
    <DllImport("libX11.so.6")> Private Shared Function XKeysymToKeycode(ByVal D As IntPtr, ByVal Sym As IntPtr) As Byte
    End Function
    <DllImport("libX11.so.6")> Private Shared Function XFlush(ByVal D As IntPtr) As Integer
    End Function
    ''' <summary>
    ''' A zero delay makes the X server play the event at once.
    ''' </summary>
    <DllImport("libXtst.so.6")> Private Shared Function XTestFakeKeyEvent(ByVal D As IntPtr, ByVal Code As UInteger, ByVal Press As Boolean, ByVal Delay As UIntPtr) As Integer
    End Function
    ''' <summary>
    ''' These are the standard X keysyms for left Control, Escape and F5. Printable keys are passed
    ''' as AscW of the letter, because Latin-1 keysyms equal their character codes.
    ''' </summary>
    Private Const CtrlKey As Integer = &HFFE3, EscKey As Integer = &HFF1B, F5Key As Integer = &HFFC2
    ''' <summary>
    ''' Presses every key in order, then releases them in reverse, so a modifier given first stays
    ''' held while the later keys go down. For example, Press(CtrlKey, AscW("g")) sends Ctrl down, g
    ''' down, g up, Ctrl up.
    ''' </summary>
    Private Shared Sub Press(ByVal ParamArray Syms() As Integer)
        Dim D As IntPtr = XOpenDisplay(IntPtr.Zero)
        For Each S As Integer In Syms
            XTestFakeKeyEvent(D, XKeysymToKeycode(D, New IntPtr(S)), True, UIntPtr.Zero)
        Next
        For Each S As Integer In Syms.Reverse
            XTestFakeKeyEvent(D, XKeysymToKeycode(D, New IntPtr(S)), False, UIntPtr.Zero)
        Next
        ' Flushes the queued fake events to the server. Pump then lets the form receive them.
        XFlush(D)
        Pump()
    End Sub

    ''' <summary>
    ''' Flattens the control tree depth first, each control before its children, so nested text
    ''' boxes and combo boxes inside panels are found too.
    ''' </summary>
    Private Shared Function AllControls(ByVal C As Control) As IEnumerable(Of Control)
        Return C.Controls.Cast(Of Control).SelectMany(Function(X) (New Control() {X}).Concat(AllControls(X)))
    End Function

    ' Answers the next InputBox with Text.
    Private Shared Sub AnswerInput(ByVal Text As String)
        TestDatabase.Answer("", Sub(F)
                                    ' Writes into the first TextBox of the dialog, which is the
                                    ' InputBox's only entry box. The dialog is closed through its
                                    ' AcceptButton when it has one, otherwise by setting
                                    ' DialogResult.
                                    AllControls(F).OfType(Of TextBox).First.Text = Text
                                    If F.AcceptButton IsNot Nothing Then F.AcceptButton.PerformClick() Else F.DialogResult = DialogResult.OK
                                End Sub)
    End Sub

    ' Answers the next open or save file dialog (the modal form with a file name box) with Path.
    Private Shared Sub AnswerFile(ByVal Path As String)
        ' A file dialog cannot be answered by form name here, so a timer polls every 200 ms for a
        ' visible modal form. That form must hold a drop-down ComboBox (the file name box) and an
        ' AcceptButton.
        Dim T As New Timer With {.Interval = 200}
        AddHandler T.Tick, Sub()
                               For Each F As Form In Application.OpenForms
                                   If Not (F.Visible AndAlso F.Modal) Then Continue For
                                   Dim Box As ComboBox = AllControls(F).OfType(Of ComboBox).FirstOrDefault(Function(C) C.DropDownStyle = ComboBoxStyle.DropDown)
                                   If Box Is Nothing OrElse F.AcceptButton Is Nothing Then Continue For
                                   ' The timer is stopped and disposed before acting, so one call
                                   ' answers exactly one dialog. Until such a form appears, it
                                   ' keeps polling.
                                   T.Stop() : T.Dispose()
                                   Box.Text = Path
                                   F.AcceptButton.PerformClick()
                                   Exit Sub
                               Next
                           End Sub
        T.Start()
    End Sub

    <Fact>
    Public Sub New_customer_from_the_menu_is_saved_with_its_group_and_typed_birth_date()
        Dim F As ACCOUNT_INFO = OpenFromMenu("Customer", 0)
        Dim Name As String = Unique("AN")
        Assert.True(F.BTNSave.Visible)
        F.NameTxt.Text = Name : F.Phone1Txt.Text = "98400 12345" : F.CityTxt.Text = "Trichy"
        ' The typed text is read day first: 05/03/2001 must be stored as 5 March 2001.
        F.DOBTxt.Text = "05/03/2001"
        F.BTNSave.PerformClick()
        Dim ID As String = Value("Select ID From Master_Account Where Name='" & Name & "'")
        Assert.Equal(ID, F.IDTxt.Text)
        Dim R As DataRow = Row(ID)
        ' Joining the five fields with "|" lets one assertion report every mismatch at once. A new
        ' customer gets CUSTOMER as parent and party type, account type 3 and price list STANDARD.
        Assert.Equal("CUSTOMER|CUSTOMER|3|Trichy|STANDARD", R("Parent") & "|" & R("PartyType") & "|" & R("AccountType") & "|" & R("City") & "|" & R("PriceList"))
        Assert.Equal(New Date(2001, 3, 5), R("DateofBirth"))
    End Sub

    <Fact>
    Public Sub Picked_supplier_is_shown_locked_then_edited_and_saved()
        Ready()
        Dim Name As String = Unique("AV")
        ' Account type 4 with party type SUPPLIER matches what the Supplier menu lists.
        Dim ID As Integer = NewAccount(Name, 4, "SUPPLIER")
        Dim F As ACCOUNT_INFO = OpenFromMenu("Supplier", ID)
        Assert.Equal(Name, F.NameTxt.Text)
        Assert.Equal("Madurai", F.CityTxt.Text)
        ' A picked account opens read only: its fields are disabled and Save is hidden until Edit
        ' is clicked.
        Assert.False(F.CityTxt.Enabled)
        Assert.False(F.BTNSave.Visible)
        F.BTNEDIT.PerformClick()
        Assert.True(F.CityTxt.Enabled)
        F.CityTxt.Text = "Salem"
        F.BTNSave.PerformClick()
        Assert.Equal("Salem", Value("Select City From Master_Account Where ID=" & ID))
        ' A count of one shows that saving an edited account updates its row instead of inserting
        ' a second one.
        Assert.Equal(1, Val(Value("Select Count(*) From Master_Account Where Name='" & Name & "'")))
    End Sub

    <Fact>
    Public Sub Staff_is_deleted_after_the_question()
        Ready()
        Dim Name As String = Unique("AD")
        Dim ID As Integer = NewAccount(Name, 6, "STAFF")
        Dim F As ACCOUNT_INFO = OpenFromMenu("Staff", ID)
        F.BTNEDIT.PerformClick()
        Dim Seen As New List(Of String)
        ' The first delete is answered No to the question, then OK to the notice. Seen collects
        ' every message text in the order shown.
        AnswerMsg(Seen, DialogResult.No, DialogResult.OK)
        F.BTNDELETE.PerformClick()
        Assert.Equal(1, Val(Value("Select Count(*) From Master_Account Where ID=" & ID)))
        AnswerMsg(Seen, DialogResult.Yes, DialogResult.OK)
        F.BTNDELETE.PerformClick()
        Assert.Equal(0, Val(Value("Select Count(*) From Master_Account Where ID=" & ID)))
        Assert.Equal({Name & " Can I Delete IT?", Name & " Could Not Deleted!", Name & " Can I Delete IT?", Name & " Deleted!"}, Seen.ToArray)
        ' After a delete, the form is reset to a new, unsaved account (ID 0).
        Assert.Equal("0", F.IDTxt.Text)
    End Sub

    <Fact>
    Public Sub Save_refuses_a_bad_price_list_a_login_name_a_taken_name_or_short_name()
        Ready()
        Dim Taken As String = Unique("AT")
        NewAccount(Taken, 3, "CUSTOMER")
        Exec("Update Master_Account Set ShortName='SHT" & Taken & "' Where Name='" & Taken & "'")
        Dim F As ACCOUNT_INFO = OpenFromMenu("Customer", 0)
        Dim Seen As New List(Of String)
        Dim Name As String = Unique("AR")
        ' Each refusal sets one field, answers the single expected message, tries to save, and
        ' restores the field. This way every later check starts from an otherwise valid form.
        Dim Refused = Sub(Field As TextBox, Text As String)
                          Dim Old As String = Field.Text
                          Field.Text = Text
                          AnswerMsg(Seen, DialogResult.OK)
                          F.BTNSave.PerformClick()
                          Field.Text = Old
                      End Sub
        F.NameTxt.Text = Name
        Refused(F.PriceListTxt, "price 9")
        Refused(F.NameTxt, "admin")
        Refused(F.NameTxt, Taken)
        ' Whitespace alone counts as an empty name.
        Refused(F.NameTxt, "  ")
        ' The option is set only for the short-name check and removed in Finally, so later tests
        ' see the default behaviour even if this one fails.
        Main.GENERAL_OPTIONS_1("NOTDUPLICATESHORTNAME") = 1
        Try
            Refused(F.ShortNameTxt, "SHT" & Taken)
        Finally
            Main.GENERAL_OPTIONS_1.Remove("NOTDUPLICATESHORTNAME")
        End Try
        Assert.Equal({"Price type should be STANDARD/PRICE1/PRICE2/PRICEE OR EMPTY", "Please change this name...", "Already Exist,Change Name", "Name Not Allowed To Empty!", "Already Exist,Change Shortname"}, Seen.ToArray)
        Assert.Equal("0", F.IDTxt.Text)
        ' The leading space and the lower case are normalised: " price 2" is stored as PRICE2.
        F.PriceListTxt.Text = " price 2"
        F.BTNSave.PerformClick()
        Assert.Equal("PRICE2", Value("Select PriceList From Master_Account Where Name='" & Name & "'"))
    End Sub

    <Fact>
    Public Sub Group_is_picked_with_Ctrl_G_and_saved_as_parent()
        Ready()
        Dim Group As String = Unique("AG")
        ' A group row (ISGroup 1) under CUSTOMER, so it is offered in the group list.
        Exec("Insert Into Master_Account(Name,Root,Parent,ISGroup,AccountType,PartyType) Values('" & Group & "','CUSTOMER','CUSTOMER',1,3,'CUSTOMER')")
        Dim F As ACCOUNT_INFO = OpenFromMenu("Customer", 0)
        Dim Name As String = Unique("AP")
        F.NameTxt.Text = Name
        ' The name box gets focus so the real Ctrl+G goes to this form's key handling.
        F.NameTxt.Focus()
        TestDatabase.Answer("ACCOUNTGROUP", Sub(G)
                                                Dim A As ACCOUNTGROUP = G
                                                ' The list's first item is the CUSTOMER root itself;
                                                ' the new group is picked by its name.
                                                Assert.Equal("CUSTOMER", A.GroupList.Items(0))
                                                A.GroupList.SelectedItem = Group
                                                A.OK_Button.PerformClick()
                                            End Sub)
        Press(CtrlKey, AscW("g"))
        Assert.Equal(Group, F.GroupNameTxt.Text)
        F.BTNSave.PerformClick()
        Assert.Equal(Group, Value("Select Parent From Master_Account Where Name='" & Name & "'"))
    End Sub

    <Fact>
    Public Sub Birth_date_is_picked_with_F5()
        Dim F As ACCOUNT_INFO = OpenFromMenu("Customer", 0)
        F.NameTxt.Text = Unique("AB")
        F.DOBTxt.Focus()
        TestDatabase.Answer("DATESEARCH", Sub(D)
                                              CType(D, DATESEARCH).MCalender.SetDate(New Date(1990, 12, 25))
                                              CType(D, DATESEARCH).OK.PerformClick()
                                          End Sub)
        Press(F5Key)
        ' The date picked in the calendar is shown day first.
        Assert.Equal("25/12/1990", F.DOBTxt.Text)
        F.BTNSave.PerformClick()
        Assert.Equal(New Date(1990, 12, 25), Row(F.IDTxt.Text)("DateofBirth"))
    End Sub

    <Fact>
    Public Sub Photo_and_documents_of_a_new_account_are_stored_and_exported()
        Dim Dir As String = Path.Combine(Path.GetTempPath, Unique("acc"))
        Directory.CreateDirectory(Dir)
        ' The name holds two dots, to check that the whole file name, not just a part, is stored
        ' as ImageName.
        Dim Photo As String = Path.Combine(Dir, "my.face.png")
        Using B As New Bitmap(4, 3)
            B.SetPixel(1, 1, Color.Red)
            B.Save(Photo, Imaging.ImageFormat.Png)
        End Using
        Dim Cv As String = Path.Combine(Dir, "cv.pdf")
        File.WriteAllBytes(Cv, New Byte() {37, 80, 68, 70, 0, 255, 1})
        Dim F As ACCOUNT_INFO = OpenFromMenu("Staff", 0)
        F.NameTxt.Text = Unique("AF")
        AnswerFile(Photo)
        ' The photo box has no PerformClick, so its protected OnClick is invoked through
        ' reflection. That raises the same Click event a user would.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(F.TImage, New Object() {EventArgs.Empty})
        AnswerFile(Cv)
        ' Each AnswerFile is started before the click that opens the modal dialog, because the
        ' click returns only after the dialog closes.
        F.BTNRESUMEIMPORT.PerformClick()
        Assert.Equal("cv.pdf", F.ResumeNameTxt.Text)
        F.BTNSave.PerformClick()
        Dim ID As Integer = Val(F.IDTxt.Text)
        Assert.Equal("my.face.png|cv.pdf", Row(ID)("ImageName") & "|" & Row(ID)("ResumeName"))

        ' The export name is given without an extension. The stored resume name's .pdf is
        ' appended, giving out.pdf. Likewise, pic becomes pic.png below.
        AnswerFile(Path.Combine(Dir, "out"))
        F.BTNRESUMEEXPORT.PerformClick()
        Assert.Equal(File.ReadAllBytes(Cv), File.ReadAllBytes(Path.Combine(Dir, "out.pdf")))
        AnswerFile(Path.Combine(Dir, "pic"))
        F.BTNPHOTOEXPORT.PerformClick()
        Assert.Equal(File.ReadAllBytes(Photo), File.ReadAllBytes(Path.Combine(Dir, "pic.png")))

        Dim V As ACCOUNT_INFO = OpenFromMenu("Staff", ID)
        ' Reopening the saved account loads the photo back from the database, and the red pixel at
        ' (1,1) shows the image bytes survived.
        Assert.Equal(Color.Red.ToArgb, CType(V.TImage.Image, Bitmap).GetPixel(1, 1).ToArgb)
        Assert.Equal("cv.pdf", V.ResumeNameTxt.Text)
    End Sub

    <Fact>
    Public Sub Points_customer_is_numbered_and_its_ID_changed_only_to_a_free_number_up_to_the_next()
        ' The option that numbers them is on in a new database.
        Ready()
        ' The highest numeric name among points customers (type 14). The next one is numbered from
        ' it.
        Dim Top As Integer = Val(Value("Select Max(CONVERT(BigInt,Name)) From Master_Account Where isNumeric(Name)=1 And AccountType=14"))
        Dim F As ACCOUNT_INFO = OpenFromMenu("Points customer", 0)
        ' The number is padded to four digits. For example, with Top 41 the new customer is named
        ' 0042.
        Dim Number As String = (Top + 1).ToString.PadLeft(4, "0"c)
        Assert.Equal(Number, F.NameTxt.Text)
        Assert.True(F.NameTxt.ReadOnly)
        ' A space is put after the fifth character of a unique phone number, so a later duplicate
        ' check can be tried with the spaces removed.
        Dim Phone As String = Unique("9").Insert(5, " ")
        F.Phone1Txt.Text = Phone
        F.BTNSave.PerformClick()
        Dim ID As Integer = Val(F.IDTxt.Text)
        Assert.Equal(Number, Value("Select Name From Master_Account Where ID=" & ID))

        Dim Seen As New List(Of String)
        ' Each refused change answers the InputBox and one message. The current number is refused
        ' as taken; Top+5 is refused as beyond the next free number.
        AnswerInput(Number) : AnswerMsg(Seen, DialogResult.OK)
        F.BTN_Change_PointsID.PerformClick()
        AnswerInput((Top + 5).ToString) : AnswerMsg(Seen, DialogResult.OK)
        F.BTN_Change_PointsID.PerformClick()
        Assert.Equal({"Your ID Already Exist", "Your ID Should Not Exceed , New ID"}, Seen.ToArray)
        Assert.Equal(Number, Value("Select Name From Master_Account Where ID=" & ID))
        ' Top+2 is accepted. With Top 41 that is 43, which is free and lies within the allowed
        ' range. Both Name and Child take the new number.
        AnswerInput((Top + 2).ToString)
        F.BTN_Change_PointsID.PerformClick()
        Assert.Equal((Top + 2).ToString & "|" & (Top + 2).ToString, Row(ID)("Name") & "|" & Row(ID)("Child"))
        Assert.Equal(DialogResult.OK, F.DialogResult)

        ' The saved phone, typed again without its space, is taken.
        Dim Other As ACCOUNT_INFO = OpenFromMenu("Points customer", 0)
        Other.Phone1Txt.Text = Phone.Replace(" ", "")
        AnswerMsg(Seen, DialogResult.OK)
        Other.BTNSave.PerformClick()
        ' The message names the account that already holds the number, now renamed to Top+2.
        Assert.StartsWith("Phone Number Already Exist to " & (Top + 2).ToString & ",", Seen.Last)
        Assert.Equal("0", Other.IDTxt.Text)
    End Sub

    <Fact>
    Public Sub EDIT_ACCOUNT_hands_the_saved_account_back_and_Esc_leaves_the_label()
        Ready()
        Dim Name As String = Unique("AE")
        Dim L As New Label
        ' EDIT_ACCOUNT shows ACCOUNT_INFO modally. The answer checks that the given name is
        ' prefilled, then saves with a real Ctrl+S.
        TestDatabase.Answer("ACCOUNT_INFO", Sub(F)
                                                Dim A As ACCOUNT_INFO = F
                                                Assert.Equal(Name, A.NameTxt.Text)
                                                Press(CtrlKey, AscW("s"))
                                            End Sub)
        General_Class.EDIT_ACCOUNT(L, 0, "STAFF", 6, Name)
        ' After a save, the label gets the account name as Text and the saved ID as Tag.
        Assert.Equal(Name, L.Text)
        Assert.Equal(Val(Value("Select ID From Master_Account Where Name='" & Name & "' And AccountType=6 And Parent='STAFF'")), L.Tag)

        Dim Other As New Label With {.Text = "x"}
        ' Closing with Esc saves nothing, and the label keeps its text.
        TestDatabase.Answer("ACCOUNT_INFO", Sub(F) Press(EscKey))
        General_Class.EDIT_ACCOUNT(Other, 0, "CUSTOMER", 3, Unique("AX"))
        Assert.Equal("x", Other.Text)
    End Sub

    <Fact>
    Public Sub Goto_Info_opens_the_named_account()
        Ready()
        Dim Name As String = Unique("AI")
        Dim ID As Integer = NewAccount(Name, 3, "CUSTOMER")
        Dim Seen As String = ""
        TestDatabase.Answer("ACCOUNT_INFO", Sub(F)
                                                Dim A As ACCOUNT_INFO = F
                                                ' The form's state is captured inside the answer,
                                                ' because Esc closes it before Goto_Info returns.
                                                Seen = A.IDTxt.Text & "|" & A.FullNameTxt.Text & "|" & A.BTNEDIT.Visible
                                                Press(EscKey)
                                            End Sub)
        General_Class.Goto_Info("EditAccount", Name, 0, 0)
        Assert.Equal(ID & "|" & Name & " Full|True", Seen)
    End Sub
End Class
