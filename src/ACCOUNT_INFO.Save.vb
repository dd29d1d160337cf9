' Loads, checks and saves one account row in Master_Account for this form. On load it normalises
' the party-type tag, then either starts a blank record or shows an existing one, depending on
' whether IDTxt holds a nonzero number. Saving does several things in order: it normalises the
' price list, rejects names found in Nigol_Sys, and runs SpecialConditions. It then builds an
' UPDATE or INSERT from values escaped by SqlQuote, and on success writes attached files and
' returns OK. IDTxt is the shared state that chooses update or insert and targets the file writes.
Imports System.Data.SqlClient

Partial Public Class ACCOUNT_INFO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a '...' SQL literal, for example
    ''' O'Neil becomes O''Neil; Convert.ToString turns Nothing into an empty string.
    ''' </summary>
    Private Function SqlQuote(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    Private Sub ACCOUNT_INFO_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Val reads the leading number, so "14abc" gives 14 and non-numeric text gives 0; the tag
        ' then holds an Integer that the save statements write as AccountType.
        PartyTypeTxt.Tag = CInt(Val(PartyTypeTxt.Tag))
        If Val(PartyTypeTxt.Tag) = 14 Then CMsPoints.Visible = False
        ' A group name passed in through the tag fills the box once, and the tag is cleared so it
        ' is not applied again.
        If GroupNameTxt.Tag <> "" Then GroupNameTxt.Text = GroupNameTxt.Tag
        GroupNameTxt.Tag = ""
        GoToEdit()
        If Read = True Then NameTxt.ReadOnly = True
    End Sub
    Sub GoToEdit()
        ' Val returns 0 for blank or non-numeric text, and comparing with Nothing here means
        ' comparing with 0, so a blank or zero ID starts a new record.
        If Val(IDTxt.Text) = Nothing Then
            BTNNEW_Click(Nothing, Nothing)
        Else
            SupplierView(Val(IDTxt.Text))
        End If
    End Sub
    Function SpecialConditions() As Boolean

        ' ID<> leaves out the row being edited, so saving an existing account under its own
        ' unchanged name passes.
        If SingleInteger("SELECT COUNT(*) FROM Master_Account WHERE ID<>'" & SqlQuote(IDTxt.Text) & "' AND Name=N'" & SqlQuote(NameTxt.Text) & "'", False) > 0 Then
            MsgBox("Already Exist,Change Name", MsgBoxStyle.Exclamation)
            Return False
        End If
        ' The group defaults to the party type before the equality check, so a name equal to the
        ' party type is rejected below.
        If GroupNameTxt.Text = "" Then GroupNameTxt.Text = PartyTypeTxt.Text
        ' A name of only spaces counts as empty: "   " becomes "".
        If NameTxt.Text.Replace(" ", "") = "" Then
            MsgBox("Name Not Allowed To Empty!", MsgBoxStyle.Exclamation)
            Return False
        End If
        If NameTxt.Text = GroupNameTxt.Text Then
            MsgBox("Name,Group Not Allowed To Equal!", MsgBoxStyle.Exclamation)
            Return False
        End If
        Try
            If PartyTypeTxt.Text.ToLower = "pointscustomer" Then
                ' Spaces are stripped from both the stored and the typed phone, so "98 76" matches
                ' "9876"; the result is empty when no other row has that phone.
                Dim PName As String = SingleString("SELECT Name+','+Fullname FROM Master_Account WHERE ID<>'" & SqlQuote(IDTxt.Text) & "' AND REPLACE(Phone1,' ','')=N'" & SqlQuote(Phone1Txt.Text.Replace(" ", "")) & "'").Replace(" ", "")
                If PName <> "" Then
                    MsgBox("Phone Number Already Exist to " & PName & ",Change Name", MsgBoxStyle.Exclamation)
                    Return False
                End If
                ' When the AUTO_POINTS_CUSTOMERID option is 1, a points customer must have a
                ' phone. Any exception in this block ends the points checks, and validation goes
                ' on.
                If Val(MAINFORM.GENERAL_OPTIONS_1.Item("AUTO_POINTS_CUSTOMERID")) = 1 Then
                    If Phone1Txt.Text.Replace(" ", "") = "" Then
                        MsgBox("Invalid Phone Number", MsgBoxStyle.Exclamation)
                        Return False
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
        If MAINFORM.GENERAL_OPTIONS_1.Item("NOTDUPLICATESHORTNAME") = 1 Then
            ' Short names must be unique only when the option is 1 and a short name is given;
            ' names OPENINGSTOCK and CLOSINGSTOCK, in any case, are exempt.
            If ShortNameTxt.Text <> "" And Not (NameTxt.Text.ToUpper = "OPENINGSTOCK" Or NameTxt.Text.ToUpper = "CLOSINGSTOCK") Then
                If SingleInteger("SELECT COUNT(*) FROM Master_Account WHERE ID<>'" & SqlQuote(IDTxt.Text) & "' AND Shortname=N'" & SqlQuote(ShortNameTxt.Text) & "'", False) > 0 Then
                    MsgBox("Already Exist,Change Shortname", MsgBoxStyle.Exclamation)
                    Return False
                End If
            End If
        End If
        If NameTxt.Text = GroupNameTxt.Text Then
            MsgBox("Name,Group Not Allowed To Equal!", MsgBoxStyle.Exclamation)
            Return False
        End If
        Return True
    End Function
    Private Sub Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNSave.Click
        ' Does nothing while the save button is hidden.
        If BTNSave.Visible = False Then Exit Sub
        If GroupNameTxt.Text = "" Then
            MsgBox("Please select groupname")
            GroupNameTxt.Focus()
            Exit Sub
        End If
        ' Spaces are removed and the text is upper-cased, so "price 1" becomes PRICE1 and is
        ' accepted; an empty box is saved as STANDARD.
        PriceListTxt.Text = PriceListTxt.Text.Replace(" ", "").ToUpper
        If PriceListTxt.Text <> "" Then
            Select Case PriceListTxt.Text
                Case "STANDARD", "PRICE1", "PRICE2", "PRICE3"

                Case Else
                    MsgBox("Price type should be STANDARD/PRICE1/PRICE2/PRICEE OR EMPTY", MsgBoxStyle.Information)
                    PriceListTxt.Focus()
                    Exit Sub
            End Select
        Else
            PriceListTxt.Text = "STANDARD"
        End If
        Dim Result As Boolean = False
        ' An account may not take a name found in the UserName column of Nigol_Sys.
        If SingleInteger("Select Count(*) From Nigol_Sys Where Upper(UserName) In(N'" & SqlQuote(NameTxt.Text) & "')", False) <> 0 Then
            MsgBox("Please change this name...")
            Exit Sub
        End If
        ' SpecialConditions shows its own message before returning False.
        If SpecialConditions() = False Then Exit Sub
        ' DobSql holds a ready SQL fragment, either the literal Null or the quoted date from the tag.
        ' With no date picked, DateofBirth is stored as NULL.
        Dim DobSql As String = "Null"
        Try
            ' Any exception while reading or comparing the tag falls back to Null.
            If DOBTxt.Tag IsNot Nothing Then
                If DOBTxt.Tag <> "" Then
                    DobSql = "'" & SqlQuote(DOBTxt.Tag) & "'"
                End If
            End If
        Catch ex As Exception
            DobSql = "Null"
        End Try
        ' A nonzero ID updates that row; otherwise a new row is inserted.
        If Val(IDTxt.Text) <> Nothing Then
            ' Text fields go through SqlQuote; Discount, BasicSalary and Duedays go through Val,
            ' so non-numeric input is stored as 0. DobSql is added unquoted because it is already
            ' a complete fragment.
            Result = Cmd_Execute("Update Master_Account Set Name=N'" & SqlQuote(NameTxt.Text) & "',Root=N'" & SqlQuote(PartyTypeTxt.Text) & "',AccountType=N'" & PartyTypeTxt.Tag & "',Child=N'" & SqlQuote(NameTxt.Text) & "',Parent=N'" & SqlQuote(GroupNameTxt.Text) & "',ISGroup=N'0',ShortName=N'" & SqlQuote(ShortNameTxt.Text) & "',FullName=N'" & SqlQuote(FullNameTxt.Text) & "',Description=N'" & SqlQuote(DescriptionTxt.Text) & "',Street=N'" & SqlQuote(Streettxt.Text) & "',Address1=N'" & SqlQuote(Address1Txt.Text) & "',Address2=N'" & SqlQuote(Address2Txt.Text) & "',City=N'" & SqlQuote(CityTxt.Text) & "',District=N'" & SqlQuote(Districttxt.Text) & "',Pin=N'" & SqlQuote(TPin.Text) & "',State=N'" & SqlQuote(StateTxt.Text) & "',Country='" & SqlQuote(CountryTxt.Text) & "',DrugLicenceNO=N'" & SqlQuote(DrugLicenceNOTxt.Text) & "',RegisterNo=N'" & SqlQuote(RegisterNOTxt.Text) & "',TIN=N'" & SqlQuote(TINTxt.Text) & "',CST=N'" & SqlQuote(CSTTxt.Text) & "',Religion=N'" & SqlQuote(ReligionTxt.Text) & "',MaritalStatus=N'" & SqlQuote(MaritalStatus) & "',Phone1=N'" & SqlQuote(Phone1Txt.Text) & "',Phone2=N'" & SqlQuote(Phone2Txt.Text) & "',PartyType=N'" & SqlQuote(PartyTypeTxt.Text) & "',EmailID1=N'" & SqlQuote(EmailID1Txt.Text) & "',EmailID2=N'" & SqlQuote(EmailID2Txt.Text) & "',DateofBirth=" & DobSql & ",DateOfJoin=N'" & SqlQuote(DateOfJoinTxt.Text) & "',PriceList=N'" & SqlQuote(PriceListTxt.Text) & "',PointsID=N'" & SqlQuote(PointsIDTxt.Text) & "',Discount=N'" & Val(DiscountTxt.Text) & "',DebitLimit=N'" & SqlQuote(DebitlimitTxt.Text) & "',CreditLimit=N'" & SqlQuote(CreditLimitTxt.Text) & "',Dateofreleave=N'" & SqlQuote(DateofreleaveTxt.Text) & "',BasicSalary=N'" & Val(BasicSalaryTxt.Text) & "',EmployeeID=N'" & SqlQuote(EmployeeIDTxt.Text) & "',ImageName=N'" & SqlQuote(TImage.AccessibleName) & "',ResumeName=N'" & SqlQuote(ResumeNameTxt.Text) & "',Proof1Name=N'" & SqlQuote(Proof1NameTxt.Text) & "',Proof2Name=N'" & SqlQuote(Proof2Nametxt.Text) & "',Duedays='" & Val(DuedaysTxt.Text) & "' Where ID=N'" & SqlQuote(IDTxt.Text) & "'")

            ' PetrolbunkInfo runs only after the update succeeded.
            If Result Then PetrolbunkInfo("UPDATE")
        Else
            ' Runs before the INSERT, whose values include PointsIDTxt.Text.
            PointsID()
            Result = Cmd_Execute("INSERT INTO Master_Account(Name,Root,Parent,Child,IsGroup,ShortName,FullName,Description,Street,Address1,Address2,City,District,Pin,State,Country,DrugLicenceNO,RegisterNo,TIN,CST,Religion,MaritalStatus,Phone1,Phone2,EmailID1,EmailID2,DateOfJoin,PriceList,PointsID,Discount,DebitLimit,CreditLimit,Dateofreleave,BasicSalary,EmployeeID,ImageName,ResumeName,Proof1Name,Proof2Name,PartyType,AccountType,DateofBirth,Duedays) VALUES(N'" & SqlQuote(NameTxt.Text) & "',N'" & SqlQuote(PartyTypeTxt.Text) & "',N'" & SqlQuote(GroupNameTxt.Text) & "',N'" & SqlQuote(NameTxt.Text) & "',N'0',N'" & SqlQuote(ShortNameTxt.Text) & "',N'" & SqlQuote(FullNameTxt.Text) & "',N'" & SqlQuote(DescriptionTxt.Text) & "',N'" & SqlQuote(Streettxt.Text) & "',N'" & SqlQuote(Address1Txt.Text) & "',N'" & SqlQuote(Address2Txt.Text) & "',N'" & SqlQuote(CityTxt.Text) & "',N'" & SqlQuote(Districttxt.Text) & "',N'" & SqlQuote(TPin.Text) & "', N'" & SqlQuote(StateTxt.Text) & "', N'" & SqlQuote(CountryTxt.Text) & "',N'" & SqlQuote(DrugLicenceNOTxt.Text) & "',N'" & SqlQuote(RegisterNOTxt.Text) & "',N'" & SqlQuote(TINTxt.Text) & "',N'" & SqlQuote(CSTTxt.Text) & "',N'" & SqlQuote(ReligionTxt.Text) & "',N'" & SqlQuote(MaritalStatus) & "',N'" & SqlQuote(Phone1Txt.Text) & "',N'" & SqlQuote(Phone2Txt.Text) & "',N'" & SqlQuote(EmailID1Txt.Text) & "',N'" & SqlQuote(EmailID2Txt.Text) & "',N'" & SqlQuote(DateOfJoinTxt.Text) & "',N'" & SqlQuote(PriceListTxt.Text) & "',N'" & SqlQuote(PointsIDTxt.Text) & "',N'" & Val(DiscountTxt.Text) & "',N'" & SqlQuote(DebitlimitTxt.Text) & "',N'" & SqlQuote(CreditLimitTxt.Text) & "',N'" & SqlQuote(DateofreleaveTxt.Text) & "',N'" & Val(BasicSalaryTxt.Text) & "',N'" & SqlQuote(EmployeeIDTxt.Text) & "',N'" & SqlQuote(TImage.AccessibleName) & "',N'" & SqlQuote(ResumeNameTxt.Text) & "',N'" & SqlQuote(Proof1NameTxt.Text) & "',N'" & SqlQuote(Proof2Nametxt.Text) & "',N'" & SqlQuote(PartyTypeTxt.Text) & "',N'" & PartyTypeTxt.Tag & "'," & DobSql & ",'" & Val(DuedaysTxt.Text) & "')")
            ' The new row's ID, so the files below go to it and the caller gets it.
            If Result Then IDTxt.Text = SingleInteger("Select Max(ID) From Master_Account", False)
        End If

        If Result Then

            ' A non-empty tag marks a file to store. Each file is written into its own column of
            ' the row found by ID, with 512000 passed as the last argument; this comes after the
            ' ID is known, so new rows are covered too.
            If TImage.Tag <> "" Then WriteImage(TImage.Tag, "Image", "ID=N'" & SqlQuote(IDTxt.Text) & "'", "Master_Account", False, 512000)

            If ResumeNameTxt.Tag <> "" Then WriteImage(ResumeNameTxt.Tag, "ResumeIMG", "ID=N'" & SqlQuote(IDTxt.Text) & "'", "Master_Account", True, 512000)

            If Proof1NameTxt.Tag <> "" Then WriteImage(Proof1NameTxt.Tag, "Proof1IMG", "ID=N'" & SqlQuote(IDTxt.Text) & "'", "Master_Account", True, 512000)

            If Proof2Nametxt.Tag <> "" Then WriteImage(Proof2Nametxt.Tag, "Proof2IMG", "ID=N'" & SqlQuote(IDTxt.Text) & "'", "Master_Account", True, 512000)

            ' Setting DialogResult closes the form when it was shown with ShowDialog, and tells
            ' the caller the save succeeded.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub


End Class
