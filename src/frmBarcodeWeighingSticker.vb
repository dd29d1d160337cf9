' Edits two rows of General_Settings, keyed by DESCRIPTION 'Barcode_Weighing_Sticker' and
' 'Wei_Sep_Scan_Sticker', and exports product prices to a text file. Load fills the controls from
' those rows. Save validates the inputs, inserts or updates both rows, and copies each successful
' write into the MAINFORM option lists indexed by the same description. The product box holds
' group names as ~name~,~name~, built by the group search button; GroupList turns that into the IN
' list for the export query, which writes to the path in the location box.
Imports System.IO

Public Class frmBarcodeWeighingSticker
    ''' <summary>
    ''' Values1 to Values4 are staged by Save before the first write. Values4 is reassigned only
    ''' when the sticker box is checked, so otherwise Save writes whatever an earlier call on this
    ''' form instance left there.
    ''' </summary>
    Dim Values1 As String = "" : Dim Values2 As String = "" : Dim Values3 As String = "" : Dim Values4 As String = "" : Dim Wei_Sep_Scan_Sticker As String = ""
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub BTN_Location_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Location.Click
        ' The dialog only chooses a path; nothing is written until BTN_Update_Items_Click runs.
        Dim F As New SaveFileDialog : F.Filter = "TXT|*.txt"
        If F.ShowDialog = Windows.Forms.DialogResult.OK Then
            Value2_Location_TXT.Text = F.FileName
        End If
    End Sub

    Sub Save()
        ' Resetting all three markers first clears any red left by an earlier failed attempt.
        Sep_Star.ForeColor = Color.Black
        Loc_Star.ForeColor = Color.Black
        Pro_Star.ForeColor = Color.Black
        ' Val of CheckState gives 0 for Unchecked, 1 for Checked and 2 for Indeterminate, stored
        ' as text, so only Checked triggers the validation below.
        Values1 = Val(Value1_Sticker_CHK.CheckState)
        Wei_Sep_Scan_Sticker = Val(Wei_Sep_Scan_Sticker_CHK.CheckState)
        ' Spaces are stripped before the first character is taken, so " ;" yields the separator
        ' ";".
        Separator_TXT.Text = Separator_TXT.Text.Replace(" ", "")

        Values2 = Value2_Location_TXT.Text
        Values3 = Value3_Product_Txt.Text
        If Values1 = 1 Then
            If Not Separator_TXT.Text = "" Then
                ' Only the first character is kept, so "||" is stored as "|".
                Values4 = Separator_TXT.Text.Chars(0)
            Else
                Sep_Star.ForeColor = Color.Red
                ' Each check exits at the first empty field, so at most one marker turns red and
                ' nothing is written.
                Exit Sub
            End If

            If Values2 = "" Then
                Loc_Star.ForeColor = Color.Red
                Exit Sub
            End If
            If Values3 = "" Then
                Pro_Star.ForeColor = Color.Red
                Exit Sub
            End If
        End If
        Dim ISUPDATE As Boolean = False
        ' When no row exists it is inserted, otherwise it is updated; single quotes are doubled
        ' for the SQL literal.
        If General_Class.SingleInteger("Select Count(*) From General_Settings WHERE DESCRIPTION='Barcode_Weighing_Sticker'", False) = 0 Then
            ISUPDATE = General_Class.Cmd_Execute("Insert Into General_Settings (Value1,Value2,Value3,Value4,DESCRIPTION)Values('" & Values1 & "','" & Values2.Replace("'", "''") & "','" & Values3.Replace("'", "''") & "','" & Values4.Replace("'", "''") & "','Barcode_Weighing_Sticker')")
        Else
            ISUPDATE = General_Class.Cmd_Execute("UPDATE General_Settings SET Value1='" & Values1 & "',Value2='" & Values2.Replace("'", "''") & "',Value3='" & Values3.Replace("'", "''") & "',Value4='" & Values4.Replace("'", "''") & "' WHERE DESCRIPTION='Barcode_Weighing_Sticker'")
        End If
        If ISUPDATE Then
            ' The cached options change only after the database write succeeded, so both stay in
            ' step.
            MAINFORM.GENERAL_OPTIONS_1("Barcode_Weighing_Sticker") = Values1
            MAINFORM.GENERAL_OPTIONS_2("Barcode_Weighing_Sticker") = Values2
            MAINFORM.GENERAL_OPTIONS_3("Barcode_Weighing_Sticker") = Values3
            MAINFORM.GENERAL_OPTIONS_4("Barcode_Weighing_Sticker") = Values4
        End If
        ' ISUPDATE is reused for the second row, so the first result is kept here.
        Dim FirstWriteOK As Boolean = ISUPDATE

        If General_Class.SingleInteger("Select Count(*) From General_Settings WHERE DESCRIPTION='Wei_Sep_Scan_Sticker'", False) = 0 Then
            ' This row only uses Value1; the other three columns are always written as 0.
            ISUPDATE = General_Class.Cmd_Execute("Insert Into General_Settings (Value1,Value2,Value3,Value4,DESCRIPTION)Values('" & Wei_Sep_Scan_Sticker & "','" & 0 & "','" & 0 & "','" & 0 & "','Wei_Sep_Scan_Sticker')")
        Else
            ISUPDATE = General_Class.Cmd_Execute("UPDATE General_Settings SET Value1='" & Wei_Sep_Scan_Sticker & "',Value2='" & 0 & "',Value3='" & 0 & "',Value4='" & 0 & "' WHERE DESCRIPTION='Wei_Sep_Scan_Sticker'")
        End If
        If ISUPDATE Then
            MAINFORM.GENERAL_OPTIONS_1("Wei_Sep_Scan_Sticker") = Wei_Sep_Scan_Sticker
        End If
        ' "Stored" is shown only when both writes succeeded.
        If FirstWriteOK AndAlso ISUPDATE Then
            MsgBox("Stored")
        End If

    End Sub

    Private Sub BTN_Save_Settings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Save_Settings.Click
        Save()
    End Sub

    Private Sub BTN_Update_Items_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Update_Items.Click
        Try

            Dim GroupValues As String = GroupList(Value3_Product_Txt.Text)
            ' The first half lists products with Batch=0, using the barcode as both number and
            ' code and the highest sales rate as price. The second half lists each batch of batch
            ' products, with the batch number as ItemCode and the batch's own rate. Unit comes
            ' from the highest unit id in the product's price list.
            Dim StrData As String = "select Barcode as ItemNumber,Barcode as ItemCode,Name,(Select Convert(Decimal(15,2),Max(Salesrate)) from Master_Pricelist Where Productname=M.ID) as Price, (Select Name from Master_Unit Where ID=(Select Max(Unit) from Master_Pricelist Where Productname=M.ID)) as Unit  from master_Product M Where Batch=0 And Parent In (" & GroupValues & ") Union All Select (Select Barcode from master_product Where id=M.Product) as ItemNumber,BatchNo as ItemCode,(Select name from master_product Where id=M.Product) as Name,Convert(decimal(15,2),Salesrate) as Price,(Select Name from Master_Unit Where ID=(Select Max(Unit) from Master_Pricelist Where Productname=M.Product)) as Unit  from Master_BatchList  M Where Product In (Select ID from master_Product M Where Batch=1 And Parent In  (" & GroupValues & "))"
            Dim DtTable As DataTable = General_Class.Get_Datatable(StrData)
            Dim ColumnData As String
            Dim StrW As String = ""
            For K As Integer = 0 To DtTable.Rows.Count - 1
                ColumnData = ""
                For I As Integer = 0 To DtTable.Columns.Count - 1
                    ' Each field is prefixed with a comma, and Substring(1) then drops the leading
                    ' one, so a row reads "code,code,name,price,unit".
                    ColumnData &= "," & DtTable.Rows(K).Item(I)
                Next
                StrW &= ColumnData.Substring(1) & vbNewLine
            Next
            ' The StreamWriter replaces any existing file at that path. An empty path throws, and
            ' the Catch shows "Update Failed".
            Dim objWriter As New System.IO.StreamWriter(Value2_Location_TXT.Text)
            objWriter.Write(StrW)
            objWriter.Close()
            MsgBox("Updated Success")

        Catch ex As Exception
            MsgBox("Update Failed")
        End Try
    End Sub

    Private Function GroupList(ByVal Text As String) As String
        ' An empty box gives an empty IN list, so the export query fails and lands in the Catch.
        If Text Is Nothing OrElse Text = "" Then Return ""
        Dim Inner As String = Text
        ' Example: "~A~,~B'C~" loses its outer tildes to give "A~,~B'C", splits on "~,~" into A
        ' and B'C, and returns "'A','B''C'".
        If Inner.Length >= 2 AndAlso Inner.StartsWith("~") AndAlso Inner.EndsWith("~") Then
            Inner = Inner.Substring(1, Inner.Length - 2)
        End If
        Dim Items As New System.Collections.Generic.List(Of String)
        For Each Part As String In Inner.Split(New String() {"~,~"}, StringSplitOptions.None)
            Items.Add("'" & Part.Replace("'", "''") & "'")
        Next
        Return String.Join(",", Items.ToArray())
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Value2_Location_TXT.Text = ""
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Value3_Product_Txt.Text = ""
    End Sub

    Private Sub BTN_ProductGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_ProductGroup.Click
        Dim DiG As New SEARCHDIALOG
        DiG.Tag = "GROUPPRODUCT"
        If DiG.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The first pick sets the text without a leading comma, and later picks append
            ' ",~name~", matching the separator GroupList splits on.
            If Value3_Product_Txt.Text.Replace(" ", "") = "" Then
                Value3_Product_Txt.Text = "~" & DiG.SEARCHTXT.Text & "~"
            Else
                Value3_Product_Txt.Text &= ",~" & DiG.SEARCHTXT.Text & "~"
            End If
        End If
    End Sub

    Private Sub frmBarcodeWeighingSticker_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each column is read by its own query. The integer returned sets the CheckState directly,
        ' mirroring the Val conversion in Save.
        Value1_Sticker_CHK.CheckState = General_Class.SingleInteger("Select Value1 from  General_Settings  WHERE DESCRIPTION='Barcode_Weighing_Sticker'", False)
        Value2_Location_TXT.Text = General_Class.SingleString("Select Value2 from  General_Settings  WHERE DESCRIPTION='Barcode_Weighing_Sticker'")
        Value3_Product_Txt.Text = General_Class.SingleString("Select Value3 from  General_Settings  WHERE DESCRIPTION='Barcode_Weighing_Sticker'")
        Separator_TXT.Text = General_Class.SingleString("Select Value4 from  General_Settings  WHERE DESCRIPTION='Barcode_Weighing_Sticker'")
        Wei_Sep_Scan_Sticker_CHK.CheckState = General_Class.SingleInteger("Select Value1 from  General_Settings  WHERE DESCRIPTION='Wei_Sep_Scan_Sticker'", False)
    End Sub

End Class
