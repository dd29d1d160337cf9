''' <summary>
''' Lets the user pick a chit group, list its members in a grid, add a member along with a
''' month-by-month receipt schedule, and change or delete members. The ID field holds the chosen
''' group and is what GetData reloads after every add or delete. Load opens the group picker at
''' once, so the grid is filled before other buttons are used. Adding writes one Chitmembers row and
''' then one ChitReceipt row per group month. Deleting removes a member's receipts before the member
''' row.
''' </summary>
Public Class frmGROUPMEMBER
    ''' <summary>
    ''' Stays 0 until a group is picked. It is set together with BTN_Groupname.Tag, which BTN_Add
    ''' uses for the member insert, while the receipt inserts read this field.
    ''' </summary>
    Dim ID As Integer = 0

    Private Sub BTN_Groupname_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Groupname.Click
        Dim sv As New frmSEARCH
        sv.Query = "Select ID,Name,Amount from ChitGroup Where Name Like '%#values#%'"
        If sv.ShowDialog = Windows.Forms.DialogResult.OK Then
            BTN_Groupname.Text = sv.Quota
            BTN_Groupname.Tag = sv.QuotaID
            ID = sv.QuotaID
            GetData(sv.QuotaID)
            ' The group amount is read with a separate query after the grid has loaded.
            BTN_Amount.Text = SingleInteger("Select Amount from chitgroup where id='" & Replace(sv.QuotaID, "'", "''") & "'", False)
        End If
    End Sub

    Sub GetData(Optional ByVal GroupID As Integer = 0)
        Try
            ' Clearing first keeps a reload from appending to rows already shown.
            DGV.Rows.Clear()
            Dim dt As New DataTable
            ' Each Master_Account column comes from its own subquery on M.AccountID. A null Status
            ' shows as ACTIVE and a null Cashback as 0.
            dt = Get_Datatable("Select ID,SNo,ISNULL(STATUS,'ACTIVE') As Status,Isnull(Cashback,0) as Cashback,(Select ID  from Master_Account Where M.AccountID =ID) as AccountID,(Select Phone1  from Master_Account Where M.AccountID =ID) as Phone,(Select Name from Master_Account Where M.AccountID=ID) as Name,(Select Address1+','+Address2  from Master_Account Where M.AccountID=ID) as Address1,(Select City   from Master_Account Where M.AccountID=ID) as City  from Chitmembers M Where ChitGroup=" & GroupID & "")
            ' Grid rows are added in table order, so grid index i always matches table row i.
            For i As Integer = 0 To dt.Rows.Count - 1
                DGV.Rows.Add()
                DGV.Rows(i).Cells(Print.Name).Value = "Print"
                DGV.Rows(i).Cells(Delete.Name).Value = "Delete"
                ' The inner Try lets a bad row stay partly filled, with Print and Delete already
                ' set, while the loop goes on. The outer Try leaves the grid empty if the query
                ' fails.
                Try
                    DGV.Rows(i).Cells(A_Name.Name).Value = dt.Rows(i).Item("Name")
                    ' The row Tag holds the Chitmembers ID, which the delete and update handlers
                    ' use as the key.
                    DGV.Rows(i).Tag = Val(dt.Rows(i).Item("ID"))
                    DGV.Rows(i).Cells(A_Address.Name).Value = dt.Rows(i).Item("Address1") & "," & dt.Rows(i).Item("City")
                    DGV.Rows(i).Cells(A_SNo.Name).Value = Val(dt.Rows(i).Item("SNo"))
                    DGV.Rows(i).Cells(A_ID.Name).Value = Val(dt.Rows(i).Item("AccountID"))
                    DGV.Rows(i).Cells(A_Phone.Name).Value = dt.Rows(i).Item("Phone")
                    DGV.Rows(i).Cells(Status.Name).Value = dt.Rows(i).Item("Status")
                    DGV.Rows(i).Cells(CashBack.Name).Value = dt.Rows(i).Item("Cashback")
                Catch ex As Exception

                End Try
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DGV_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellClick
        ' Clicks on the header row or header column give negative indices and are ignored.
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub
        If DGV.Columns(e.ColumnIndex).Name = Delete.Name Then
            If MsgBox("Confirm to Delete Record?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' Receipts are deleted before the member they point to, and then the grid is
                ' reloaded for the current group.
                Cmd_Execute("Delete from Chitreceipt  Where ChitMemberID='" & Val(DGV.Rows(e.RowIndex).Tag) & "'")
                Cmd_Execute("Delete from Chitmembers  Where ID='" & Val(DGV.Rows(e.RowIndex).Tag) & "'")
                GetData(ID)
            End If
        ElseIf DGV.Columns(e.ColumnIndex).Name = Status.Name Then
            ' A cell starting with "c" (any case), "CLOSED" too, stays CLOSED; every other value
            ' is written back as ACTIVE.
            If DGV.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString.ToLower.StartsWith("c") Then
                DGV.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "CLOSED"
            Else
                DGV.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "ACTIVE"
            End If
            ' The normalized value, CLOSED or ACTIVE, is what gets stored.
            Cmd_Execute("Update  Chitmembers SEt Status='" & DGV.Rows(e.RowIndex).Cells(Status.Name).Value & "' Where ID='" & Val(DGV.Rows(e.RowIndex).Tag) & "'")
        End If
    End Sub

    Private Sub frmGROUPMEMBER_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' If the picker is cancelled, ID stays 0 and the grid stays empty.
        BTN_Groupname_Click(sender, e)
    End Sub

    Private Sub BTN_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Add.Click
        Dim sv As New frmSEARCH
        Dim MemberID As Integer = 0
        Dim TotalMonths As Integer
        Dim ChitAmount As Integer

        sv.Query = "Select ID,Name,City from Master_Account Where Name Like '%#values#%' And Accounttype=3"
        If sv.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The serial number is the current member count plus one, so a group with 4 members
            ' gives the new member SNo 5.
            Dim sno As Integer = SingleInteger("Select Count(*) from Chitmembers Where ChitGroup='" & Val(BTN_Groupname.Tag) & "'", False) + 1
            Cmd_Execute("Insert Into Chitmembers (ChitGroup, AccountID,SNo,Date,Status) Values('" & Val(BTN_Groupname.Tag) & "','" & Replace(sv.QuotaID, "'", "''") & "','" & sno & "',Convert(date,Getdate()),'ACTIVE' )")
            ' The new member's id is found by matching group, account and serial number together.
            MemberID = SingleInteger("Select id from Chitmembers Where ChitGroup='" & Val(BTN_Groupname.Tag) & "' And AccountID='" & Replace(sv.QuotaID, "'", "''") & "' and SNo='" & sno & "'", False)
            TotalMonths = SingleInteger("Select Months from Chitgroup Where id='" & Val(BTN_Groupname.Tag) & "'", False)
            ChitAmount = SingleInteger("Select amount from Chitgroup Where id='" & Val(BTN_Groupname.Tag) & "'", False)
            ' One receipt is written per group month. A Months value of 0 writes none.
            For I As Integer = 1 To TotalMonths
                ' Receipt Name is built as group/serial/month, so "G1/5/3" is member 5's third
                ' month. The payment date is today plus I-1 months, which makes the first one due
                ' today. A failed insert calls DropGenerate for this member.
                If Not Cmd_Execute("Insert Into ChitReceipt( SNo,Name,ChitSNo,ChitmemberID,ChitGroup,ChitValue,Due,NetPay,Paymentdate,AccountID) select " & I & " as SNo,'" & Replace(BTN_Groupname.Text, "'", "''") & "/" & sno & "/" & I & "' as Name," & sno & " ChitSNo," & MemberID & " as ChitmemberID,ID as Chitgroup,Amount as ChitValue,Due,0 as NetPay,'" & Format(Now.Date.AddMonths(I - 1), "MM/dd/yyyy") & "' as  Paymentdate,'" & Val(sv.QuotaID) & "' from chitgroup Where ID='" & ID & "'") Then
                    DropGenerate(MemberID)
                End If
            Next
            GetData(ID)
        End If
    End Sub

    ''' <summary>
    ''' Deletes in the same order as the grid Delete: receipts first, then the member.
    ''' </summary>
    Sub DropGenerate(ByVal id As Integer)
        Cmd_Execute("Delete from Chitreceipt Where ChitmemberID='" & id & "'")
        Cmd_Execute("Delete from Chitmembers Where id='" & id & "'")
    End Sub

    ''' <summary>
    ''' Typed edits follow the same CLOSED/ACTIVE rule as a click on the Status cell.
    ''' </summary>
    Private Sub DGV_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellEndEdit
        If DGV.Columns(e.ColumnIndex).Name = Status.Name Then
            ' As on a click, any typed text starting with "c" counts as CLOSED.
            If DGV.Rows(e.RowIndex).Cells(Status.Name).Value.ToString.ToLower.StartsWith("c") Then
                DGV.Rows(e.RowIndex).Cells(Status.Name).Value = "CLOSED"
            Else
                DGV.Rows(e.RowIndex).Cells(Status.Name).Value = "ACTIVE"
            End If
            Cmd_Execute("Update  Chitmembers SEt STATUS='" & DGV.Rows(e.RowIndex).Cells(Status.Name).Value & "' Where ID='" & Val(DGV.Rows(e.RowIndex).Tag) & "'")
        ElseIf DGV.Columns(e.ColumnIndex).Name = CashBack.Name Then
            ' Val turns non-numeric text into 0 before the value is stored.
            Cmd_Execute("Update  Chitmembers SEt CashBack='" & Val(DGV.Rows(e.RowIndex).Cells(CashBack.Name).Value) & "' Where ID='" & Val(DGV.Rows(e.RowIndex).Tag) & "'")
        End If
    End Sub
End Class
