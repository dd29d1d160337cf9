' Switches the save, delete, cancel, new and edit buttons between browse, edit and new states, and
' for a points customer fills the name box with the next numeric ID when the
' AUTO_POINTS_CUSTOMERID option is 1.
Partial Public Class ACCOUNT_INFO
    Inherits System.Windows.Forms.Form

    Sub PointsID()
        If PartyTypeTxt.Text.ToLower = "pointscustomer" Then
            If Val(MAINFORM.GENERAL_OPTIONS_1.Item("AUTO_POINTS_CUSTOMERID")) = 1 Then

                Label20.Text = "PointsID"
                ' Takes the largest purely numeric Name among accounts whose type matches
                ' PartyTypeTxt.Tag, then adds one.
                Dim TBCount As Integer = General_Class.SingleInteger("select Max(CONVERT(BigInt,Name)) from Master_Account  where  isNumeric(Name)=1 and accounttype='" & Val(PartyTypeTxt.Tag) & "'", False) + 1

                ' Left-pads to four digits: 7 becomes 0007, 42 becomes 0042, and 12345 stays
                ' unchanged.
                If TBCount.ToString.Length = 3 Then
                    NameTxt.Text = "0" & TBCount
                ElseIf TBCount.ToString.Length = 2 Then
                    NameTxt.Text = "00" & TBCount
                ElseIf TBCount.ToString.Length = 1 Then
                    NameTxt.Text = "000" & TBCount
                Else
                    NameTxt.Text = TBCount
                End If
                ' Locked so the generated ID cannot be typed over.
                NameTxt.ReadOnly = True
            End If

        End If
    End Sub
    Sub LoadMode()
        BTNSave.Visible = False
        BTNDELETE.Visible = False
        BTNCANCEL.Visible = False
        BTNNEW.Visible = True
        BTNEDIT.Visible = True

    End Sub
    Sub EditMode()

        BTNSave.Visible = True
        BTNDELETE.Visible = True
        BTNCANCEL.Visible = True
        BTNNEW.Visible = True
        BTNEDIT.Visible = False
    End Sub
    Sub NewMode()

        BTNSave.Visible = True
        BTNDELETE.Visible = False
        BTNCANCEL.Visible = True
        BTNNEW.Visible = False
        BTNEDIT.Visible = False
    End Sub
End Class
