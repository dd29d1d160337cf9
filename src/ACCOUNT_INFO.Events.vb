' Handles the button, key and field events of an account entry form: it clears, opens and locks
' the entry fields, deletes records from Master_Account, exports stored files from it, and
' collects file paths and dates before a save. Clear, ENABLE and DISABLE set the states that
' BTNNEW_Click, BTNEDIT_Click and BTNDELETE_Click move between. IDTxt holds the current record's
' ID, and 0 means no record is loaded. File imports keep the full chosen path in each name box's
' Tag while the box shows only the file name. The form's KeyDown maps Ctrl shortcuts onto the same
' click handlers the buttons use.
Partial Public Class ACCOUNT_INFO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets the form to a blank record. IDTxt becomes 0, which BTNDELETE_Click and BTNEDIT_Click
    ''' treat as no record loaded. The optional str seeds NameTxt, which lets BTNNEW_Click start a
    ''' record with NameData already filled in.
    ''' </summary>
    Sub Clear(Optional ByVal str As String = "")
        IDTxt.Text = 0
        NameTxt.Text = str

        ' ShortNameTxt is blanked only for these two names, compared without regard to case; for
        ' any other name it keeps its current text.
        If NameTxt.Text.ToUpper = "OPENINGSTOCK" Or NameTxt.Text.ToUpper = "CLOSINGSTOCK" Then
            ShortNameTxt.Text = ""
        End If
        PointsID()
        FullNameTxt.Text = ""
        DescriptionTxt.Text = ""
        Streettxt.Text = ""
        Address1Txt.Text = ""
        Address2Txt.Text = ""
        CityTxt.Text = ""
        Districttxt.Text = ""
        TPin.Text = ""
        StateTxt.Text = ""
        CountryTxt.Text = ""
        DrugLicenceNOTxt.Text = ""
        RegisterNOTxt.Text = ""
        TINTxt.Text = ""
        CSTTxt.Text = ""
        ReligionTxt.Text = ""
        Phone1Txt.Text = ""
        Phone2Txt.Text = ""
        Phone2Txt.Text = ""
        EmailID1Txt.Text = ""
        EmailID2Txt.Text = ""
        DOBTxt.Text = ""
        DateOfJoinTxt.Text = ""
        PriceListTxt.Text = ""
        PointsIDTxt.Text = ""
        DiscountTxt.Text = ""
        DebitlimitTxt.Text = ""
        CreditLimitTxt.Text = ""
        DateofreleaveTxt.Text = ""
        BasicSalaryTxt.Text = ""
        EmployeeIDTxt.Text = ""
        UserTypeTxt.Text = ""
        ResumeNameTxt.Text = ""
        Proof1NameTxt.Text = ""
        Proof2Nametxt.Text = ""
        ' A blank record has nothing stored to export, so the export buttons go off; ENABLE and
        ' DISABLE turn them back on.
        BTNRESUMEEXPORT.Enabled = False
        BTNPROOF1EXPORT.Enabled = False
        BTNPROOF2EXPORT.Enabled = False
        BTNPHOTOEXPORT.Enabled = False
        ' Clearing Tag and AccessibleName drops the photo path and file name set by TImage_Click,
        ' along with the picture itself.
        TImage.Tag = ""
        TImage.Image = Nothing
        TImage.AccessibleName = ""
        ' These Tags hold the full paths chosen in ExportAndImport; clearing them stops a previous
        ' record's attachments from carrying over.
        ResumeNameTxt.Tag = "" : Proof1NameTxt.Tag = "" : Proof2Nametxt.Tag = ""
    End Sub
    ''' <summary>
    ''' Opens every entry field and all import and export buttons. NameTxt is made read-only, though
    ''' still enabled, when the party type is pointscustomer in any case; otherwise its ReadOnly
    ''' state is left as it was.
    ''' </summary>
    Sub ENABLE()
        NameTxt.Enabled = True
        If PartyTypeTxt.Text.ToLower = "pointscustomer" Then NameTxt.ReadOnly = True
        GroupNameTxt.Enabled = True
        ShortNameTxt.Enabled = True
        FullNameTxt.Enabled = True
        DescriptionTxt.Enabled = True
        PartyTypeTxt.Enabled = True
        Streettxt.Enabled = True
        Address1Txt.Enabled = True
        Address2Txt.Enabled = True
        CityTxt.Enabled = True
        Districttxt.Enabled = True
        TPin.Enabled = True
        StateTxt.Enabled = True
        CountryTxt.Enabled = True
        DrugLicenceNOTxt.Enabled = True
        RegisterNOTxt.Enabled = True
        TINTxt.Enabled = True
        CSTTxt.Enabled = True
        ReligionTxt.Enabled = True
        Phone1Txt.Enabled = True
        Phone2Txt.Enabled = True
        Phone2Txt.Enabled = True
        EmailID1Txt.Enabled = True
        EmailID2Txt.Enabled = True
        DOBTxt.Enabled = True
        DateOfJoinTxt.Enabled = True
        PriceListTxt.Enabled = True
        PointsIDTxt.Enabled = True
        DiscountTxt.Enabled = True
        DebitlimitTxt.Enabled = True
        CreditLimitTxt.Enabled = True
        DateofreleaveTxt.Enabled = True
        BasicSalaryTxt.Enabled = True
        EmployeeIDTxt.Enabled = True
        UserTypeTxt.Enabled = True
        TImage.Enabled = True
        BTNRESUMEIMPORT.Enabled = True
        BTNPROOF1IMPORT.Enabled = True
        BTNPROOF2IMPORT.Enabled = True
        BTNRESUMEEXPORT.Enabled = True
        BTNPROOF1EXPORT.Enabled = True
        BTNPROOF2EXPORT.Enabled = True
        BTNPHOTOEXPORT.Enabled = True
    End Sub
    ''' <summary>
    ''' Locks the entry fields and import buttons for viewing a record, but leaves the four export
    ''' buttons on so stored files can still be saved out. With Group True, NameTxt alone stays
    ''' enabled.
    ''' </summary>
    Sub DISABLE(Optional ByVal Group As Boolean = False)
        NameTxt.Enabled = False
        If Group = True Then NameTxt.Enabled = True
        GroupNameTxt.Enabled = False
        ShortNameTxt.Enabled = False
        FullNameTxt.Enabled = False
        DescriptionTxt.Enabled = False
        Streettxt.Enabled = False
        Address1Txt.Enabled = False
        Address2Txt.Enabled = False
        CityTxt.Enabled = False
        Districttxt.Enabled = False
        TPin.Enabled = False
        StateTxt.Enabled = False
        CountryTxt.Enabled = False
        DrugLicenceNOTxt.Enabled = False
        RegisterNOTxt.Enabled = False
        TINTxt.Enabled = False
        CSTTxt.Enabled = False
        ReligionTxt.Enabled = False
        Phone1Txt.Enabled = False
        Phone2Txt.Enabled = False
        Phone2Txt.Enabled = False
        EmailID1Txt.Enabled = False
        EmailID2Txt.Enabled = False
        DOBTxt.Enabled = False
        DateOfJoinTxt.Enabled = False
        PriceListTxt.Enabled = False
        PointsIDTxt.Enabled = False
        DiscountTxt.Enabled = False
        DebitlimitTxt.Enabled = False
        CreditLimitTxt.Enabled = False
        DateofreleaveTxt.Enabled = False
        BasicSalaryTxt.Enabled = False
        EmployeeIDTxt.Enabled = False
        UserTypeTxt.Enabled = False
        TImage.Enabled = False
        BTNRESUMEIMPORT.Enabled = False
        BTNPROOF1IMPORT.Enabled = False
        BTNPROOF2IMPORT.Enabled = False
        BTNRESUMEEXPORT.Enabled = True
        BTNPROOF1EXPORT.Enabled = True
        BTNPROOF2EXPORT.Enabled = True
        BTNPHOTOEXPORT.Enabled = True
    End Sub

    ''' <summary>
    ''' Starts a new record: the form is cleared with NameData as the name, the fields are opened,
    ''' and the form enters new mode. GroupNameTxt is disabled after ENABLE, because ENABLE turns it
    ''' on.
    ''' </summary>
    Private Sub BTNNEW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNNEW.Click
        Clear(NameData)
        ENABLE()
        NewMode()
        NameTxt.Focus()
        GroupNameTxt.Enabled = False
        NameTxt.Focus()
    End Sub
    ''' <summary>
    ''' Deletes only when a record is loaded (IDTxt not 0) and the user answers Yes. FLAG takes
    ''' Cmd_Execute's result, so a declined prompt, an unloaded record and a failed command all end
    ''' in the "Could Not Deleted" message. After a delete the form is cleared and locked.
    ''' </summary>
    Private Sub BTNDELETE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNDELETE.Click
        Dim FLAG As Boolean = False
        Dim Ans As Boolean
        If IDTxt.Text <> 0 Then
            Ans = MsgBox(NameTxt.Text + " Can I Delete IT?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes

            ' Quotes in the ID are doubled so the value stays inside the SQL string literal.
            If Ans = True Then FLAG = Cmd_Execute("DELETE FROM Master_Account WHERE ID='" & IDTxt.Text.Replace("'", "''") & "'")
        End If
        If FLAG = False Then
            MsgBox(NameTxt.Text + " Could Not Deleted!")
        Else
            MsgBox(NameTxt.Text + " Deleted!")
            Clear()
            DISABLE()
        End If
    End Sub
    ''' <summary>
    ''' Resets WEditMode on every key. Only while FormKeyDown is True does it map Ctrl+S, N, D, E
    ''' and G to the matching handlers; Escape also cancels the dialog only in that case.
    ''' </summary>
    Private Sub ACCOUNT_INFO_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        WEditMode = False
        If FormKeyDown = False Then Exit Sub
        If My.Computer.Keyboard.CtrlKeyDown = True Then
            ' GroupNameTxt.Tag is YES only while that box has focus, so any Ctrl key pressed there
            ' first moves focus to ShortNameTxt.
            If GroupNameTxt.Tag = "YES" Then
                ShortNameTxt.Focus()
            End If
            If e.KeyCode = Keys.S Then Save_Click(sender, e)
            If e.KeyCode = Keys.N Then BTNNEW_Click(sender, e) : NameTxt.Focus()
            If e.KeyCode = Keys.D Then BTNDELETE_Click(sender, e)
            If e.KeyCode = Keys.E Then BTNEDIT_Click(sender, e)
            If e.KeyCode = Keys.G Then GroupNameTxt_Click(sender, e)
        End If
        If e.KeyCode = Keys.Escape Then DialogResult = DialogResult.Cancel
    End Sub
    ''' <summary>
    ''' Edit needs a loaded record. Val turns an empty or non-numeric ID into 0, which skips the
    ''' edit. OLDNAME keeps the name as it was before any change.
    ''' </summary>
    Private Sub BTNEDIT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNEDIT.Click

        If Val(IDTxt.Text) <> 0 Then
            OLDNAME = NameTxt.Text
            EditMode()
            ENABLE()
            NameTxt.Focus()
        End If
    End Sub
    ' Cancel drops the entry: the account is loaded again, or a new one is started afresh.
    Private Sub BTNCANCEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNCANCEL.Click
        GoToEdit()
    End Sub
    ''' <summary>
    ''' Adds a new MASTER_BULK_PRODUCT to the main form's MDITAB tab pages.
    ''' </summary>
    Private Sub BTN_BULKPRODUCT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim F As New MASTER_BULK_PRODUCT
        MAINFORM.MDITAB.TabPages.Add(F)
    End Sub
    ''' <summary>
    ''' Lets the user pick a photo. The picture box loads from the path, Tag keeps the full path and
    ''' AccessibleName the bare file name; Clear resets all three.
    ''' </summary>
    Private Sub TImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TImage.Click
        Dim OPF As New OpenFileDialog
        ' The patterns after the bar decide which files are listed; the text before it is only the
        ' label shown.
        OPF.Filter = "IMAGEFILES(*.jpg;*.gif;*.bmp;*.png;)|*.jpg;*.JPG;*.gif;*.bmp;*.png;"
        If OPF.ShowDialog = Windows.Forms.DialogResult.OK Then
            Select Case CType(sender, PictureBox).Name
                Case "TImage"
                    TImage.ImageLocation = OPF.FileName
                    TImage.Tag = OPF.FileName
                    TImage.AccessibleName = OPF.SafeFileName
            End Select
        End If

    End Sub
    ''' <summary>
    ''' One handler serves seven buttons, told apart by the sender's Name. Import buttons only
    ''' record a chosen file. Export buttons read a byte column and a file-name column for the
    ''' current ID and write the bytes to a file the user names.
    ''' </summary>
    Public Sub ExportAndImport(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNPROOF2IMPORT.Click, BTNPROOF2EXPORT.Click, BTNPROOF1IMPORT.Click, BTNPROOF1EXPORT.Click, BTNRESUMEIMPORT.Click, BTNRESUMEEXPORT.Click, BTNPHOTOEXPORT.Click
        Dim Name As String = sender.Name
        Dim str As String = ""
        ' str picks the column pair for the export query: the bytes first, then the stored file
        ' name whose extension is reused.
        If Name = "BTNRESUMEEXPORT" Then
            str = " ResumeIMG,ResumeName "
        ElseIf Name = "BTNPROOF1EXPORT" Then
            str = " Proof1IMG,Proof1Name "
        ElseIf Name = "BTNPROOF2EXPORT" Then
            str = " Proof2IMG,Proof2Name "
        ElseIf Name = "BTNPHOTOEXPORT" Then
            str = " Image,ImageName  "
        End If

        ' Import buttons leave str empty; they are recognised by "import" in the name, in any
        ' case.
        If Name.ToLower.Contains("import") Then
            Dim OPF As New OpenFileDialog
            If OPF.ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    If Name = "BTNRESUMEIMPORT" Then
                        ResumeNameTxt.Text = OPF.SafeFileName
                        ResumeNameTxt.Tag = OPF.FileName
                    ElseIf Name = "BTNPROOF1IMPORT" Then
                        Proof1NameTxt.Text = OPF.SafeFileName
                        Proof1NameTxt.Tag = OPF.FileName
                    ElseIf Name = "BTNPROOF2IMPORT" Then
                        Proof2Nametxt.Text = OPF.SafeFileName
                        Proof2Nametxt.Tag = OPF.FileName
                    End If

                Catch ex As Exception
                    ' Even after an exception the full path is still stored in the Tag, though the
                    ' box may not show the file name.
                    MsgBox("Invalid File")
                    If Name = "BTNRESUMEIMPORT" Then
                        ResumeNameTxt.Tag = OPF.FileName
                    ElseIf Name = "BTNPROOF1IMPORT" Then
                        Proof1NameTxt.Tag = OPF.FileName
                    ElseIf Name = "BTNPROOF2IMPORT" Then
                        Proof2Nametxt.Tag = OPF.FileName
                    End If
                End Try
            End If
        Else
            ' Reached only by the four export buttons, whose str is set, so the query returns two
            ' columns. dt is not declared here, so it is shared with code outside this method.
            dt = Get_Datatable("Select " & str & " From Master_Account Where ID='" & IDTxt.Text.Replace("'", "''") & "'")
            ' When the record is missing or its byte column is NULL, nothing is written and the
            ' user gets no message.
            If dt.Rows.Count > 0 AndAlso IsDBNull(dt.Rows(0)(0)) = False Then
                Dim bytes As Byte() = CType(dt.Rows(0)(0), Byte())
                Dim str2 As String = ""
                Try
                    ' The extension is the last dot-separated part of the stored name.
                    ' "photo.png" gives "png", and "a.b.png" gives "png". A name with no dot, or a
                    ' null name, throws here and falls back to "jpg".
                    Dim parts As String() = dt.Rows(0)(1).ToString.Split(".")
                    ' For "scan.pdf", parts has 2 items, so the index is Max(1, 1) = 1 and str2 is
                    ' "pdf".
                    str2 = parts(Math.Max(1, parts.Length - 1))
                Catch ex As Exception
                    str2 = "jpg"
                End Try
                Dim s As New SaveFileDialog
                If s.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' The extension is always appended, so typing "out.png" for a stored png file
                    ' gives "out.png.png".
                    Dim tr As String = s.FileName & "." & str2
                    ' FileMode.Create overwrites any existing file with that name.
                    Using objfilestream As New  _
                        System.IO.FileStream(tr, _
                        IO.FileMode.Create)
                        objfilestream.Write(bytes, 0, bytes.Length)
                        objfilestream.Close()
                    End Using
                End If
            End If
        End If

    End Sub
    Private Sub ACCOUNT_INFO_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        NameTxt.Focus()
    End Sub

    Private Sub GroupNameTxt_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupNameTxt.Leave
        GroupNameTxt.Tag = ""
    End Sub
    ''' <summary>
    ''' GotFocus and Leave flag focus on the group box through its Tag, which the form's KeyDown
    ''' reads.
    ''' </summary>
    Private Sub GroupNameTxt_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupNameTxt.GotFocus
        GroupNameTxt.Tag = "YES"
    End Sub
    Private Sub BTNSendSMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Passes the current record's ID to Send_sms along with the table name MASTER_ACCOUNT.
        Send_sms("MASTER_ACCOUNT", "None", IDTxt.Text)
    End Sub
    Private Sub Field_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EmailID2Txt.KeyDown, Phone2Txt.KeyDown, DuedaysTxt.KeyDown, CommissionTxt.KeyDown, PointsIDTxt.KeyDown, CreditLimitTxt.KeyDown, DebitlimitTxt.KeyDown, CSTTxt.KeyDown, DrugLicenceNOTxt.KeyDown, RegisterNOTxt.KeyDown, TINTxt.KeyDown, ReligionTxt.KeyDown, CountryTxt.KeyDown, StateTxt.KeyDown, CityTxt.KeyDown, Address2Txt.KeyDown, Address1Txt.KeyDown, Streettxt.KeyDown, Phone1Txt.KeyDown, FullNameTxt.KeyDown, NameTxt.KeyDown, DateOfJoinTxt.KeyDown, PriceListTxt.KeyDown, DiscountTxt.KeyDown, DateofreleaveTxt.KeyDown, GroupNameTxt.KeyDown, EmployeeIDTxt.KeyDown, BasicSalaryTxt.KeyDown, EmailID1Txt.KeyDown, DOBTxt.KeyDown, ShortNameTxt.KeyDown, TPin.KeyDown, Districttxt.KeyDown
        ' Shared key handler for the entry boxes. Enter moves on by sending a Tab keystroke, and
        ' from CSTTxt focus is also sent to NameTxt. Every key is passed to PetrolbunkInfo as the
        ' key name followed by the box name, so F5 in DOBTxt gives "F5DOBTxt".
        Dim str As String = sender.Name
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
            If str = "CSTTxt" Then NameTxt.Focus()
        End If
        PetrolbunkInfo(e.KeyCode.ToString + str)
        If str = DOBTxt.Name Then If e.KeyCode = Keys.F5 Then DateSearch_Click(sender, e)
    End Sub


    Sub PetrolbunkInfo(ByVal StrName As String)
    End Sub


    Private Sub GroupNameTxt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupNameTxt.Click
        ' Opens ACCOUNTGROUP as a modal dialog, passing the party type in AccessibleName and
        ' "false" in Tag. On OK the chosen group name comes back in the dialog's AccessibleName.
        Using F As New ACCOUNTGROUP
            F.Tag = "false"
            F.AccessibleName = PartyTypeTxt.Text
            If F.ShowDialog = DialogResult.OK Then GroupNameTxt.Text = F.AccessibleName
        End Using

    End Sub
    Private Sub PartyTypeTxt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PartyTypeTxt.Click

    End Sub

    ' Save reads the date from Tag (MM/dd/yyyy): a date typed or cleared in the field goes there too.
    Private Sub DOBTxt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DOBTxt.TextChanged
        Dim D As Date
        ' Only an exact dd/MM/yyyy date is accepted, with "/" read as the current culture's date
        ' separator. "05/03/1990" gives the Tag "03/05/1990", while "5/3/1990" or a partial entry
        ' gives an empty Tag.
        DOBTxt.Tag = If(Date.TryParseExact(DOBTxt.Text, "dd/MM/yyyy", Nothing, Globalization.DateTimeStyles.None, D), Format(D, "MM/dd/yyyy"), "")
    End Sub
    ''' <summary>
    ''' Opened by a click on Label6 or by F5 in DOBTxt. Setting Text also raises DOBTxt_TextChanged,
    ''' which parses the same date into the Tag again.
    ''' </summary>
    Private Sub DateSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click
        Using f As New DATESEARCH()
            If f.ShowDialog = DialogResult.OK Then
                DOBTxt.Tag = Format(f.MCalender.SelectionStart.Date, "MM/dd/yyyy")
                DOBTxt.Text = Format(f.MCalender.SelectionStart.Date, "dd/MM/yyyy")
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Renames a points account to a typed ID. The ID must not already be a Name among AccountType
    ''' 14 rows, and its number may not go past the highest Dbo.Removechar(Name) value plus one. If
    ''' that highest value is 120, NewID is 121, so 121 passes and 125 is refused. On success the
    ''' dialog closes with OK.
    ''' </summary>
    Private Sub BTN_Change_PointsID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Change_PointsID.Click
        Try
            Dim StrPointsName As String = InputBox("Enter Points ID")
            ' An empty entry, as returned when the InputBox is cancelled, is not refused here: it
            ' is checked like any other name, and Val gives it 0.
            If SingleInteger("Select Count(*) from Master_Account Where AccountType=14 And Name='" + StrPointsName.Replace("'", "''") + "'", False) = 0 Then

                Dim NewID As Integer = SingleInteger("Select Max(Dbo.Removechar(Name)) from Master_Account  Where AccountType=14", False) + 1
                If NewID < Val(StrPointsName) Then
                    MsgBox("Your ID Should Not Exceed , New ID")
                    Exit Sub
                End If
                ' Name and CHild both get the new ID, and the AccountType 14 condition leaves
                ' every other account type unchanged.
                Cmd_Execute("Update master_Account Set Name='" + StrPointsName.Replace("'", "''") + "' ,CHild='" + StrPointsName.Replace("'", "''") + "' Where ID='" & IDTxt.Text.Replace("'", "''") & "' And Accounttype=14")
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                MsgBox("Your ID Already Exist")
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Works like BTN_Change_PointsID_Click but has no upper bound, so any ID not already in use is
    ''' written.
    ''' </summary>
    Private Sub Insert_Manual_PointsID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim StrPointsName As String = InputBox("Enter Points ID")
            If SingleInteger("Select Count(*) from Master_Account Where AccountType=14 And Name='" + StrPointsName.Replace("'", "''") + "'", False) = 0 Then
                Cmd_Execute("Update master_Account Set Name='" + StrPointsName.Replace("'", "''") + "' ,CHild='" + StrPointsName.Replace("'", "''") + "' Where ID='" & IDTxt.Text.Replace("'", "''") & "' And Accounttype=14")
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                MsgBox("Your ID Already Exist")
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
