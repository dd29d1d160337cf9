Imports System
Imports Microsoft.Office
Imports System.Drawing
Imports System.Runtime.InteropServices.Marshal
Partial Public Class MASTER_BILLCLEAR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the voucher shown on the form, and is also reached from BTNPrint_Click, Ctrl+S and
    ''' Home. It checks the grid first, then deletes any stored Cash_Header and Cash_Body rows for
    ''' TVNo and writes them again. A PRINT value of "PRINT" sends the voucher to Set_PrintInfo
    ''' before the form is cleared.
    ''' </summary>
    Private Sub BTNSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs, Optional ByVal PRINT As String = "") Handles BTNSave.Click


        Dim TAC As String
        Dim BILLTIME As String
        Dim TCNR As String
        Dim Check As Boolean
        Dim DATE1 As String
        Dim POSTDATE1 As String
        ' Both dates go into the SQL text as MM/dd/yyyy; DateValue and PostDateValue are set by
        ' Clear, TDate_Click and Setgetinfo.
        DATE1 = Format(DateValue, "MM/dd/yyyy")
        POSTDATE1 = Format(PostDateValue, "MM/dd/yyyy")

        Dim FLAG As Boolean = False

        ' "Null" goes into the SQL unquoted, so Account and Contra are stored as NULL until a
        ' row's Mode sets them. A row whose mode is neither DEBIT nor CREDIT keeps the pair from
        ' the row before it.
        TAC = "Null"
        TCNR = "Null"
        Check = False
        ' In NEW mode the voucher number is fetched again at save time, so it replaces the one
        ' Clear displayed.
        If EditMode = "NEW" Then TVNo.Text = InvoiceID("BILLAMOUNT_31", "CASH_HEADER", "", "", 0, "") 'FOR TRANSACTION
        For K = 0 To PGrid.Rows.Count - 1
            ' Error text comes from PGrid_CellEndEdit, and any such row stops the save before the
            ' database is touched. The row number shown is 1-based, so K = 0 is reported as row 1.
            If PGrid.Rows(K).ErrorText <> "" Then MsgBox("Check " & PGrid.Rows(K).ErrorText & " In Row Number " & K + 1) : Exit Sub

            If Val(PGrid.Rows(K).Cells("Netamount").Value) > 0 Then
                Check = True
            End If
        Next
        ' Nothing is saved, and no message is shown, when no row has a positive Netamount.
        If Check = False Then
            Exit Sub
        End If
        Dim EMPLOYEE As String
        ' The "ttt" format appends the AM/PM designator to the current clock time.
        BILLTIME = DATE1 & Format(Now, " hh:mm:ss ttt")
        EMPLOYEE = Val(MAINFORM.Username.Tag)
        ' A re-saved voucher keeps the billing time and user of its stored body rows. If a lookup
        ' throws, or the user comes back as 0, the current time and user are used instead.
        If EditMode = "EDIT" Then
            Try
                BILLTIME = Format(Get_Datatable("Select Top(1) Billingtime From Cash_Body Where VNO='" & TVNo.Text & "'").Rows(0).Item(0), "MM/dd/yyyy hh:mm:ss ttt")
            Catch ex As Exception
                BILLTIME = DATE1 & Format(Now, " hh:mm:ss ttt")
            End Try
            Try
                EMPLOYEE = SingleInteger("Select Top(1) Username From Cash_Body Where VNO='" & TVNo.Text & "'", False)
            Catch ex As Exception
                EMPLOYEE = Val(MAINFORM.Username.Tag)
            End Try
            If EMPLOYEE = 0 Then EMPLOYEE = Val(MAINFORM.Username.Tag)
        End If
        ' The results of both deletes are overwritten by the header insert, so only that insert
        ' decides whether body rows are written.
        FLAG = Cmd_Execute("Delete  From Cash_Body Where VNO='" & TVNo.Text & "'")
        FLAG = Cmd_Execute("Delete  From Cash_Header Where VNO='" & TVNo.Text & "'")
        ' NetAmount is the grid total that Summary put in LNetAmount, and AccountType is always
        ' written as 1.
        FLAG = Cmd_Execute("INSERT INTO Cash_Header(Date,Type,VNo,Account,Contra,AccountType,NetAmount,Remarks,Username,Company,POSTDATE)VALUES ('" _
                                   & DATE1 & "','" & SalesType.Text & "','" _
                                   & TVNo.Text & "','" & TAccount.Tag & "','" & Accountxt.Tag & "',1,'" & Val(LNetAmount.Text) & "','','" _
                                   & EMPLOYEE & "','" & Val(MAINFORM.CompanyName.Tag) & "','" & POSTDATE1 & "')")
        If FLAG = True Then
            For v = 0 To PGrid.Rows.Count - 1

                ' A DEBIT row posts TAccount as Account and Accountxt as Contra; a CREDIT row
                ' swaps the two.
                If PGrid.Rows(v).Cells("Mode").Value = "DEBIT" Then 'TO GET POSTING PATH ACCORDING TO DEBIT OR CREDIT
                    TAC = "'" & TAccount.Tag & "'"
                    TCNR = "'" & Accountxt.Tag & "'"
                ElseIf PGrid.Rows(v).Cells("Mode").Value = "CREDIT" Then
                    TAC = "'" & Accountxt.Tag & "'"
                    TCNR = "'" & TAccount.Tag & "'"
                End If
                ' The mode pair above is set before this skip, so a skipped row can still pass its
                ' pair on to the next row.
                If Val(PGrid.Rows(v).Cells("Netamount").Value) <= 0 Then Continue For
                ' Amount and NetAmount both receive the row's Netamount, and Mode is stored in
                ' Comment3, where Setgetinfo reads it back. FLAG ends up holding only the result
                ' of the last insert.
                FLAG = Cmd_Execute("INSERT INTO Cash_Body(VNo,Date,Type,TowardsVNo,Account,Contra,Amount,NetAmount,Comment1 ,Comment2,Comment3,Billingtime,Username,Discount,ChequeNo )VALUES ('" _
                 & TVNo.Text & "','" & DATE1 & "','" & SalesType.Text & "','" & SqlText(PGrid.Rows(v).Cells("VNO").Value) _
                 & "'," & TAC & "," & TCNR & ",'" & Val(PGrid.Rows(v).Cells("Netamount").Value) & "','" & Val(PGrid.Rows(v).Cells("Netamount").Value) _
                 & "','" & SqlText(PGrid.Rows(v).Cells("Comment1").Value) & "','" & SqlText(PGrid.Rows(v).Cells("Comment2").Value) & "','" & SqlText(PGrid.Rows(v).Cells("Mode").Value) & "','" & BILLTIME & "','" & EMPLOYEE & "','" & Val(PGrid.Rows(v).Cells("Discount").Value) & "','" & SqlText(LCheckname.Text) & "')")
            Next
        End If
        ' If the header insert or the last body insert fails, both tables are emptied for this
        ' voucher number.
        If FLAG = False Then
            FLAG = Cmd_Execute("Delete  From Cash_Body Where VNO='" & TVNo.Text & "'")
            FLAG = Cmd_Execute("Delete  From Cash_Header Where VNO='" & TVNo.Text & "'")
            MsgBox(TVNo.Text & " storing failed, please check the error")

        ElseIf FLAG = True Then
            ' Printing runs before Clear because Clear replaces TVNo with a new number.
            If PRINT = "PRINT" Then Call Set_PrintInfo(SalesType.Text, TVNo.Text, False)
            Clear("Save")
        End If
    End Sub
#Region "Template"
''' <summary>
''' Stores the grid layout under the SalesType name. A column with no stored row is inserted with
''' its width, header, visibility and display index; an existing row gets only its width updated.
''' VB's And does not short-circuit, so every column is still written after a failure, and any
''' single failure turns the result false.
''' </summary>
Private Sub BTNSaveTemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNSaveTemplate.Click
    Dim FLAG As Boolean = True
    For i As Integer = 0 To PGrid.ColumnCount - 1
        If SingleInteger("Select Count(*) From GridAdjustment Where Field='" & PGrid.Columns(i).Name & "' And GridName='" & SalesType.Text & "'", False) = 0 Then
            FLAG = Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width,LabelName,Visiblity,Display_at)Values('" & SalesType.Text & "','" & PGrid.Columns(i).Name & "','" & PGrid.Columns(i).Width & "','" & SqlText(PGrid.Columns(i).HeaderText) & "','" & PGrid.Columns(i).Visible & "','" & PGrid.Columns(i).DisplayIndex & "')") And FLAG
        Else
            FLAG = Cmd_Execute("Update GridAdjustment Set Width='" & PGrid.Columns(i).Width & "' Where Field='" & PGrid.Columns(i).Name & "' And GridName='" & SalesType.Text & "'") And FLAG
        End If


    Next
    If FLAG = True Then
        MsgBox("Template Saved")
    Else
        MsgBox("Try Again! Failed")
    End If
End Sub
''' <summary>
''' Applies the layout stored for this SalesType. When a layout exists, every column is hidden first
''' and only the columns it lists are set visible again. Widths become FillWeights because the grid
''' is switched to Fill mode.
''' </summary>
Sub Template()
    If MAINFORM.Usertype.Text <> "ADMIN" Then
        If MAINFORM.GENERAL_OPTIONS_1("DISABLE_SEARCH_EXCEPT_ADMIN") = 1 Then BTNSearch.Enabled = False
    End If
    ' Without a saved template for this SalesType the designer's layout stays; Template saves it.
    Dim HasTemplate As Boolean = SingleInteger("Select Count(*) From GridAdjustment Where GridName='" & SalesType.Text & "'", False) <> 0
    For c = 0 To PGrid.ColumnCount - 1
        If HasTemplate Then PGrid.Columns(c).Visible = False

    Next
    Dim st_grid As New DataTable


    PGrid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

    ' A NULL Visiblity reads as 'True', so that column is shown; rows come back in Display_At
    ' order.
    st_grid = Get_Datatable("Select Field,Width,ISNull(Visiblity,'True') As Visiblity,LabelName,Display_At From GridAdjustment Where GridName='" & SalesType.Text & "' Order By Display_At")

    For c = 0 To st_grid.Rows.Count - 1
        ' A stored field with no matching grid column throws here, and that row is skipped.
        Try
            PGrid.Columns.Item(st_grid.Rows(c).Item(0)).FillWeight = Val(st_grid.Rows(c).Item(1))
            PGrid.Columns.Item(st_grid.Rows(c).Item(0)).Visible = st_grid.Rows(c).Item(2)
            PGrid.Columns.Item(st_grid.Rows(c).Item(0)).HeaderText = st_grid.Rows(c).Item(3)
            PGrid.Columns.Item(st_grid.Rows(c).Item(0)).DisplayIndex = Val(st_grid.Rows(c).Item(4))
            PGrid.Columns.Item(st_grid.Rows(c).Item(0)).SortMode = DataGridViewColumnSortMode.NotSortable
        Catch ex As Exception

        End Try

    Next
End Sub
''' <summary>
''' Entering any cell moves the current cell to netamount on the same row; an exception, such as no
''' current row, is ignored.
''' </summary>
Private Sub PGrid_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles PGrid.CellEnter
    Try
        PGrid.CurrentCell = PGrid.CurrentRow.Cells("netamount")

    Catch ex As Exception

    End Try
End Sub
''' <summary>
''' Key presses in the grid likewise pull the current cell back to netamount.
''' </summary>
Private Sub PGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PGrid.KeyDown
    Try
        PGrid.CurrentCell = PGrid.CurrentRow.Cells("netamount")

    Catch ex As Exception

    End Try


End Sub
#End Region
''' <summary>
''' Clicking the account box opens the account search.
''' </summary>
Private Sub TAccount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TAccount.Click
    Call Accountinfo()
End Sub
#Region "Search Buttons"

    ''' <summary>
    ''' sender is late-bound, so a sender with no Backcolor property throws and is ignored.
    ''' </summary>
    Private Sub BTNSaveTemplate_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTNSearch.MouseHover, TAccount.MouseHover, _
    BTNSaveTemplate.MouseHover, BTNPrint.MouseHover, BTNReprint.MouseHover, BTNNew.MouseHover, BTNSAVE.MouseHover, BTNDELETE.MouseHover
        Try
            sender.Backcolor = Color.Goldenrod

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Restores a transparent background when the pointer leaves any of these controls.
    ''' </summary>
    Private Sub BTNSaveTemplate_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTNSearch.MouseLeave, TAccount.MouseLeave, _
   BTNSaveTemplate.MouseLeave, BTNPrint.MouseLeave, BTNReprint.MouseLeave, BTNNew.MouseLeave, BTNSAVE.MouseLeave, BTNDELETE.MouseLeave
        Try
            sender.Backcolor = Color.Transparent
        Catch ex As Exception

        End Try

    End Sub
#End Region
#Region "Date And Focus Adjustment"
    ''' <summary>
    ''' An option can stop non-admin users from changing the date. A chosen date updates both the
    ''' dd/MM/yyyy label and DateValue, which saving and searching both use.
    ''' </summary>
    Private Sub TDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TDate.Click, Label12.Click
        If MAINFORM.Usertype.Text <> "ADMIN" Then
            If MAINFORM.GENERAL_OPTIONS_1("SET_DISABLE_USERDATE_CHANGE_ONLY_CASHIER") = 1 Then Exit Sub
        End If
        Using d1 As New DATESEARCH
            If d1.ShowDialog = Windows.Forms.DialogResult.OK Then TDate.Text = Format(d1.MCalender.SelectionStart.Date, "dd/MM/yyyy") : DateValue = d1.MCalender.SelectionStart.Date()
        End Using
    End Sub

    Private Sub MASTER_BILLCLEAR_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        PGrid.Focus()
    End Sub
#End Region
    ''' <summary>
    ''' Spreads one entered amount over the rows in grid order, filling each row up to the balance
    ''' in its BALANCE tag. For example, 700 over balances 500 and 300 gives 500 and 200, and any
    ''' later row with a positive balance is set to 0. Rows with a balance of 0 or less are left
    ''' alone.
    ''' </summary>
    Private Sub BTN_Bulkamount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Bulkamount.Click
        If PGrid.RowCount <> 0 Then
            Dim VL, DESC As String
            Dim NE1, NE2 As Decimal

            ' Empty or non-numeric input gives 0 from Val, which zeroes every row that has a
            ' positive balance.
            VL = InputBox("Enter Value", "Bulk Value")
            DESC = ""
            NE1 = Val(VL)
            For i As Integer = 0 To PGrid.RowCount - 1
                NE2 = Val(PGrid.Rows(i).Cells("BALANCE").Tag)
                If NE2 > 0 Then
                    If Val(NE2) >= NE1 Then  ' -------------AMOUNT CHECKING AND NET AMOUNT VALUE PLACING
                        PGrid.Rows(i).Cells("NETAMOUNT").Value = (NE1)
                        PGrid.Rows(i).Cells("COMMENT1").Value = DESC
                        NE1 = 0

                    ElseIf Val(NE2) < NE1 Then
                        PGrid.Rows(i).Cells("NETAMOUNT").Value = (NE2)
                        PGrid.Rows(i).Cells("COMMENT1").Value = DESC
                        NE1 -= NE2
                    End If
                    Call Rowsummary(i, "")
                End If


            Next
            ' Totals are recalculated once, after every row is set.
            Call Summary()
        End If
    End Sub


    ''' <summary>
    ''' Printing is a save with the PRINT flag.
    ''' </summary>
    Private Sub BTNPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNPrint.Click
        BTNSave_Click(sender, e, "PRINT")
    End Sub

    Private Sub BTNReprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNReprint.Click
        Try
            If MAINFORM.Usertype.Text <> "ADMIN" Then
                ' Math.Abs means an option value of either 1 or -1 blocks reprinting; an exception
                ' from the lookup is ignored.
                If Math.Abs(Val(MAINFORM.GENERAL_OPTIONS_1("DISABLE_REPRINT_EXCEPT_ADMIN"))) = 1 Then Exit Sub
            End If
        Catch ex As Exception

        End Try

        ' The search lists CASH_BILL vouchers of this SalesType dated DateValue, and the chosen
        ' number goes to Set_PrintInfo.
        Using SF As New SEARCHDIALOG()
            SF.Tag = "CASH_BILL"
            SF.AccessibleName = (SalesType.Text)
            SF.AccessibleDescription = " And Date='" & Format(DateValue, "MM/dd/yyyy") & "'"
            If SF.ShowDialog = Windows.Forms.DialogResult.OK Then
                Call Set_PrintInfo(SalesType.Text, SF.SEARCHTXT.Text, True)
            End If
        End Using
    End Sub

    Private Sub EdittimeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EdittimeToolStripMenuItem.Click
        Try
            ' Only rows loaded by Setgetinfo carry a Cash_Body ID in their Tag; new rows give Val
            ' 0 and are skipped.
            If Val(PGrid.CurrentRow.Tag) <> 0 Then
                Dim AL, INXB As String

                AL = Format(DateValue, "MM/dd/yyyy")
                INXB = InputBox("Enter Time(Old:" & PGrid.CurrentRow.Cells("MODE").ToolTipText & "):", "Bill Time(" & Format(Now, " hh:mm:ss ttt") & ")")
                ' The stored time is DateValue's date followed by the text typed in, and the MODE
                ' tooltip then shows the new value.
                Call Cmd_Execute("Update Cash_Body Set Billingtime='" & AL & " " & SqlText(INXB) & "' Where ID='" & Val(PGrid.CurrentRow.Tag) & "'")
                PGrid.CurrentRow.Cells("MODE").ToolTipText = INXB
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Doubles single quotes so the value fits inside a SQL string literal; Nothing becomes an
    ''' empty string.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function
End Class
