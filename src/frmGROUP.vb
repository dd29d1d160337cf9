''' <summary>
''' Edits one ChitGroup row and builds its schedule. On load, CLEAR fills the controls from the row
''' whose ID is set, or fills defaults when ID is zero. Saving validates the input, then updates the
''' existing row or inserts a new one. After an insert, the new ID is read back by name and
''' ChitGenerate creates member, payment and receipt rows. ChitGenerate and DropGenerate both rely
''' on the shared ID field and the current name and date controls, and any generation failure calls
''' DropGenerate, which deletes the group with all its child rows.
''' </summary>
Public Class frmGROUP
    Public TableName As String = "ChitGroup"
    ''' <summary>
    ''' CLEAR sets this to "NEW" when the form opens without an existing group.
    ''' </summary>
    Dim Mode As String = ""
    ''' <summary>
    ''' Zero means a new group; otherwise it is the ChitGroup key to load, update or delete, and an
    ''' insert sets it.
    ''' </summary>
    Public ID As Integer = 0
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_New.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' For an Integer, comparing to Nothing is the same as comparing to 0, so a nonzero ID loads
    ''' the stored row and zero resets the controls to defaults.
    ''' </summary>
    Public Sub CLEAR()
        TName.Focus()
        If Not ID = Nothing = True Then
            Dim dts As New DataTable
            Dim j As Integer
            dts = General_Class.Get_Datatable("Select ID, Name,Months,Amount,Status,Date,Time,IsNull(Scheme,'') as Scheme from ChitGroup Where ID='" & ID & "'")
            For j = 0 To dts.Rows.Count - 1
                TName.Text = dts.Rows(j)("Name")
                TName.Tag = Val(dts.Rows(j)("ID"))
                TDate.Value = dts.Rows(j)("Date")
                TAmount.Text = Val(dts.Rows(j)("Amount"))
                TTime.Text = dts.Rows(j)("Time")
                Schemecmb.Text = dts.Rows(j)("Scheme")
                TMonth.Text = Val(dts.Rows(j)("Months"))
                CHK_Status.CheckState = CInt(Val(dts.Rows(j)("Status")))
                ' An inactive group (Status 0) has its panel disabled so its details cannot be
                ' edited.
                If CHK_Status.CheckState = CheckState.Unchecked = True Then ChitPanel.Enabled = False

            Next
        Else
            TName.Text = ""
            TName.Tag = 0
            TDate.Value = Now.Date
            TAmount.Text = "0"
            ' The default keeps the three colon-separated parts that CheckTime expects.
            TTime.Text = "PM:06:00"
            TMonth.Text = "0"
            Mode = "NEW"
            CHK_Status.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Splits on ":" and checks only the second part (at most 12) and the third (at most 59), so
    ''' "PM:06:00" passes and "PM:13:00" fails. Val turns non-numeric text into 0. The input needs
    ''' at least two colons.
    ''' </summary>
    Public Function CheckTime(ByVal Ttime As String) As Boolean
        Dim strsplit() As String = Ttime.Split(":")
        If Val(strsplit(1)) > 12 Or Val(strsplit(2)) > 59 Then
            Return False
        Else
            Return True
        End If
    End Function
    Private Sub BTNSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTNSave.Click
        Try
            ' Strips spaces, dots and apostrophes and upper-cases the name, so "gold 10.a" becomes
            ' "GOLD10A". This happens before the confirmation prompt.
            TName.Text = TName.Text.Replace(" ", "").Replace(".", "").Replace("'", "").ToUpper
            If MsgBox("Confirm To Create Group?" & vbCrLf & " Its Automatically Create Members Allocation If You Click Yes", MsgBoxStyle.YesNo + MsgBoxStyle.OkOnly, Nothing) = MsgBoxResult.No Then Exit Sub

            If TName.Text = "" Then
                MsgBox("Invalid Name", MsgBoxStyle.OkOnly + MsgBoxStyle.OkOnly, Nothing)
                Exit Sub
            End If
            If Val(TAmount.Text) = 0 Then
                MsgBox("Invalid Amount", MsgBoxStyle.OkOnly + MsgBoxStyle.OkOnly, Nothing)
                Exit Sub
            End If
            If Val(TMonth.Text) = 0 Then
                MsgBox("Invalid Months", MsgBoxStyle.OkOnly + MsgBoxStyle.OkOnly, Nothing)
                Exit Sub
            End If
            If Not CheckTime(TTime.Text) Then

                MsgBox("Invalid Time", MsgBoxStyle.OkOnly + MsgBoxStyle.OkOnly, Nothing)
                Exit Sub
            End If
            Dim Stat As Integer = 0

            Dim Success As Boolean = False
            ' Stat is 1 only for a fully checked box.
            If CHK_Status.CheckState = CheckState.Checked = True Then
                Stat = 1
            End If
            If ID = Nothing = True Then

                ' A nonzero ID here means the name is already taken. Names must stay unique
                ' because the new ID and the payment rows are later found by name.
                Dim grpid As Integer = General_Class.SingleInteger("Select ID from ChitGroup Where Name='" & TName.Text & "'", False)
                If Not grpid = Nothing = True Then MsgBox("Group Already Exist,Try Again") : Exit Sub
                ' Due is Amount divided by Months, so 100000 over 20 months gives 5000. The Months
                ' check above has already ruled out dividing by zero.
                Success = General_Class.Cmd_Execute("Insert Into ChitGroup(Name,Months,Amount,Status,Date,Time,Type,Due,Scheme)Values('" & TName.Text & "','" & Val(TMonth.Text) & "','" & Val(TAmount.Text) & "','" & Val(Stat) & "','" & Format(TDate.Value, "MM/dd/yyyy") & "','" & TTime.Text & "','(11+1) Gold','" & (Val(TAmount.Text) / Val(TMonth.Text)) & "','" & Schemecmb.Text & "')")
                If Success = True Then
                    ' The insert returns no key, so the ID is looked up by the unique name before
                    ' ChitGenerate, which needs it.
                    ID = General_Class.SingleInteger("Select ID from ChitGroup Where Name='" & TName.Text & "'", False)
                    ChitGenerate(Val(TMonth.Text))
                    DialogResult = Windows.Forms.DialogResult.OK
                End If
            Else
                ' An update does not regenerate the member, payment or receipt rows, so rows made
                ' for the old Months count stay as they are.
                Success = General_Class.Cmd_Execute("Update ChitGroup Set Months='" & Val(TMonth.Text) & "',Scheme='" & Schemecmb.Text & "',Name='" & TName.Text & "',Amount=N'" & Val(TAmount.Text) & "',Status='" & Val(Stat) & "',Date='" & Format(TDate.Value, "MM/dd/yyyy") & "',Time='" & TTime.Text & "',Due='" & (Val(TAmount.Text) / Val(TMonth.Text)) & "' Where ID='" & Val(ID) & "'")

                If Success = True Then DialogResult = Windows.Forms.DialogResult.OK
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Receipts, payments and members are deleted before the group row itself, all selected by the
    ''' current ID.
    ''' </summary>
    Public Sub DropGenerate()
        General_Class.Cmd_Execute("Delete from Chitreceipt Where ChitGroup='" & ID & "'")
        General_Class.Cmd_Execute("Delete from ChitPayment Where ChitGroup='" & ID & "'")
        General_Class.Cmd_Execute("Delete from Chitmembers Where ChitGroup='" & ID & "'")
        General_Class.Cmd_Execute("Delete from ChitGroup Where ID='" & ID & "'")

    End Sub
    ''' <summary>
    ''' Creates members numbered 1 to mem. Then, for each month i, it adds one payment named
    ''' "NAME/i", dated TDate plus i-1 months, and one receipt per member. For mem=3 that gives 3
    ''' members, 3 payments and 9 receipts.
    ''' </summary>
    Public Function ChitGenerate(ByVal mem As Integer) As Boolean
        For i As Integer = 1 To mem
            If Not General_Class.Cmd_Execute("Insert Into Chitmembers(SNo,ChitGroup) Select " & i & " as SNo,ID as ChitGroup from chitgroup Where ID='" & ID & "'") = True Then
                DropGenerate()
                Return False
            End If
        Next
        For i As Integer = 1 To mem
            ' If any insert fails, the whole group is deleted, including the ChitGroup row itself.
            If Not General_Class.Cmd_Execute("Insert Into ChitPayment( Name,SNo,ChitGroup,ChitValue,Due,Discount,NetPay,Com,Casor,ActionDate,ActionTime) select '" & TName.Text & "/" & i & "' as Name," & i & " as SNo,ID as ChitGroup,Amount as ChitValue,Due,0 as Discount,0 as NetPay,0 as Com,0 as Casor,'" & Format(TDate.Value.AddMonths(i - 1), "MM/dd/yyyy") & "' as  ActionDate,Time from chitgroup Where ID='" & ID & "'") = True Then
                DropGenerate()

                Return False
            End If
            Try
                Dim membtbl As New DataTable
                ' The members are read in ID order, which matches their SNo order because they
                ' were inserted sequentially above.
                membtbl = General_Class.Get_Datatable("Select Id,SNo from Chitmembers Where ChitGroup='" & ID & "' Order By ID")

                ' The payment just inserted is found by its name, which is unique only because
                ' group names are unique.
                Dim GID As Integer = General_Class.SingleInteger("Select ID from ChitPayment Where Name='" & TName.Text & "/" & i & "'", False)
                For j As Integer = 1 To membtbl.Rows.Count
                    ' Each receipt name combines group, month and member, so "GOLD10A/2/3" is
                    ' member 3's receipt for month 2.
                    If Not General_Class.Cmd_Execute("Insert Into ChitReceipt( Name,SNo,ChitSNo,ChitmemberID,ChitPaymentID,ChitGroup,ChitValue,Due,Discount,NetPay,Com,Casor,Payment,ActionDate,ActionTime) select '" & TName.Text & "/" & i & "/" & Val(membtbl.Rows(j - 1)("SNo")) & "' as Name," & Val(membtbl.Rows(j - 1)("SNo")) & " as SNo," & i & " ChitSNo," & Val(membtbl.Rows(j - 1)("ID")) & " as ChitmemberID," & GID & " as ChitPaymentID,ID as ChitGroup,Amount as ChitValue,Due,0 as Discount,0 as NetPay,0 as Com,0 as Casor,0 as Payment,'" & Format(TDate.Value.AddMonths(i - 1), "MM/dd/yyyy") & "' as  ActionDate,Time from chitgroup Where ID='" & ID & "'") = True Then
                        DropGenerate()
                        Return False
                    End If
                Next

            Catch ex As Exception
                ' A failed lookup or query also deletes everything generated for this group.
                DropGenerate()
                Return False

            End Try

        Next
        Return True
    End Function

    Private Sub frmGROUP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Picks the first scheme so a new group has a default; for an existing group, CLEAR then
        ' sets the stored scheme.
        Schemecmb.SelectedIndex = 0
        CLEAR()
    End Sub

    Private Sub frmGROUP_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        TName.Focus()
    End Sub

    Private Sub BTN_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Delete.Click
        If MsgBox("Confirm to Delete this Chit?", MsgBoxStyle.YesNo + MsgBoxStyle.OkOnly, Nothing) = MsgBoxResult.Yes Then
            ' Deletes using the current ID together with all receipt, payment and member rows for
            ' it.
            DropGenerate()

            DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub
End Class
