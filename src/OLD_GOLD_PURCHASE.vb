''' <summary>
''' A dialog built around a grid (DGV) of charge lines, each marked ADD or LESS, whose signed
''' amounts are totalled into NetchargeLBL. Column widths, captions, visibility and order are read
''' from and saved to the GridAdjustment table under the name Processtype plus "_NETCHARGES". Any
''' column whose ToolTipText holds a SQL query with a #values# placeholder works as a lookup column:
''' typing runs the query into the dgvsearch grid shown under the cell, and the chosen row puts its
''' ID in the cell's Tag and its name in the cell's Value. Processtype and S_Account are read during
''' Load, so the caller has to set them before the form is shown. "Chit" fills weight, rate and
''' amount from chit receipts, while "Oldgold" links Waste with a purity percentage in Remarks5.
''' </summary>
Public Class OLD_GOLD_PURCHASE

    Public Const WM_NCLBUTTONDOWN As Integer = &HA1 'Note (&HA1 = 161) 
    ''' <summary>
    ''' HTCaption makes DefWndProc treat the press as a press on the title bar, which starts a
    ''' window drag.
    ''' </summary>
    Public Const HTCaption As Integer = 2

    ''' <summary>
    ''' The account ID is written unquoted into the Chit lookup query, so it must be set before Load
    ''' calls AssignQuery.
    ''' </summary>
    Public S_Account As Integer = 0
    ''' <summary>
    ''' Compared case-sensitively with "Chit" and "Oldgold", and upper-cased to build the layout
    ''' name, e.g. "Chit" gives "CHIT_NETCHARGES".
    ''' </summary>
    Public Processtype As String = ""

    ''' <summary>
    ''' Indexed by column index and filled by LoadColumnEdges. Entries are only appended, so indexes
    ''' match column indexes only after a single fill.
    ''' </summary>
    Private ColumnEdges As New ArrayList
    ''' <summary>
    ''' Scratch accumulator used by LoadColumnEdges.
    ''' </summary>
    Private h As Integer = 0

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves the current grid layout. A column with no stored row is inserted with width, caption,
    ''' visibility and display position, but a column that already has a row only gets its width
    ''' updated.
    ''' </summary>
    Private Sub Btn_updatetemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_updatetemplate.Click
        Dim result As Boolean = True
        Dim GridName As String = Processtype.ToUpper + "_NETCHARGES"

        For i As Integer = 0 To Me.DGV.ColumnCount - 1

            ' Looks for an existing row by a count for this column name and layout name.
            If General_Class.SingleInteger("Select Count(*) From GridAdjustment Where Field='" & Me.DGV.Columns(i).Name & "' And GridName='" & GridName & "'", False) = 0 Then
                result = General_Class.Cmd_Execute("Insert Into GridAdjustment(GridName,Field,Width,LabelName,Visiblity,Display_at)Values('" & GridName & "','" & Me.DGV.Columns(i).Name & "','" & Me.DGV.Columns(i).Width & "','" & Me.DGV.Columns(i).HeaderText & "','" & Me.DGV.Columns(i).Visible & "','" & Me.DGV.Columns(i).DisplayIndex & "')") And result
            Else
                result = General_Class.Cmd_Execute("Update GridAdjustment Set Width='" & Me.DGV.Columns(i).Width & "' Where Field='" & Me.DGV.Columns(i).Name & "' And GridName='" & GridName & "'") And result
            End If

        Next
        ' result is True only if every column's insert or update succeeded.
        If result = True Then
            MsgBox("Stored successfully")
        Else
            MsgBox("Stored failed")
        End If
    End Sub


    ''' <summary>
    ''' Sends the window a non-client left-button-down on the caption, so dragging the title label
    ''' moves the whole form.
    ''' </summary>
    Private Sub TITLELabel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If (e.Button = Windows.Forms.MouseButtons.Left) Then
            'Move the Form container not the Label control
            Me.TITLELabel.Capture = False
            Dim Setwindowsmess As New Message
            'Create object memmers of Public class Message
            With Setwindowsmess
                .HWnd = Me.Handle
                .Msg = WM_NCLBUTTONDOWN
                .WParam = New System.IntPtr(HTCaption)
                .LParam = IntPtr.Zero
                'Initialize memembers to null since not in use.
            End With
            Me.DefWndProc(Setwindowsmess)
            'Go to in build Message of Windows
        End If
    End Sub


    ''' <summary>
    ''' Lets the user choose a master record for cell (I, J) through SEARCHDIALOG, which receives
    ''' the table name in Tag and a fixed extra filter clause in AccessibleDescription.
    ''' </summary>
    Sub GET_MASTER(ByVal I As Integer, ByVal J As Integer, ByVal TableName As String)
        Dim CS As New SEARCHDIALOG
        CS.Tag = TableName
        CS.AccessibleDescription = " and AccountType between 9 and 16 "
        Dim OLDID As Object
        Dim OldTxt As Object
        OLDID = Me.DGV.Rows(I).Cells(J).Tag
        OldTxt = Me.DGV.Rows(I).Cells(J).Value
        ' The cell is blanked while the dialog is open. On cancel, the saved Tag and Value are put
        ' back unchanged.
        Me.DGV.Rows(I).Cells(J).Value = ""
        If CS.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.DGV.Rows(I).Cells(J).Tag = CS.SEARCHTXT.Tag
            Me.DGV.Rows(I).Cells(J).Value = CS.SEARCHTXT.Text
        Else
            Me.DGV.Rows(I).Cells(J).Tag = OLDID
            Me.DGV.Rows(I).Cells(J).Value = OldTxt
        End If
    End Sub
    ''' <summary>
    ''' Val reads only a leading number, so non-numeric amounts count as 0. Example: ADD 500, LESS
    ''' 120 and a blank-type row of 30 give 500 - 120 - 30 = 350.
    ''' </summary>
    Sub Sub_total()
        Try
            Dim net As Decimal = 0
            ' RowCount - 2 skips the new-row placeholder, which exists because Load turns
            ' AllowUserToAddRows on. A blank Type is read as an empty string.
            For i As Integer = 0 To Me.DGV.RowCount - 2
                If Convert.ToString(Me.DGV.Rows(i).Cells("type").Value).ToLower = "add" Then
                    net = net + Val(Me.DGV.Rows(i).Cells("amount").Value)
                Else
                    net = net - Val(Me.DGV.Rows(i).Cells("amount").Value)
                End If
            Next
            ' Any exception skips this line, so the label keeps its previous total.
            Me.NetchargeLBL.Text = net
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Applies the stored layout. Columns are hidden first, so any column with no GridAdjustment
    ''' row stays hidden.
    ''' </summary>
    Sub Template()

        For i As Integer = 0 To Me.DGV.ColumnCount - 1
            Me.DGV.Columns(i).Visible = False
        Next

        Dim tbl As New DataTable

        Dim GridName As String = Processtype.ToUpper & "_NETCHARGES"
        ' A null Visiblity is read as 'True', and rows come in Display_At order, so DisplayIndex
        ' values are assigned from lowest to highest.
        tbl = General_Class.Get_Datatable("Select Field,Width,ISNull(Visiblity,'True') As Visiblity,LabelName,Display_At From GridAdjustment Where GridName='" & GridName & "' Order By Display_At")

        For i As Integer = 0 To tbl.Rows.Count - 1
            ' The per-row Try skips a stored field that no longer matches a grid column, or a
            ' value that won't convert, without stopping the remaining columns.
            Try
                With Me.DGV
                    .Columns(tbl.Rows(i).Item(0)).Width = Val(tbl.Rows(i).Item(1))
                    .Columns(tbl.Rows(i).Item(0)).Visible = tbl.Rows(i).Item(2)
                    .Columns(tbl.Rows(i).Item(0)).HeaderText = tbl.Rows(i).Item(3)
                    .Columns(tbl.Rows(i).Item(0)).DisplayIndex = Val(tbl.Rows(i).Item(4))
                    .Columns(tbl.Rows(i).Item(0)).SortMode = DataGridViewColumnSortMode.NotSortable
                End With
            Catch ex As Exception

            End Try
        Next
    End Sub

    Private Sub OLD_GOLD_PURCHASE_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The order matters: AssignQuery sets the lookup query before the layout is applied, and
    ''' LoadColumnEdges needs the widths and visibility that Template sets.
    ''' </summary>
    Private Sub OLD_GOLD_PURCHASE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Gives the grid its empty new-row placeholder, which Sub_total skips.
            Me.DGV.AllowUserToAddRows = True
            dgvsearch.Visible = False
            AssignQuery()
            Template()
            LoadColumnEdges()
            Sub_total()
        Catch ex As Exception
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Ctrl+S accepts and Ctrl+C cancels. Delete removes the current row, and RemoveAt throws on
    ''' the new-row placeholder; that exception is swallowed.
    ''' </summary>
    Private Sub Control_Keydown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles OK_Button.KeyDown, DGV.KeyDown
        If e.KeyCode = Keys.S And My.Computer.Keyboard.CtrlKeyDown Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        ElseIf e.KeyCode = Keys.C And My.Computer.Keyboard.CtrlKeyDown Then
            Me.DialogResult = DialogResult.Cancel
            Me.Close()
        End If
        If e.KeyCode = Keys.Delete Then
            Try
                Me.DGV.Rows.RemoveAt(DGV.CurrentRow.Index)
                ' RowsRemoved also recomputes the total, so this second call gives the same
                ' result.
                Sub_total()
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub OLD_GOLD_PURCHASE_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The panel's rounded outline is reapplied on every resize.
        RoundShapeMod.RoundShape(Me.bpanel, 48)
    End Sub

    Private Sub OLD_GOLD_PURCHASE_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.DGV.Focus()
    End Sub
    ''' <summary>
    ''' Sets the lookup query for the Account column. Each query returns ID first and name second,
    ''' which Search and the selection code read as Cells(0) and Cells(1).
    ''' </summary>
    Sub AssignQuery()
        If Processtype = "Chit" Then
            ' Lists closed chit memberships of S_Account that no other voucher has used yet, plus
            ' any already on this voucher (TVNo, with quotes doubled), matched by prefix on
            ' "group-serial".
            Me.Account.ToolTipText = "select ID, (Select name from Chitgroup where ID=chitmembers.ChitGroup )+'-'+Convert(Nvarchar(20),SNo) as Chitgroup from chitmembers Where Status='Closed' And (ID In (Select ChitMemberID from netcharges_body Where VNo='" & Me.TVNo.Text.Replace("'", "''") & "' And Account=" & S_Account & ") Or ID Not In (Select ChitMemberID from netcharges_body Where Account=" & S_Account & " ) ) And AccountID =" & S_Account & " And (Select name from Chitgroup where ID=chitmembers.ChitGroup )+'-'+Convert(Nvarchar(20),SNo) LIKE '#values#%'"
            ' These cells are read-only because Loadchit fills them from the chosen chit.
            Me.Weight.ReadOnly = True
            Me.Rate.ReadOnly = True
            Me.Amount.ReadOnly = True
        Else
            ' Lists non-group products whose Parent, lower-cased with spaces removed, is
            ' 'olditems'.
            Me.Account.ToolTipText = "Select ID,Name From Master_Product Where NAME LIKE '#values#%' and replace(lower(Parent),' ','')='olditems' and isgroup=0"
        End If

    End Sub

    ''' <summary>
    ''' Runs the current column's lookup query with the typed text as a prefix, quotes doubled, and
    ''' shows the results in dgvsearch aligned under the cell.
    ''' </summary>
    Sub Search(ByVal TXT As String)
        Try
            Dim tbl As New DataTable
            Dim s As String = Me.DGV.Columns(Me.DGV.CurrentCell.ColumnIndex).ToolTipText.Replace("#values#", TXT.Replace("'", "''"))
            tbl = General_Class.Get_Datatable(s)
            ' Records "column,row" so that DGVsearch_KeyDown writes the choice back to the right
            ' cell even after focus moves.
            dgvsearch.Tag = Me.DGV.CurrentCell.ColumnIndex & "," & Me.DGV.CurrentCell.RowIndex
            dgvsearch.DataSource = tbl
            Dim OffsetY As Integer = 0
            Dim OffsetX As Integer = 0
            Try
                ' This assumes every row is at template height, which holds because rows are not
                ' resizable.
                OffsetY = Me.DGV.ColumnHeadersHeight + ((Me.DGV.CurrentCell.RowIndex + 1) * Me.DGV.RowTemplate.Height)
                ' The Type column is placed at the grid's left edge, just after the row headers.
                If Me.DGV.CurrentCell.ColumnIndex = Type.Index Then
                    OffsetX = Me.DGV.RowHeadersWidth
                Else
                    ' ColumnEdges(i) is the right edge of column i, so ColumnEdges(i) minus its
                    ' width is the left edge of the current column.
                    OffsetX = Me.DGV.RowHeadersWidth + Val(ColumnEdges.Item(Me.DGV.CurrentCell.ColumnIndex)) - Me.DGV.Columns(Me.DGV.CurrentCell.ColumnIndex).Width
                End If
                dgvsearch.Columns("ID").Visible = False
            Catch ex As Exception
            End Try
            ' The offsets are added to DGV's own location, so the popup is placed in the
            ' coordinates of DGV's container.
            dgvsearch.Location = New Point(Me.DGV.Location.X + OffsetX, Me.DGV.Location.Y + OffsetY)
            dgvsearch.Width = Me.DGV.Columns(Me.DGV.CurrentCell.ColumnIndex).Width
        Catch ex As Exception
        End Try
    End Sub
    Sub LoadColumnEdges()
        ' ColumnEdges(i) is the running sum of visible widths in display order up to column i,
        ' e.g. widths 100, 100, 80 give 100, 200, 280.
        For i As Integer = 0 To Me.DGV.Columns.Count - 1
            ' Reset for each column, since h is a field shared across iterations.
            h = 0
            For Each c As DataGridViewColumn In Me.DGV.Columns
                If c.Visible AndAlso c.DisplayIndex <= Me.DGV.Columns(i).DisplayIndex Then h += c.Width
            Next
            ColumnEdges.Add(h)
        Next
    End Sub
    ''' <summary>
    ''' Shows the popup only when the edited column has a lookup query.
    ''' </summary>
    Private Sub DGV_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DGV.CellBeginEdit
        If Not Me.DGV.Columns(Me.DGV.CurrentCell.ColumnIndex).ToolTipText = "" Then
            dgvsearch.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Enter commits the highlighted popup row to the recorded cell and returns focus to the grid.
    ''' </summary>
    Private Sub DGVsearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvsearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            Try
                Dim x As Integer = 0
                Dim y As Integer = 0
                Try
                    ' Tag is "column,row" of the cell being looked up, set by Search.
                    Dim l() As String = dgvsearch.Tag.ToString.Split(",")
                    x = l(0)
                    y = l(1)

                Catch ex As Exception
                End Try

                Me.DGV.Rows(y).Cells(x).Tag = dgvsearch.CurrentRow.Cells(0).Value
                Me.DGV.Rows(y).Cells(x).Value = dgvsearch.CurrentRow.Cells(1).Value
                Me.DGV.CurrentCell = Me.DGV.Rows(y).Cells(x)
                Me.DGV.Focus()
                dgvsearch.Visible = False
                ' For chits the chosen membership determines weight, rate and amount, so they are
                ' refilled right away.
                If Processtype = "Chit" Then
                    Loadchit(y)
                End If
            Catch ex As Exception
            End Try
        End If
        ' Delete in the popup removes the main grid's current row, not a popup row, after a Yes/No
        ' confirmation.
        If e.KeyCode = Keys.Delete Then
            If MsgBox("Confirm To Delete This Row", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Try
                    Me.DGV.Rows.RemoveAt(Me.DGV.CurrentCell.RowIndex)
                    Sub_total()
                Catch ex As Exception

                End Try
            End If
        End If
    End Sub
    ''' <summary>
    ''' Weight is the sum of GoldGain over the member's chit receipts, and rate is the GOLD value
    ''' from General_Settings. Amount is their product, e.g. 2.5 × 6000 = 15000.
    ''' </summary>
    Sub Loadchit(ByVal i As Integer)
        Try
            Dim Wt As Decimal = 0
            Dim GoldRate As Decimal = 0

            ' The member ID comes from the Account cell's Tag, and Val turns a missing Tag into 0.
            Wt = General_Class.SingleDecimal("select  (Select Sum(GoldGain) from Chitreceipt where chitmembers.ID=ChitMemberID ) from chitmembers Where ID='" & Val(Me.DGV.Rows(i).Cells(Account.Name).Tag) & "'")
            GoldRate = General_Class.SingleDecimal("Select Value1 From General_Settings Where DESCRIPTION='GOLD'")
            Me.DGV.Rows(i).Cells(Weight.Name).Value = Wt
            Me.DGV.Rows(i).Cells(Rate.Name).Value = GoldRate
            Me.DGV.Rows(i).Cells(Amount.Name).Value = GoldRate * Wt
            Sub_total()

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' When a lookup cell's edit ends with matches listed, the highlighted match is committed. If
    ''' there is no current row, the exception path takes the first match.
    ''' </summary>
    Private Sub DGV_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellEndEdit
        Try
            If Not Me.DGV.Columns(e.ColumnIndex).ToolTipText = "" Then
                If Not dgvsearch.RowCount = 0 Then
                    Try
                        Me.DGV.CurrentCell.Value = dgvsearch.CurrentRow.Cells(1).Value
                        Me.DGV.CurrentCell.Tag = dgvsearch.CurrentRow.Cells(0).Value
                    Catch ex As Exception
                        Me.DGV.CurrentCell.Value = dgvsearch.Rows(0).Cells(1).Value
                        Me.DGV.CurrentCell.Tag = dgvsearch.Rows(0).Cells(0).Value
                    End Try
                    If Processtype = "Chit" Then
                        Loadchit(e.RowIndex)
                    End If
                End If
            End If
            If e.ColumnIndex = Type.Index Then
                ' Type is normalized: any text starting with "a" becomes ADD and everything else
                ' becomes LESS.
                If Me.DGV.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString.ToLower.StartsWith("a") Then
                    Me.DGV.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "ADD"
                Else
                    Me.DGV.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = "LESS"
                End If
            End If
            If Processtype = "Oldgold" Then

                If e.ColumnIndex = Remarks5.Index Then
                    ' Entering a percentage in Remarks5 sets Waste to the remainder, e.g. Weight
                    ' 10, 91.6 gives Waste 10 - 9.16 = 0.84.
                    Me.DGV.Rows(e.RowIndex).Cells(Waste.Name).Value = Val(Me.DGV.Rows(e.RowIndex).Cells(Weight.Name).Value) - Val(Me.DGV.Rows(e.RowIndex).Cells(Remarks5.Name).Value) * Val(Me.DGV.Rows(e.RowIndex).Cells(Weight.Name).Value) * 0.01
                End If
                ' The inverse of the Remarks5 rule, e.g. Weight 10 and Waste 0.84 give (10 - 0.84)
                ' / 10 × 100 = 91.6. It is skipped when Weight is 0 to avoid dividing by zero.
                If e.ColumnIndex = Waste.Index Then
                    If Val(Me.DGV.Rows(e.RowIndex).Cells(Weight.Name).Value) <> 0 Then
                        Me.DGV.Rows(e.RowIndex).Cells(Remarks5.Name).Value = (Val(Me.DGV.Rows(e.RowIndex).Cells(Weight.Name).Value) - Val(Me.DGV.Rows(e.RowIndex).Cells(Waste.Name).Value)) / Val(Me.DGV.Rows(e.RowIndex).Cells(Weight.Name).Value) * 100
                    End If
                End If
            End If

            ' Compares column indexes, not display positions. Editing Amount itself also triggers
            ' Summations, which overwrites the typed amount.
            If e.ColumnIndex >= Amount.Index Then
                Summations(e.RowIndex)
                Sub_total()
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Amount = (Weight - Waste) × Rate - Round, e.g. (10 - 0.84) × 6000 - 20 = 54940.
    ''' </summary>
    Sub Summations(ByVal i As Integer)
        Try
            Me.DGV.Rows(i).Cells(Amount.Name).Value = ((Val(Me.DGV.Rows(i).Cells(Weight.Name).Value) - Val(Me.DGV.Rows(i).Cells(Waste.Name).Value)) * Val(Me.DGV.Rows(i).Cells(Rate.Name).Value)) - Val(Me.DGV.Rows(i).Cells(Round.Name).Value)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Leaving a lookup column for an ordinary column hides the popup.
    ''' </summary>
    Private Sub DGV_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellEnter
        If Me.DGV.Columns(Me.DGV.CurrentCell.ColumnIndex).ToolTipText = "" Then
            dgvsearch.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Assigning the editing TextBox to the WithEvents SearchTXT moves its TextChanged handler onto
    ''' that box. Since the grid reuses editing controls, SearchTXT_TextChanged checks the column
    ''' again.
    ''' </summary>
    Private Sub DGV_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DGV.EditingControlShowing
        Try
            If Not Me.DGV.Columns(Me.DGV.CurrentCell.ColumnIndex).ToolTipText = "" Then
                If TypeOf e.Control Is TextBox Then
                    Me.SearchTXT = CType(e.Control, TextBox)
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Each keystroke in a lookup cell refreshes the popup's matches.
    ''' </summary>
    Sub SearchTXT_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchTXT.TextChanged
        Try
            If Not Me.DGV.Columns(Me.DGV.CurrentCell.ColumnIndex).ToolTipText = "" Then
                Search(Me.SearchTXT.Text)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Keeps the total current when rows are deleted by any route.
    ''' </summary>
    Private Sub DGV_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles DGV.RowsRemoved
        Sub_total()
    End Sub
    ''' <summary>
    ''' Also fires when the new-row placeholder is created, which Sub_total excludes from the sum.
    ''' </summary>
    Private Sub DGV_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DGV.RowsAdded
        Sub_total()
    End Sub
End Class
